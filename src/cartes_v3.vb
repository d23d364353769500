' Shows a map of the worlds in W40KCG.liste_coordonnées for the game chosen in params.jeu, with a
' marker for each world drawn over the background image. The constructor gives each world its own
' ShapeContainer named "canvas_" plus its ID, holding either a red three-line triangle for
' anomalies or a red circle, and fills the name and type combo boxes. Clicking a marker or picking
' a name first calls initialisation_des_cercles to reset everything, then fills the text boxes and
' highlights that world. Picking a type highlights every world of that type instead.
Option Compare Text
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Windows.Forms
Imports System.ComponentModel
Public Class cartes_v3

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Select Case params.jeu
            Case "DH"
                Me.Text = "Carte du Secteur Calixis"
                carte.BackgroundImage = Image.FromFile("Data/images/carte_calixis.jpg")
            Case "RT"
                Me.Text = "Carte des Etendues de Koronus"
                carte.BackgroundImage = Image.FromFile("Data/images/carte_koronus.jpg")
            Case "DW"
                Me.Text = "Carte de l'Etendue de Jéricho"
                carte.BackgroundImage = Image.FromFile("Data/images/carte_jericho.jpg")
            Case "BC"
                Me.Text = "Carte du Vortex Hurlant"
                carte.BackgroundImage = Image.FromFile("Data/images/carte_vortex.jpg")
            Case "OW"
        End Select

        ComboBox_nom_monde.DataSource = Nothing

        Dim liste_mondes As New ArrayList

        For Each monde As coordonnées In W40KCG.liste_coordonnées
            ' Types are listed once each in proper case, for example "lune" becomes "Lune"; the
            ' type handler lowercases the choice again before comparing.
            If Not ComboBox_type_monde.Items.Contains(StrConv(monde.Type, VbStrConv.ProperCase)) Then
                ComboBox_type_monde.Items.Add(StrConv(monde.Type, VbStrConv.ProperCase))
            End If

            ' The container name "canvas_" & ID is how indique_monde later finds a world's shapes.
            Dim canvas As New ShapeContainer
            canvas.Parent = carte
            canvas.Name = "canvas_" & monde.ID

            If monde.Type.Equals("anomalie") Then
                Dim line_flèche1 As New LineShape
                Dim line_flèche2 As New LineShape
                Dim line_flèche3 As New LineShape

                line_flèche1.Parent = canvas
                line_flèche1.BorderColor = Color.Red
                line_flèche1.BorderWidth = 1
                line_flèche1.Name = monde.ID & "_1"
                line_flèche1.X1 = monde.coord_x
                line_flèche1.Y1 = monde.coord_y
                line_flèche1.X2 = line_flèche1.X1 + 12
                line_flèche1.Y2 = monde.coord_y

                line_flèche2.Parent = canvas
                line_flèche2.BorderColor = Color.Red
                line_flèche2.BorderWidth = 1
                line_flèche2.Name = monde.ID & "_2"
                line_flèche2.X1 = monde.coord_x
                line_flèche2.Y1 = monde.coord_y
                line_flèche2.X2 = line_flèche2.X1 + 6
                line_flèche2.Y2 = line_flèche2.Y1 + 12

                line_flèche3.Parent = canvas
                line_flèche3.BorderColor = Color.Red
                line_flèche3.BorderWidth = 1
                line_flèche3.Name = monde.ID & "_3"
                line_flèche3.X2 = monde.coord_x + 12
                line_flèche3.Y2 = monde.coord_y
                line_flèche3.X1 = line_flèche3.X2 - 6
                line_flèche3.Y1 = line_flèche3.Y2 + 12

                ' Anomalies hook the click on the container, so the sender name is "canvas_ID",
                ' which affiche_info strips back to the ID.
                AddHandler canvas.MouseClick, AddressOf cercle_mouseclicked
                liste_mondes.Add(New liste_associative_clef_valeur(StrConv(monde.nom, VbStrConv.ProperCase), monde.ID))
            Else
                Dim cercle As New OvalShape
                cercle.Parent = canvas
                cercle.Left = monde.coord_x
                cercle.Top = monde.coord_y
                ' Circle size depends on the game; in "BC" moons get 11 px and other worlds 21 px,
                ' while "OW" keeps the default size.
                Select Case params.jeu
                    Case "DH"
                        cercle.Width = 9
                        cercle.Height = 9
                    Case "RT"
                        cercle.Width = 11
                        cercle.Height = 11
                    Case "DW"
                        cercle.Width = 11
                        cercle.Height = 11
                    Case "BC"
                        If monde.Type.Equals("lune") Then
                            cercle.Width = 11
                            cercle.Height = 11
                        Else
                            cercle.Width = 21
                            cercle.Height = 21
                        End If
                    Case "OW"
                End Select

                cercle.BorderColor = Color.Red
                cercle.BorderWidth = 1
                ' Circles are named with the bare ID, so a click on one passes the ID straight to
                ' affiche_info.
                cercle.Name = monde.ID
                AddHandler cercle.MouseClick, AddressOf cercle_mouseclicked
                liste_mondes.Add(New liste_associative_clef_valeur(StrConv(monde.nom, VbStrConv.ProperCase), monde.ID))
            End If
        Next

        ' The binding is set only after the list is complete; ValueMember is set only for a
        ' non-empty list.
        ComboBox_nom_monde.DataSource = liste_mondes
        ComboBox_nom_monde.DisplayMember = "texte"
        If liste_mondes.Count > 0 Then ComboBox_nom_monde.ValueMember = "id"
        ' Clearing the selection leaves no world preselected; the name handler does nothing while
        ' the selection is Nothing.
        ComboBox_nom_monde.SelectedItem = Nothing
        GroupBox_choix_monde.Text = String.Format("Choix d'un monde ({0})", ComboBox_nom_monde.Items.Count)

        initialisation_des_cercles()

    End Sub


    ''' <summary>
    ''' Resets the map, resolves the world by ID, fills the text boxes, then highlights the world;
    ''' it accepts either a bare ID or a container name.
    ''' </summary>
    Private Sub affiche_info(ByVal id_monde As String)
        initialisation_des_cercles()

        If id_monde.Contains("canvas_") Then id_monde = Replace(id_monde, "canvas_", "")
        Dim monde As coordonnées = Récupère_élément_par_param(W40KCG.liste_coordonnées, id_monde, "id")

        TextBox_nom_monde.Text = StrConv(monde.nom, VbStrConv.ProperCase)
        TextBox_type_monde.Text = majuscule(monde.Type, False)
        TextBox_sous_secteur.Text = majuscule(monde.sous_secteur, False)
        TextBox_description.Text = majuscule(monde.description, False)
        TextBox_provenance.Text = majuscule(Infos_extension(monde.provenance, "nom"), False)

        indique_monde(monde.ID, monde.coord_x, monde.coord_y)

    End Sub

    ''' <summary>
    ''' Places a 16 px arrow just to the right of the world's point. Its name "fleche" is what
    ''' initialisation_des_cercles searches for to remove it.
    ''' </summary>
    Private Sub ajout_flèche(ByVal coord_x As Integer, ByVal coord_y As Integer)


        Dim fleche As New PictureBox
        fleche.Name = "fleche"
        fleche.BackgroundImage = Image.FromFile("Data/images/icones/arrow_left.png")
        fleche.BackgroundImageLayout = ImageLayout.Stretch
        fleche.Size = New Size(16, 16)
        fleche.Parent = carte
        fleche.BackColor = Color.Transparent
        fleche.Top = coord_y
        fleche.Left = coord_x + 16
    End Sub

    ''' <summary>
    ''' Turns every shape in the world's container green with width 3 and adds an arrow. When a type
    ''' is picked, it runs once per matching world, so several arrows can be present.
    ''' </summary>
    Private Sub indique_monde(ByVal id_monde As String, ByVal coord_x As Integer, ByVal coord_y As Integer)

        Dim canvas As ShapeContainer = carte.Controls.Item("canvas_" & id_monde)
        For i As Integer = 0 To canvas.Shapes.Count - 1
            canvas.Shapes(i).bordercolor = Color.Green
            canvas.Shapes(i).BorderWidth = 3
        Next
        ajout_flèche(coord_x, coord_y)
    End Sub

    ''' <summary>
    ''' Clears the text boxes, removes arrows and sets every shape back to red, width 1.
    ''' </summary>
    Private Sub initialisation_des_cercles()
        TextBox_nom_monde.Clear()
        TextBox_type_monde.Clear()
        TextBox_sous_secteur.Clear()
        TextBox_description.Clear()
        TextBox_provenance.Clear()
        Dim flèche As Boolean = False
        For Each element In carte.Controls
            If element.name.Equals("fleche") Then
                carte.Controls.Remove(element)
                ' Releases the image loaded from disk in ajout_flèche, along with the arrow
                ' control.
                element.BackgroundImage.Dispose()
                element.Dispose()
                flèche = True
            ElseIf element.name.startswith("canvas") Then
                For Each cercle As Object In element.shapes
                    cercle.BorderColor = Color.Red
                    cercle.BorderWidth = 1
                Next
            End If
        Next
        ' When a pass removed an arrow, the whole method runs again, so the reset repeats until a
        ' pass finds no arrow left.
        If flèche.Equals(True) Then initialisation_des_cercles()
    End Sub

    Private Sub cartes_v3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub


    Private Sub ComboBox_nom_monde_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_nom_monde.SelectedIndexChanged
        If Not ComboBox_nom_monde.SelectedItem Is Nothing Then
            ' Clearing the type choice keeps only the picked world highlighted; the type handler
            ' ignores Nothing.
            ComboBox_type_monde.SelectedItem = Nothing
            affiche_info(sender.Selecteditem.id.ToString)
        End If
    End Sub

    Private Sub ComboBox_type_monde_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_type_monde.SelectedIndexChanged
        If Not ComboBox_type_monde.SelectedItem Is Nothing Then
            ' Clearing the name choice keeps name-based highlighting from mixing with the type
            ' highlights.
            ComboBox_nom_monde.SelectedItem = Nothing
            initialisation_des_cercles()
            For Each monde As coordonnées In W40KCG.liste_coordonnées
                ' The match uses the stored type against the lowercased choice, so it only finds
                ' types stored in lowercase.
                If monde.Type.Equals(StrConv(ComboBox_type_monde.SelectedItem, VbStrConv.Lowercase)) Then
                    indique_monde(monde.ID, monde.coord_x, monde.coord_y)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shared by circles and anomaly containers; the sender name is either the ID or "canvas_" plus
    ''' the ID.
    ''' </summary>
    Private Sub cercle_mouseclicked(ByVal sender As Object, ByVal e As EventArgs) Handles cercle.MouseClick, canvas.MouseClick
        affiche_info(sender.name)
    End Sub

End Class
