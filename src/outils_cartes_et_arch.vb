Option Compare Text

Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One form serves three tools, and each constructor branch uses only its own subset of these
    ''' fields. textbox_provenance and textbox_description are shared between the map and archetype
    ''' layouts.
    ''' </summary>
    'on parcours la liste des persos et on affiche un label avec le nom et la carrière pour chaque perso, ainsi qu'une checkbox pour garder ou non le perso.
    Dim liste_persos(0) As persos
    ''' <summary>
    ''' Holds the per-character rows of the origin-path branch. The constructor reparents canvas
    ''' onto it, so shapes in canvas are laid out in the group box's coordinates rather than the
    ''' form's. Each row's label and checkbox are added to its Controls before they are positioned,
    ''' so their Location values are relative to the group box.
    ''' </summary>
    Dim groupbox_voie_origines As New GroupBox
    ''' <summary>
    ''' A ShapeContainer is a control, which is why the constructor can cast it to Control and set
    ''' its Parent to groupbox_voie_origines. Its shapes then move and clip with that group box.
    ''' </summary>
    Dim canvas As New ShapeContainer
    Dim dico_traits As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' The key is the character's position in liste_persos; the value is whether the character is
    ''' kept.
    ''' </summary>
    Dim dico_persos_gardés As New Dictionary(Of Integer, Boolean)
    Dim liste_des_labels_voie_origine As New SortedList(Of String, String)
    Dim dico_coordonnées As New Dictionary(Of String, String)
    Dim tooltip_voie As New ToolTip
    Dim x_départ As Integer = 300
    Dim décalage As Integer = 10
    ''' <summary>
    ''' Maps a circle's name to its world index; filled only in the map branch.
    ''' </summary>
    Dim mondes_carto As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Used in map mode only. It shows the selected world's name in the information panel. Like the
    ''' other info boxes there it is disabled, so its text is drawn greyed and the user can neither
    ''' focus nor edit it.
    ''' </summary>
    Dim textbox_monde As New TextBox
    Dim textbox_provenance As New TextBox
    ''' <summary>
    ''' textbox_type and textbox_sous_secteur appear only in the map info panel, at Top 74 and 114.
    ''' Each sits 19 pixels under its heading label.
    ''' </summary>
    Dim textbox_type As New TextBox
    Dim textbox_sous_secteur As New TextBox
    Dim textbox_description As New TextBox
    Dim liste_derniers_clickés As New List(Of OvalShape)
    ''' <summary>
    ''' Arrow marker for a chosen world. It is 16 by 16, hidden when the map opens and parented to
    ''' carte. Any position given to it is therefore in map pixels, the same space the world circles
    ''' use.
    ''' </summary>
    Dim fleche As New PictureBox
    ''' <summary>
    ''' The nine profile value boxes of archetype mode are these fields plus textbox_f and
    ''' textbox_ag. Each is made multiline so its 42 by 42 size holds, and each starts disabled.
    ''' </summary>
    Dim textbox_cc As New TextBox
    Dim textbox_ct As New TextBox
    Dim textbox_e As New TextBox
    Dim textbox_int As New TextBox
    Dim textbox_per As New TextBox
    Dim textbox_fm As New TextBox
    Dim textbox_soc As New TextBox
    ''' <summary>
    ''' A box 30 pixels wide beside its 105-pixel label. Its right edge falls at x 141 inside the
    ''' archetype group box.
    ''' </summary>
    Dim textbox_blessures As New TextBox
    ''' <summary>
    ''' The seven list boxes, traits through equipment, share a column at x 111 that is 298 pixels
    ''' wide. They are read-only with a vertical scroll bar, and their add and remove buttons sit at
    ''' x 420 and 450.
    ''' </summary>
    Dim textbox_traits As New TextBox
    Dim textbox_competences As New TextBox
    Dim textbox_talents As New TextBox
    Dim textbox_pouvoirs_psychiques As New TextBox
    Dim textbox_armure As New TextBox
    Dim textbox_armes As New TextBox
    Dim textbox_equipement As New TextBox
    ''' <summary>
    ''' Holds fourteen fixed threat levels in insertion order, with Sorted left off, so an index
    ''' always maps to the same text. 0 is Hereticus Minima, 4 is Malleus Minima, 8 is Obscuro
    ''' Minoris, 10 is Xenos Minima and 13 is Xenos Extremis.
    ''' </summary>
    Dim combobox_niveau_de_menace As New ComboBox
    ''' <summary>
    ''' Set to " / / /" in the archetype branch. Being a Label, its text can change only from code,
    ''' never by the user.
    ''' </summary>
    Dim label_valeur_deplacements As New Label
    ''' <summary>
    ''' Entries of the current archetype, one collection per section. liste_tal_arch differs from
    ''' the others: it is a dictionary keyed by talent name with an Integer value, so a name can
    ''' appear in it only once.
    ''' </summary>
    Dim liste_traits_arch As New List(Of String)
    Dim liste_comp_arch As New List(Of String)
    ''' <summary>
    ''' Kept sorted by talent name.
    ''' </summary>
    Dim liste_tal_arch As New SortedDictionary(Of String, Integer)
    Dim liste_pouvoir_arch As New List(Of String)
    Dim liste_armure_arch As New List(Of String)
    Dim liste_arme_arch As New List(Of String)
    Dim liste_equip_arch As New List(Of String)
    ''' <summary>
    ''' The _suppl lists hold the extra choices offered for each section. The archetype branch fills
    ''' them once, with common entries plus game-specific ones for DH or RT. A List(Of String) keeps
    ''' insertion order and accepts repeated text.
    ''' </summary>
    Dim liste_trait_arch_suppl As New List(Of String)
    Dim liste_comp_arch_suppl As New List(Of String)
    Dim liste_tal_arch_suppl As New List(Of String)
    Dim liste_pouvoirs_arch_suppl As New List(Of String)
    Dim liste_armure_arch_suppl As New List(Of String)
    Dim liste_arme_arch_suppl As New List(Of String)
    Dim liste_equip_arch_suppl As New List(Of String)
    Dim ligne_éditée As String = ""
    Dim index_arch As Integer = 0
    ''' <summary>
    ''' armure and the four body-part fields all start at zero. Each entry in
    ''' liste_armure_arch_suppl carries four numbers after its name, the same count as these four
    ''' part fields.
    ''' </summary>
    Dim armure As Integer = 0
    Dim armure_tête As Integer = 0
    Dim armure_bras As Integer = 0
    Dim armure_corps As Integer = 0
    Dim armure_jambes As Integer = 0

    ''' <summary>
    ''' Builds one of three tools, chosen by W40KCG.choix_menu_liste: origin path, sector map or
    ''' archetypes. That value must be set before the form is created. Any other value leaves only
    ''' the designer controls.
    ''' </summary>
    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        If W40KCG.choix_menu_liste = "voie des origines" Then
            ' The tests on choix_menu_liste use = under Option Compare Text, so a value such as
            ' "Carte" or "ARCHETYPES" selects the same branch as the lower-case text. The branches
            ' exclude one another, so a given form only ever builds the controls of one tool.
            Me.Text = "Voie des Origines"
            'lancement de la création des éléments du formulaire "voie des origines" (les évènement de clique souris).
            initialise_voie_origines()

            'il faut déplacer canvas sur le GroupBox
            CType(canvas, Control).Parent = groupbox_voie_origines

            'on initialise la liste de persos
            initialise_liste_persos()

            ' a counts only the rows shown, so rows stay packed 30 pixels apart whatever entries
            ' are skipped. The third shown character (a = 2) sits at y = 85, and its checkbox at
            ' 88 so it lines up with the 20-pixel label.
            Dim a As Integer = 0
            ' Count on an array is its Length, so the loop reaches every slot of liste_persos as
            ' sized by initialise_liste_persos. That includes slots whose nom was never set, which
            ' the test below filters out.
            For b As Integer = 0 To liste_persos.Count - 1
                ' Slots of liste_persos that were never filled have no name and are skipped.
                If liste_persos(b).nom Is Nothing = False Then
                    ' String.Equals ignores Option Compare Text, so a character is listed only
                    ' when its game code is exactly "RT"; "rt" is skipped.
                    If liste_persos(b).jeu.Equals("RT") = True Then
                        ' Each shown character gets a new Label and CheckBox created here. Neither
                        ' is kept in a field, so later code can reach them only through the group
                        ' box's Controls or through an event's sender.
                        Dim label_perso As New Label
                        ' The label is added to the group box before its Location is set, so the
                        ' point given below is measured from the group box's client area, not the
                        ' form's.
                        groupbox_voie_origines.Controls.Add(label_perso)
                        ' For a nom of "ab cd" the name is "label_ab_cd". The text is lower-cased
                        ' first and only spaces are replaced, so any other punctuation in the name
                        ' stays as it is.
                        label_perso.Name = "label_" & Replace(StrConv(liste_persos(b).nom, VbStrConv.Lowercase), " ", "_")
                        ' At 180 pixels wide starting at x 10, the label ends at x 190. The
                        ' checkbox at x 200 therefore leaves a 10-pixel gap.
                        label_perso.Size = New Size(180, 20)
                        label_perso.Location = New Point(10, 30 * a + 25)
                        ' ProperCase capitalises each word of the name, and the career is fully
                        ' lower-cased. A nom of "ab cd" with a career of "EF" reads "Ab Cd, ef".
                        label_perso.Text = StrConv(liste_persos(b).nom, VbStrConv.ProperCase) & ", " & StrConv(liste_persos(b).carrière, VbStrConv.Lowercase)
                        label_perso.BorderStyle = BorderStyle.FixedSingle
                        ' With a fixed border and centred text, each row reads as one bordered
                        ' cell, 20 pixels tall inside a 30-pixel row step. That leaves 10 pixels
                        ' between rows.
                        label_perso.TextAlign = ContentAlignment.MiddleCenter

                        ' The checkbox is also added to the group box before positioning, so its x
                        ' of 200 lines up with the label column measured in the same group-box
                        ' coordinates.
                        Dim checkbox_perso As New CheckBox
                        groupbox_voie_origines.Controls.Add(checkbox_perso)
                        checkbox_perso.Location = New Point(200, 30 * a + 25 + 3)
                        ' AutoCheck makes a click toggle the box without any extra code. Each
                        ' toggle raises CheckStateChanged for the handler wired below.
                        checkbox_perso.AutoCheck = True
                        checkbox_perso.Text = ""
                        ' With AutoSize on and empty Text, the control shrinks to little more than
                        ' its box. It then stays well inside its 30-pixel row.
                        checkbox_perso.AutoSize = True
                        ' The name carries b, the position in liste_persos, not the row number a.
                        ' Rows skip unnamed and non-RT entries, so the two differ as soon as one
                        ' entry is skipped. dico_persos_gardés uses the same b as its key.
                        checkbox_perso.Name = "checkbox_" & b
                        ' CheckStateChanged fires on every toggle, towards checked and towards
                        ' unchecked. One handler serves all rows, so the sender is its only link
                        ' back to the row that changed.
                        AddHandler checkbox_perso.CheckStateChanged, AddressOf Checkbox_CheckStateChanged
                        ' One entry per shown character, starting as not kept. b is unique within
                        ' the loop, so Add never meets a duplicate here. Characters that are not
                        ' shown have no key.
                        dico_persos_gardés.Add(b, False)

                        a += 1
                    End If
                End If
            Next

        ElseIf W40KCG.choix_menu_liste = "carte" Then
            'le tableau mondes_cartographies est rempli dans le load du formulaire de W40KCG, puis on crée un label et une checkbox pour chaque monde et on leur attribue les eventhandlers nécessaires.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            ' The window is maximized, its minimize and maximize boxes are hidden and its border
            ' is fixed, so it stays at full screen. The map and side panels are laid out at fixed
            ' pixel positions.
            Me.WindowState = FormWindowState.Maximized
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            ' Select Case compares strings under Option Compare Text, so the game code matches
            ' here whatever its case. The .Equals tests in the archetype branch compare
            ' case-sensitively. Any code other than DH, RT or DW shows the message, and the form
            ' still opens with no map image.
            Select Case params.jeu
                Case "DH"
                    ' Image.FromFile resolves the relative path from the process's current
                    ' directory, which need not be the executable's folder. A missing or
                    ' unreadable file throws and ends the constructor. The file stays locked while
                    ' the image is in use.
                    Me.Text = "Carte du Secteur Calixis"
                    'on charge l'image de la carte.
                    carte.BackgroundImage = Image.FromFile("Data/images/carte_calixis.jpg")
                Case "RT"
                    Me.Text = "Carte des Etendues de Koronus"
                    'on charge l'image de la carte.
                    carte.BackgroundImage = Image.FromFile("Data/images/carte_koronus.jpg")
                Case "DW"
                    Me.Text = "Carte de l'Etendue de Jéricho"
                    'on charge l'image de la carte.
                    carte.BackgroundImage = Image.FromFile("Data/images/carte_jericho.jpg")
                Case Else
                    ' After the message the branch carries on: the circles, both combo boxes and
                    ' the info panel are still built, over a map with no background image.
                    MsgBox("Impossible de trouver le jeu !")
            End Select

            ' Stretch scales the image to fill carte in both directions independently, so the
            ' image's aspect ratio is not kept.
            carte.BackgroundImageLayout = ImageLayout.Stretch
            ' The map image is stretched to this fixed size, so world coordinates are in these
            ' pixels whatever the image file's own size. The side group boxes start at x = 1250,
            ' 15 pixels past its right edge.
            carte.Size = New Size(1235, 800)

            ' Setting Parent adds carte to the form's controls.
            carte.Parent = Me

            'programmation de la flèche, pour désigner les mondes cliqués.
            fleche.BackgroundImage = Image.FromFile("Data/images/icones/arrow_left.png")
            ' Stretch shrinks or enlarges the arrow icon to the 16 by 16 box set next, whatever
            ' the file's own size.
            fleche.BackgroundImageLayout = ImageLayout.Stretch
            fleche.Size = New Size(16, 16)
            ' Parenting the arrow to carte puts it in map coordinates. Its transparent background
            ' then shows the map rather than the form behind it.
            fleche.Parent = carte
            ' The arrow is hidden when the form opens, so no world is marked until something makes
            ' it visible.
            fleche.Visible = False
            fleche.BackColor = Color.Transparent

            'on crée un groupbox pour y mettre tous les controls de selection d'un monde
            Dim groupbox_choix As New GroupBox With {.Text = "Choix d'un monde (" & CStr(W40KCG.liste_coordonnées.Count) & ")"}
            ' Both side panels start at x 1250 and share the same 150-pixel width, so they form
            ' one column to the right of the map.
            groupbox_choix.Left = 1250
            groupbox_choix.Top = 40
            ' The Point is converted to a Size, with X as width and Y as height. The same pattern
            ' sizes the other controls in this form.
            groupbox_choix.Size = New Point(150, 100)
            ' groupbox_choix is 100 pixels tall from Top 40, so it ends at 140. The information
            ' panel below it starts at 150.
            Me.Controls.Add(groupbox_choix)
            'pour chaque type : 1) création d'1 label, 2) création d'un container au graphique, 3) création d'1 forme, soit un cercle, 4) positionner le container où il faut.
            ' 5) assigner à la forme 1 cercle dans le container. 6) déplacer la forme où il faut dans le container.
            Dim label_choix_par_monde As New Label
            ' Each heading label in the side panels has AutoSize off, so its 140 by 18 size holds.
            ' Its centred text then sits in a bordered strip as wide as the control under it.
            label_choix_par_monde.Text = "Choix par nom"
            label_choix_par_monde.Top = 15
            label_choix_par_monde.Left = 5
            label_choix_par_monde.AutoSize = False
            label_choix_par_monde.Size = New Point(140, 18)
            label_choix_par_monde.BorderStyle = BorderStyle.FixedSingle
            label_choix_par_monde.TextAlign = ContentAlignment.MiddleCenter
            groupbox_choix.Controls.Add(label_choix_par_monde)
            ' combobox_choix is not created in this branch. It is resized, switched to
            ' DropDownList so only listed names can be chosen, and then moved into groupbox_choix.
            combobox_choix.Size = New Point(140, 18)
            combobox_choix.Left = 5
            combobox_choix.Top = 34
            combobox_choix.DropDownStyle = ComboBoxStyle.DropDownList
            ' Clearing first leaves the list holding only the names added by the loop below,
            ' whatever items the control had before.
            combobox_choix.Items.Clear()
            For a As Integer = 0 To W40KCG.liste_coordonnées.Count - 1
                ' Each name is proper-cased, so "ab cd" shows as "Ab Cd". Two names that are equal
                ' after that are both added, since nothing here checks Contains.
                combobox_choix.Items.Add(StrConv(W40KCG.liste_coordonnées(a).nom, VbStrConv.ProperCase))
            Next
            ' Setting Sorted after filling reorders the names alphabetically. An item's position
            ' then no longer matches its position in tableau_mondes_cartographiés.
            combobox_choix.Sorted = True
            groupbox_choix.Controls.Add(combobox_choix)
            Dim label_choix_par_type As New Label
            label_choix_par_type.Text = "Choix par type"
            label_choix_par_type.Top = 56
            label_choix_par_type.Left = 5
            label_choix_par_type.AutoSize = False
            label_choix_par_type.Size = New Point(140, 18)
            label_choix_par_type.BorderStyle = BorderStyle.FixedSingle
            label_choix_par_type.TextAlign = ContentAlignment.MiddleCenter
            groupbox_choix.Controls.Add(label_choix_par_type)
            ' A local combo box, kept in no field, so its handler can reach it only through the
            ' sender. Sorted is set before any item is added, so each Add lands in its
            ' alphabetical place.
            Dim combobox_choix_par_type As New ComboBox
            combobox_choix_par_type.Size = New Point(140, 18)
            combobox_choix_par_type.Left = 5
            combobox_choix_par_type.Top = 75
            combobox_choix_par_type.Sorted = True
            combobox_choix_par_type.DropDownStyle = ComboBoxStyle.DropDownList
            ' The handler is attached while the list is still empty and nothing is selected.
            AddHandler combobox_choix_par_type.SelectedIndexChanged, AddressOf combobox_type_SelectedIndexChanged
            groupbox_choix.Controls.Add(combobox_choix_par_type)
            ' A second pass over liste_coordonnées in the same order, so index a here names the
            ' same world as position a in the first loop.
            For a As Integer = 0 To W40KCG.liste_coordonnées.Count - 1
                ' Each world gets its own ShapeContainer, a child control of carte, so its
                ' OvalShape draws over the map and receives clicks. The container's name carries
                ' the world index.
                Dim canvas_shape_mondes As New ShapeContainer
                ' Each world's OvalShape goes into a container of its own rather than one shared
                ' container, and every one of those containers is a child of carte.
                Dim circle_monde_cliqué As New OvalShape
                ' The container's Parent is set before the shape is attached and placed, so the
                ' circle's Left and Top are measured inside a container that already belongs to
                ' carte.
                canvas_shape_mondes.Parent = carte
                ' For a = 0 the container is named "canvas_0". The number is the loop position.
                canvas_shape_mondes.Name = "canvas_" & CStr(a)
                ' Setting the shape's Parent to the container puts the oval in that container's
                ' shapes. It is drawn there and raises its MouseClick event there.
                circle_monde_cliqué.Parent = canvas_shape_mondes
                ' coord_x and coord_y place the circle's top-left corner, not its centre, in
                ' carte's 1235 by 800 surface. A DH world at (100, 200) with its 9-pixel circle is
                ' centred at about (104.5, 204.5).
                circle_monde_cliqué.Left = W40KCG.liste_coordonnées(a).coord_x
                circle_monde_cliqué.Top = W40KCG.liste_coordonnées(a).coord_y
                ' Circle size depends on the game: 9 pixels for DH, 11 for RT and DW. Any other
                ' code leaves the OvalShape at its default size.
                Select Case params.jeu
                    Case "DH"
                        ' A DH circle is 9 pixels, 2 smaller than the RT and DW circles. The same
                        ' top-left coordinate therefore puts a DH centre 1 pixel nearer the map's
                        ' origin on each axis: 4.5 pixels in against 5.5.
                        circle_monde_cliqué.Width = 9
                        circle_monde_cliqué.Height = 9
                    Case "RT"
                        circle_monde_cliqué.Width = 11
                        circle_monde_cliqué.Height = 11
                    Case "DW"
                        circle_monde_cliqué.Width = 11
                        circle_monde_cliqué.Height = 11
                End Select
                ' Only the outline is styled, as a one-pixel red border. No fill is set here.
                circle_monde_cliqué.BorderColor = Color.Red
                circle_monde_cliqué.BorderWidth = 1
                ' Spaces become underscores and the whole name is lower-cased. Two world names
                ' that differ only by case, or by a space against an underscore, therefore give
                ' the same shape name.
                circle_monde_cliqué.Name = StrConv("carte_" & Replace(W40KCG.liste_coordonnées(a).nom, " ", "_"), VbStrConv.Lowercase)
                'on retrouve le monde grâce à l'index.
                AddHandler circle_monde_cliqué.MouseClick, AddressOf cercle_mouseclicked
                ' The key is the circle's name and the value is the world's own index field, not
                ' its loop position. Two worlds whose names give the same lower-case, underscored
                ' name make Add throw, which stops the constructor.
                mondes_carto.Add(circle_monde_cliqué.Name, a)
                ' Types are compared after both sides are proper-cased, so types differing only by
                ' case share one entry. The combo box is already sorted, so each new type is
                ' inserted in alphabetical order.
                If combobox_choix_par_type.Items.Contains(StrConv(W40KCG.liste_coordonnées(a).type, VbStrConv.ProperCase)) = False Then combobox_choix_par_type.Items.Add(StrConv(W40KCG.liste_coordonnées(a).type, VbStrConv.ProperCase))
            Next

            'programmation des infos d'un monde
            Dim groupbox_info As New GroupBox With {.Text = "Informations"}
            ' groupbox_info sits 10 pixels under groupbox_choix and is 247 pixels tall, so it ends
            ' at y 397.
            groupbox_info.Left = 1250
            groupbox_info.Top = 150
            groupbox_info.Size = New Point(150, 247)
            Me.Controls.Add(groupbox_info)

            Dim label_nom As New Label
            label_nom.Text = "Nom"
            ' Each info row is a heading label at Top t and a box at t + 19, with the next label
            ' 21 pixels after the box. Nom is at 15 and 34, and Type at 55 and 74.
            label_nom.Top = 15
            label_nom.Left = 5
            label_nom.AutoSize = False
            label_nom.Size = New Point(140, 18)
            label_nom.BorderStyle = BorderStyle.FixedSingle
            label_nom.TextAlign = ContentAlignment.MiddleCenter
            groupbox_info.Controls.Add(label_nom)
            textbox_monde.TextAlign = HorizontalAlignment.Center
            textbox_monde.Size = New Point(140, 18)
            textbox_monde.Left = 5
            textbox_monde.Top = 34
            textbox_monde.Enabled = False
            textbox_monde.BorderStyle = BorderStyle.Fixed3D
            groupbox_info.Controls.Add(textbox_monde)
            Dim label_type As New Label
            label_type.Text = "Type"
            label_type.Top = 55
            label_type.Left = 5
            label_type.AutoSize = False
            label_type.Size = New Point(140, 18)
            label_type.BorderStyle = BorderStyle.FixedSingle
            label_type.TextAlign = ContentAlignment.MiddleCenter
            groupbox_info.Controls.Add(label_type)
            textbox_type.TextAlign = HorizontalAlignment.Center
            textbox_type.Size = New Point(140, 18)
            textbox_type.Left = 5
            textbox_type.Top = 74
            textbox_type.Enabled = False
            textbox_type.BorderStyle = BorderStyle.Fixed3D
            groupbox_info.Controls.Add(textbox_type)
            Dim label_sous_secteur As New Label
            label_sous_secteur.Text = "Sous-Secteur"
            label_sous_secteur.Top = 95
            label_sous_secteur.Left = 5
            label_sous_secteur.AutoSize = False
            label_sous_secteur.Size = New Point(140, 18)
            label_sous_secteur.BorderStyle = BorderStyle.FixedSingle
            label_sous_secteur.TextAlign = ContentAlignment.MiddleCenter
            groupbox_info.Controls.Add(label_sous_secteur)
            textbox_sous_secteur.TextAlign = HorizontalAlignment.Center
            textbox_sous_secteur.Size = New Point(140, 18)
            textbox_sous_secteur.Left = 5
            textbox_sous_secteur.Top = 114
            textbox_sous_secteur.Enabled = False
            textbox_sous_secteur.BorderStyle = BorderStyle.Fixed3D
            groupbox_info.Controls.Add(textbox_sous_secteur)
            Dim label_description As New Label
            label_description.Text = "Description"
            label_description.Top = 135
            label_description.Left = 5
            label_description.AutoSize = False
            label_description.Size = New Point(140, 18)
            label_description.BorderStyle = BorderStyle.FixedSingle
            label_description.TextAlign = ContentAlignment.MiddleCenter
            groupbox_info.Controls.Add(label_description)
            textbox_description.TextAlign = HorizontalAlignment.Center
            ' A single-line TextBox ignores the 50-pixel height. Multiline, set below, is what
            ' lets the description box span 154 to 204, just above the provenance label at 205.
            textbox_description.Size = New Point(140, 50)
            textbox_description.Left = 5
            textbox_description.Top = 154
            textbox_description.Enabled = False
            textbox_description.BorderStyle = BorderStyle.Fixed3D
            textbox_description.Multiline = True
            groupbox_info.Controls.Add(textbox_description)
            Dim label_provenance As New Label
            label_provenance.Text = "Provenance"
            label_provenance.Top = 205
            label_provenance.Left = 5
            label_provenance.AutoSize = False
            label_provenance.Size = New Point(140, 18)
            label_provenance.BorderStyle = BorderStyle.FixedSingle
            label_provenance.TextAlign = ContentAlignment.MiddleCenter
            groupbox_info.Controls.Add(label_provenance)
            textbox_provenance.TextAlign = HorizontalAlignment.Center
            textbox_provenance.Size = New Point(140, 18)
            textbox_provenance.Left = 5
            ' The provenance box starts at 224 and keeps its default single-line height, so it
            ' stays inside the 247-pixel group box.
            textbox_provenance.Top = 224
            textbox_provenance.Enabled = False
            textbox_provenance.BorderStyle = BorderStyle.Fixed3D
            groupbox_info.Controls.Add(textbox_provenance)

            'dernier onglet => archétypes
        ElseIf W40KCG.choix_menu_liste = "archetypes" Then
            ' The Point is converted to Size, giving a 1280 by 768 window placed 50 pixels in from
            ' the screen's top-left corner. Unlike the map branch, this one does not maximise the
            ' form.
            Size = New Point(1280, 768)
            Top = 50
            Left = 50
            Me.Text = "Archétypes"

            'création de la combobox pour choisir un archétype
            combobox_choix_arch.Name = "combobox_choix_arch"
            combobox_choix_arch.Size = New Point(260, 18)
            combobox_choix_arch.Left = 5
            combobox_choix_arch.Top = 95
            combobox_choix_arch.DropDownStyle = ComboBoxStyle.DropDownList
            combobox_choix_arch.Sorted = True
            Me.Controls.Add(combobox_choix_arch)
            initialise_tableau_archetypes()
            ' The values of reverse_tableau_archetypes are positions in tableau_archetypes. The
            ' combo box is sorted, so an item's position matches neither collection.
            For a As Integer = 0 To reverse_tableau_archetypes.Count - 1
                ' Values(a) reads by position, so this walks reverse_tableau_archetypes in its own
                ' order and uses each value to look up an entry in tableau_archetypes.
                Dim index_tableau_archs As Integer = reverse_tableau_archetypes.Values(a)
                'on envoi le nom de l'arch dans la combobox
                combobox_choix_arch.Items.Add(StrConv(tableau_archetypes(index_tableau_archs).nom, VbStrConv.ProperCase))
            Next
            'création des boutons
            'nouveau
            bouton_nouveau.Name = "bouton_nouveau"
            ' The four buttons share Top 30 and are each 30 wide, placed at x 5, 45, 85 and 125,
            ' which leaves 10 pixels between them. Each shows only an icon loaded from a relative
            ' path, and that load throws if the file is missing.
            bouton_nouveau.AutoSize = False
            bouton_nouveau.Image = Image.FromFile("Data/images/icones/database_add.png")
            bouton_nouveau.Size = New Point(30, 30)
            bouton_nouveau.Text = ""
            bouton_nouveau.Left = 5
            bouton_nouveau.Top = 30
            Me.Controls.Add(bouton_nouveau)
            'edit
            bouton_edit.Name = "bouton_edit"
            bouton_edit.AutoSize = False
            bouton_edit.Image = Image.FromFile("Data/images/icones/database_edit.png")
            bouton_edit.Size = New Point(30, 30)
            bouton_edit.Text = ""
            bouton_edit.Left = 45
            bouton_edit.Top = 30
            ' Only the new button starts enabled. Edit, save and cancel, like the field controls,
            ' start disabled.
            bouton_edit.Enabled = False
            Me.Controls.Add(bouton_edit)
            'sauver
            bouton_sauver.Name = "bouton_sauver"
            bouton_sauver.AutoSize = False
            bouton_sauver.Image = Image.FromFile("Data/images/icones/disk.png")
            bouton_sauver.Size = New Point(30, 30)
            bouton_sauver.Text = ""
            bouton_sauver.Left = 85
            bouton_sauver.Top = 30
            bouton_sauver.Enabled = False
            Me.Controls.Add(bouton_sauver)
            'cancel
            bouton_cancel.Name = "bouton_cancel"
            bouton_cancel.AutoSize = False
            bouton_cancel.Image = Image.FromFile("Data/images/icones/cancel.png")
            bouton_cancel.Size = New Point(30, 30)
            bouton_cancel.Text = ""
            bouton_cancel.Left = 125
            bouton_cancel.Top = 30
            bouton_cancel.Enabled = False
            Me.Controls.Add(bouton_cancel)
            'textbox pour le nom de l'archétype. 
            textbox_nom_arch.Name = "nom"
            textbox_nom_arch.Size = New Point(200, 18)
            textbox_nom_arch.Left = 5
            textbox_nom_arch.Top = 70
            ' Disabled like every field control, so a name can be typed only after something
            ' enables the box.
            textbox_nom_arch.Enabled = False
            Me.Controls.Add(textbox_nom_arch)
            'groupbox principal pour l'archetype
            Dim groupbox_arch As New GroupBox With {.Text = "Archetype"}
            ' The archetype group box spans x 270 to 970 and y 25 to 625, which fits inside the
            ' 1280 by 768 window.
            groupbox_arch.Left = 270
            groupbox_arch.Top = 25
            groupbox_arch.Size = New Point(700, 600)
            Me.Controls.Add(groupbox_arch)
            'profil
            Dim label_profil_cc As New Label
            ' The nine profile columns are 42 pixels wide on a 43-pixel step, with Left = 5 + 43 ×
            ' k. SOC, the ninth column (k = 8), is at 349. The value boxes below use the same
            ' columns at Top 68, one pixel under the 42-pixel labels.
            label_profil_cc.Text = "CC"
            label_profil_cc.Top = 25
            label_profil_cc.Left = 5
            label_profil_cc.AutoSize = False
            label_profil_cc.Size = New Point(42, 42)
            label_profil_cc.BorderStyle = BorderStyle.FixedSingle
            label_profil_cc.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_cc)
            Dim label_profil_ct As New Label
            label_profil_ct.Text = "CT"
            label_profil_ct.Top = 25
            label_profil_ct.Left = 48
            label_profil_ct.AutoSize = False
            label_profil_ct.Size = New Point(42, 42)
            label_profil_ct.BorderStyle = BorderStyle.FixedSingle
            label_profil_ct.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_ct)
            Dim label_profil_f As New Label
            label_profil_f.Text = "F"
            label_profil_f.Top = 25
            label_profil_f.Left = 91
            label_profil_f.AutoSize = False
            label_profil_f.Size = New Point(42, 42)
            label_profil_f.BorderStyle = BorderStyle.FixedSingle
            label_profil_f.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_f)
            Dim label_profil_e As New Label
            label_profil_e.Text = "E"
            label_profil_e.Top = 25
            label_profil_e.Left = 134
            label_profil_e.AutoSize = False
            label_profil_e.Size = New Point(42, 42)
            label_profil_e.BorderStyle = BorderStyle.FixedSingle
            label_profil_e.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_e)
            Dim label_profil_ag As New Label
            label_profil_ag.Text = "AG"
            label_profil_ag.Top = 25
            label_profil_ag.Left = 177
            label_profil_ag.AutoSize = False
            label_profil_ag.Size = New Point(42, 42)
            label_profil_ag.BorderStyle = BorderStyle.FixedSingle
            label_profil_ag.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_ag)
            Dim label_profil_int As New Label
            label_profil_int.Text = "INT"
            label_profil_int.Top = 25
            label_profil_int.Left = 220
            label_profil_int.AutoSize = False
            label_profil_int.Size = New Point(42, 42)
            label_profil_int.BorderStyle = BorderStyle.FixedSingle
            label_profil_int.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_int)
            Dim label_profil_per As New Label
            label_profil_per.Text = "PER"
            label_profil_per.Top = 25
            label_profil_per.Left = 263
            label_profil_per.AutoSize = False
            label_profil_per.Size = New Point(42, 42)
            label_profil_per.BorderStyle = BorderStyle.FixedSingle
            label_profil_per.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_per)
            Dim label_profil_fm As New Label
            label_profil_fm.Text = "FM"
            label_profil_fm.Top = 25
            label_profil_fm.Left = 306
            label_profil_fm.AutoSize = False
            label_profil_fm.Size = New Point(42, 42)
            label_profil_fm.BorderStyle = BorderStyle.FixedSingle
            label_profil_fm.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_fm)
            Dim label_profil_soc As New Label
            label_profil_soc.Text = "SOC"
            label_profil_soc.Top = 25
            label_profil_soc.Left = 349
            label_profil_soc.AutoSize = False
            label_profil_soc.Size = New Point(42, 42)
            label_profil_soc.BorderStyle = BorderStyle.FixedSingle
            label_profil_soc.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_profil_soc)
            'on affiche dans l'ordre, valeurs_profil et deplacements
            textbox_cc.Name = "textbox_cc"
            ' Multiline lets the box take the full 42-pixel height of the label above it. A
            ' single-line box would keep its font height instead.
            textbox_cc.Enabled = False
            textbox_cc.Multiline = True
            textbox_cc.Top = 68
            textbox_cc.Left = 5
            textbox_cc.Size = New Point(42, 42)
            textbox_cc.BorderStyle = BorderStyle.Fixed3D
            textbox_cc.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_cc)
            textbox_ct.Name = "textbox_ct"
            textbox_ct.Enabled = False
            textbox_ct.Multiline = True
            textbox_ct.Top = 68
            textbox_ct.Left = 48
            textbox_ct.Size = New Point(42, 42)
            textbox_ct.BorderStyle = BorderStyle.Fixed3D
            textbox_ct.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_ct)
            textbox_f.Name = "textbox_f"
            textbox_f.Enabled = False
            textbox_f.Multiline = True
            textbox_f.Top = 68
            textbox_f.Left = 91
            textbox_f.Size = New Point(42, 42)
            textbox_f.BorderStyle = BorderStyle.Fixed3D
            textbox_f.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_f)
            textbox_e.Name = "textbox_e"
            textbox_e.Enabled = False
            textbox_e.Multiline = True
            textbox_e.Top = 68
            textbox_e.Left = 134
            textbox_e.Size = New Point(42, 42)
            textbox_e.BorderStyle = BorderStyle.Fixed3D
            textbox_e.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_e)
            textbox_ag.Name = "textbox_ag"
            textbox_ag.Enabled = False
            textbox_ag.Multiline = True
            textbox_ag.Top = 68
            textbox_ag.Left = 177
            textbox_ag.Size = New Point(42, 42)
            textbox_ag.BorderStyle = BorderStyle.Fixed3D
            textbox_ag.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_ag)
            textbox_int.Name = "textbox_int"
            textbox_int.Enabled = False
            textbox_int.Multiline = True
            textbox_int.Top = 68
            textbox_int.Left = 220
            textbox_int.Size = New Point(42, 42)
            textbox_int.BorderStyle = BorderStyle.Fixed3D
            textbox_int.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_int)
            textbox_per.Name = "textbox_per"
            textbox_per.Enabled = False
            textbox_per.Multiline = True
            textbox_per.Top = 68
            textbox_per.Left = 263
            textbox_per.Size = New Point(42, 42)
            textbox_per.BorderStyle = BorderStyle.Fixed3D
            textbox_per.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_per)
            textbox_fm.Name = "textbox_fm"
            textbox_fm.Enabled = False
            textbox_fm.Multiline = True
            textbox_fm.Top = 68
            textbox_fm.Left = 306
            textbox_fm.Size = New Point(42, 42)
            textbox_fm.BorderStyle = BorderStyle.Fixed3D
            textbox_fm.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_fm)
            textbox_soc.Name = "textbox_soc"
            textbox_soc.Enabled = False
            textbox_soc.Multiline = True
            textbox_soc.Top = 68
            textbox_soc.Left = 349
            textbox_soc.Size = New Point(42, 42)
            textbox_soc.BorderStyle = BorderStyle.Fixed3D
            textbox_soc.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_soc)
            Dim label_deplacements As New Label
            label_deplacements.Text = "Déplacements :"
            ' Rows below the profile step 19 pixels, an 18-pixel control plus 1 of gap:
            ' Déplacements at 112, Blessures at 131, Traits at 150. The first starts 2 pixels
            ' under the value boxes, which end at 110.
            label_deplacements.Top = 112
            label_deplacements.Left = 5
            label_deplacements.AutoSize = False
            label_deplacements.Size = New Point(105, 18)
            label_deplacements.BorderStyle = BorderStyle.FixedSingle
            label_deplacements.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_deplacements)
            ' The movement value label is 85 wide at x 111, so it ends at 196, level with the
            ' row's heading label.
            label_valeur_deplacements.Text = " / / /"
            label_valeur_deplacements.Top = 112
            label_valeur_deplacements.Left = 111
            label_valeur_deplacements.AutoSize = False
            label_valeur_deplacements.Size = New Point(85, 18)
            label_valeur_deplacements.BorderStyle = BorderStyle.FixedSingle
            label_valeur_deplacements.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_valeur_deplacements)
            'blessures
            Dim label_blessures As New Label
            label_blessures.Text = "Blessures :"
            label_blessures.Top = 131
            label_blessures.Left = 5
            label_blessures.AutoSize = False
            label_blessures.Size = New Point(105, 18)
            label_blessures.BorderStyle = BorderStyle.FixedSingle
            label_blessures.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_blessures)
            ' The wounds box starts disabled and is placed on the same Top, 131, as its heading
            ' label, directly after the label's right edge at 110.
            textbox_blessures.Enabled = False
            textbox_blessures.Top = 131
            textbox_blessures.Left = 111
            textbox_blessures.AutoSize = False
            textbox_blessures.Size = New Point(30, 18)
            textbox_blessures.BorderStyle = BorderStyle.FixedSingle
            textbox_blessures.TextAlign = HorizontalAlignment.Center
            groupbox_arch.Controls.Add(textbox_blessures)
            'trait
            Dim label_trait As New Label
            label_trait.Text = "Traits :"
            label_trait.Top = 150
            label_trait.Left = 5
            label_trait.AutoSize = False
            label_trait.Size = New Point(105, 37)
            label_trait.BorderStyle = BorderStyle.FixedSingle
            label_trait.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_trait)
            ' ReadOnly rather than disabled keeps the list scrollable and selectable, while the
            ' user cannot type into it.
            textbox_traits.ReadOnly = True
            textbox_traits.Top = 150
            textbox_traits.Left = 111
            textbox_traits.AutoSize = False
            ' At 298 wide from x 111, the list ends at 409. The buttons beside it start at x 420.
            textbox_traits.Size = New Point(298, 37)
            textbox_traits.Multiline = True
            ' The vertical scroll bar appears only because Multiline is on. A long list then
            ' scrolls inside the 37-pixel height.
            textbox_traits.ScrollBars = ScrollBars.Vertical
            textbox_traits.BorderStyle = BorderStyle.FixedSingle
            textbox_traits.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_traits)
            'boutons ajouter/supprimer/ou trait
            'boutons ajouter/supprimer/ou trait
            ajouter_trait.Enabled = False
            ajouter_trait.Top = 160
            ajouter_trait.Left = 420
            ajouter_trait.Name = "ajouter_trait"
            ' The spaces around + and - pad the short text inside the 25-pixel button.
            ajouter_trait.Text = " + "
            ajouter_trait.TextAlign = ContentAlignment.MiddleCenter
            ajouter_trait.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(ajouter_trait)
            supprimer_trait.Enabled = False
            supprimer_trait.Top = 160
            supprimer_trait.Left = 450
            supprimer_trait.Name = "supprimer_trait"
            supprimer_trait.Text = " - "
            supprimer_trait.TextAlign = ContentAlignment.MiddleCenter
            supprimer_trait.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(supprimer_trait)
            ou_trait.Enabled = False
            ou_trait.Top = 160
            ou_trait.Left = 480
            ou_trait.Name = "ou_trait"
            ' The choice buttons are 125 wide at x 480, ending at 605, just short of the argent
            ' button column at 610.
            ou_trait.Text = "trait au choix"
            ou_trait.TextAlign = ContentAlignment.MiddleCenter
            ou_trait.Size = New Point(125, 22)
            groupbox_arch.Controls.Add(ou_trait)
            'traits pour Dark Heresy
            liste_trait_arch_suppl.Add("actions limitées")
            liste_trait_arch_suppl.Add("prise de contrôle")
            liste_trait_arch_suppl.Add("poussière narcotique")
            liste_trait_arch_suppl.Add("succion")
            liste_trait_arch_suppl.Add("présence démoniaque")
            liste_trait_arch_suppl.Add("saigneur")
            liste_trait_arch_suppl.Add("charme mortel")
            liste_trait_arch_suppl.Add("forme d'esprit")
            liste_trait_arch_suppl.Add("feu de tzeentch")
            liste_trait_arch_suppl.Add("infection des blessures")
            liste_trait_arch_suppl.Add("vomissure")
            liste_trait_arch_suppl.Add("psychneuein")
            liste_trait_arch_suppl.Add("détection des consciences")
            liste_trait_arch_suppl.Add("immunité contre les périls du warp")
            liste_trait_arch_suppl.Add("mutation (relancer les résultats supérieurs à 50)")
            liste_trait_arch_suppl.Add("1d5 mutations (sans doublon)")
            liste_trait_arch_suppl.Add("sombre pacte")
            liste_trait_arch_suppl.Add("1 mutation de la table 14-3")

            ' Equals compares case-sensitively, so only the exact codes "DH" and "RT" add their
            ' game-specific entries. DW and any other code get only the common ones.
            If params.jeu.Equals("DH") = True Then
                ' The DH block adds 20 trait choices and the RT block below adds 7. DW and any
                ' other code add none.
                liste_trait_arch_suppl.Add("mutation (une au choix) 50% de chances d'en avoir 1d5-1 supplémentaires")
                liste_trait_arch_suppl.Add("mutation (une au choix) 75% de chances d'en avoir 1d5 supplémentaires")
                liste_trait_arch_suppl.Add("implants mechanicus")
                liste_trait_arch_suppl.Add("mâchoires colossales")
                liste_trait_arch_suppl.Add("mutation 75% de chances mineure et 25% de chances majeure")
                liste_trait_arch_suppl.Add("mort-vivant")
                liste_trait_arch_suppl.Add("ondes de sarcos")
                liste_trait_arch_suppl.Add("sacrilège")
                liste_trait_arch_suppl.Add("élasticité")
                liste_trait_arch_suppl.Add("impérissable")
                liste_trait_arch_suppl.Add("ingestion mémorielle")
                liste_trait_arch_suppl.Add("nécrotique")
                liste_trait_arch_suppl.Add("intouchable")
                liste_trait_arch_suppl.Add("désincarnation")
                liste_trait_arch_suppl.Add("injecteur chimique")
                liste_trait_arch_suppl.Add("piquants")
                liste_trait_arch_suppl.Add("biofrénésie")
                liste_trait_arch_suppl.Add("1d5-2 mutations majeures ou traits distinctifs")
                liste_trait_arch_suppl.Add("forme pseudogazeuse")
                liste_trait_arch_suppl.Add("sensibilité énergétique")
            ElseIf params.jeu.Equals("RT") = True Then
                liste_trait_arch_suppl.Add("autostabilisant")
                liste_trait_arch_suppl.Add("cuirasse")
                liste_trait_arch_suppl.Add("charge brutale")
                liste_trait_arch_suppl.Add("loi du nombre")
                liste_trait_arch_suppl.Add("instabilité warp")
                liste_trait_arch_suppl.Add("phase")
                liste_trait_arch_suppl.Add("vitesse surnaturelle")
            End If

            ' Where the second common run starts depends on the game. Its first entry, perception
            ' surnaturelle, lands at index 38 with DH, 25 with RT and 18 otherwise.
            liste_trait_arch_suppl.Add("perception surnaturelle")
            liste_trait_arch_suppl.Add("absorbtion de vie")
            liste_trait_arch_suppl.Add("mot de commande")
            liste_trait_arch_suppl.Add("implacable")
            liste_trait_arch_suppl.Add("surdose physique")
            liste_trait_arch_suppl.Add("tueur programmé")
            liste_trait_arch_suppl.Add("couverture")
            liste_trait_arch_suppl.Add("psychisme fragile")
            liste_trait_arch_suppl.Add("mutation mineure (50%) relancer si wyrdlin")
            liste_trait_arch_suppl.Add("mutation des voilés")
            liste_trait_arch_suppl.Add("aura trompeuse")
            liste_trait_arch_suppl.Add("enfant de la nuit")
            liste_trait_arch_suppl.Add("2 mutations mineures")

            'compétences
            Dim label_compétence As New Label
            ' The Compétences, Talents and Pouvoirs rows are each 56 tall, starting at 188, 245
            ' and 302. Each starts one pixel after the row above ends.
            label_compétence.Text = "Compétences :"
            label_compétence.Top = 188
            label_compétence.Left = 5
            label_compétence.AutoSize = False
            label_compétence.Size = New Point(105, 56)
            label_compétence.BorderStyle = BorderStyle.FixedSingle
            label_compétence.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_compétence)
            textbox_competences.ReadOnly = True
            textbox_competences.Top = 188
            textbox_competences.Left = 111
            textbox_competences.AutoSize = False
            textbox_competences.Size = New Point(298, 56)
            textbox_competences.Multiline = True
            textbox_competences.ScrollBars = ScrollBars.Vertical
            textbox_competences.BorderStyle = BorderStyle.FixedSingle
            textbox_competences.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_competences)
            'boutons ajouter/supprimer/ou compétences
            ajouter_competence.Enabled = False
            ajouter_competence.Top = 207
            ajouter_competence.Left = 420
            ajouter_competence.Name = "ajouter_competence"
            ajouter_competence.Text = " + "
            ajouter_competence.TextAlign = ContentAlignment.MiddleCenter
            ajouter_competence.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(ajouter_competence)
            supprimer_competence.Enabled = False
            supprimer_competence.Top = 207
            supprimer_competence.Left = 450
            supprimer_competence.Name = "supprimer_competence"
            supprimer_competence.Text = " - "
            supprimer_competence.TextAlign = ContentAlignment.MiddleCenter
            supprimer_competence.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(supprimer_competence)
            ou_competence.Enabled = False
            ou_competence.Top = 207
            ou_competence.Left = 480
            ou_competence.Name = "ou_competence"
            ou_competence.Text = "compétence au choix"
            ou_competence.TextAlign = ContentAlignment.MiddleCenter
            ou_competence.Size = New Point(125, 22)
            groupbox_arch.Controls.Add(ou_competence)
            'compétences pour Dark Heresy
            If params.jeu.Equals("DH") = True Then
                ' Six DH skill choices come first. With any other code the list starts directly
                ' with the common entries below.
                liste_comp_arch_suppl.Add("langue (jargon mercantile)")
                liste_comp_arch_suppl.Add("métier (négociateur)")
                liste_comp_arch_suppl.Add("codes secrets (marchand indépendant)")
                liste_comp_arch_suppl.Add("connaissances générales (abysse d'hazeroth)")
                liste_comp_arch_suppl.Add("métier (capitaine marchand)")
                liste_comp_arch_suppl.Add("métier (gardien des bêtes)")
            ElseIf params.jeu.Equals("RT") = True Then

            End If

            ' The 36 common skill entries are added for every game. A non-DH list therefore holds
            ' 36 entries and a DH list 42.
            liste_comp_arch_suppl.Add("connaissances générales (une au choix)")
            liste_comp_arch_suppl.Add("connaissances interdites (une au choix)")
            liste_comp_arch_suppl.Add("connaissances scholastiques (une au choix)")
            liste_comp_arch_suppl.Add("expression artistique (une au choix)")
            liste_comp_arch_suppl.Add("langage secret (un au choix)")
            liste_comp_arch_suppl.Add("métier (un au choix)")
            liste_comp_arch_suppl.Add("connaissances générales (locales)")
            liste_comp_arch_suppl.Add("conduite (une au choix)")
            liste_comp_arch_suppl.Add("pilotage (un au choix)")
            liste_comp_arch_suppl.Add("langue (une au choix)")
            liste_comp_arch_suppl.Add("langue (jargon du vide)")
            liste_comp_arch_suppl.Add("métier (marchand)")
            liste_comp_arch_suppl.Add("métier (ouvrier)")
            liste_comp_arch_suppl.Add("métier (récupérateur)")
            liste_comp_arch_suppl.Add("connaissances générales (vide)")
            liste_comp_arch_suppl.Add("duperie et technomaîtrise")
            liste_comp_arch_suppl.Add("connaissances interdites (une au choix) et langage secret (approprié)")
            liste_comp_arch_suppl.Add("codes secrets (occulte)")
            liste_comp_arch_suppl.Add("connaissances interdites (cultes)")
            liste_comp_arch_suppl.Add("langage secret (culte)")
            liste_comp_arch_suppl.Add("métier (devin)")
            liste_comp_arch_suppl.Add("compétence seyant à sa fonction")
            liste_comp_arch_suppl.Add("conduite (vaisseau interfacé)")
            liste_comp_arch_suppl.Add("conduite (réacteur dorsal)")
            liste_comp_arch_suppl.Add("connaissances interdites (bibliothèque interdite)")
            liste_comp_arch_suppl.Add("connaissances générales (orks)")
            liste_comp_arch_suppl.Add("langue (kroot)")
            liste_comp_arch_suppl.Add("codes secrets (tendance du temple)")
            liste_comp_arch_suppl.Add("connaissances interdites (tendance du temple)")
            liste_comp_arch_suppl.Add("langage secret (langue des signes des templiers frateris)")
            liste_comp_arch_suppl.Add("langage secret (tendance du temple)")
            liste_comp_arch_suppl.Add("codes secrets (logomanciens)")
            liste_comp_arch_suppl.Add("langage secret (langue des signes de la larme cendreuse)")
            liste_comp_arch_suppl.Add("codes secrets (heretek)")
            liste_comp_arch_suppl.Add("langue (dialecte mutant)")
            liste_comp_arch_suppl.Add("langage secret (occulte)")

            'talents
            Dim label_talent As New Label
            label_talent.Text = "Talents :"
            label_talent.Top = 245
            label_talent.Left = 5
            label_talent.AutoSize = False
            label_talent.Size = New Point(105, 56)
            label_talent.BorderStyle = BorderStyle.FixedSingle
            label_talent.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_talent)
            textbox_talents.ReadOnly = True
            textbox_talents.Top = 245
            textbox_talents.Left = 111
            textbox_talents.AutoSize = False
            textbox_talents.Size = New Point(298, 56)
            textbox_talents.Multiline = True
            textbox_talents.ScrollBars = ScrollBars.Vertical
            textbox_talents.BorderStyle = BorderStyle.FixedSingle
            textbox_talents.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_talents)
            'boutons ajouter/supprimer/ou talents
            ajouter_talent.Enabled = False
            ajouter_talent.Top = 264
            ajouter_talent.Left = 420
            ajouter_talent.Name = "ajouter_talent"
            ajouter_talent.Text = " + "
            ajouter_talent.TextAlign = ContentAlignment.MiddleCenter
            ajouter_talent.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(ajouter_talent)
            supprimer_talent.Enabled = False
            supprimer_talent.Top = 264
            supprimer_talent.Left = 450
            supprimer_talent.Name = "supprimer_talent"
            supprimer_talent.Text = " - "
            supprimer_talent.TextAlign = ContentAlignment.MiddleCenter
            supprimer_talent.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(supprimer_talent)
            ou_talent.Enabled = False
            ou_talent.Top = 264
            ou_talent.Left = 480
            ou_talent.Name = "ou_talent"
            ou_talent.Text = "talent au choix"
            ou_talent.TextAlign = ContentAlignment.MiddleCenter
            ou_talent.Size = New Point(125, 22)
            groupbox_arch.Controls.Add(ou_talent)
            'talents qui ont été tirés des archs.
            liste_tal_arch_suppl.Add("pouvoir psychique mineur")
            liste_tal_arch_suppl.Add("puits de pouvoir")
            If params.jeu.Equals("DH") = True Then
                ' DH adds four talent choices here and RT five. With the 14 common entries the
                ' list holds 18 for DH, 19 for RT and 14 otherwise.
                liste_tal_arch_suppl.Add("discipline (une au choix)")
                liste_tal_arch_suppl.Add("puits de pouvoir x3")
                liste_tal_arch_suppl.Add("suprématie psychique (une au choix)")
                liste_tal_arch_suppl.Add("formation aux armes exotiques (sceptre nécrotique)")
            ElseIf params.jeu.Equals("RT") = True Then
                liste_tal_arch_suppl.Add("formation aux armes de corps à corps (tronçonneuses)")
                liste_tal_arch_suppl.Add("formation aux armes de poing (laser)")
                liste_tal_arch_suppl.Add("formation aux armes de poing (ms)")
                liste_tal_arch_suppl.Add("pair (criminel ou renégat)")
                liste_tal_arch_suppl.Add("formation aux armes de corps à corps (énergétiques)")
            End If
            liste_tal_arch_suppl.Add("pair (hors-monde")
            liste_tal_arch_suppl.Add("formation aux armes exotiques (au choix)")
            liste_tal_arch_suppl.Add("pair (criminel)")
            liste_tal_arch_suppl.Add("pair (renégat)")
            liste_tal_arch_suppl.Add("formation aux armes adapté à son armement")
            liste_tal_arch_suppl.Add("résistance (radiations)")
            liste_tal_arch_suppl.Add("sens aiguisés (tous)")
            liste_tal_arch_suppl.Add("haine (adeptus sororitas)")
            liste_tal_arch_suppl.Add("haine (ecclésiastes du credo impérial)")
            liste_tal_arch_suppl.Add("pair (tendance du temple)")
            liste_tal_arch_suppl.Add("foi inébranlable (logomanciens)")
            liste_tal_arch_suppl.Add("formation aux armes de poing (une au choix)")
            'pouvoirs_psychiques
            Dim label_pouvoir_psychique As New Label
            label_pouvoir_psychique.Text = "Pouvoirs Psychiques :"
            label_pouvoir_psychique.Top = 302
            label_pouvoir_psychique.Left = 5
            label_pouvoir_psychique.AutoSize = False
            label_pouvoir_psychique.Size = New Point(105, 56)
            label_pouvoir_psychique.BorderStyle = BorderStyle.FixedSingle
            label_pouvoir_psychique.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_pouvoir_psychique)
            textbox_pouvoirs_psychiques.ReadOnly = True
            textbox_pouvoirs_psychiques.Top = 302
            textbox_pouvoirs_psychiques.Left = 111
            textbox_pouvoirs_psychiques.AutoSize = False
            textbox_pouvoirs_psychiques.Size = New Point(298, 56)
            textbox_pouvoirs_psychiques.Multiline = True
            textbox_pouvoirs_psychiques.ScrollBars = ScrollBars.Vertical
            textbox_pouvoirs_psychiques.BorderStyle = BorderStyle.FixedSingle
            textbox_pouvoirs_psychiques.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_pouvoirs_psychiques)
            'boutons ajouter/supprimer/ou pouvoirs_psychiques
            ajouter_pouvoir.Enabled = False
            ajouter_pouvoir.Top = 321
            ajouter_pouvoir.Left = 420
            ajouter_pouvoir.Name = "ajouter_pouvoir"
            ajouter_pouvoir.Text = " + "
            ajouter_pouvoir.TextAlign = ContentAlignment.MiddleCenter
            ajouter_pouvoir.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(ajouter_pouvoir)
            supprimer_pouvoir.Enabled = False
            supprimer_pouvoir.Top = 321
            supprimer_pouvoir.Left = 450
            supprimer_pouvoir.Name = "supprimer_pouvoir"
            supprimer_pouvoir.Text = " - "
            supprimer_pouvoir.TextAlign = ContentAlignment.MiddleCenter
            supprimer_pouvoir.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(supprimer_pouvoir)
            ou_pouvoir.Enabled = False
            ou_pouvoir.Top = 321
            ou_pouvoir.Left = 480
            ou_pouvoir.Name = "ou_pouvoir"
            ou_pouvoir.Text = "pouvoir au choix"
            ou_pouvoir.TextAlign = ContentAlignment.MiddleCenter
            ou_pouvoir.Size = New Point(125, 22)
            groupbox_arch.Controls.Add(ou_pouvoir)
            'pouvoir_psychiques pour Dark Heresy.
            If params.jeu.Equals("DH") = True Then
                ' Each entry names a psychic specialty, followed after the colon by its powers
                ' separated by " & ".
                liste_pouvoirs_arch_suppl.Add("déluge de feu : corps en fusion & holocauste & incinération & mur de feu & projectile de feu & tempête de feu")
                liste_pouvoirs_arch_suppl.Add("destructeur télékinétique : arrêt des projectiles & écrasement psychique & lame psychique & rafale de force & télékinésie de précision & tempête psychokinétique")
                liste_pouvoirs_arch_suppl.Add("maître manipulateur : disparition & domination & impulsion & semailles psychiques & tueur d'âme & zone de compulsion")
                liste_pouvoirs_arch_suppl.Add("pervertisseur de la chair : agonie & bioéclair & dur comme fer & ébullition & plaies ouvertes & régénération & remodelage charnel")
            End If
            ' DH places its four specialties first. The eight entries from here on are added for
            ' every game, giving 12 power choices with DH and 8 otherwise.
            liste_pouvoirs_arch_suppl.Add("pouvoir psychique mineur (6 au choix)")
            liste_pouvoirs_arch_suppl.Add("adepte du feu : flash bruyant & flétrissement & invocation de flammes & projectile de feu & sculpture des flammes")
            liste_pouvoirs_arch_suppl.Add("devin : aperçu & distorsion visuelle & précognition & psychométrie")
            liste_pouvoirs_arch_suppl.Add("manipulateur : distorsion visuelle & domination & examen mental & impulsion & oubli")
            liste_pouvoirs_arch_suppl.Add("télékinésiste : bouclier télékinétique & flottement & mains spectrales & projectile de force & spasme & télékinésie")
            liste_pouvoirs_arch_suppl.Add("regard d'oubli")
            liste_pouvoirs_arch_suppl.Add("pouvoir psychique mineur (9 au choix)")
            liste_pouvoirs_arch_suppl.Add("pouvoir de discipline (5 au choix de n'importe quelle discipline)")
            'armures
            Dim label_armure As New Label
            ' Armour has only add and remove buttons, at x 420 and 450. No choice button sits
            ' beside them as in the sections above.
            label_armure.Text = "Armure :"
            label_armure.Top = 359
            label_armure.Left = 5
            label_armure.AutoSize = False
            label_armure.Size = New Point(105, 37)
            label_armure.BorderStyle = BorderStyle.FixedSingle
            label_armure.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_armure)
            textbox_armure.ReadOnly = True
            textbox_armure.Top = 359
            textbox_armure.Left = 111
            textbox_armure.AutoSize = False
            textbox_armure.Size = New Point(298, 37)
            textbox_armure.Multiline = True
            textbox_armure.ScrollBars = ScrollBars.Vertical
            textbox_armure.BorderStyle = BorderStyle.FixedSingle
            textbox_armure.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_armure)
            'boutons ajouter/supprimer/ou armure
            ajouter_armure.Enabled = False
            ' The armour buttons at 368 sit 9 pixels into the 37-tall list that starts at 359.
            ajouter_armure.Top = 368
            ajouter_armure.Left = 420
            ajouter_armure.Name = "ajouter_armure"
            ajouter_armure.Text = " + "
            ajouter_armure.TextAlign = ContentAlignment.MiddleCenter
            ajouter_armure.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(ajouter_armure)
            supprimer_armure.Enabled = False
            supprimer_armure.Top = 368
            supprimer_armure.Left = 450
            supprimer_armure.Name = "supprimer_armure"
            supprimer_armure.Text = " - "
            supprimer_armure.TextAlign = ContentAlignment.MiddleCenter
            supprimer_armure.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(supprimer_armure)
            'armures pour Dark Heresy.
            If params.jeu.Equals("DH") = True Then
                ' Each entry is a name followed by four protection values separated by semicolons.
                ' Entries that cover only the torso, such as the composite vest, carry a value
                ' only in the third. A name containing a semicolon would shift the values.
                liste_armure_arch_suppl.Add("gilet composite dissimulé;0;0;3;0")
                ' Splitting this entry on ";" gives five fields: the name, then the numbers 0, 3,
                ' 5 and 3.
                liste_armure_arch_suppl.Add("plastron de carapace légère avec jambières et gants composites;0;3;5;3")
                liste_armure_arch_suppl.Add("cape couvrante;3;3;3;3")
                liste_armure_arch_suppl.Add("plastron de carapace légère avec jambières et gants composites en cuir renforcé;0;2;5;2")
                liste_armure_arch_suppl.Add("lourde toge de travail vulcanisée maculée de boue et de sang et tablier en peau épaisse;4;4;4;4")
            ElseIf params.jeu.Equals("RT") = True Then

            End If
            ' The 19 common armour entries follow the DH block. Every entry has the same
            ' name-plus-four-numbers shape, so the whole list splits the same way, 24 entries with
            ' DH and 19 otherwise.
            liste_armure_arch_suppl.Add("équipement de protection;4;4;4;4")
            liste_armure_arch_suppl.Add("tenue de travail;2;2;2;2")
            liste_armure_arch_suppl.Add("armure de bronze;6;6;6;6")
            liste_armure_arch_suppl.Add("armure de cuir et de peaux;2;2;2;2")
            liste_armure_arch_suppl.Add("combinaison de travail lourde;2;2;2;2")
            liste_armure_arch_suppl.Add("uniforme renforcé;0;1;2;1")
            liste_armure_arch_suppl.Add("uniforme renforcé pare-balles;0;3;3;3")
            liste_armure_arch_suppl.Add("armure composite;0;2;3;3")
            liste_armure_arch_suppl.Add("carapace légère;0;4;5;4")
            liste_armure_arch_suppl.Add("combinaison spatiale renforcée;0;2;3;2")
            liste_armure_arch_suppl.Add("armure du vide composite xenos;5;4;5;4")
            liste_armure_arch_suppl.Add("armure récupérée;4;2;5;2")
            liste_armure_arch_suppl.Add("armure de peau;0;0;2;0")
            liste_armure_arch_suppl.Add("armure de plates dorée avec heaume fermé;7;7;7;7")
            liste_armure_arch_suppl.Add("blindage de machine;3;2;2;2")
            liste_armure_arch_suppl.Add("combinaison moulante de caméléoline renforcée;3;3;3;3")
            liste_armure_arch_suppl.Add("armure augmentique implantée;6;6;6;6")
            liste_armure_arch_suppl.Add("vêtements de cuir crasseux et plaques de métal grossières;6;6;6;6")
            liste_armure_arch_suppl.Add("gilet pare-balles léger;0;0;2;0")

            'armes
            Dim label_armes As New Label
            label_armes.Text = "Armes :"
            label_armes.Top = 397
            label_armes.Left = 5
            label_armes.AutoSize = False
            label_armes.Size = New Point(105, 37)
            label_armes.BorderStyle = BorderStyle.FixedSingle
            label_armes.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_armes)
            textbox_armes.ReadOnly = True
            textbox_armes.Top = 397
            textbox_armes.Left = 111
            textbox_armes.AutoSize = False
            textbox_armes.Size = New Point(298, 37)
            textbox_armes.Multiline = True
            textbox_armes.ScrollBars = ScrollBars.Vertical
            textbox_armes.BorderStyle = BorderStyle.FixedSingle
            textbox_armes.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_armes)
            'boutons ajouter/supprimer/ou armes
            ajouter_arme.Enabled = False
            ' The weapon buttons at 406 sit 9 pixels into the 37-tall list at 397, the same offset
            ' the armour buttons keep from their list.
            ajouter_arme.Top = 406
            ajouter_arme.Left = 420
            ajouter_arme.Name = "ajouter_arme"
            ajouter_arme.Text = " + "
            ajouter_arme.TextAlign = ContentAlignment.MiddleCenter
            ajouter_arme.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(ajouter_arme)
            supprimer_arme.Enabled = False
            supprimer_arme.Top = 406
            supprimer_arme.Left = 450
            supprimer_arme.Name = "supprimer_arme"
            supprimer_arme.Text = " - "
            supprimer_arme.TextAlign = ContentAlignment.MiddleCenter
            supprimer_arme.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(supprimer_arme)
            ou_arme.Enabled = False
            ou_arme.Top = 406
            ou_arme.Left = 480
            ou_arme.Name = "ou_arme"
            ou_arme.Text = "arme au choix"
            ou_arme.TextAlign = ContentAlignment.MiddleCenter
            ou_arme.Size = New Point(125, 22)
            groupbox_arch.Controls.Add(ou_arme)
            'armes pour Dark Heresy
            If params.jeu.Equals("DH") = True Then
                ' Each entry is a name, a damage roll and "cac" or "distance". The trailing
                ' semicolon leaves an empty fourth field when the entry is split. Some names
                ' repeat with different damage (gaffe, morsure), so a name alone does not identify
                ' an entry.
                liste_arme_arch_suppl.Add("fusils d'assaut jumelés;1d10+4;distance;")
                liste_arme_arch_suppl.Add("saillies osseuses;1d10+1;cac;")
                liste_arme_arch_suppl.Add("sabots griffus;1d10;cac;")
                liste_arme_arch_suppl.Add("dents et griffes;1d10;cac;")
                liste_arme_arch_suppl.Add("mains mécanisées;1d5;cac;")
                liste_arme_arch_suppl.Add("lame sacrificielle;1d5;cac;")
                liste_arme_arch_suppl.Add("dents pointues;1d10-1;cac;")
                liste_arme_arch_suppl.Add("arme improvisée;1d10-2;cac;")
                liste_arme_arch_suppl.Add("poing;1d10;cac;")
                liste_arme_arch_suppl.Add("mains mortes;1d10;cac;")
                liste_arme_arch_suppl.Add("poigne nécrotique;1d10+1;cac;")
                liste_arme_arch_suppl.Add("sceptre nécrotique (distance);2d10+8;distance;")
                liste_arme_arch_suppl.Add("sceptre nécrotique (cac);1d10+15;cac;")
                liste_arme_arch_suppl.Add("pinces;1d10;cac;")
                liste_arme_arch_suppl.Add("couteau à dépecer;1d5+2;cac;")
                liste_arme_arch_suppl.Add("poing surdimensionné;1d10;cac;")
                liste_arme_arch_suppl.Add("énorme hachoir;2d10+1;cac;")
                liste_arme_arch_suppl.Add("gaffe;1d10;cac;")
                liste_arme_arch_suppl.Add("lames monomoléculaires implantées;1d10+1;cac;")
                liste_arme_arch_suppl.Add("gaffe;1d10;cac;")
                liste_arme_arch_suppl.Add("pince de crabe;1d10+2;cac;")
                liste_arme_arch_suppl.Add("hache lourde;2d10;cac;")
                liste_arme_arch_suppl.Add("tube nourisseur;1d10;cac;")
                liste_arme_arch_suppl.Add("électrofléaux implantés;1d10+2;cac;")
                liste_arme_arch_suppl.Add("haches tronçonneuses implantées;1d10+4;cac;")
                liste_arme_arch_suppl.Add("lames énergétiques implantées;1d10+3;cac;")
                liste_arme_arch_suppl.Add("mécadendrite de tir;1d10+1;distance;")
                liste_arme_arch_suppl.Add("outils;1d10+5;cac;")
                liste_arme_arch_suppl.Add("morsure;1d10;cac;")
                liste_arme_arch_suppl.Add("morsure;1d10+2;cac;")
                liste_arme_arch_suppl.Add("morsure;1d10+1;cac;")
                liste_arme_arch_suppl.Add("lames implantées, membres tordus, dents tranchantes, griffes en céramique...;1d10;cac;")
            ElseIf params.jeu.Equals("RT") = True Then
                ' RT gets its own "lame sacrificielle" with 1d10+2 damage, while the DH entry of
                ' that name deals 1d5. The fields after the name therefore depend on the game.
                liste_arme_arch_suppl.Add("lame sacrificielle;1d10+2;cac;")
            End If
            ' Eleven common weapons end the list for every game, giving 43 entries with DH, 12
            ' with RT and 11 otherwise.
            liste_arme_arch_suppl.Add("gourdin improvisé;1d10-2;cac;")
            ' This entry carries 0 instead of a dice expression in the damage field.
            liste_arme_arch_suppl.Add("arme de poing exotique au choix;0;distance;")
            liste_arme_arch_suppl.Add("servopoings;1d5;cac;")
            liste_arme_arch_suppl.Add("lance-plasma lourd;2d10+10;distance;")
            liste_arme_arch_suppl.Add("serres à décharge;1d10;cac;")
            liste_arme_arch_suppl.Add("epée monomoléculaire xenos;1d10;cac;")
            liste_arme_arch_suppl.Add("pistolet laser xenos;1d10+2;distance;")
            liste_arme_arch_suppl.Add("bec;1d5;cac;")
            liste_arme_arch_suppl.Add("fusil kroot;1d10+5;distance;")
            liste_arme_arch_suppl.Add("griffes glacées;1d10;cac;")
            liste_arme_arch_suppl.Add("mains et coudes renforcés;1d10;cac;")

            'equipement et implants
            Dim label_equipement As New Label
            label_equipement.Text = "Equipement et Implants :"
            label_equipement.Top = 435
            label_equipement.Left = 5
            label_equipement.AutoSize = False
            label_equipement.Size = New Point(105, 56)
            label_equipement.BorderStyle = BorderStyle.FixedSingle
            label_equipement.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_equipement)
            textbox_equipement.ReadOnly = True
            textbox_equipement.Top = 435
            textbox_equipement.Left = 111
            textbox_equipement.AutoSize = False
            textbox_equipement.Size = New Point(298, 56)
            textbox_equipement.Multiline = True
            textbox_equipement.ScrollBars = ScrollBars.Vertical
            textbox_equipement.BorderStyle = BorderStyle.FixedSingle
            textbox_equipement.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_equipement)
            'boutons ajouter/supprimer/ou equipement
            ajouter_equipement.Enabled = False
            ajouter_equipement.Top = 454
            ajouter_equipement.Left = 420
            ajouter_equipement.Name = "ajouter_equipement"
            ajouter_equipement.Text = " + "
            ajouter_equipement.TextAlign = ContentAlignment.MiddleCenter
            ajouter_equipement.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(ajouter_equipement)
            supprimer_equipement.Enabled = False
            supprimer_equipement.Top = 454
            supprimer_equipement.Left = 450
            supprimer_equipement.Name = "supprimer_equipement"
            supprimer_equipement.Text = " - "
            supprimer_equipement.TextAlign = ContentAlignment.MiddleCenter
            supprimer_equipement.Size = New Point(25, 22)
            groupbox_arch.Controls.Add(supprimer_equipement)
            ou_equipement.Enabled = False
            ou_equipement.Top = 454
            ou_equipement.Left = 480
            ou_equipement.Name = "ou_equipement"
            ou_equipement.Text = "equipement au choix"
            ou_equipement.TextAlign = ContentAlignment.MiddleCenter
            ou_equipement.Size = New Point(125, 22)
            groupbox_arch.Controls.Add(ou_equipement)
            'bouton pour ajouter de l'argent
            argent.Enabled = False
            ' argent sits at x 610 and is 75 wide, ending at 685 inside the 700-wide group box. It
            ' starts disabled like every other button in the group.
            argent.Top = 454
            argent.Left = 610
            argent.Name = "argent"
            argent.Text = "argent"
            argent.TextAlign = ContentAlignment.MiddleCenter
            argent.Size = New Point(75, 22)
            groupbox_arch.Controls.Add(argent)
            'équipement pour Dark Heresy
            If params.jeu.Equals("DH") = True Then
                ' DH adds 14 equipment choices ahead of the 110 common ones, so the list holds 124
                ' entries with DH and 110 otherwise. Equipment entries carry no semicolon fields,
                ' unlike armour and weapons.
                liste_equip_arch_suppl.Add("lourdes robes noires à capuche")
                liste_equip_arch_suppl.Add("vêtements amples dans lesquels se dissimuler")
                liste_equip_arch_suppl.Add("arme à deux mains et masque mortuaire")
                liste_equip_arch_suppl.Add("fusil à pompe et 16 cartouches")
                liste_equip_arch_suppl.Add("vêtements formels")
                liste_equip_arch_suppl.Add("2 chargeurs de balles tueuses")
                liste_equip_arch_suppl.Add("microvox crypté")
                liste_equip_arch_suppl.Add("sens cybernétiques (yeux - confère le trait nyctalope et l'amélioration lunette télescopique)")
                liste_equip_arch_suppl.Add("3 chargeurs pour chaque arme portée")
                liste_equip_arch_suppl.Add("injecteur avec 2 doses de stimm et 1 dose de panimmune")
                liste_equip_arch_suppl.Add("lunettes de travail")
                liste_equip_arch_suppl.Add("clés")
                liste_equip_arch_suppl.Add("crochets à viande")
                liste_equip_arch_suppl.Add("segments de chaîne")
            ElseIf params.jeu.Equals("RT") = True Then

            End If
            liste_equip_arch_suppl.Add("uniforme")
            liste_equip_arch_suppl.Add("tenue baroque")
            liste_equip_arch_suppl.Add("colifichets")
            liste_equip_arch_suppl.Add("instrument de musique")
            liste_equip_arch_suppl.Add("publicités")
            liste_equip_arch_suppl.Add("jeu de cartes")
            liste_equip_arch_suppl.Add("robe à capuche")
            liste_equip_arch_suppl.Add("vêtements cools")
            liste_equip_arch_suppl.Add("vêtements élégants")
            liste_equip_arch_suppl.Add("simple tenue de citoyen")
            liste_equip_arch_suppl.Add("robes rituelles")
            liste_equip_arch_suppl.Add("faux papiers")
            liste_equip_arch_suppl.Add("microvox interne")
            liste_equip_arch_suppl.Add("vêtements élimés")
            liste_equip_arch_suppl.Add("2 doses de slaught")
            liste_equip_arch_suppl.Add("vêtements à la mode")
            liste_equip_arch_suppl.Add("microvox crypté personnel")
            liste_equip_arch_suppl.Add("seau de guilde / cartel commercial")
            liste_equip_arch_suppl.Add("bijoux d'une valeur de 1d5 x 10 trônes")
            liste_equip_arch_suppl.Add("outils industriels")
            liste_equip_arch_suppl.Add("loques")
            liste_equip_arch_suppl.Add("haillons")
            liste_equip_arch_suppl.Add("ordures")
            liste_equip_arch_suppl.Add("robe de prêtre")
            liste_equip_arch_suppl.Add("livre de prières")
            liste_equip_arch_suppl.Add("nombreux petits objets de dévotion")
            liste_equip_arch_suppl.Add("2 doses d'obscura")
            liste_equip_arch_suppl.Add("vêtements chics")
            liste_equip_arch_suppl.Add("robe")
            liste_equip_arch_suppl.Add("taches d'encre")
            liste_equip_arch_suppl.Add("plumes")
            liste_equip_arch_suppl.Add("flacons d'encre")
            liste_equip_arch_suppl.Add("parchemin")
            liste_equip_arch_suppl.Add("robe noire et ample")
            liste_equip_arch_suppl.Add("colifichets étranges")
            liste_equip_arch_suppl.Add("amulette profane")
            liste_equip_arch_suppl.Add("regard dément")
            liste_equip_arch_suppl.Add("unité d'impulsion cérébrale et 1d5 autres implants")
            liste_equip_arch_suppl.Add("outils")
            liste_equip_arch_suppl.Add("cogitateur personnel")
            liste_equip_arch_suppl.Add("vêtements de qualité médiocre")
            liste_equip_arch_suppl.Add("babiole ou objet votif")
            liste_equip_arch_suppl.Add("outils de la profession")
            liste_equip_arch_suppl.Add("fanfreluches")
            liste_equip_arch_suppl.Add("vox personnel")
            liste_equip_arch_suppl.Add("1d5 doses de produits chimiques divers")
            liste_equip_arch_suppl.Add("objets volés")
            liste_equip_arch_suppl.Add("sceau de capitainerie")
            liste_equip_arch_suppl.Add("lettre de marque commerciale")
            liste_equip_arch_suppl.Add("clé de sécurité du navire")
            liste_equip_arch_suppl.Add("ferraille et détritus")
            liste_equip_arch_suppl.Add("sceau d'officier")
            liste_equip_arch_suppl.Add("vêtements de qualité adaptés à l'environnement")
            liste_equip_arch_suppl.Add("silencieux")
            liste_equip_arch_suppl.Add("loques déparaillées")
            liste_equip_arch_suppl.Add("vox personnel et respirateur")
            liste_equip_arch_suppl.Add("trophées macabres")
            liste_equip_arch_suppl.Add("chair humaine et peaux")
            liste_equip_arch_suppl.Add("combinaison spatiale renforcée")
            liste_equip_arch_suppl.Add("uniforme disparate")
            liste_equip_arch_suppl.Add("oeil bionique")
            liste_equip_arch_suppl.Add("cartes douteuses")
            liste_equip_arch_suppl.Add("nombreux implants cybernétiques")
            liste_equip_arch_suppl.Add("robe en lambeaux")
            liste_equip_arch_suppl.Add("colifichets et fétiches")
            liste_equip_arch_suppl.Add("combinaison spatiale renforcée effilochée")
            liste_equip_arch_suppl.Add("viseur à pointage laser pour l'arme à distance principale")
            liste_equip_arch_suppl.Add("systèmes scellés au vide")
            liste_equip_arch_suppl.Add("bottes magnétiques intégrées")
            liste_equip_arch_suppl.Add("vox et cogitateur intégrés")
            liste_equip_arch_suppl.Add("unités de saisie intégrées")
            liste_equip_arch_suppl.Add("lumiglobe intégré")
            liste_equip_arch_suppl.Add("pisolet laser avec viseur à pointage laser intégré")
            liste_equip_arch_suppl.Add("2 grenades à plasma")
            liste_equip_arch_suppl.Add("4 grenades aveuglantes")
            liste_equip_arch_suppl.Add("gemme")
            liste_equip_arch_suppl.Add("medikit xenos")
            liste_equip_arch_suppl.Add("combinaison spatiale xenos")
            liste_equip_arch_suppl.Add("1d5 grenades à fragmentation")
            liste_equip_arch_suppl.Add("2d10 dents orks")
            liste_equip_arch_suppl.Add("brelokes étincelantes")
            liste_equip_arch_suppl.Add("trophées et pièces détachées récupérées")
            liste_equip_arch_suppl.Add("vox personnel grossier")
            liste_equip_arch_suppl.Add("morceau de viande")
            liste_equip_arch_suppl.Add("bourse à fétiches")
            liste_equip_arch_suppl.Add("vêtements et pièces d'identité correspondant à l'identité d'emprûnt du prêtre")
            liste_equip_arch_suppl.Add("robes de cérémonie")
            liste_equip_arch_suppl.Add("missel du temple du sauveur")
            liste_equip_arch_suppl.Add("plusieurs petits objets pieux")
            liste_equip_arch_suppl.Add("sens cybernétiques (yeux - confère le trait nyctalope)")
            liste_equip_arch_suppl.Add("microvox implanté")
            liste_equip_arch_suppl.Add("système injecteur implanté")
            liste_equip_arch_suppl.Add("système respiratoire bionique")
            liste_equip_arch_suppl.Add("unité d'impulsion cérébrale")
            liste_equip_arch_suppl.Add("assourdisseurs portables")
            liste_equip_arch_suppl.Add("bionique de locomotion")
            liste_equip_arch_suppl.Add("bras bioniques")
            liste_equip_arch_suppl.Add("détectaugures")
            liste_equip_arch_suppl.Add("mécadendrite de tir")
            liste_equip_arch_suppl.Add("mécadendrite manipulatrice")
            liste_equip_arch_suppl.Add("mécadendrite utilitaire")
            liste_equip_arch_suppl.Add("sens cybernétiques (tous - confèrent le trait nyctalope et écholocalisation)")
            liste_equip_arch_suppl.Add("clés codées")
            liste_equip_arch_suppl.Add("différentes pièces détachées")
            liste_equip_arch_suppl.Add("attirail d'outils et d'instruments")
            liste_equip_arch_suppl.Add("robes ressemblant à un linceul")
            liste_equip_arch_suppl.Add("vêtements en loques")
            liste_equip_arch_suppl.Add("grande écharpe")
            liste_equip_arch_suppl.Add("cagoule")
            liste_equip_arch_suppl.Add("robes et loques")

            'niveau de menace
            Dim label_niveau_de_menace As New Label
            ' The threat row starts at 492, one pixel below the equipment row, which ends at 491.
            label_niveau_de_menace.Text = "Niveau de menace :"
            label_niveau_de_menace.Top = 492
            label_niveau_de_menace.Left = 5
            label_niveau_de_menace.AutoSize = False
            label_niveau_de_menace.Size = New Point(105, 21)
            label_niveau_de_menace.BorderStyle = BorderStyle.FixedSingle
            label_niveau_de_menace.TextAlign = ContentAlignment.MiddleCenter
            ' Outside DH only the label is greyed. The combo box itself starts disabled in every
            ' game.
            If params.jeu.Equals("DH") = False Then
                label_niveau_de_menace.Enabled = False
            End If
            groupbox_arch.Controls.Add(label_niveau_de_menace)
            ' DropDownList limits the value to one of the fourteen listed levels, and the user
            ' cannot type text of their own.
            combobox_niveau_de_menace.Enabled = False
            combobox_niveau_de_menace.Top = 492
            combobox_niveau_de_menace.Left = 111
            combobox_niveau_de_menace.Size = New Point(281, 18)
            combobox_niveau_de_menace.DropDownStyle = ComboBoxStyle.DropDownList
            groupbox_arch.Controls.Add(combobox_niveau_de_menace)
            combobox_niveau_de_menace.Items.Add("Hereticus Minima")
            combobox_niveau_de_menace.Items.Add("Hereticus Minoris")
            combobox_niveau_de_menace.Items.Add("Hereticus Majoris")
            combobox_niveau_de_menace.Items.Add("Hereticus Extremis")
            combobox_niveau_de_menace.Items.Add("Malleus Minima")
            combobox_niveau_de_menace.Items.Add("Malleus Minoris")
            combobox_niveau_de_menace.Items.Add("Malleus Majoris")
            combobox_niveau_de_menace.Items.Add("Malleus Extremis")
            ' Obscuro has only Minoris and Majoris, so the four families give 14 levels rather
            ' than 16.
            combobox_niveau_de_menace.Items.Add("Obscuro Minoris")
            combobox_niveau_de_menace.Items.Add("Obscuro Majoris")
            combobox_niveau_de_menace.Items.Add("Xenos Minima")
            combobox_niveau_de_menace.Items.Add("Xenos Minoris")
            combobox_niveau_de_menace.Items.Add("Xenos Majoris")
            combobox_niveau_de_menace.Items.Add("Xenos Extremis")
            ' No level is selected at first, so SelectedIndex stays -1 until one is picked.
            combobox_niveau_de_menace.SelectedItem = Nothing
            'provenance
            Dim label_provenance As New Label
            ' Provenance at 514 follows the threat row, which is 21 tall from 492 and ends at 513.
            label_provenance.Text = "Provenance :"
            label_provenance.Top = 514
            label_provenance.Left = 5
            label_provenance.AutoSize = False
            label_provenance.Size = New Point(105, 18)
            label_provenance.BorderStyle = BorderStyle.FixedSingle
            label_provenance.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_provenance)
            ' The map layout also uses the textbox_provenance field. Only one mode is built per
            ' form, so here it is simply moved and resized.
            textbox_provenance.Enabled = False
            textbox_provenance.Top = 514
            textbox_provenance.Left = 111
            textbox_provenance.AutoSize = False
            ' It is 281 wide like the threat combo box, so both end at x 392, 17 pixels short of
            ' 409, where the list boxes end.
            textbox_provenance.Size = New Point(281, 18)
            textbox_provenance.BorderStyle = BorderStyle.FixedSingle
            textbox_provenance.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_provenance)
            'description
            Dim label_description As New Label
            ' The description row at 533 is 56 tall and ends at 589, inside the 600-tall group
            ' box.
            label_description.Text = "Description :"
            label_description.Top = 533
            label_description.Left = 5
            label_description.AutoSize = False
            label_description.Size = New Point(105, 56)
            label_description.BorderStyle = BorderStyle.FixedSingle
            label_description.TextAlign = ContentAlignment.MiddleCenter
            groupbox_arch.Controls.Add(label_description)
            ' The map layout also uses this field, where it is disabled. Here it stays enabled but
            ' read-only, so its text can be scrolled and selected.
            textbox_description.ReadOnly = True
            textbox_description.Top = 533
            textbox_description.Left = 111
            textbox_description.AutoSize = False
            textbox_description.Size = New Point(298, 56)
            textbox_description.Multiline = True
            textbox_description.ScrollBars = ScrollBars.Vertical
            textbox_description.BorderStyle = BorderStyle.FixedSingle
            textbox_description.TextAlign = HorizontalAlignment.Left
            groupbox_arch.Controls.Add(textbox_description)

        End If
    End Sub
End Class
