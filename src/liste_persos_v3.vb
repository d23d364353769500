Option Compare Text

Imports System.IO
Imports System.Xml
Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics

Public Class liste_persos_v3
    Dim label_chapitre As New Label
    Dim textbox_chapitre As New TextBox

    'instructions lancées à l'ouverture de la page
    Sub New()

        'initialiser
        Me.InitializeComponent()

        ' Equals is an ordinal, case-sensitive test, unaffected by Option Compare Text.
        If params.jeu.Equals("DW") Then
            'on crée le label "chapitre"
            label_chapitre.Size = New System.Drawing.Size(100, 27)
            ' Chapitre takes the row-2 slot at y=54, and every row below moves down one row height
            ' of 27. Example: label_intitulé2 goes from 54 to 81.
            label_chapitre.Location = New System.Drawing.Point(294, 54)
            label_chapitre.Text = "Chapitre :"
            label_chapitre.AutoSize = False
            label_chapitre.TextAlign = ContentAlignment.MiddleLeft
            label_chapitre.Font = New Font(label_chapitre.Font, FontStyle.Bold)
            label_chapitre.BorderStyle = BorderStyle.FixedSingle

            'on crée la textbox qui va avec
            textbox_chapitre.Size = New System.Drawing.Size(251, 27)
            textbox_chapitre.Location = New System.Drawing.Point(394, 54)
            textbox_chapitre.ReadOnly = True
            textbox_chapitre.Multiline = True

            'et on l'ajoute au formulaire
            Me.Controls.Add(label_chapitre)
            Me.Controls.Add(textbox_chapitre)

            'ensuite on change les autres labels
            label_intitulé2.Text = "Spécialité :"
            label_intitulé2.Location = New System.Drawing.Point(label_intitulé2.Location.X, label_intitulé2.Location.Y + 27)
            label_intitulé3.Location = New System.Drawing.Point(label_intitulé3.Location.X, label_intitulé3.Location.Y + 27)
            label_intitulé4.Location = New System.Drawing.Point(label_intitulé4.Location.X, label_intitulé4.Location.Y + 27)
            Label_intitulé5.Location = New System.Drawing.Point(Label_intitulé5.Location.X, Label_intitulé5.Location.Y + 27)
            Textbox_intitulé2.Location = New System.Drawing.Point(Textbox_intitulé2.Location.X, Textbox_intitulé2.Location.Y + 27)
            Textbox_intitulé3.Location = New System.Drawing.Point(Textbox_intitulé3.Location.X, Textbox_intitulé3.Location.Y + 27)
            Textbox_intitulé4.Location = New System.Drawing.Point(Textbox_intitulé4.Location.X, Textbox_intitulé4.Location.Y + 27)
            Textbox_extensions.Location = New System.Drawing.Point(Textbox_extensions.Location.X, Textbox_extensions.Location.Y + 27)

        ElseIf params.jeu.Equals("BC") Then
            label_intitulé2.Text = "Origine :"
            label_intitulé3.Text = "Archétype :"
        End If

        'initialisation des variables
        Dim myArray As New ArrayList

        'début
        Dim articleId = ""
        Dim articleName = ""
        Dim dir = "Data/persos/"

        ' The lowercased game code is the file extension, e.g. "DW" gives "*.dw".
        Dim count As Integer = Directory.GetFileSystemEntries(dir, "*." & StrConv(params.jeu, VbStrConv.Lowercase)).Count

        For i As Integer = 0 To count - 1

            ' The entries are listed again on each pass, and index i relies on every call
            ' returning the same order as the count taken above.
            Dim chemin_fichier As String = Directory.GetFileSystemEntries(dir, "*." & StrConv(params.jeu, VbStrConv.Lowercase))(i)
            ' The returned path starts with dir, so this leaves only the file name. Example:
            ' "Data/persos/jean.dh" gives "jean.dh", then "jean", then "Jean".
            Dim nom_fichier As String = Replace(chemin_fichier, dir, "")
            nom_fichier = Replace(nom_fichier, "." & StrConv(params.jeu, VbStrConv.Lowercase), "")
            articleName = StrConv(nom_fichier, VbStrConv.ProperCase)
            ' The full path is kept as the item id; it is the file loaded on selection and the
            ' value later stored in nom_perso_ouvert.
            articleId = chemin_fichier.ToString
            myArray.Add(New liste_associative_clef_valeur(articleName, articleId))

        Next

        ' The list is bound once filled: Mono does not re-read an ArrayList bound while empty.
        Me.Listbox_objets.DataSource = myArray
        ' Items display through their "texte" member; their id member holds the file path.
        Me.Listbox_objets.DisplayMember = "texte"
        ' The list starts with no selection, so OK stays disabled and the fields stay empty.
        Listbox_objets.SelectedItem = Nothing
    End Sub

    Private Sub Listbox_objets_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listbox_objets.SelectedIndexChanged

        ' OK stays disabled unless every required extension is found and loaded. A file with no
        ' extensions element leaves creer_perso True and the field at "?", which Bouton_ok_Click
        ' asks about.
        Bouton_ok.Enabled = False

        If Not sender.selecteditem Is Nothing Then

            Dim creer_perso As Boolean = True

            'intitulés par défaut
            Textbox_intitulé1.Text = "?"
            Textbox_intitulé2.Text = "?"
            Textbox_intitulé3.Text = "?"
            Textbox_intitulé4.Text = "?"
            If params.jeu.Equals("DW") Then
                textbox_chapitre.Text = "?"
            End If
            Textbox_extensions.Text = "?"

            'on récupère l'élément sélectionné
            Dim selectedid_source As String = sender.Selecteditem.id.ToString

            'on charge le fichier
            Dim doc_source As New XmlDocument
            ' A missing or malformed file leaves the fields at "?" and OK disabled.
            Try
                doc_source.Load(selectedid_source)
            Catch ex As Exception
                Exit Sub
            End Try

            'on boucle sous le châpitre
            For Each element_source In doc_source.DocumentElement.ChildNodes

                'selon la valeur de l'attribut "nom"
                Select Case StrConv(element_source.name, VbStrConv.Lowercase)

                    Case Is = "nom"

                        ' Every element read here must carry a "valeur" attribute. Without it
                        ' GetNamedItem returns Nothing and reading .value fails.
                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        If valeur.Equals("") Then
                            Textbox_intitulé1.Text = "?"
                        Else
                            Textbox_intitulé1.Text = StrConv(valeur, VbStrConv.ProperCase)
                        End If

                    Case Is = "id_archetype"

                        'dans les persos BC récents, c'est l'id qui est enregistré. Donc il faut aller le chercher dans le fichier adéquat
                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        ' "-" means no archetype. An id not found in the list leaves the row at
                        ' "?".
                        If valeur.Equals("-") Then
                            Textbox_intitulé3.Text = "?"
                        Else
                            Dim archetype As base_avec_effet_et_condition = Récupère_élément_par_param(W40KCG.liste_archétypes_blackcrusade, valeur, "id")
                            If Not archetype Is Nothing Then Textbox_intitulé3.Text = majuscule(archetype.nom, True)
                        End If

                    ' carrière, origine and spécialité all write row 2, so whichever comes last in
                    ' the file wins.
                    Case Is = "carrière"

                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        If valeur.Equals("") Then
                            Textbox_intitulé2.Text = "?"
                        Else
                            Textbox_intitulé2.Text = StrConv(valeur, VbStrConv.ProperCase)
                        End If

                    ' textbox_chapitre exists for every game but is on the form only for DW.
                    Case Is = "chapitre"

                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        If valeur.Equals("") Then
                            textbox_chapitre.Text = "?"
                        Else
                            textbox_chapitre.Text = StrConv(valeur, VbStrConv.ProperCase)
                        End If

                    Case Is = "origine"

                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        If valeur.Equals("") Then
                            Textbox_intitulé2.Text = "?"
                        Else
                            Textbox_intitulé2.Text = majuscule(valeur, False)
                        End If

                    Case Is = "promotion"

                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        If valeur.Equals("") Then
                            Textbox_intitulé3.Text = "?"
                        Else
                            Textbox_intitulé3.Text = StrConv(valeur, VbStrConv.ProperCase)
                        End If

                    Case Is = "spécialité"

                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        If valeur.Equals("") Then
                            Textbox_intitulé2.Text = "?"
                        Else
                            Textbox_intitulé2.Text = StrConv(valeur, VbStrConv.ProperCase)
                        End If

                    Case Is = "version"

                        Dim valeur = element_source.Attributes.GetNamedItem("valeur").value
                        If valeur.Equals("") Then
                            Textbox_intitulé4.Text = "?"
                        Else
                            Textbox_intitulé4.Text = StrConv(valeur, VbStrConv.ProperCase)
                        End If

                    Case Is = "extensions"

                        'on initialise le champ
                        Dim titres_extensions As String = ""
                        Dim extensions_manquantes As New List(Of String)

                        'on liste toutes les extensions, attention à mettre en vert celles présentes, et en rouge celles manquantes.
                        Textbox_extensions.ForeColor = Color.Green 'par défaut le texte est vert

                        Dim extension_titre As String
                        Dim extension_id As String

                        'pour <extensions>, on parcours les enfants
                        For Each extension_xml As XmlElement In element_source.ChildNodes

                            'à chaque enfant on regarde les attributs
                            extension_titre = ""
                            extension_id = ""

                            For n As Integer = 0 To extension_xml.Attributes.Count - 1
                                Dim nom As String = extension_xml.Attributes(n).Name

                                Select Case nom

                                    Case Is = "nom"
                                        extension_titre = extension_xml.Attributes(n).Value

                                    Case Is = "id"
                                        extension_id = extension_xml.Attributes(n).Value

                                        'deux exceptions
                                        If extension_id.Equals("01 - ldb") Then
                                            extension_id = StrConv(params.jeu & "01", VbStrConv.Lowercase)
                                        ElseIf extension_id.Equals("50 - perso") Then
                                            extension_id = StrConv(params.jeu & "50", VbStrConv.Lowercase)
                                        End If

                                End Select

                            Next

                            'on écrit le titre de l'extension dans le champ texte
                            If Not titres_extensions.Equals("") Then titres_extensions += ", "
                            titres_extensions += StrConv(extension_titre, VbStrConv.ProperCase)

                            'pour le moment on ne connaît pas si l'extension est chargé
                            Dim extension_trouvée As Boolean = False

                            'on liste les extensions chargées et on cherche si l'ext y est
                            For Each extension_chargee As extensions In W40KCG.liste_extensions_v3

                                ' Only extensions of the current game are searched, matched on the
                                ' lowercased game code.
                                If extension_chargee.jeu.Equals(StrConv(params.jeu, VbStrConv.Lowercase)) Then
                                    If extension_chargee.id.Equals(extension_id) Then

                                        'si elle est chargée, alors on touche noth
                                        If extension_chargee.chargée = False Then
                                            extensions_manquantes.Add(extension_titre)
                                            creer_perso = False
                                        End If

                                        'et on arrête de chercher
                                        extension_trouvée = True
                                        Exit For

                                    End If
                                End If
                            Next

                            'et si l'extension n'est pas dans la liste, c'est qu'on ne l'a pas ou qu'elle n'est pas reconnue...
                            If extension_trouvée.Equals(False) Then
                                extensions_manquantes.Add(extension_titre)
                                creer_perso = False
                            End If

                        Next

                        'on colorie le texte
                        Me.Textbox_extensions.Text = titres_extensions

                        'coloriage
                        For j As Integer = 0 To extensions_manquantes.Count - 1
                            ' Each missing title was added to titres_extensions in ProperCase, so searching
                            ' for the ProperCase form finds it. Find returns the first match, so a
                            ' title that also appears earlier in the list colours that earlier
                            ' text instead.
                            Me.Textbox_extensions.SelectionStart = Me.Textbox_extensions.Find(StrConv(extensions_manquantes(j), VbStrConv.ProperCase))
                            Me.Textbox_extensions.SelectionLength = extensions_manquantes(j).Length
                            Me.Textbox_extensions.SelectionColor = Color.Red
                        Next

                End Select

            Next

            If creer_perso.Equals(True) Then Bouton_ok.Enabled = True

        End If

    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'quand le formulaire se ferme (par annulation ou par ok), et s'il n'y a pas de données chargée, alors l'option new et load sont activées.
        If W40KCG.nom_perso_ouvert Is Nothing Then
            W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
            W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
            W40KCG.FermerPersoToolStripMenuItem.Enabled = False
        Else
            W40KCG.NouveauPersoToolStripMenuItem.Enabled = False
            W40KCG.OuvrirPersoToolStripMenuItem.Enabled = False
            W40KCG.FermerPersoToolStripMenuItem.Enabled = True
        End If

        Me.Dispose()

    End Sub

    Private Sub Bouton_annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_annuler.Click

        W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
        W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
        W40KCG.FermerPersoToolStripMenuItem.Enabled = False
        ' Clearing nom_perso_ouvert marks that no character is open, matching the menu state set
        ' just above.
        W40KCG.nom_perso_ouvert = Nothing

        Me.Dispose()
        Exit Sub

    End Sub

    Private Sub Liste_talents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listbox_objets.DoubleClick
        ' PerformClick does nothing while Bouton_ok is disabled, so a double-click still obeys the
        ' missing-extension check.
        If Not sender.selecteditem Is Nothing Then Bouton_ok.PerformClick()
        Exit Sub
    End Sub

    Private Sub Bouton_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_ok.Click

        'on récupère l'ID de l'extension (extension_perso._ID_extension) et le titre (extension_perso._titre_extension)
        If Textbox_extensions.Text.Equals("?") Then
            Dim rep As MsgBoxResult = MessageBox.Show("La liste des extensions requises n'a pas été trouvée, le chargement correct des données n'est donc pas garanti." & vbCrLf & "Faut-il continuer le chargement ?", "Liste des extensions non trouvée", MessageBoxButtons.YesNo)
            If rep = MsgBoxResult.No Then Exit Sub
        End If

        ' The path is stored before the version checks, because Mise_à_niveau_perso_v3 receives it
        ' as the file to update.
        W40KCG.nom_perso_ouvert = Me.Listbox_objets.SelectedItem.id.ToString

        'si la version du perso est inférieure à la version du prog, alors on met à jour via la fonction.
        If Textbox_intitulé4.Text < My.Application.Info.Version.ToString Then
            Dim rep3 = MessageBox.Show("Le fichier est d'une version inférieure à la version du programme." & vbCrLf & "Le programme va tenter de mettre le fichier à jour." & vbCrLf & vbCrLf & "Voulez-vous continuer le chargement ?", "Problème au chargement", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If rep3 = Windows.Forms.DialogResult.No Then
                W40KCG.nom_perso_ouvert = Nothing
                Exit Sub
            Else
                Mise_à_niveau_perso_v3(W40KCG.nom_perso_ouvert, Textbox_intitulé4.Text)
            End If

            'Si la version du perso est supérieure à la version du programme, alors on indique au joueur qu'il est trop fortiche pour le programme et on stoppe le chargement
        ElseIf Textbox_intitulé4.Text > My.Application.Info.Version.ToString Then
            Dim rep2 = MessageBox.Show("Le fichier est d'une version supérieure à la version du programme." & vbCrLf & "Voulez-vous continuer le chargement ?", "Problème au chargement", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If rep2 = Windows.Forms.DialogResult.No Then
                W40KCG.nom_perso_ouvert = Nothing
                Exit Sub
            End If
        End If

        ' The dialog is disposed before the sheet opens. A game code other than these four opens
        ' no sheet.
        Me.Dispose()

        'on charge la page avec les caractéristiques
        ' chargement de l'interface liée au jeu
        Select Case params.jeu

            Case Is = "DH"
                DH_perso_v3.MdiParent = W40KCG
                DH_perso_v3.Show()
                DH_perso_v3.Location = New System.Drawing.Point(10, 10)

            Case Is = "DW"
                DW_perso.MdiParent = W40KCG
                DW_perso.Show()
                DW_perso.Location = New System.Drawing.Point(10, 10)

            Case Is = "BC"
                BC_perso.MdiParent = W40KCG
                BC_perso.Show()
                BC_perso.Location = New System.Drawing.Point(10, 10)

            Case Is = "RT"
                RT_perso_v3.MdiParent = W40KCG
                RT_perso_v3.Show()
                RT_perso_v3.Location = New System.Drawing.Point(10, 10)

        End Select

    End Sub

End Class
