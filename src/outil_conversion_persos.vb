' Converts a character saved as a line-based .perso text file into an XML .rt file in the same
' folder. lister_persos shows one radio button for each .perso file that has no .rt twin yet.
' Checking a button enables the convert button, whose handler reads the chosen file line by line,
' splits each line on '=' and dispatches on the first field to build elements under a perso_rt
' root, often filling attributes from catalogue lists held on W40KCG. After reading, it infers a
' navigator lineage from traits and an ork klan from talents, saves the XML and rebuilds the list
' so the converted character drops out. The constructor disables a W40KCG menu item and FormClosed
' turns it back on.
Option Compare Text
Option Explicit On

Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' The form keeps no state of its own between calls apart from the radio buttons in
''' groupbox_liste_persos. The text of the checked button is the only link between the list and the
''' file the convert button opens.
''' </summary>
Public Class outil_conversion_persos

    ''' <summary>
    ''' This folder path is relative, so it is resolved against the process's current directory. The
    ''' label clean-up in lister_persos, the FileOpen path and the Save path all spell out
    ''' 'Data/persos/' themselves instead of using this field, so all four must stay identical for a
    ''' listed file to be found again.
    ''' </summary>
    Dim chemin As String = "Data/persos/"

    ''' <summary>
    ''' Builds the form and disables W40KCG.ChoixDuJeuToolStripMenuItem for as long as this form is
    ''' open; FormClosed enables it again. It then fills the list straight away, so the convertible
    ''' characters are visible as soon as the form opens.
    ''' </summary>
    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False
        lister_persos()
    End Sub

    ''' <summary>
    ''' Rebuilds the radio-button list from scratch. It clears the group box and disables the
    ''' convert button until a choice is made. It then adds one auto-sized button per .perso file,
    ''' stacked 25 pixels apart from y = 15, so at 15, 40, 65 and so on. It runs when the form opens
    ''' and after every conversion attempt, so the list always reflects which .rt files exist at
    ''' that moment.
    ''' </summary>
    Private Sub lister_persos()
        Dim i As Integer
        Dim top As Integer = 15
        Dim radiobouton As RadioButton
        Dim radiobouton_name As String
        ' Clearing first matters because top starts again at 15: without it, a refresh would draw
        ' the new buttons on top of the old ones instead of replacing them.
        groupbox_liste_persos.Controls.Clear()
        bouton_convertir.Enabled = False
        ' GetFileSystemEntries returns each match as the search folder joined to the entry name,
        ' for example 'Data/persos/exemple.perso'; the two Replace calls below depend on that
        ' form. The call lists folders as well as files when their name matches the pattern. An
        ' empty folder gives an empty array, so no buttons are created and the convert button
        ' stays disabled.
        Dim liste_persos() As String = IO.Directory.GetFileSystemEntries(chemin, "*.perso")
        For i = 0 To liste_persos.Count - 1
            'Si le fichier .rt a déjà été créé, on bloque (à voir, car les persos rt ne sont pour l'instant pas compatibles avec le reste du projet)
            If IO.File.Exists(Replace(liste_persos(i).ToString, ".perso", ".rt")) Then
                Continue For
            End If

            radiobouton = New RadioButton()
            ' The label is the file stem in proper case. The folder prefix and the extension are
            ' removed, then StrConv capitalises each word, so 'exemple perso.perso' is shown as
            ' 'Exemple Perso'. The convert handler lowercases this text to rebuild the path, so
            ' the round trip depends on the stored name being lowercase or on the file system
            ' ignoring case.
            radiobouton_name = Replace(liste_persos(i).ToString, "Data/persos/", "")
            radiobouton_name = StrConv(Replace(radiobouton_name, ".perso", ""), vbProperCase)
            radiobouton.Text = radiobouton_name
            radiobouton.Checked = False
            radiobouton.AutoSize = True
            radiobouton.Location = New System.Drawing.Point(5, top)
            ' Every button shares this one handler. It fires both when a button becomes checked
            ' and when it becomes unchecked, and each time it only enables the convert button.
            ' That is why the button is disabled again at every refresh.
            AddHandler radiobouton.CheckedChanged, AddressOf radiobouton_CheckedChanged
            Me.groupbox_liste_persos.Controls.Add(radiobouton)
            top = top + 25
        Next i
    End Sub

    ''' <summary>
    ''' Enables conversion as soon as any radio button in the list changes state. It does not care
    ''' which button raised the event, because the click handler looks for the checked button
    ''' itself.
    ''' </summary>
    Private Sub radiobouton_CheckedChanged(sender As Object, e As EventArgs)
        bouton_convertir.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs one whole conversion. It finds the checked button, reads that .perso file line by line
    ''' into an XmlDocument rooted at perso_rt, and applies the fixes for navigator lineage and ork
    ''' klan after the read. It then saves the result as .rt next to the source and refreshes the
    ''' list. If no button is checked it only shows an error message and refreshes.
    ''' </summary>
    Private Sub bouton_convertir_Click(sender As Object, e As EventArgs) Handles bouton_convertir.Click
        Dim radiobouton As New RadioButton()
        Dim found As Boolean = False
        ' Takes the first control in the group box whose Checked is True. The property is read
        ' late-bound through Object, which works because lister_persos puts nothing but
        ' RadioButtons in this box. The RadioButton created above is only a placeholder and is
        ' never shown; found alone decides whether a conversion runs.
        For Each controle As Object In Me.groupbox_liste_persos.Controls
            If controle.Checked Then
                radiobouton = CType(controle, RadioButton)
                found = True
                Exit For
            End If
        Next

        If found Then
            Dim doc As New Xml.XmlDocument

            ' Every converted entry goes under this perso_rt root. Most list-like sections are
            ' first searched with SelectSingleNode and created only when absent, so each such
            ' section appears once, however many lines feed it.
            doc.LoadXml("<perso_rt></perso_rt>")

            ' A scratch reference reused by several cases. No value carries over from one line to
            ' the next through it.
            Dim element As Xml.XmlElement = Nothing
            ' j numbers weapons and k numbers armours, both counting from 1 in file order. arme
            ' and arme_naturelle share j, so their index values never collide.
            Dim j As Integer = 1
            Dim k As Integer = 1


            ' File number 100 is opened with the legacy Visual Basic file functions and read below
            ' through EOF and LineInput. The path is rebuilt from the lowercased button text plus
            ' '.perso'. The Try that follows makes sure FileClose runs even when parsing a line
            ' throws, so the file number is released for the next conversion.
            FileOpen(100, "Data/persos/" & StrConv(radiobouton.Text, VbStrConv.Lowercase) & ".perso", OpenMode.Input)

            ' These four references are declared here but only used after the read loop, for the
            ' lineage, klan and career checks.
            Dim nodelignee As Xml.XmlNode
            Dim nodeklan As Xml.XmlNode
            Dim nodeattributklan As Xml.XmlNode
            Dim nodecarriere As Xml.XmlNode

            Try
            While Not EOF(100)
                ' Each line has the form key=field1=field2 and so on. Split keeps empty fields, so
                ' field positions stay fixed, and every case below reads its fields by position.
                ' An empty line gives a single empty key and ends up in Case Else. A case that
                ' reads a field the line does not have throws IndexOutOfRangeException; the
                ' exception leaves the handler after the Finally has closed the file, and nothing
                ' is saved.
                Dim data() As String = Split(LineInput(100), "=")
                ' Option Compare Text makes these Case labels match keys whatever their case. The
                ' .Equals, StartsWith and Contains calls inside the cases are plain .NET
                ' comparisons and remain case-sensitive.
                Select Case data(0)
                    ' The game key produces nothing in the output.
                    Case "jeu"
                        'rien
                    Case "version", "nom", "age", "type_nom", "sexe", "peau", "cheveux", "yeux", "taille", "poids",
                            "jet_cc", "jet_ct", "jet_f", "jet_e", "jet_ag", "jet_int", "jet_per", "jet_fm", "jet_soc",
                            "base_cc", "base_ct", "base_f", "base_e", "base_ag", "base_int", "base_per", "base_fm", "base_soc",
                            "divers_cc", "divers_ct", "divers_f", "divers_e", "divers_ag", "divers_int", "divers_per", "divers_fm", "divers_soc",
                            "bonus_f", "bonus_force", "bonus_e", "bonus_ag", "bonus_int", "bonus_per", "bonus_fm", "bonus_soc", "bonus_init", "influence", "blessures_calculées",
                            "multipl_f", "multipl_e", "multipl_ag", "multipl_int", "multipl_per", "multipl_fm", "multipl_soc", "multipl_deplacement",
                            "rang_cc", "rang_ct", "rang_f", "rang_e", "rang_ag", "rang_int", "rang_per", "rang_fm", "rang_soc",
                            "score_folie", "score_corruption", "carriere", "lignée_perso", "klan", "lignee_navigator", "rang", "xp_dépensé_dans_rang", "klan", "niveau_psy", "mod_e_mutation_navigator"
                        ' Scalar fields. Each becomes one element named after its key, possibly
                        ' renamed below, with the line's second field as its valeur attribute; any
                        ' further fields are ignored. These elements are never looked up first, so
                        ' a key that appears twice in the file gives two elements.
                        Dim tag_name As String
                        tag_name = data(0)
                        ' These renames map .perso key names to the element names written to the
                        ' .rt file, and each test checks the current tag_name. Because .Equals is
                        ' case-sensitive, a key the Case matched in a different case, such as
                        ' 'Carriere', keeps its own spelling as the element name and is not
                        ' renamed.
                        If tag_name.Equals("carriere") Then tag_name = "carrière"
                        If tag_name.Equals("rang") Then tag_name = "promotion"
                        If tag_name.Equals("score_corruption") Then tag_name = "points_corruption"
                        If tag_name.Equals("score_folie") Then tag_name = "points_folie"
                        If tag_name.Equals("bonus_init") Then tag_name = "bonus_initiative"
                        If tag_name.Equals("blessures_calculées") Then tag_name = "blessures"
                        If tag_name.Equals("multipl_deplacement") Then tag_name = "modif_deplacement"
                        If tag_name.Equals("divers_cc") Then tag_name = "modif_cc"
                        If tag_name.Equals("divers_ct") Then tag_name = "modif_ct"
                        If tag_name.Equals("divers_f") Then tag_name = "modif_f"
                        If tag_name.Equals("divers_e") Then tag_name = "modif_e"
                        If tag_name.Equals("divers_ag") Then tag_name = "modif_ag"
                        If tag_name.Equals("divers_int") Then tag_name = "modif_int"
                        If tag_name.Equals("divers_per") Then tag_name = "modif_per"
                        If tag_name.Equals("divers_fm") Then tag_name = "modif_fm"
                        If tag_name.Equals("divers_soc") Then tag_name = "modif_soc"
                        If tag_name.Equals("rang_cc") Then tag_name = "amel_cc"
                        If tag_name.Equals("rang_ct") Then tag_name = "amel_ct"
                        If tag_name.Equals("rang_f") Then tag_name = "amel_f"
                        If tag_name.Equals("rang_e") Then tag_name = "amel_e"
                        If tag_name.Equals("rang_ag") Then tag_name = "amel_ag"
                        If tag_name.Equals("rang_int") Then tag_name = "amel_int"
                        If tag_name.Equals("rang_per") Then tag_name = "amel_per"
                        If tag_name.Equals("rang_fm") Then tag_name = "amel_fm"
                        If tag_name.Equals("rang_soc") Then tag_name = "amel_soc"
                        If tag_name.Equals("bonus_force") Then tag_name = "bonus_bonus_f"
                        If tag_name.Equals("xp_dépensé_dans_rang") Then tag_name = "dépense_xp_dans_promo"
                        If tag_name.Equals("lignee_navigator") Then tag_name = "lignée_navigator"
                        ' The klan value written here does not last. After the read loop the
                        ' klan_ork element is found again and its valeur is replaced, either from
                        ' a pair talent for an ork korsaire career or with '-'.
                        If tag_name.Equals("klan") Then tag_name = "klan_ork"
                        If tag_name.Equals("taille") Then tag_name = "score_taille"
                        ' This line has to come after the taille rename, because it tests the new
                        ' name. It turns the height's decimal point into a comma, so '1.85' is
                        ' stored as '1,85'. A key that is already spelled 'score_taille' gets the
                        ' same treatment.
                        If tag_name.Equals("score_taille") Then data(1) = Replace(data(1), ".", ",")
                        element = doc.CreateElement(tag_name)
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(1)
                        element.Attributes.SetNamedItem(a)
                        doc.DocumentElement.AppendChild(element)
                    Case "bonus_cc", "bonus_ct", "multipl_cc", "multipl_ct", "particularité_physique", "rang_en_cours", "multipl_endu_blessures",
                            "choix_possible_carrière", "choix_possible_monde_natal", "choix_possible_héritage", "choix_possible_appel_espace", "texte_lignée",
                            "choix_possible_épreuves", "choix_possible_motivations", "variable_blessures", "bonus_blessures", "amel_cc1", "amel_cc2", "amel_cc3",
                            "amel_cc4", "amel_ct1", "amel_ct2", "amel_ct3", "amel_ct4", "amel_f1", "amel_f2", "amel_f3", "amel_f4", "amel_e1", "amel_e2", "amel_e3",
                            "amel_e4", "amel_ag1", "amel_ag2", "amel_ag3", "amel_ag4", "amel_int1", "amel_int2", "amel_int3", "amel_int4", "amel_per1", "amel_per2",
                            "amel_per3", "amel_per4", "amel_fm1", "amel_fm2", "amel_fm3", "amel_fm4", "amel_soc1", "amel_soc2", "amel_soc3", "amel_soc4",
                            "reverse_amélioration_carriere"
                        'Pas besoin de conserver ces données.
                    Case "première_dépense_xp"
                        'Cette donnée n'est pas de l'XP réellement dépensée, donc on la supprime, et on prendra en compte les xp_dépensé_dans_rang si on veut reconstituer un historique de carrière précis
                    Case "mod_taille"
                        ' mod_taille fills the taille element, whose valeur is taken from
                        ' W40KCG.dico_taille indexed by the line's value. It is separate from the
                        ' score_taille element, which comes from the taille key.
                        element = doc.CreateElement("taille")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = W40KCG.dico_taille(data(1))
                        element.Attributes.SetNamedItem(a)
                        doc.DocumentElement.AppendChild(element)
                    ' destin and bonus_destin are added together into a single points_destin
                    ' element that starts at 0 when first created. destin=3 and bonus_destin=1
                    ' therefore give valeur 4, in either order. Appending a node that is already
                    ' in the document moves it to the end instead of copying it, so the element
                    ' appears only once; every container case below depends on this.
                    Case "destin", "bonus_destin"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//points_destin")
                        If IsNothing(node) Then
                            node = doc.CreateElement("points_destin")
                            Dim a As Xml.XmlNode
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                            a.Value = 0
                            node.Attributes.SetNamedItem(a)
                        End If
                        ' CInt throws on a field that is not a number. The integer total is then
                        ' stored back as text through implicit conversion.
                        node.Attributes.ItemOf("valeur").Value = CInt(node.Attributes.ItemOf("valeur").Value) + CInt(data(1))
                        doc.DocumentElement.AppendChild(node)
                    ' extensions holds ids separated by ';'. Each id gets an 'rt' prefix unless it
                    ' already starts with one, so '01;rt02' gives the ids 'rt01' and 'rt02'. Each
                    ' extension's nom is taken from the W40KCG.liste_extensions_v3 entry whose id
                    ' matches. An empty value splits into one empty entry and so produces the id
                    ' 'rt'.
                    Case "extensions"
                        element = doc.CreateElement(data(0))
                        Dim datas() As String = Split(data(1), ";")
                        Dim i As Integer
                        For i = 0 To datas.Count - 1
                            Dim extension As Xml.XmlElement = doc.CreateElement("extension")
                            Dim a As Xml.XmlNode
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                            If Not datas(i).StartsWith("rt") Then
                                datas(i) = "rt" & datas(i)
                            End If
                            a.Value = datas(i)
                            extension.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                            a.Value = Récupère_élément_par_param(W40KCG.liste_extensions_v3, datas(i), "id").nom
                            extension.Attributes.SetNamedItem(a)
                            element.AppendChild(extension)
                        Next
                        doc.DocumentElement.AppendChild(element)
                    ' Traits are gathered under one traits element. Each keeps the line's name and
                    ' effect, a fixed rang of 1, and the id of the W40KCG.liste_traits_roguetrader
                    ' entry with the same name. The nom values matter later, because the lineage
                    ' inference after the loop looks for particular trait names.
                    Case "trait"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//traits")
                        If IsNothing(node) Then
                            node = doc.CreateElement("traits")
                        End If
                        Dim nodetrait As Xml.XmlElement = doc.CreateElement("trait")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodetrait.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "effet", Nothing)
                        a.Value = data(2)
                        nodetrait.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "rang", Nothing)
                        a.Value = 1
                        nodetrait.Attributes.SetNamedItem(a)
                        Dim liste_traits_personnages As base_traits = Récupère_élément_par_param(W40KCG.liste_traits_roguetrader, data(1), "nom")
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                        a.Value = liste_traits_personnages.id
                        nodetrait.Attributes.SetNamedItem(a)
                        node.AppendChild(nodetrait)
                        doc.DocumentElement.AppendChild(node)
                    ' Each note line adds one note child to a single notes element, in the order
                    ' of the file.
                    Case "note"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//notes")
                        If IsNothing(node) Then
                            node = doc.CreateElement("notes")
                        End If
                        Dim nodenote As Xml.XmlElement = doc.CreateElement("note")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(1)
                        nodenote.Attributes.SetNamedItem(a)
                        node.AppendChild(nodenote)
                        doc.DocumentElement.AppendChild(node)
                    ' Special abilities are rebuilt from the career catalogue instead of being
                    ' copied from the line. This case therefore needs the carrière element,
                    ' created by the carriere key, to exist already: SelectSingleNode returns
                    ' Nothing otherwise, and reading its attribute throws. The stored career
                    ' valeur is matched against the nom of W40KCG.liste_carrières_roguetrader
                    ' entries.
                    Case "capa_speciale"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//capacité_spéciale")
                        If IsNothing(node) Then
                            node = doc.CreateElement("capacité_spéciale")
                        End If
                        'On récupère la carrière
                        Dim nodecarr As Xml.XmlNode
                        nodecarr = doc.SelectSingleNode("//carrière")
                        Dim liste_carrieres As carrières_roguetrader = Récupère_élément_par_param(W40KCG.liste_carrières_roguetrader, nodecarr.Attributes.ItemOf("valeur").Value, "nom")
                        If Not liste_carrieres Is Nothing Then
                            ' The career's effet is a '/'-separated list. Each entry starting with
                            ' capacité_spéciale is split on ';' and its second part is kept, so
                            ' "capacité_spéciale;aaa/autre;bbb" gives one ability, "aaa". The
                            ' value on the line itself is then ignored, and the abilities are
                            ' added only once, by the first capa_speciale line.
                            Dim dataspé() As String = Split(liste_carrieres.effet, "/")
                            ' The flag is read once, before the loop, so abilities added during
                            ' this same pass do not stop the remaining entries from being added
                            ' too.
                            Dim déjà_ajoutées As Boolean = node.HasChildNodes
                            Dim s As Integer
                            For s = 0 To dataspé.Count - 1
                                If dataspé(s).StartsWith("capacité_spéciale") AndAlso Not déjà_ajoutées Then
                                    Dim dataspé2() As String = Split(dataspé(s), ";")
                                    Dim nodespé As Xml.XmlElement = doc.CreateElement("capacité_spéciale")
                                    Dim a As Xml.XmlNode
                                    a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                                    a.Value = dataspé2(1)
                                    nodespé.Attributes.SetNamedItem(a)
                                    node.AppendChild(nodespé)
                                End If
                            Next
                        Else 'Si on n'a pas trouvé d'information, on reprend l'info telle quelle
                            ' When no career entry matches, every capa_speciale line adds its own
                            ' element with its own value. This branch is therefore not limited to
                            ' the first line, unlike the catalogue branch above.
                            Dim nodespé As Xml.XmlElement = doc.CreateElement("capacité_spéciale")
                            Dim a As Xml.XmlNode
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                            a.Value = data(1)
                            nodespé.Attributes.SetNamedItem(a)
                            node.AppendChild(nodespé)
                        End If
                        doc.DocumentElement.AppendChild(node)
                    ' Career advances are collected under améliorations. By position: field 1 is
                    ' the id, field 2 a characteristic code expanded to its full name, field 4 the
                    ' promotion, field 5 a type code, field 6 the rang, field 7 nb_max_ou_rang and
                    ' field 8 the cout. Field 3 is never read, yet a line still needs at least
                    ' nine fields.
                    Case "amelioration_carriere"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//améliorations")
                        If IsNothing(node) Then
                            node = doc.CreateElement("améliorations")
                        End If
                        Dim nodeelement As Xml.XmlElement = doc.CreateElement("amélioration")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                        a.Value = data(1)
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        ' Select Case matches these codes without regard to case, so 'AG' also
                        ' becomes 'agilité'. A code that is not listed is copied unchanged as the
                        ' nom.
                        Select Case data(2)
                            Case "cc"
                                a.Value = "capacité de combat"
                            Case "ct"
                                a.Value = "capacité de tir"
                            Case "f"
                                a.Value = "force"
                            Case "e"
                                a.Value = "endurance"
                            Case "ag"
                                a.Value = "agilité"
                            Case "int"
                                a.Value = "intelligence"
                            Case "per"
                                a.Value = "perception"
                            Case "fm"
                                a.Value = "force mentale"
                            Case "soc"
                                a.Value = "sociabilité"
                            Case Else
                                a.Value = data(2)
                        End Select
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "promotion", Nothing)
                        a.Value = data(4)
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "type", Nothing)
                        Dim valeurnode As String = ""
                        ' A type code other than car, comp, talent or trait leaves valeurnode
                        ' empty, so the type attribute is written as an empty string.
                        Select Case data(5)
                            Case "car"
                                valeurnode = "amélioration de caractéristique"
                            Case "comp"
                                valeurnode = "compétence"
                            Case "talent"
                                valeurnode = "talent"
                            Case "trait"
                                valeurnode = "trait"
                        End Select
                        a.Value = valeurnode
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "rang", Nothing)
                        a.Value = data(6)
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nb_max_ou_rang", Nothing)
                        a.Value = data(7)
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "cout", Nothing)
                        a.Value = data(8)
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "catégorie", Nothing)
                        a.Value = "carrière"
                        nodeelement.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "souscatégorie", Nothing)
                        ' souscatégorie copies the career name only if a carrière element already
                        ' exists. The order of lines in the file therefore decides whether an
                        ' advance is tied to a career: an advance read before the carriere line
                        ' gets an empty value.
                        Dim nodecarriere_amel As Xml.XmlNode
                        nodecarriere_amel = doc.SelectSingleNode("//carrière")
                        If Not IsNothing(nodecarriere_amel) Then
                            a.Value = nodecarriere_amel.Attributes.ItemOf("valeur").Value
                        Else
                            a.Value = ""
                        End If
                        nodeelement.Attributes.SetNamedItem(a)
                        node.AppendChild(nodeelement)
                        doc.DocumentElement.AppendChild(node)
                    ' Origin-path choices. Field 1 names the step and chooses the element name,
                    ' with accents restored; field 2 is the chosen option, and '-' when it is
                    ' missing. For heritage, epreuves and motivations, one known spelling of field
                    ' 2 is normalised, so 'voie_des_origines_perso=epreuves=ténêbres' gives an
                    ' épreuve element with valeur 'ténèbres'. Each line creates a new element
                    ' without looking for an earlier one.
                    Case "voie_des_origines_perso"
                        Dim voie As String
                        voie = "-"
                        If data.Count > 2 Then
                            voie = data(2)
                        End If
                        Dim nodevoie As Xml.XmlNode
                        Dim valeurnode As String = ""
                        ' A step name other than the five listed leaves valeurnode empty, and
                        ' CreateElement throws on an empty element name.
                        Select Case data(1)
                            Case "monde_natal"
                                valeurnode = "monde_natal"
                            Case "heritage"
                                valeurnode = "héritage"
                                If voie.Equals("origines surnaturelles") Then
                                    voie = "origine surnaturelle"
                                End If
                            Case "appel_espace"
                                valeurnode = "appel_espace"
                            Case "epreuves"
                                valeurnode = "épreuve"
                                If voie.Equals("ténêbres") Then
                                    voie = "ténèbres"
                                End If
                            Case "motivations"
                                valeurnode = "motivation"
                                If voie.Equals("exitation") Then
                                    voie = "excitation"
                                End If
                        End Select
                        element = doc.CreateElement(valeurnode)
                        nodevoie = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        ' This check is needed on top of the default above, because a line such as
                        ' 'voie_des_origines_perso=heritage=' has a third field that exists but is
                        ' empty.
                        If voie.Equals("") Then voie = "-"
                        nodevoie.Value = voie
                        element.Attributes.SetNamedItem(nodevoie)
                        doc.DocumentElement.AppendChild(element)
                    ' A single xp line carries both totals: field 1 becomes the xp_actuel element
                    ' and field 2 the xp_total element.
                    Case "xp"
                        element = doc.CreateElement("xp_actuel")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(1)
                        element.Attributes.SetNamedItem(a)
                        doc.DocumentElement.AppendChild(element)
                        element = doc.CreateElement("xp_total")
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(2)
                        element.Attributes.SetNamedItem(a)
                        doc.DocumentElement.AppendChild(element)
                    ' Builds a plan_de_carrière container that holds eight children of the same
                    ' name, with clef 1 to 8. When field 1 starts with 'rang' the plan is the
                    ' identity, each valeur equal to its clef. Otherwise fields 1 to 8 are copied
                    ' in order, so such a line needs eight fields after the key.
                    Case "voie_promo"
                        Dim node As Xml.XmlNode
                        node = doc.CreateElement("plan_de_carrière")
                        Dim p As Integer
                        For p = 1 To 8
                            Dim nodepromo As Xml.XmlNode = doc.CreateElement("plan_de_carrière")
                            Dim a As Xml.XmlNode
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "clef", Nothing)
                            a.Value = CStr(p)
                            nodepromo.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                            If data(1).StartsWith("rang") Then
                                a.Value = CStr(p)
                            Else
                                a.Value = data(p)
                            End If
                            nodepromo.Attributes.SetNamedItem(a)
                            node.AppendChild(nodepromo)
                        Next
                        doc.DocumentElement.AppendChild(node)
                    ' Lived XP values are separated by ';'. An empty value adds nothing at all,
                    ' and empty entries are skipped, so '100;250;' gives two xp_vécue elements,
                    ' 100 and 250, and no third empty one.
                    Case "xp_vecues"
                        If Not data(1).Equals("") Then
                            Dim node As Xml.XmlNode
                            node = doc.CreateElement("xp_vécues")
                            Dim datas() As String = Split(data(1), ";")
                            Dim i As Integer
                            For i = 0 To datas.Count - 1
                                If Not datas(i).Equals("") Then
                                    Dim nodepromo As Xml.XmlNode = doc.CreateElement("xp_vécue")
                                    Dim a As Xml.XmlNode
                                    a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                                    a.Value = datas(i)
                                    nodepromo.Attributes.SetNamedItem(a)
                                    node.AppendChild(nodepromo)
                                End If
                            Next
                            doc.DocumentElement.AppendChild(node)
                        End If
                    ' Skills go under competences, each as an element named competence. The id is
                    ' filled only when a W40KCG.liste_compétences_roguetrader entry has the same
                    ' nom; otherwise the attribute is still added but stays empty. Field 1 is not
                    ' read; fields 2 to 7 give nom, type, carac, rang, bonus_malus and talentueux.
                    Case "competence"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//competences")
                        If IsNothing(node) Then
                            node = doc.CreateElement("competences")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement(data(0))
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                        Dim liste_competences_personnages As base_competences = Récupère_élément_par_param(W40KCG.liste_compétences_roguetrader, data(2), "nom")
                        If Not liste_competences_personnages Is Nothing Then
                            a.Value = liste_competences_personnages.id
                        End If
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(2)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "type", Nothing)
                        a.Value = data(3)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "carac", Nothing)
                        a.Value = data(4)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "rang", Nothing)
                        a.Value = data(5)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "bonus_malus", Nothing)
                        a.Value = data(6)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "talentueux", Nothing)
                        a.Value = data(7)
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)

                    ' Entries whose name contains 'au choix' are skipped outright. Continue While
                    ' moves straight to the next line, so such an entry creates no talents
                    ' container.
                    Case "talent"
                        If data(2).Contains("au choix") Then
                            Continue While
                        End If
                        If data(2).StartsWith("talentueux") Then
                            'Données déjà importées avec la compétence
                            Continue While
                        End If
                        ' Fields 2 to 6 give nom, condition, effet, rang and multiple. id and
                        ' provenance come from the W40KCG.liste_talents_roguetrader entry with
                        ' that nom; when none matches, id stays empty and provenance falls back to
                        ' 'rt01'. The klan inference after the loop searches the talents written
                        ' here.
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//talents")
                        If IsNothing(node) Then
                            node = doc.CreateElement("talents")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement(data(0))
                        Dim a As Xml.XmlNode
                        Dim liste_talents_personnages As base_talents = Récupère_élément_par_param(W40KCG.liste_talents_roguetrader, data(2), "nom")
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                        If Not liste_talents_personnages Is Nothing Then
                            a.Value = liste_talents_personnages.id
                        End If
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(2)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "condition", Nothing)
                        a.Value = data(3)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "effet", Nothing)
                        a.Value = data(4)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "rang", Nothing)
                        a.Value = data(5)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "multiple", Nothing)
                        a.Value = data(6)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "provenance", Nothing)
                        If Not liste_talents_personnages Is Nothing Then
                            a.Value = liste_talents_personnages.provenance
                        Else
                            a.Value = "rt01"
                        End If
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Weapons. Fields 1 to 6 give nom, modèle, attributs, accessoires, qualité and
                    ' description_perso, and index comes from the shared j counter. Catalogue
                    ' statistics from W40KCG.liste_armes_roguetrader are added only when nom
                    ' matches an entry, so an unknown weapon keeps only the fields taken from the
                    ' file.
                    Case "arme"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//armes")
                        If IsNothing(node) Then
                            node = doc.CreateElement("armes")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement(data(0))
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        Dim liste_armes As armes_roguetrader = Récupère_élément_par_param(W40KCG.liste_armes_roguetrader, data(1), "nom")
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "index", Nothing)
                        a.Value = j
                        nodecarac.Attributes.SetNamedItem(a)
                        j += 1
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "modèle", Nothing)
                        a.Value = data(2)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "attributs", Nothing)
                        ' Weapon attributes are separated by ';' in the .perso line and by '/' in
                        ' the output, so 'x;y' becomes 'x/y'.
                        a.Value = Replace(data(3), ";", "/")
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "accessoires", Nothing)
                        a.Value = data(4)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "qualité", Nothing)
                        a.Value = data(5)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "description_perso", Nothing)
                        a.Value = data(6)
                        nodecarac.Attributes.SetNamedItem(a)
                        If Not liste_armes Is Nothing Then
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "autonomie", Nothing)
                            a.Value = liste_armes.autonomie
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "disponibilité", Nothing)
                            a.Value = liste_armes.disponibilité
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "dégâts", Nothing)
                            a.Value = liste_armes.dégâts
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "genre", Nothing)
                            a.Value = liste_armes.genre
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "groupe", Nothing)
                            a.Value = liste_armes.groupe
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                            a.Value = liste_armes.id
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "modes", Nothing)
                            a.Value = liste_armes.modes
                            ' A catalogue modes value that is exactly '/' is written as '-'.
                            If a.Value.Equals("/") Then a.Value = "-"
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "poids", Nothing)
                            a.Value = liste_armes.poids
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "portée", Nothing)
                            a.Value = liste_armes.portée
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "provenance", Nothing)
                            a.Value = liste_armes.provenance
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "pénétration", Nothing)
                            a.Value = liste_armes.pénétration
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "rechargement", Nothing)
                            a.Value = liste_armes.rechargement
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "type", Nothing)
                            a.Value = liste_armes.type
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "type_dégâts", Nothing)
                            a.Value = liste_armes.type_dégâts
                            nodecarac.Attributes.SetNamedItem(a)
                        End If
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Natural weapons become ordinary arme elements in the same armes container
                    ' and take the next j index, so two weapons followed by one natural weapon are
                    ' numbered 1, 2 and 3. Fields 1 to 9 are copied from the line. genre, groupe,
                    ' portée, modes, autonomie, rechargement and type are fixed values, not
                    ' catalogue lookups, and modes stays '/' here instead of becoming '-'.
                    Case "arme_naturelle"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//armes")
                        If IsNothing(node) Then
                            node = doc.CreateElement("armes")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("arme")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "index", Nothing)
                        a.Value = j
                        nodecarac.Attributes.SetNamedItem(a)
                        j += 1
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "modèle", Nothing)
                        a.Value = data(2)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "dégâts", Nothing)
                        a.Value = data(3)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "type_dégâts", Nothing)
                        a.Value = data(4)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "pénétration", Nothing)
                        a.Value = data(5)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "attributs", Nothing)
                        a.Value = data(6)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "accessoires", Nothing)
                        a.Value = data(7)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "qualité", Nothing)
                        a.Value = data(8)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "description_perso", Nothing)
                        a.Value = data(9)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "genre", Nothing)
                        a.Value = "corps à corps"
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "groupe", Nothing)
                        a.Value = "corps à corps"
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "portée", Nothing)
                        a.Value = "-"
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "modes", Nothing)
                        a.Value = "/"
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "autonomie", Nothing)
                        a.Value = "-"
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "rechargement", Nothing)
                        a.Value = "-"
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "type", Nothing)
                        a.Value = "primitives"
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Armours are numbered with k and read from fields 1 to 10, except field 7,
                    ' which is never read. poids, id and provenance come from the
                    ' W40KCG.liste_armures_roguetrader entry with the same nom, and that entry is
                    ' used directly, so every armour name in the file has to exist in that list.
                    Case "armure"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//armures")
                        If IsNothing(node) Then
                            node = doc.CreateElement("armures")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement(data(0))
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        Dim liste_armures As armures_roguetrader = Récupère_élément_par_param(W40KCG.liste_armures_roguetrader, data(1), "nom")
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "index", Nothing)
                        a.Value = k
                        nodecarac.Attributes.SetNamedItem(a)
                        k += 1
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "type", Nothing)
                        a.Value = data(2)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "pa_tête", Nothing)
                        a.Value = data(3)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "pa_bras", Nothing)
                        a.Value = data(4)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "pa_corps", Nothing)
                        a.Value = data(5)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "pa_jambes", Nothing)
                        a.Value = data(6)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "poids", Nothing)
                        a.Value = liste_armures.poids
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "disponibilité", Nothing)
                        a.Value = data(8)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "qualité_armure", Nothing)
                        a.Value = data(9)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "notes_armures", Nothing)
                        a.Value = data(10)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                        a.Value = liste_armures.id
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "provenance", Nothing)
                        a.Value = liste_armures.provenance
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Equipment keeps only its text: one équipement element per line, inside a
                    ' single équipements container.
                    Case "equipement"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//équipements")
                        If IsNothing(node) Then
                            node = doc.CreateElement("équipements")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("équipement")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Splits the entry into an item name, kept in qualité, and a quality level,
                    ' kept in nom. 'X de bonne qualité' gives X and 'bonne'. 'X de qualité
                    ' médiocre' gives X and 'médiocre', and 'X de qualité excellente' gives X and
                    ' 'exceptionnelle'. Text that matches neither pattern is taken whole as the
                    ' name, with the quality 'moyenne'.
                    Case "implant"
                        Dim qualité As String = ""
                        Dim nom As String = ""
                        ' Contains is case-sensitive here, so only the lowercase phrase ' de bonne
                        ' qualité' is recognised.
                        If data(1).Contains(" de bonne qualité") Then
                            qualité = Replace(data(1), " de bonne qualité", "")
                            nom = "bonne"

                        Else
                            ' With no ' de qualité ' separator, Split returns a single element, so
                            ' the name is the whole text and the level falls back to moyenne.
                            Dim dat() As String = Split(data(1), " de qualité ")
                            qualité = dat(0)
                            If dat.Count < 2 Then
                                nom = "moyenne"
                            Else
                                nom = dat(1)
                            End If
                            If nom.Equals("excellente") Then
                                nom = "exceptionnelle"
                            End If
                        End If
                        'On check si c'est un cyber ou un implant
                        Dim node_name As String = Nothing
                        Dim nodecarac_name As String = Nothing
                        ' The name decides which element is written. A nom match in
                        ' W40KCG.liste_cybernétiques_v3 produces a cybernétique under
                        ' cybernétiques, with catalogue details. Anything else produces an implant
                        ' under implants that keeps only the name, so its quality is lost. The
                        ' match is held as Object and its members are read late-bound.
                        Dim cyber As Object = Récupère_élément_par_param(W40KCG.liste_cybernétiques_v3, qualité, "nom")
                        If Not cyber Is Nothing Then
                            node_name = "cybernétiques"
                            nodecarac_name = "cybernétique"
                        Else
                            node_name = "implants"
                            nodecarac_name = "implant"
                        End If
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//" & node_name)
                        If IsNothing(node) Then
                            node = doc.CreateElement(node_name)
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement(nodecarac_name)
                        If nodecarac_name.Equals("cybernétique") Then
                            Dim attr As Xml.XmlNode
                            attr = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                            attr.Value = qualité
                            nodecarac.Attributes.SetNamedItem(attr)
                            attr = doc.CreateNode(Xml.XmlNodeType.Attribute, "qualité", Nothing)
                            attr.Value = nom
                            nodecarac.Attributes.SetNamedItem(attr)
                            attr = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                            attr.Value = cyber.id
                            nodecarac.Attributes.SetNamedItem(attr)
                            attr = doc.CreateNode(Xml.XmlNodeType.Attribute, "effet", Nothing)
                            ' The effect is the catalogue text for the parsed quality level. A
                            ' level other than these four, which happens only when the text after
                            ' ' de qualité ' is something else, leaves effet without a value.
                            Select Case nom
                                Case "médiocre"
                                    attr.Value = cyber.effet_qualité_médiocre
                                Case "moyenne"
                                    attr.Value = cyber.effet_qualité_moyenne
                                Case "bonne"
                                    attr.Value = cyber.effet_qualité_bonne
                                Case "exceptionnelle"
                                    attr.Value = cyber.effet_qualité_exceptionnelle
                            End Select
                            nodecarac.Attributes.SetNamedItem(attr)
                            attr = doc.CreateNode(Xml.XmlNodeType.Attribute, "type", Nothing)
                            attr.Value = cyber.type
                            nodecarac.Attributes.SetNamedItem(attr)
                        Else
                            Dim a As Xml.XmlNode
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                            a.Value = qualité
                            nodecarac.Attributes.SetNamedItem(a)
                        End If
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Each body location has a single element named after its key. A later line
                    ' for the same location overwrites its valeur instead of adding a second
                    ' element.
                    Case "armure_naturelle_tête", "armure_naturelle_bras", "armure_naturelle_corps", "armure_naturelle_jambes"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//" & data(0))
                        If IsNothing(node) Then
                            node = doc.CreateElement(data(0))
                        End If
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(1)
                        node.Attributes.SetNamedItem(a)
                        doc.DocumentElement.AppendChild(node)
                    ' Each discipline line adds one discipline child to a single disciplines
                    ' container.
                    Case "discipline_astropathe"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//disciplines")
                        If IsNothing(node) Then
                            node = doc.CreateElement("disciplines")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("discipline")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Psychic powers. Only the name comes from the line; every other attribute is
                    ' copied from the W40KCG.liste_techniques_psy_roguetrader entry with that nom,
                    ' which is used directly, so every power in the file has to exist there. The
                    ' container and its children are both named techniques_psy.
                    Case "pouvoir_astropathe"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//techniques_psy")
                        If IsNothing(node) Then
                            node = doc.CreateElement("techniques_psy")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("techniques_psy")
                        'Infos extraites de la liste de techniques
                        Dim techniques_psy_roguetrader As techniques_psy_roguetrader
                        techniques_psy_roguetrader = Récupère_élément_par_param(W40KCG.liste_techniques_psy_roguetrader, data(1), "nom")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "branche", Nothing)
                        a.Value = techniques_psy_roguetrader.branche
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "discipline", Nothing)
                        a.Value = techniques_psy_roguetrader.discipline
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "cout", Nothing)
                        a.Value = techniques_psy_roguetrader.cout
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "condition", Nothing)
                        a.Value = techniques_psy_roguetrader.condition
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "test", Nothing)
                        a.Value = techniques_psy_roguetrader.test
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "portée", Nothing)
                        a.Value = techniques_psy_roguetrader.portée
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                        a.Value = techniques_psy_roguetrader.id
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "description", Nothing)
                        a.Value = techniques_psy_roguetrader.description
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "provenance", Nothing)
                        a.Value = techniques_psy_roguetrader.provenance
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Navigator powers take nom and rang from the line, and id and provenance from
                    ' W40KCG.liste_pouvoirs_navigators_roguetrader. The container and its children
                    ' share the name pouvoirs_navigator, and the bonus_pouvoir_navigator XPath
                    ' depends on that.
                    Case "pouvoir_navigator"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//pouvoirs_navigator")
                        If IsNothing(node) Then
                            node = doc.CreateElement("pouvoirs_navigator")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("pouvoirs_navigator")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "rang", Nothing)
                        a.Value = data(2)
                        nodecarac.Attributes.SetNamedItem(a)
                        Dim liste_pouvoirs_navigators As Pouvoirs_navigators_roguetrader = Récupère_élément_par_param(W40KCG.liste_pouvoirs_navigators_roguetrader, data(1), "nom")
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                        a.Value = liste_pouvoirs_navigators.id
                        nodecarac.Attributes.SetNamedItem(a)
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "provenance", Nothing)
                        a.Value = liste_pouvoirs_navigators.provenance
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Adds a bonus attribute to a power that has already been written, found by
                    ' its nom through an XPath with the name placed between double quotes. The
                    ' matching pouvoir_navigator line therefore has to come earlier in the file.
                    Case "bonus_pouvoir_navigator"
                        Dim node As Xml.XmlNode = doc.SelectSingleNode("//pouvoirs_navigator/pouvoirs_navigator[@nom=""" & data(1) & """]")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "bonus", Nothing)
                        a.Value = data(2)
                        node.Attributes.SetNamedItem(a)
                    ' Malignities, mutations and corruption-test characteristics follow the same
                    ' pattern: one container created on first use, and one child per line holding
                    ' the line's first field.
                    Case "malignité"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//malignités")
                        If IsNothing(node) Then
                            node = doc.CreateElement("malignités")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("malignité")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    Case "mutation"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//mutations")
                        If IsNothing(node) Then
                            node = doc.CreateElement("mutations")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("mutation")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    Case "carac_a_tester_pour_corruption"
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//caracs_a_tester_pour_corruption")
                        If IsNothing(node) Then
                            node = doc.CreateElement("caracs_a_tester_pour_corruption")
                        End If
                        Dim nodecarac As Xml.XmlElement = doc.CreateElement("carac")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                        a.Value = data(1)
                        nodecarac.Attributes.SetNamedItem(a)
                        node.AppendChild(nodecarac)
                        doc.DocumentElement.AppendChild(node)
                    ' Mental disorders come as entries separated by '/', each in the form
                    ' 'clef;valeur', so 'a;1/b;2' gives two trouble elements with clef a and clef
                    ' b. An empty value is skipped before any container is created. An entry
                    ' without ';' has no index 1, and reading it throws.
                    Case "troubles_mentaux"
                        If data(1).Equals("") Then Continue While 'Case probablement problématique, mais on gère avant pour le moment
                        Dim node As Xml.XmlNode
                        node = doc.SelectSingleNode("//troubles")
                        If IsNothing(node) Then
                            node = doc.CreateElement("troubles")
                        End If
                        Dim datas() As String = Split(data(1), "/")
                        Dim i As Integer
                        For i = 0 To datas.Count - 1
                            Dim datas2() As String = Split(datas(i), ";")
                            Dim nodecarac As Xml.XmlElement = doc.CreateElement("trouble")
                            Dim a As Xml.XmlNode
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "clef", Nothing)
                            a.Value = datas2(0)
                            nodecarac.Attributes.SetNamedItem(a)
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                            a.Value = datas2(1)
                            nodecarac.Attributes.SetNamedItem(a)
                            node.AppendChild(nodecarac)
                        Next
                        doc.DocumentElement.AppendChild(node)
                    ' An unknown key only shows a message box naming it, and reading carries on. A
                    ' file with unfamiliar keys is still converted, without those lines.
                    Case Else
                        MsgBox("Cas manquant dans la conversion : " & data(0))
                End Select
            End While
            Finally
                ' Runs both when the loop ends normally and when a line throws, so file number 100
                ' is always released.
                FileClose(100)
            End Try
            'On rectifie quelques erreurs dans les fichiers
            nodelignee = doc.SelectSingleNode("//lignée_navigator")
            ' When no lignée_navigator was read, it is inferred from the first of four traits
            ' found, checked in this order: 'lignée exaltée', 'savoir du vagabond', 'opportunisme
            ' mercantile', then 'les fruits du sang corrompu'. They map to 'maison magistrale',
            ' 'maison nomade', 'maison nébuleuse' and 'maison renégate'. If none is present
            ' nothing is added. XPath equality is case-sensitive, so the trait nom has to match
            ' exactly.
            If IsNothing(nodelignee) Then
                Dim trait As Xml.XmlNode
                trait = doc.SelectSingleNode("//traits/trait[@nom='lignée exaltée']")
                If Not IsNothing(trait) Then
                    Dim nodelign3 As Xml.XmlElement = doc.CreateElement("lignée_navigator")
                    Dim a As Xml.XmlNode
                    a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                    a.Value = "maison magistrale"
                    nodelign3.Attributes.SetNamedItem(a)
                    doc.DocumentElement.AppendChild(nodelign3)
                Else
                    trait = doc.SelectSingleNode("//traits/trait[@nom='savoir du vagabond']")
                    If Not IsNothing(trait) Then
                        Dim nodelign3 As Xml.XmlElement = doc.CreateElement("lignée_navigator")
                        Dim a As Xml.XmlNode
                        a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                        a.Value = "maison nomade"
                        nodelign3.Attributes.SetNamedItem(a)
                        doc.DocumentElement.AppendChild(nodelign3)
                    Else
                        trait = doc.SelectSingleNode("//traits/trait[@nom='opportunisme mercantile']")
                        If Not IsNothing(trait) Then
                            Dim nodelign3 As Xml.XmlElement = doc.CreateElement("lignée_navigator")
                            Dim a As Xml.XmlNode
                            a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                            a.Value = "maison nébuleuse"
                            nodelign3.Attributes.SetNamedItem(a)
                            doc.DocumentElement.AppendChild(nodelign3)
                        Else
                            trait = doc.SelectSingleNode("//traits/trait[@nom='les fruits du sang corrompu']")
                            If Not IsNothing(trait) Then
                                Dim nodelign3 As Xml.XmlElement = doc.CreateElement("lignée_navigator")
                                Dim a As Xml.XmlNode
                                a = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
                                a.Value = "maison renégate"
                                nodelign3.Attributes.SetNamedItem(a)
                                doc.DocumentElement.AppendChild(nodelign3)
                            End If
                        End If
                    End If
                End If
            End If
            'Insertion du klan
            nodeklan = doc.SelectSingleNode("//klan_ork")
            ' klan_ork always ends up in the output. The element read from the file is reused, or
            ' a new one is created, and its valeur is replaced below in every case.
            If IsNothing(nodeklan) Then
                nodeklan = doc.CreateElement("klan_ork")
            End If

            ' The new attribute starts with no value. SetNamedItem later replaces whatever valeur
            ' the file supplied with this one.
            nodeattributklan = doc.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)

            ' This needs a carrière element. A file without a carriere line gives Nothing here,
            ' and the attribute read throws after every line has been parsed, so no .rt file is
            ' saved.
            nodecarriere = doc.SelectSingleNode("//carrière")
            ' Only the exact, case-sensitive career 'korsaire ork' gets a klan. It comes from the
            ' first 'pair (...)' talent found, checked in the order bad moons, blood axes, death
            ' skulls, evil suns, goffs, snakebites; a korsaire with none of them keeps an empty
            ' valeur. Every other career gets '-'.
            If nodecarriere.Attributes.ItemOf("valeur").Value.Equals("korsaire ork") Then
                Dim talent_pair As Xml.XmlNode
                talent_pair = doc.SelectSingleNode("//talents/talent[@nom='pair (bad moons)']")
                If Not IsNothing(talent_pair) Then
                    nodeattributklan.Value = "bad moons"
                Else
                    talent_pair = doc.SelectSingleNode("//talents/talent[@nom='pair (blood axes)']")
                    If Not IsNothing(talent_pair) Then
                        nodeattributklan.Value = "blood axes"
                    Else
                        talent_pair = doc.SelectSingleNode("//talents/talent[@nom='pair (death skulls)']")
                        If Not IsNothing(talent_pair) Then
                            nodeattributklan.Value = "death skulls"
                        Else
                            talent_pair = doc.SelectSingleNode("//talents/talent[@nom='pair (evil suns)']")
                            If Not IsNothing(talent_pair) Then
                                nodeattributklan.Value = "evil suns"
                            Else
                                talent_pair = doc.SelectSingleNode("//talents/talent[@nom='pair (goffs)']")
                                If Not IsNothing(talent_pair) Then
                                    nodeattributklan.Value = "goffs"
                                Else
                                    talent_pair = doc.SelectSingleNode("//talents/talent[@nom='pair (snakebites)']")
                                    If Not IsNothing(talent_pair) Then
                                        nodeattributklan.Value = "snakebites"
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                nodeattributklan.Value = "-"
            End If
            nodeklan.Attributes.SetNamedItem(nodeattributklan)

            ' Appending moves the element to the end of the root if it came from the file, or
            ' inserts it if it was just created.
            doc.DocumentElement.AppendChild(nodeklan)

            ' The .rt file is written next to the source under the same lowercased name, and
            ' XmlDocument.Save overwrites any existing file. The refresh that follows hides this
            ' character, because its .rt file now exists.
            doc.Save("Data/persos/" & StrConv(radiobouton.Text, VbStrConv.Lowercase) & ".rt")
            MsgBox("Conversion terminée avec succès !")
            lister_persos()
        Else
            ' Reached when no button in the box is checked. The list is rebuilt anyway, which also
            ' disables the convert button again.
            MsgBox("Erreur, impossible de trouver la bonne information, aucune conversion n'a été effectuée")
            lister_persos()
        End If
    End Sub

    ''' <summary>
    ''' Enables the menu item the constructor disabled, then disposes of the form.
    ''' </summary>
    Private Sub Outil_conversion_persos_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
        MyBase.Dispose()
    End Sub

End Class
