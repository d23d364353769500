Option Compare Text

Partial Public Class outils_equipement
    Inherits System.Windows.Forms.Form

#Region "Chargement"

    ''' <summary>
    ''' Les armes et armures de l'outil sont celles que le programme a chargées pour RT, copiées champ à
    ''' champ dans les structures de l'outil. Les dictionnaires inverses donnent l'index d'un objet à
    ''' partir de son nom affiché (en minuscules). Elles sont copiées avant InitializeComponent, dont les
    ''' filtres cochés remplissent déjà la liste des armes. Les lignes "arme=" et "armure=" que l'outil a
    ''' écrites dans le fichier des données perso s'y ajoutent.
    ''' </summary>
    Public Sub New()
        ' The data-perso file is read once here, and its lines feed both the weapon and the armour
        ' loops below.
        Dim lignes_perso As List(Of String) = Lire_lignes_perso()
        ' Sizes the array to match the loaded weapon list; an empty list gives ReDim armes(-1),
        ' which is an empty array.
        ReDim armes(W40KCG.liste_armes_roguetrader.Count - 1)
        reverse_armes = New Dictionary(Of String, Integer)
        For i As Integer = 0 To armes.Count - 1
            ' Each weapon starts from a fresh default arme, so any field without a matching
            ' property on the loaded object keeps its default value.
            armes(i) = Copie_champs(W40KCG.liste_armes_roguetrader(i), New arme)
        Next
        ' champs de creer_ligne_arme : "corps à corps" s'y écrit "cac", trois modes "-" s'écrivent "/" et les attributs sont séparés par ";"
        For Each ligne In lignes_perso.Where(Function(l) l.StartsWith("arme="))
            ' The names must follow the order of the values after "arme=", because
            ' Lire_ligne_perso pairs the i-th name with the (i+1)-th "="-separated value.
            Dim une_arme = Lire_ligne_perso(ligne, "nom modèle genre type groupe portée modes dégats type_dégats pénétration autonomie rechargement attributs poids disponibilité description modif_bf", New arme)
            If une_arme.genre.Equals("cac") Then une_arme.genre = "corps à corps"
            If une_arme.modes.Equals("/") Then une_arme.modes = "-/-/-"
            une_arme.attributs = une_arme.attributs.Replace(";", "/")
            ' Grows the array by one: with 10 weapons, ReDim Preserve armes(10) makes 11 slots,
            ' and the new weapon goes in slot 10.
            ReDim Preserve armes(armes.Count)
            armes(armes.Count - 1) = une_arme
        Next
        For i As Integer = 0 To armes.Count - 1
            ' The index is built only after the perso weapons are appended, so a perso weapon with
            ' the same display name as a loaded one overwrites the key and wins.
            reverse_armes(Nom_arme(armes(i))) = i
        Next

        InitializeComponent()

        ' Unlike the weapons, the armours are filled after InitializeComponent, because this loop
        ' adds items to ComboBoxes that only exist once the designer code has run.
        ReDim armures(W40KCG.liste_armures_roguetrader.Count - 1)
        reverse_armures = New Dictionary(Of String, Integer)
        For i As Integer = 0 To armures.Count - 1
            armures(i) = Copie_champs(W40KCG.liste_armures_roguetrader(i), New armure)
        Next
        For Each ligne In lignes_perso.Where(Function(l) l.StartsWith("armure="))
            ReDim Preserve armures(armures.Count)
            armures(armures.Count - 1) = Lire_ligne_perso(ligne, "nom type pa_tête pa_bras pa_corps pa_jambes poids disponibilité description", New armure)
        Next
        For i As Integer = 0 To armures.Count - 1
            ' The key is the stored nom as it stands, while the selection handler lowercases the
            ' displayed name before the lookup, so the two match only when nom is stored in
            ' lowercase.
            reverse_armures(armures(i).nom) = i
            ComboBox_choix_armure.Items.Add(StrConv(armures(i).nom, VbStrConv.ProperCase))
            ' Items.Contains compares the ProperCase forms, so each armour type appears once in
            ' the list however many armours share it.
            If Not ComboBox_type_armure.Items.Contains(StrConv(armures(i).type, VbStrConv.ProperCase)) Then ComboBox_type_armure.Items.Add(StrConv(armures(i).type, VbStrConv.ProperCase))
        Next

        ' les armures ont les mêmes disponibilités que les armes
        disponibilités = ComboBox_disponibilité_arme.Items.Cast(Of String).ToList
        ' The availability values come from the weapon ComboBox as filled by InitializeComponent,
        ' so this must run after it.
        ComboBox_disponibilité_armure.Items.AddRange(disponibilités.ToArray)
    End Sub

    ''' <summary>
    ''' Copie les champs de la structure qui ont une propriété de même nom dans l'objet chargé (dégâts
    ''' s'écrit dégats dans les structures).
    ''' </summary>
    Private Function Copie_champs(Of T As Structure)(ByVal objet_chargé As Object, ByVal structure_outil As T) As T
        ' The structure is boxed once so that every FieldInfo.SetValue changes the same box;
        ' passing the structure itself would box a new copy on each call, and the changes would be
        ' lost.
        Dim copie As ValueType = structure_outil
        For Each champ As Reflection.FieldInfo In GetType(T).GetFields
            Dim propriété = objet_chargé.GetType.GetProperty(Replace(champ.Name, "dégats", "dégâts"))
            ' Fields with no matching property are left untouched; a value that Convert.ChangeType
            ' cannot turn into the field type throws and stops the construction.
            If propriété IsNot Nothing Then champ.SetValue(copie, Convert.ChangeType(propriété.GetValue(objet_chargé, Nothing), champ.FieldType))
        Next
        ' Unboxes the filled copy; the structure the caller passed in is unchanged.
        Return CType(copie, T)
    End Function

    ' champs nommés d'une ligne "type=champ=champ..." du fichier des données perso, dans l'ordre de la ligne
    Private Function Lire_ligne_perso(Of T As Structure)(ByVal ligne As String, ByVal champs As String, ByVal structure_outil As T) As T
        Dim copie As ValueType = structure_outil
        ' Marks the object as coming from the perso file, e.g. jeu "RT" gives provenance "rt50";
        ' the selection handlers compare against this value to enable editing. T must have a
        ' provenance field, because GetField returns Nothing otherwise.
        GetType(T).GetField("provenance").SetValue(copie, StrConv(params.jeu & "50", VbStrConv.Lowercase))
        ' valeurs(0) holds the "arme" or "armure" prefix, so the values start at index 1. A line
        ' with fewer values than names throws on valeurs(i + 1).
        Dim valeurs() As String = Split(ligne, "=")
        Dim noms() As String = Split(champs, " ")
        For i As Integer = 0 To noms.Count - 1
            ' Each name must be spelled exactly as a public field of T, accents included, or
            ' GetField returns Nothing.
            Dim champ As Reflection.FieldInfo = GetType(T).GetField(noms(i))
            champ.SetValue(copie, Convert.ChangeType(valeurs(i + 1), champ.FieldType))
        Next
        Return CType(copie, T)
    End Function

    ' nom affiché dans la liste des armes, en minuscules : "nom" ou "nom--modèle"
    Private Function Nom_arme(ByVal une_arme As arme) As String
        ' An empty or missing modèle gives the bare name, e.g. "Fusil" gives "fusil" and "Fusil"
        ' with modèle "Mk2" gives "fusil--mk2"; these are the keys of reverse_armes.
        If une_arme.modèle Is Nothing OrElse une_arme.modèle.Equals("") Then Return StrConv(une_arme.nom, VbStrConv.Lowercase)
        Return StrConv(une_arme.nom & "--" & une_arme.modèle, VbStrConv.Lowercase)
    End Function

    ' vide les champs saisissables d'un panneau de caractéristiques
    Private Sub Vider_champs(ByVal panneau As Control)
        ' Only the panel's direct children are cleared; controls nested in a sub-container are not
        ' reached.
        For Each champ As Control In panneau.Controls
            ' TextBox1 is skipped, so its text survives a clear.
            If TypeOf champ Is TextBox And champ IsNot TextBox1 Then champ.Text = ""
            If TypeOf champ Is ComboBox Then CType(champ, ComboBox).SelectedItem = Nothing
            ' Empties the attribute list, which the selection handler fills again item by item.
            If TypeOf champ Is ListBox Then CType(champ, ListBox).Items.Clear()
        Next
    End Sub

    Private Function Fichier_perso() As String
        ' Relative to the working directory, e.g. jeu "RT" gives "Data/RT/50 - perso.book".
        Return "Data/" & params.jeu & "/50 - perso.book"
    End Function

    ''' <summary>
    ''' Reading and writing both use Latin-1, so accented field values come back as they were
    ''' written.
    ''' </summary>
    Private ReadOnly Encodage_perso As System.Text.Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")

    ' lignes du fichier des données perso du jeu (aucune tant que l'outil n'y a rien écrit)
    Private Function Lire_lignes_perso() As List(Of String)
        ' A missing file reads as no lines, so the constructor loads only the built-in lists.
        If Not System.IO.File.Exists(Fichier_perso()) Then Return New List(Of String)
        Return New List(Of String)(System.IO.File.ReadAllLines(Fichier_perso(), Encodage_perso))
    End Function

    ' ajoute une ligne "type=champs" au fichier des données perso du jeu, ou remplace celle qui commence par début (objet modifié)
    Private Sub Ecrire_ligne_perso(ByVal ligne As String, ByVal début As String)
        Dim lignes As List(Of String) = Lire_lignes_perso()
        ' A Nothing début never matches, so the line is appended. The début values end with "=",
        ' so "armure=x=" cannot match a line for "armure=xy=".
        Dim index As Integer = lignes.FindIndex(Function(l) début IsNot Nothing AndAlso l.StartsWith(début))
        If index < 0 Then lignes.Add(ligne) Else lignes(index) = ligne
        ' The whole file is rewritten each time, with the lines in the same order and only the one
        ' matching line replaced.
        System.IO.File.WriteAllLines(Fichier_perso(), lignes, Encodage_perso)
    End Sub

#End Region

#Region "Armes"

    Private Sub ComboBox_choix_arme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_choix_arme.SelectedIndexChanged
        ' The edit button is disabled before the Nothing check, so clearing the selection also
        ' leaves it disabled.
        bouton_edit_arme.Enabled = False
        ' Nouveau and cancel set SelectedItem to Nothing, which raises this event; the early exit
        ' keeps it from looking up an empty key.
        If ComboBox_choix_arme.SelectedItem Is Nothing Then Exit Sub
        Vider_champs(GroupBox_carac_arme)
        ' index_arme is the state shared with the edit and save handlers; a display name missing
        ' from reverse_armes throws KeyNotFoundException.
        index_arme = reverse_armes(StrConv(ComboBox_choix_arme.SelectedItem, VbStrConv.Lowercase))
        With armes(index_arme)
            TextBox_nom_arme.Text = StrConv(.nom, VbStrConv.ProperCase)
            TextBox_modèle_arme.Text = StrConv(.modèle, VbStrConv.ProperCase)
            ComboBox_genre_arme.SelectedItem = StrConv(.genre, VbStrConv.ProperCase)
            ComboBox_type_arme.SelectedItem = StrConv(.type, VbStrConv.ProperCase)
            ComboBox_groupe_arme.SelectedItem = StrConv(.groupe, VbStrConv.ProperCase)
            TextBox_portée_arme.Text = .portée
            ' modes "c/3/-" : coup par coup, semi-auto, auto
            Dim modes() As String = Split(.modes & "//", "/")
            ComboBox_mode_c.SelectedItem = modes(0)
            TextBox_mode_sa_arme.Text = modes(1)
            TextBox_mode_fa_arme.Text = modes(2)
            ' dégâts "1d10+2" : nombre de dés, type de dé, signe et score
            TextBox_nb_des_degats_arme.Text = .dégats
            If .dégats.Contains("d") Then
                ' "1d10+2" becomes "1d10d+2" and splits into "1", "10", "+2"; "2d5-1" gives "2",
                ' "5", "-1"; "1d10" gives only two parts, so no sign or score is set.
                Dim dégâts() As String = Split(Replace(Replace(.dégats, "+", "d+"), "-", "d-"), "d")
                TextBox_nb_des_degats_arme.Text = dégâts(0)
                ComboBox_type_des_degats_arme.SelectedItem = "d" & dégâts(1)
                If dégâts.Count > 2 Then
                    ' The first character of the third part is the sign and the rest is the score,
                    ' e.g. "+2" gives "+" and "2".
                    ComboBox_signe_degats_arme.SelectedItem = Mid(dégâts(2), 1, 1)
                    TextBox_score_degats_arme.Text = Mid(dégâts(2), 2)
                End If
            End If
            ComboBox_type_degats_arme.SelectedItem = StrConv(.type_dégats, VbStrConv.Uppercase)
            TextBox_penetration_arme.Text = .pénétration
            TextBox_autonomie_arme.Text = .autonomie
            ComboBox_rechargement_arme.SelectedItem = .rechargement
            ' Split of an empty string returns one empty element, so without this check a blank
            ' attribute would be added.
            If Not .attributs.Equals("") Then
                For Each attribut In Split(.attributs, "/")
                    ListBox_attributs_arme.Items.Add(StrConv(attribut, VbStrConv.ProperCase))
                Next
            End If
            TextBox_poids_arme.Text = .poids
            TextBox_prix_arme.Text = .prix
            ComboBox_disponibilité_arme.SelectedItem = StrConv(.disponibilité, VbStrConv.ProperCase)
            TextBox_description_arme.Text = fonctions.majuscule(.description, False)
            TextBox_provenance_arme.Text = StrConv(fonctions_v3.Infos_extension(.provenance, "nom"), VbStrConv.ProperCase)
            ComboBox_modif_bf_arme.SelectedItem = .modif_bf
            ' seules les armes des données perso peuvent être modifiées
            If .provenance.Equals(StrConv(params.jeu & "50", VbStrConv.Lowercase)) Then bouton_edit_arme.Enabled = True
        End With
    End Sub

    ' l'infobulle explique la valeur choisie
    Private Sub ComboBox_modif_bf_arme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_modif_bf_arme.SelectedIndexChanged
        ' An empty selection falls into Case Else and clears the tooltip.
        Select Case ComboBox_modif_bf_arme.SelectedItem
            Case "0" : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "Le bonus de force ne s'ajoute pas aux dégâts")
            Case "+1" : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "Le bonus de force s'ajoute aux dégâts")
            Case Else : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "")
        End Select
    End Sub

    Private Sub ComboBox_type_degats_arme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_type_degats_arme.SelectedIndexChanged
        ToolTip1.SetToolTip(ComboBox_type_degats_arme, Nom_type_dégâts(ComboBox_type_degats_arme.SelectedItem))
    End Sub

    Private Sub bouton_nouveau_arme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_nouveau_arme.Click
        mode_edit_arme = False
        ' This raises the selection handler, which disables the edit button and exits early.
        ComboBox_choix_arme.SelectedItem = Nothing
        Vider_champs(GroupBox_carac_arme)
        TextBox_provenance_arme.Text = "Données Perso"
        bouton_nouveau_arme.Enabled = False
        bouton_edit_arme.Enabled = False
        bouton_sauver_arme.Enabled = True
        bouton_cancel_arme.Enabled = True
        ' Locking the list and the filters keeps index_arme on the weapon being edited until save
        ' or cancel.
        ComboBox_choix_arme.Enabled = False
        GroupBox_filtres.Enabled = False
    End Sub

    Private Sub bouton_edit_arme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_edit_arme.Click
        ' The fields and index_arme stay as the selection handler left them; this button is only
        ' enabled for weapons whose provenance is the perso marker.
        mode_edit_arme = True
        bouton_nouveau_arme.Enabled = False
        bouton_edit_arme.Enabled = False
        bouton_sauver_arme.Enabled = True
        bouton_cancel_arme.Enabled = True
        ComboBox_choix_arme.Enabled = False
        GroupBox_filtres.Enabled = False
    End Sub

    Private Sub bouton_cancel_arme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_cancel_arme.Click
        mode_edit_arme = False
        ' Clearing the selection triggers the handler's early exit; the save handler also relies
        ' on this method through PerformClick to reset the form.
        ComboBox_choix_arme.SelectedItem = Nothing
        Vider_champs(GroupBox_carac_arme)
        bouton_nouveau_arme.Enabled = True
        bouton_edit_arme.Enabled = False
        bouton_sauver_arme.Enabled = False
        bouton_cancel_arme.Enabled = False
        ComboBox_choix_arme.Enabled = True
        GroupBox_filtres.Enabled = True
    End Sub

    ''' <summary>
    ''' La ligne de l'arme ("arme=" puis ses champs) va dans le fichier des données perso du jeu ; l'arme
    ''' est ajoutée (ou remplacée, en modification) dans la liste de l'outil.
    ''' </summary>
    Private Sub bouton_sauver_arme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_sauver_arme.Click
        ' Or evaluates every test, which is harmless here because each test only reads a control.
        If TextBox_nom_arme.Text.Equals("") Or ComboBox_genre_arme.SelectedItem Is Nothing Or ComboBox_type_arme.SelectedItem Is Nothing Or ComboBox_groupe_arme.SelectedItem Is Nothing Or ComboBox_mode_c.SelectedItem Is Nothing Or ComboBox_type_degats_arme.SelectedItem Is Nothing Or ComboBox_rechargement_arme.SelectedItem Is Nothing Or ComboBox_disponibilité_arme.SelectedItem Is Nothing Then
            MsgBox("Le nom, le genre, le type, le groupe, le mode coup par coup, le type de dégâts, le rechargement et la disponibilité sont obligatoires !")
            Exit Sub
        End If
        creer_ligne_arme()
        ' The old line is found through the nom and modèle still held in armes(index_arme), so
        ' this write must come before those fields are overwritten below; renaming a weapon then
        ' replaces its old line.
        Ecrire_ligne_perso("arme=" & ligne_finale_arme, If(mode_edit_arme, "arme=" & armes(index_arme).nom & "=" & armes(index_arme).modèle & "=", Nothing))

        If mode_edit_arme.Equals(False) Then
            ' A new weapon takes the next slot: with 12 weapons, index 12 is set and the array
            ' grows to 13.
            index_arme = armes.Count
            ReDim Preserve armes(index_arme)
        End If
        With armes(index_arme)
            .nom = StrConv(TextBox_nom_arme.Text, VbStrConv.Lowercase)
            .modèle = StrConv(TextBox_modèle_arme.Text, VbStrConv.Lowercase)
            .genre = StrConv(ComboBox_genre_arme.SelectedItem, VbStrConv.Lowercase)
            .type = StrConv(ComboBox_type_arme.SelectedItem, VbStrConv.Lowercase)
            .groupe = StrConv(ComboBox_groupe_arme.SelectedItem, VbStrConv.Lowercase)
            .portée = TextBox_portée_arme.Text
            .modes = ComboBox_mode_c.SelectedItem & "/" & TextBox_mode_sa_arme.Text & "/" & TextBox_mode_fa_arme.Text
            ' The damage is taken from the built line rather than from the controls; for RT it
            ' sits at position 7, the same place dégats holds in the field list read at load (nom
            ' through modes come before it).
            .dégats = Split(ligne_finale_arme, "=")(If(params.jeu.Equals("RT"), 7, 6))
            .type_dégats = StrConv(ComboBox_type_degats_arme.SelectedItem, VbStrConv.Lowercase)
            .pénétration = TextBox_penetration_arme.Text
            .autonomie = TextBox_autonomie_arme.Text
            .rechargement = ComboBox_rechargement_arme.SelectedItem
            .attributs = StrConv(String.Join("/", ListBox_attributs_arme.Items.Cast(Of String)), VbStrConv.Lowercase)
            .poids = TextBox_poids_arme.Text
            .prix = TextBox_prix_arme.Text
            .disponibilité = StrConv(ComboBox_disponibilité_arme.SelectedItem, VbStrConv.Lowercase)
            .description = StrConv(TextBox_description_arme.Text, VbStrConv.Lowercase)
            .provenance = StrConv(params.jeu & "50", VbStrConv.Lowercase)
            .modif_bf = ComboBox_modif_bf_arme.SelectedItem
            ' Registers the current display name, so a later lookup by this name returns the slot
            ' just written.
            reverse_armes(Nom_arme(armes(index_arme))) = index_arme
        End With

        MsgBox("Arme sauvegardée avec succès")
        ' Runs the cancel handler to clear the fields, restore the buttons and unlock the list.
        bouton_cancel_arme.PerformClick()
        ' Called after armes and reverse_armes are updated, since the weapon selection handler
        ' looks its items up in reverse_armes.
        remplir_combobox_choix_arme()
    End Sub

#End Region

#Region "Armures"

    Private Sub ComboBox_choix_armure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_choix_armure.SelectedIndexChanged
        bouton_edit_armure.Enabled = False
        If ComboBox_choix_armure.SelectedItem Is Nothing Then Exit Sub
        ' Lowercases the displayed name to match the lowercase nom keys; a name that is not in the
        ' dictionary throws KeyNotFoundException.
        index_armure = reverse_armures(StrConv(ComboBox_choix_armure.SelectedItem, VbStrConv.Lowercase))
        With armures(index_armure)
            TextBox_nom_armure.Text = StrConv(.nom, VbStrConv.ProperCase)
            ComboBox_type_armure.SelectedItem = StrConv(.type, VbStrConv.ProperCase)
            TextBox_pa_tete.Text = .pa_tête
            TextBox_pa_bras.Text = .pa_bras
            TextBox_pa_corps.Text = .pa_corps
            TextBox_pa_jambes.Text = .pa_jambes
            TextBox_poids_armure.Text = .poids
            TextBox_prix_armure.Text = .prix
            ComboBox_disponibilité_armure.SelectedItem = StrConv(.disponibilité, VbStrConv.ProperCase)
            TextBox_description_armure.Text = fonctions.majuscule(.description, False)
            TextBox_provenance_armure.Text = StrConv(fonctions_v3.Infos_extension(.provenance, "nom"), VbStrConv.ProperCase)
            ' As for weapons, only armours marked with the perso provenance can be edited.
            If .provenance.Equals(StrConv(params.jeu & "50", VbStrConv.Lowercase)) Then bouton_edit_armure.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Les points d'armure saisis s'affichent sur l'image de l'armure.
    ''' </summary>
    Private Sub TextBox_pa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_pa_tete.TextChanged, TextBox_pa_bras.TextChanged, TextBox_pa_corps.TextChanged, TextBox_pa_jambes.TextChanged
        ' Each of the four boxes triggers this handler, which refreshes all six labels; the bras
        ' and jambes values are shown on both the left and the right labels.
        Label_pa_tete.Text = TextBox_pa_tete.Text
        Label_pa_bras_d.Text = TextBox_pa_bras.Text
        Label_pa_bras_g.Text = TextBox_pa_bras.Text
        Label_pa_corps.Text = TextBox_pa_corps.Text
        Label_pa_jambe_d.Text = TextBox_pa_jambes.Text
        Label_pa_jambe_g.Text = TextBox_pa_jambes.Text
    End Sub

    Private Sub bouton_nouveau_armure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_nouveau_armure.Click
        mode_edit_armure = False
        ComboBox_choix_armure.SelectedItem = Nothing
        Vider_champs(GroupBox_carac_armure)
        TextBox_provenance_armure.Text = "Données Perso"
        bouton_nouveau_armure.Enabled = False
        bouton_edit_armure.Enabled = False
        bouton_sauver_armure.Enabled = True
        bouton_cancel_armure.Enabled = True
        ' The armour list is locked during entry so that index_armure stays on the armour being
        ' edited; the armour panel has no filters to lock.
        ComboBox_choix_armure.Enabled = False
    End Sub

    Private Sub bouton_edit_armure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_edit_armure.Click
        mode_edit_armure = True
        bouton_nouveau_armure.Enabled = False
        bouton_edit_armure.Enabled = False
        bouton_sauver_armure.Enabled = True
        bouton_cancel_armure.Enabled = True
        ComboBox_choix_armure.Enabled = False
    End Sub

    Private Sub bouton_cancel_armure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_cancel_armure.Click
        mode_edit_armure = False
        ' Clearing the selection makes the selection handler exit early; the save handler calls
        ' this method through PerformClick.
        ComboBox_choix_armure.SelectedItem = Nothing
        Vider_champs(GroupBox_carac_armure)
        bouton_nouveau_armure.Enabled = True
        bouton_edit_armure.Enabled = False
        bouton_sauver_armure.Enabled = False
        bouton_cancel_armure.Enabled = False
        ComboBox_choix_armure.Enabled = True
    End Sub

    ''' <summary>
    ''' Même principe que pour les armes : "armure=nom=type=pa tête=pa bras=pa corps=pa jambes=poids=(prix
    ''' en DH)=disponibilité=description".
    ''' </summary>
    Private Sub bouton_sauver_armure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_sauver_armure.Click
        If TextBox_nom_armure.Text.Equals("") Or ComboBox_type_armure.SelectedItem Is Nothing Or ComboBox_disponibilité_armure.SelectedItem Is Nothing Then
            MsgBox("Le nom, le type et la disponibilité sont obligatoires !")
            Exit Sub
        End If
        For Each pa As TextBox In {TextBox_pa_tete, TextBox_pa_bras, TextBox_pa_corps, TextBox_pa_jambes}
            ' Non-numeric PA are written as 0 before the line is built, so each PA field in the
            ' file holds a number; this also updates the image labels.
            If Not IsNumeric(pa.Text) Then pa.Text = 0
        Next
        ligne_finale_armure = StrConv(TextBox_nom_armure.Text, VbStrConv.Lowercase) & "=" & StrConv(ComboBox_type_armure.SelectedItem, VbStrConv.Lowercase) & "="
        ligne_finale_armure &= TextBox_pa_tete.Text & "=" & TextBox_pa_bras.Text & "=" & TextBox_pa_corps.Text & "=" & TextBox_pa_jambes.Text & "=" & StrConv(TextBox_poids_armure.Text, VbStrConv.Lowercase) & "="
        ' Only DH lines carry prix, between poids and disponibilité; other games write the nine
        ' fields that the constructor reads back with its armour field list.
        If params.jeu.Equals("DH") Then ligne_finale_armure &= TextBox_prix_armure.Text & "="
        ligne_finale_armure &= StrConv(ComboBox_disponibilité_armure.SelectedItem, VbStrConv.Lowercase) & "=" & StrConv(TextBox_description_armure.Text, VbStrConv.Lowercase)
        ' In edit mode the old line is found from the nom still stored in armures(index_armure),
        ' before the With block below overwrites it.
        Ecrire_ligne_perso("armure=" & ligne_finale_armure, If(mode_edit_armure, "armure=" & armures(index_armure).nom & "=", Nothing))

        If mode_edit_armure.Equals(False) Then
            index_armure = armures.Count
            ReDim Preserve armures(index_armure)
            ' Only a new armour gets a list entry; in edit mode the existing entry is left as it
            ' was.
            ComboBox_choix_armure.Items.Add(StrConv(TextBox_nom_armure.Text, VbStrConv.ProperCase))
        End If
        With armures(index_armure)
            .nom = StrConv(TextBox_nom_armure.Text, VbStrConv.Lowercase)
            .type = StrConv(ComboBox_type_armure.SelectedItem, VbStrConv.Lowercase)
            .pa_tête = TextBox_pa_tete.Text
            .pa_bras = TextBox_pa_bras.Text
            .pa_corps = TextBox_pa_corps.Text
            .pa_jambes = TextBox_pa_jambes.Text
            .poids = TextBox_poids_armure.Text
            .prix = TextBox_prix_armure.Text
            .disponibilité = StrConv(ComboBox_disponibilité_armure.SelectedItem, VbStrConv.Lowercase)
            .description = StrConv(TextBox_description_armure.Text, VbStrConv.Lowercase)
            .provenance = StrConv(params.jeu & "50", VbStrConv.Lowercase)
            ' Registers the lowercase name, the form the selection handler produces for its
            ' lookup.
            reverse_armures(.nom) = index_armure
        End With

        MsgBox("Armure sauvegardée avec succès")
        ' Resets the form through the cancel handler, as the weapon save does.
        bouton_cancel_armure.PerformClick()
    End Sub

#End Region

End Class
