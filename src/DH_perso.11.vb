' Builds the character-creation form and, when the main W40KCG form names a saved character in
' nom_perso_ouvert, reloads that character. The constructor first fills the combo boxes and a
' default skill table from W40KCG's lists, then reads the file line by line as key=value records
' into controls and form fields. Several collections come in pairs, an array of records plus a
' reverse dictionary from name to array index, and they grow together so that a new index always
' equals the dictionary count before the add. Weapon records are held back and applied only after
' the file is closed and characteristics are recalculated. Option Compare Text makes every =, <>
' and Select Case string test here case-insensitive, while .Equals and dictionary key lookups stay
' case-sensitive.
Option Compare Text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form


    'Déclaration des variables
    Dim dico_titres As New Dictionary(Of Integer, String), _
    liste_choix_promotion_alternative As New List(Of String), _
    liste_choix_promotions As New List(Of String), _
    liste_choix_promotions_debouchés As New List(Of String), _
    tableau_cout_carriere(8) As carriere_tableau_cout, _
    talents_perso(0) As perso_talents, _
    dico_cout_carriere As New Dictionary(Of Integer, String), _
    reverse_dico_cout_carriere As New Dictionary(Of String, Integer), _
    reverse_talents_perso As New Dictionary(Of String, Integer), _
    cheminement_professionnel As New LinkedList(Of String), _
    rang As Integer = 1, _
    dico_carriere As New Dictionary(Of Integer, String), _
    dico_carriere_remplacement As New Dictionary(Of String, String), _
    comps_achetables_perso(0) As perso_comps, _
    reverse_comps_achetables_perso As New Dictionary(Of String, Integer), _
    traits_achetables_perso(0) As perso_comps, _
    reverse_traits_achetables_perso As New Dictionary(Of String, Integer), _
    competences_perso(0) As perso_competences, _
    reverse_competences_perso As New Dictionary(Of String, Integer), _
    index_monde As Integer = 0, _
    score_folie As Integer = 0, _
    score_corruption As Integer = 0, _
    pecule_depart As Integer = 0, _
    classe_revenus As String = "", _
    modifier_revenus As String = "-", _
    tableau_assermentation As New List(Of String)
    ''' <summary>
    ''' Holds which choice button is pending; loading a choix_promotion record sets it to
    ''' "promotions".
    ''' </summary>
    Dim bouton_cliqué As String = ""
    ''' <summary>
    ''' Initiative bonus: 0 for a new character, otherwise the value of the bonus_init record.
    ''' </summary>
    Dim bonus_init As Integer = 0
    Dim index_talent As Integer = 1
    Private valeur_carriere As String = ""
    ''' <summary>
    ''' Restored as-is from the index_comps record; the constructor itself never reads it.
    ''' </summary>
    Dim index_comps As Integer = 0
    Dim age_supplémentaire As Integer = 0
    ' Amount each dice-rolled characteristic effect added, keyed by its effect text, so that
    ' ote_effet takes off the same amount.
    Dim jets_caractéristiques As New Dictionary(Of String, Single)
    Dim pouvoirs_à_choisir As Integer = 0
    ''' <summary>
    ''' Disciplines still to pick: each choix_disciplines record appends one, and the list count is
    ''' shown in the caption of bouton_choix_discipline, so three records give "(3)".
    ''' </summary>
    Dim liste_disciplines_à_choisir As New List(Of String)
    ''' <summary>
    ''' Filled by choix_pouvoirs records; its count appears in the caption of the discipline-powers
    ''' button, which is enabled by the first record.
    ''' </summary>
    Dim liste_pouvoirs_discipline_à_choisir As New List(Of String)
    ''' <summary>
    ''' Filled by choix_mutation records, which also enable both the choose and the random mutation
    ''' buttons.
    ''' </summary>
    Dim liste_mutation_à_choisir As New List(Of String)
    ''' <summary>
    ''' Filled by choix_troubles records; its count appears in the caption of bouton_choix_trouble.
    ''' </summary>
    Dim liste_trouble_à_choisir As New List(Of String)
    ''' <summary>
    ''' Size category: "moyenne" unless a mod_taille record replaces it.
    ''' </summary>
    Dim mod_taille As String = "moyenne"
    ''' <summary>
    ''' Each characteristic has a multiplier that starts at 1 and a flat bonus that starts at 0,
    ''' both restored from multipl_* and bonus_* records. multipl_f is also cut to an Integer when
    ''' loaded weapons are rebuilt.
    ''' </summary>
    Dim multipl_cc As Double = 1
    Dim bonus_cc As Integer = 0
    Dim multipl_ct As Double = 1
    Dim bonus_ct As Integer = 0
    Dim multipl_f As Double = 1
    Dim bonus_f As Integer = 0
    ''' <summary>
    ''' Starts at -1 and is given the same value as bonus_f whenever a bonus_f record is loaded.
    ''' </summary>
    Dim ancien_bf As Integer = -1
    Dim multipl_e As Double = 1
    Dim bonus_e As Integer = 0
    Dim multipl_ag As Double = 1
    Dim bonus_ag As Integer = 0
    Dim multipl_int As Double = 1
    Dim bonus_int As Integer = 0
    Dim multipl_per As Double = 1
    Dim bonus_per As Integer = 0
    Dim multipl_fm As Double = 1
    Dim bonus_fm As Integer = 0
    Dim multipl_soc As Double = 1
    Dim bonus_soc As Integer = 0
    ''' <summary>
    ''' Movement multiplier: 1 unless a multi_vitesse record sets it.
    ''' </summary>
    Dim multi_vitesse As Double = 1
    ''' <summary>
    ''' Weapon records buffered during loading as name=attributes=accessories=fourth field=notes.
    ''' They are applied only after recalcul_caracs, because adding a weapon passes the final
    ''' total_f value.
    ''' </summary>
    Dim armes_à_charger As New List(Of String)
    ''' <summary>
    ''' Numeric copy of the pts_corruption record, set alongside TextBox_corruption.
    ''' </summary>
    Dim actuel_corruption As Integer = 0
    ''' <summary>
    ''' Each caracs_testées_corruption record appends one entry, in file order and without removing
    ''' duplicates.
    ''' </summary>
    Dim liste_des_caracs_testées_pour_corruption As New List(Of String)
    ''' <summary>
    ''' Natural armour per body location: 0 by default and overwritten by the matching
    ''' armure_naturelle_* record.
    ''' </summary>
    Private armure_naturelle_tête As Integer = 0
    Private armure_naturelle_bras As Integer = 0
    Private armure_naturelle_corps As Integer = 0
    Private armure_naturelle_jambes As Integer = 0
    ''' <summary>
    ''' Numeric copy of the pts_folie record, set alongside TextBox_folie.
    ''' </summary>
    Private actuel_folie As Integer = 0
    ''' <summary>
    ''' Maps a trouble name to the second field of a "name;value" dico_troubles record. A repeated
    ''' name makes Add throw, which stops the load through the Catch.
    ''' </summary>
    Private dico_troubles_persos As New Dictionary(Of String, String)
    ''' <summary>
    ''' Each talent_interdit record appends one name.
    ''' </summary>
    Private liste_talents_interdits As New List(Of String)
    ''' <summary>
    ''' When loaded as True, the history combo and its validate button are disabled so the history
    ''' can't be taken again.
    ''' </summary>
    Dim prise_historique As Boolean = False
    ''' <summary>
    ''' Restored with CBool, so the record must read as a Boolean, for example True or False, or the
    ''' load stops.
    ''' </summary>
    Dim prise_promo_alter As Boolean = False
    Public liste_traits As New List(Of String)
    Private niveau_psy As Integer = 0
    Public ligne_datagrid As Integer = 0

    ''' <summary>
    ''' The steps run in a set order. Lookup lists and default skills are built first, so loaded
    ''' compétence records can overwrite them. The saved file is replayed next. Then come the
    ''' recalculations that depend on the whole file. The XP still needed for the next rank is
    ''' computed last.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Fixed start position of 10,10 pixels.
        Me.Location = New Point(10, 10)
        reverse_comps_achetables_perso.Clear()
        reverse_traits_achetables_perso.Clear()
        Me.Text = "Création de personnage " & params.jeu_long
        ' Turns on the main form's menu item for closing the character while this form exists.
        My.Forms.W40KCG.FermerPersoToolStripMenuItem.Enabled = True

        ' Each tableau_noms entry is "name=gender". Only entries whose gender field equals
        ' "masculin" in any letter case reach ComboBox_type_nom, shown in proper case. An entry
        ' with no "=" would raise an index error here, outside the loading Try.
        For i As Integer = 0 To My.Forms.W40KCG.tableau_noms.Count - 1
            Dim ligne_nom() As String = Split(My.Forms.W40KCG.tableau_noms(i), "=")
            If ligne_nom(1) = "masculin" Then
                ComboBox_type_nom.Items.Add(StrConv(ligne_nom(0), VbStrConv.ProperCase))
            End If
        Next

        ' reverse_tableau_monde's values are indexes into tableau_monde. The worlds are listed in
        ' the dictionary's enumeration order, and each name is shown in proper case.
        For i As Integer = 0 To My.Forms.W40KCG.reverse_tableau_monde.Count - 1
            Dim index_monde_liste As Integer = My.Forms.W40KCG.reverse_tableau_monde.Values.ElementAtOrDefault(i)
            ComboBox_monde_origine.Items.Add(StrConv(My.Forms.W40KCG.tableau_monde(index_monde_liste).nom, VbStrConv.ProperCase))
        Next

        ' Seeds one record per tableau_competences entry, "name=base or advanced=characteristic",
        ' with rank 0, no bonus and not talentueux. These are the defaults a new character starts
        ' with.
        For i As Integer = 0 To My.Forms.W40KCG.tableau_competences.Count - 1
            Dim ligne_comp() As String = Split(My.Forms.W40KCG.tableau_competences(i), "=")
            ' The next index is the current count, so the first skill fills slot 0 of the one-slot
            ' starting array. After three skills the count is 3, and ReDim Preserve grows the
            ' array to indexes 0..3 for the fourth. A repeated name makes Add throw.
            Dim index_comp As Integer = reverse_competences_perso.Count
            ReDim Preserve competences_perso(index_comp)
            competences_perso(index_comp).nom = ligne_comp(0)
            competences_perso(index_comp).base_avancee = ligne_comp(1)
            competences_perso(index_comp).carac = ligne_comp(2)
            competences_perso(index_comp).rang = 0
            competences_perso(index_comp).bonus_malus = 0
            competences_perso(index_comp).talentueux = False
            reverse_competences_perso.Add(ligne_comp(0), index_comp)
        Next
        ' Draws the default skill list now; it is drawn again after loading, once saved ranks are
        ' in place.
        redessine_competences()

        ' Only the third field of each divination entry is offered in the combo box.
        For i As Integer = 0 To My.Forms.W40KCG.tableau_divinations.Count - 1
            Dim ligne_divination() As String = Split(My.Forms.W40KCG.tableau_divinations(i), "=")
            ComboBox_divination.Items.Add(ligne_divination(2))
        Next

        ' Keys 1 to 8 all start at "-", one per rank.
        For j As Integer = 1 To 8
            dico_titres.Add(j, "-")
        Next

        ' The combo shows each oath name in proper case. The local list keeps the name in lower
        ' case, followed by the entry's next three fields joined again with "=", so every entry
        ' needs at least four fields.
        For i As Integer = 0 To My.Forms.W40KCG.tableau_assermentation.Count - 1
            Dim ligne_assermentation() As String = Split(My.Forms.W40KCG.tableau_assermentation(i), "=")
            ComboBox_assermentation.Items.Add(StrConv(ligne_assermentation(0), VbStrConv.ProperCase))
            tableau_assermentation.Add(StrConv(ligne_assermentation(0), VbStrConv.Lowercase) & "=" & ligne_assermentation(1) & "=" & ligne_assermentation(2) & "=" & ligne_assermentation(3))
        Next

        ' An empty name means a new character, so the whole loading block is skipped.
        If My.Forms.W40KCG.nom_perso_ouvert <> "" Then
            Try
                ' File number 100 opens a path relative to the working directory. The same number
                ' is closed both after the loop and in the Catch.
                FileOpen(100, "Data\persos\" & My.Forms.W40KCG.nom_perso_ouvert, OpenMode.Input)
                While Not EOF(100)
                    ' Each line is split on "=". Most keys read only donnees(1), so a value that
                    ' itself contains "=" is cut at its first "=". A line without "=" has no
                    ' donnees(1), and the resulting error ends the load through the Catch, keeping
                    ' the records already applied.
                    Dim donnees() As String = Split(LineInput(100), "=")
                    ' Keys match in any letter case because of Option Compare Text. An unknown key
                    ' falls through every Case and is skipped silently.
                    Select Case donnees(0)
                        Case "nom"
                            TextBox_nom.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                        Case "type_nom"
                            ' The handler is removed before Text is set, so restoring the saved
                            ' value doesn't run the selection logic again. The handler isn't
                            ' re-attached here, and the combo is then locked.
                            RemoveHandler ComboBox_type_nom.SelectedIndexChanged, AddressOf ComboBox_type_nom_SelectedIndexChanged
                            ComboBox_type_nom.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            ComboBox_type_nom.Enabled = False
                        ' Unlike the other combos, no handler is removed here before the text is
                        ' set.
                        Case "particularité_physique"
                            ComboBox_particularité.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            ComboBox_particularité.Enabled = False
                            bouton_particularité.Enabled = False
                        Case "sexe"
                            RemoveHandler ComboBox_sexe.SelectedIndexChanged, AddressOf ComboBox_sexe_SelectedIndexChanged
                            ComboBox_sexe.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            ComboBox_sexe.Enabled = False
                        Case "age"
                            TextBox_age.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                        Case "peau"
                            TextBox_peau.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                        Case "cheveux"
                            TextBox_cheveux.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                        Case "yeux"
                            TextBox_yeux.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                        ' An empty value leaves the roll editable. A non-empty one is written
                        ' without its LostFocus handler, locked read-only, and disables random
                        ' rolling of characteristics.
                        Case "jet_cc"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_cc.LostFocus, AddressOf texte_cc_LostFocus
                                texte_cc.Text = donnees(1)
                                texte_cc.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_ct"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_ct.LostFocus, AddressOf texte_ct_LostFocus
                                texte_ct.Text = donnees(1)
                                texte_ct.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_f"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_f.LostFocus, AddressOf texte_f_LostFocus
                                texte_f.Text = donnees(1)
                                texte_f.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_e"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_e.LostFocus, AddressOf texte_e_LostFocus
                                texte_e.Text = donnees(1)
                                texte_e.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_ag"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_ag.LostFocus, AddressOf texte_ag_LostFocus
                                texte_ag.Text = donnees(1)
                                texte_ag.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_int"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_int.LostFocus, AddressOf texte_int_LostFocus
                                texte_int.Text = donnees(1)
                                texte_int.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_per"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_per.LostFocus, AddressOf texte_per_LostFocus
                                texte_per.Text = donnees(1)
                                texte_per.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_fm"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_fm.LostFocus, AddressOf texte_fm_LostFocus
                                texte_fm.Text = donnees(1)
                                texte_fm.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        Case "jet_soc"
                            If donnees(1) <> "" Then
                                RemoveHandler texte_soc.LostFocus, AddressOf texte_soc_LostFocus
                                texte_soc.Text = donnees(1)
                                texte_soc.ReadOnly = True
                                caracs_aleat.Enabled = False
                            End If
                        ' Base and miscellaneous characteristic values are copied as text, with no
                        ' conversion or check.
                        Case "base_cc"
                            base_cc.Text = donnees(1)
                        Case "base_ct"
                            base_ct.Text = donnees(1)
                        Case "base_f"
                            base_f.Text = donnees(1)
                        Case "base_e"
                            base_e.Text = donnees(1)
                        Case "base_ag"
                            base_ag.Text = donnees(1)
                        Case "base_int"
                            base_int.Text = donnees(1)
                        Case "base_per"
                            base_per.Text = donnees(1)
                        Case "base_fm"
                            base_fm.Text = donnees(1)
                        Case "base_soc"
                            base_soc.Text = donnees(1)
                        Case "divers_cc"
                            divers_cc.Text = donnees(1)
                        Case "divers_ct"
                            divers_ct.Text = donnees(1)
                        Case "divers_f"
                            divers_f.Text = donnees(1)
                        Case "divers_e"
                            divers_e.Text = donnees(1)
                        Case "divers_ag"
                            divers_ag.Text = donnees(1)
                        Case "divers_int"
                            divers_int.Text = donnees(1)
                        Case "divers_per"
                            divers_per.Text = donnees(1)
                        Case "divers_fm"
                            divers_fm.Text = donnees(1)
                        Case "divers_soc"
                            divers_soc.Text = donnees(1)
                        ' Each checkbox is ticked only when the value converts to the number 1;
                        ' any other number leaves it unticked, and text that isn't a number stops
                        ' the load.
                        Case "amel_cc1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_cc1.Checked = True
                        Case "amel_cc2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_cc2.Checked = True
                        Case "amel_cc3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_cc3.Checked = True
                        Case "amel_cc4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_cc4.Checked = True
                        Case "amel_ct1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ct1.Checked = True
                        Case "amel_ct2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ct2.Checked = True
                        Case "amel_ct3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ct3.Checked = True
                        Case "amel_ct4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ct4.Checked = True
                        Case "amel_f1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_f1.Checked = True
                        Case "amel_f2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_f2.Checked = True
                        Case "amel_f3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_f3.Checked = True
                        Case "amel_f4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_f4.Checked = True
                        Case "amel_e1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_e1.Checked = True
                        Case "amel_e2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_e2.Checked = True
                        Case "amel_e3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_e3.Checked = True
                        Case "amel_e4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_e4.Checked = True
                        Case "amel_ag1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ag1.Checked = True
                        Case "amel_ag2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ag2.Checked = True
                        Case "amel_ag3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ag3.Checked = True
                        Case "amel_ag4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_ag4.Checked = True
                        Case "amel_int1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_int1.Checked = True
                        Case "amel_int2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_int2.Checked = True
                        Case "amel_int3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_int3.Checked = True
                        Case "amel_int4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_int4.Checked = True
                        Case "amel_per1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_per1.Checked = True
                        Case "amel_per2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_per2.Checked = True
                        Case "amel_per3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_per3.Checked = True
                        Case "amel_per4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_per4.Checked = True
                        Case "amel_fm1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_fm1.Checked = True
                        Case "amel_fm2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_fm2.Checked = True
                        Case "amel_fm3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_fm3.Checked = True
                        Case "amel_fm4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_fm4.Checked = True
                        Case "amel_soc1"
                            If CDbl(donnees(1)) = 1 Then CheckBox_soc1.Checked = True
                        Case "amel_soc2"
                            If CDbl(donnees(1)) = 1 Then CheckBox_soc2.Checked = True
                        Case "amel_soc3"
                            If CDbl(donnees(1)) = 1 Then CheckBox_soc3.Checked = True
                        Case "amel_soc4"
                            If CDbl(donnees(1)) = 1 Then CheckBox_soc4.Checked = True
                        Case "mod_taille"
                            mod_taille = donnees(1)
                        Case "multipl_cc"
                            multipl_cc = CDbl(donnees(1))
                        Case "bonus_cc"
                            bonus_cc = CInt(donnees(1))
                        Case "multipl_ct"
                            multipl_ct = CDbl(donnees(1))
                        Case "bonus_ct"
                            bonus_ct = CInt(donnees(1))
                        Case "multipl_f"
                            multipl_f = CDbl(donnees(1))
                        ' Also copies the value to ancien_bf, so after loading both hold the same
                        ' strength bonus.
                        Case "bonus_f"
                            bonus_f = CInt(donnees(1))
                            ancien_bf = CInt(donnees(1))
                        Case "multipl_e"
                            multipl_e = CDbl(donnees(1))
                        Case "bonus_e"
                            bonus_e = CInt(donnees(1))
                        Case "multipl_ag"
                            multipl_ag = CDbl(donnees(1))
                        Case "bonus_ag"
                            bonus_ag = CInt(donnees(1))
                        Case "multipl_per"
                            multipl_per = CDbl(donnees(1))
                        Case "bonus_per"
                            bonus_per = CInt(donnees(1))
                        Case "multipl_int"
                            multipl_int = CDbl(donnees(1))
                        Case "bonus_int"
                            bonus_int = CInt(donnees(1))
                        Case "multipl_fm"
                            multipl_fm = CDbl(donnees(1))
                        Case "bonus_fm"
                            bonus_fm = CInt(donnees(1))
                        Case "multipl_soc"
                            multipl_soc = CDbl(donnees(1))
                        Case "bonus_soc"
                            bonus_soc = CInt(donnees(1))
                        Case "pts_destin"
                            TextBox_destin.Text = donnees(1)
                        Case "pts_blessures"
                            TextBox_blessures.Text = donnees(1)
                        Case "description_corpulence"
                            Label_desc_corp.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                        Case "taille"
                            TextBox_taille.Text = donnees(1)
                        Case "poids"
                            TextBox_poids.Text = donnees(1)
                        ' The text box and the numeric field get the same value; CInt fails on
                        ' text that isn't a number, which ends the load.
                        Case "pts_corruption"
                            TextBox_corruption.Text = donnees(1)
                            actuel_corruption = CInt(donnees(1))
                        Case "pts_folie"
                            TextBox_folie.Text = donnees(1)
                            actuel_folie = CInt(donnees(1))
                        Case "bonus_init"
                            bonus_init = CInt(donnees(1))
                        Case "multi_vitesse"
                            multi_vitesse = CDbl(donnees(1))
                        ' Handler removed, value shown, and both the combo and its random button
                        ' locked.
                        Case "divination_impériale"
                            RemoveHandler ComboBox_divination.SelectedIndexChanged, AddressOf ComboBox_divination_SelectedIndexChanged
                            ComboBox_divination.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            ComboBox_divination.Enabled = False
                            bouton_aleat_divination.Enabled = False
                        Case "texte_divination_impériale"
                            Label_divination_description.Text = donnees(1)
                        ' Notes are stored as one ";"-separated value. Empty pieces, such as the
                        ' one after a trailing ";", are dropped.
                        Case "notes"
                            Dim notes() As String = Split(donnees(1), ";")
                            For k As Integer = 0 To notes.Count - 1
                                If notes(k) <> "" Then
                                    ListBox_notes.Items.Add(notes(k))
                                End If
                            Next
                        ' Sets the world and then runs the validate button's handler directly, the
                        ' same work a click does. The combo is locked afterwards, so the world
                        ' can't change once a character is loaded.
                        Case "monde_origine"
                            RemoveHandler ComboBox_monde_origine.SelectedIndexChanged, AddressOf ComboBox_monde_origine_SelectedIndexChanged
                            ComboBox_monde_origine.SelectedItem = StrConv(donnees(1), VbStrConv.ProperCase)
                            bouton_valide_monde_origine_Click(Me, New EventArgs())
                            ComboBox_monde_origine.Enabled = False
                        ' Same pattern as the home world, but the combo stays enabled.
                        Case "origine"
                            RemoveHandler ComboBox_origine.SelectedIndexChanged, AddressOf ComboBox_origine_SelectedIndexChanged
                            ComboBox_origine.SelectedItem = StrConv(donnees(1), VbStrConv.ProperCase)
                            bouton_valide_origine_Click(Me, New EventArgs())
                        Case "xp_total"
                            Label_xp_total.Text = donnees(1)
                        Case "xp_actuel"
                            Label_xp_actuel.Text = donnees(1)
                        ' An empty career is skipped. Otherwise the career is validated as if
                        ' clicked, locked, and the weapon and armour add buttons are enabled.
                        Case "carriere"
                            If donnees(1) <> "" Then
                                RemoveHandler ComboBox_carriere.SelectedIndexChanged, AddressOf ComboBox_carriere_SelectedIndexChanged
                                ComboBox_carriere.SelectedItem = StrConv(donnees(1), VbStrConv.ProperCase)
                                bouton_valide_carriere_Click(Me, New EventArgs())
                                ComboBox_carriere.Enabled = False
                                bouton_ajout_arme_cac.Enabled = True
                                bouton_ajout_arme_distance.Enabled = True
                                bouton_ajout_armure.Enabled = True
                            End If
                        ' Three-field record, original to replacement; a repeated original makes
                        ' Add throw.
                        Case "carriere_remplacement"
                            dico_carriere_remplacement.Add(donnees(1), donnees(2))
                        Case "intitulé_historique"
                            GroupBox_historique.Text = donnees(1)
                        Case "cheminement_professionnel"
                            cheminement_professionnel.AddLast(donnees(1))
                        ' Keys are the integers saved in the file; a repeated key makes Add throw.
                        Case "plan_de_carriere"
                            dico_carriere.Add(CInt(donnees(1)), donnees(2))
                        Case "rang"
                            rang = CInt(donnees(1))
                            Label_rang_promo.Text = donnees(1)
                        ' Stored under the next key after the current plan. With plan_de_carriere
                        ' keys 1, 2 and 3 already loaded, the count is 3 and the débouché goes to
                        ' key 4. The record must therefore follow the plan records, and the keys
                        ' must run from 1 without gaps.
                        Case "débouchés"
                            Label_débouchés_promo.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            Dim index_debouche As Integer = dico_carriere.Count + 1
                            dico_carriere.Add(index_debouche, donnees(1))
                        ' Any pending promotion choice enables the promotions button and marks
                        ' promotions as the pending choice.
                        Case "choix_promotion"
                            liste_choix_promotions.Add(donnees(1))
                            bouton_choix_promotions.Enabled = True
                            bouton_cliqué = "promotions"
                        Case "choix_promotion_débouchés"
                            liste_choix_promotions_debouchés.Add(donnees(1))
                        Case "prise_promo_alter"
                            prise_promo_alter = CBool(donnees(1))
                        ' Fills tableau_cout_carriere at the next free slot, then both
                        ' dictionaries at that same index. Fields 2 to 5 are the simple,
                        ' intermediate, qualified and expert costs. The array has slots 0 to 8, so
                        ' a tenth cout_carac record would raise an index error and end the load.
                        Case "cout_carac"
                            Dim index_cout As Integer = dico_cout_carriere.Count
                            tableau_cout_carriere(index_cout).carac = donnees(1)
                            tableau_cout_carriere(index_cout).simple = CInt(donnees(2))
                            tableau_cout_carriere(index_cout).intermédiaire = CInt(donnees(3))
                            tableau_cout_carriere(index_cout).qualifié = CInt(donnees(4))
                            tableau_cout_carriere(index_cout).expert = CInt(donnees(5))
                            dico_cout_carriere.Add(index_cout, donnees(1))
                            reverse_dico_cout_carriere.Add(donnees(1), index_cout)
                        Case "titre"
                            Label_titre.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                        Case "traits"
                            Dim traits() As String = Split(donnees(1), ";")
                            For k As Integer = 0 To traits.Count - 1
                                If traits(k) <> "" Then
                                    ListBox_traits.Items.Add(traits(k))
                                End If
                            Next
                        Case "texte_traits"
                            Dim textes_traits() As String = Split(donnees(1), ";")
                            For k As Integer = 0 To textes_traits.Count - 1
                                If textes_traits(k) <> "" Then
                                    ListBox_desc_traits.Items.Add(textes_traits(k))
                                End If
                            Next
                        ' History name restored without its handler, then locked together with its
                        ' validate button.
                        Case "historique"
                            RemoveHandler ComboBox_historique.SelectedIndexChanged, AddressOf ComboBox_historique_SelectedIndexChanged
                            ComboBox_historique.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            ComboBox_historique.Enabled = False
                            bouton_valide_historique.Enabled = False
                        Case "texte_historique"
                            TextBox_desc_historique.Text = donnees(1)
                        Case "cout_historique"
                            Label_cout_historique.Text = donnees(1)
                        ' CBool of the saved text; only True locks the history controls, and False
                        ' leaves them as they are.
                        Case "prise_historique"
                            prise_historique = CBool(donnees(1))
                            If prise_historique Then
                                ComboBox_historique.Enabled = False
                                bouton_valide_historique.Enabled = False
                            End If
                        ' The only restored combo whose handler is attached again right after its
                        ' text is set.
                        Case "xp_vécues"
                            RemoveHandler ComboBox_xp_vecues.SelectedIndexChanged, AddressOf ComboBox_xp_vécues_SelectedIndexChanged
                            ComboBox_xp_vecues.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            ComboBox_xp_vecues.Enabled = False
                            bouton_valide_xp_vécues.Enabled = False
                            AddHandler ComboBox_xp_vecues.SelectedIndexChanged, AddressOf ComboBox_xp_vécues_SelectedIndexChanged
                        Case "texte_xp_vécues"
                            TextBox_xp_vécues.Text = donnees(1)
                        Case "cout_xp_vécues"
                            Label_cout_xp_vécues.Text = donnees(1)
                        Case "amélioration_élite"
                            RemoveHandler ComboBox_amélioration_élite.SelectedIndexChanged, AddressOf ComboBox_amélioration_élite_SelectedIndexChanged
                            ComboBox_amélioration_élite.Text = StrConv(donnees(1), VbStrConv.ProperCase)
                            ComboBox_amélioration_élite.Enabled = False
                            bouton_valide_amélioration_élite.Enabled = False
                        Case "texte_amélioration_élite"
                            TextBox_desc_amélioration_élite.Text = donnees(1)
                        Case "cout_amélioration_élite"
                            Label_cout_amélioration_élite.Text = donnees(1)
                        ' Equals is case-sensitive even under Option Compare Text. A saved oath is
                        ' shown and locked. With none saved, the combo is enabled only when the
                        ' selected career is exactly "Psyker Impérial". That career must already
                        ' be loaded, so the carriere record has to come first.
                        Case "assermentation"
                            If Not donnees(1).Equals("") Then
                                RemoveHandler ComboBox_assermentation.SelectedIndexChanged, AddressOf ComboBox_assermentation_SelectedIndexChanged
                                ComboBox_assermentation.Text = donnees(1)
                                ComboBox_assermentation.Enabled = False
                            ElseIf ComboBox_carriere.SelectedItem IsNot Nothing AndAlso ComboBox_carriere.SelectedItem.Equals("Psyker Impérial") Then
                                ComboBox_assermentation.Enabled = True
                            End If
                        Case "texte_assermentation"
                            TextBox_desc_assermentation.Text = donnees(1)
                        ' A skill already seeded from the base table is overwritten in place. An
                        ' unknown name is appended at the next index and the array grows to match.
                        ' ContainsKey is case-sensitive, so a name that differs only in case
                        ' becomes a second entry. Fields 2 to 6 are base or advanced,
                        ' characteristic, rank, bonus and talentueux.
                        Case "compétence"
                            If Not reverse_competences_perso.ContainsKey(donnees(1)) Then
                                Dim nouvel_index As Integer = reverse_competences_perso.Count
                                reverse_competences_perso.Add(donnees(1), nouvel_index)
                                ReDim Preserve competences_perso(nouvel_index)
                            End If
                            Dim index_competence As Integer = reverse_competences_perso(donnees(1))
                            competences_perso(index_competence).nom = donnees(1)
                            competences_perso(index_competence).base_avancee = donnees(2)
                            competences_perso(index_competence).carac = donnees(3)
                            competences_perso(index_competence).rang = CInt(donnees(4))
                            competences_perso(index_competence).bonus_malus = CInt(donnees(5))
                            competences_perso(index_competence).talentueux = CBool(donnees(6))
                        Case "index_comps"
                            index_comps = CInt(donnees(1))
                        ' Keyed by name, "-" and rank, so the same skill can appear once per rank;
                        ' a repeated name-rank pair makes Add throw.
                        Case "compétence_de_carriere"
                            Dim index_comp_carriere As Integer = reverse_comps_achetables_perso.Count
                            ReDim Preserve comps_achetables_perso(index_comp_carriere)
                            comps_achetables_perso(index_comp_carriere).nom = donnees(1)
                            comps_achetables_perso(index_comp_carriere).rang = donnees(2)
                            comps_achetables_perso(index_comp_carriere).cout = donnees(3)
                            reverse_comps_achetables_perso.Add(donnees(1) & "-" & donnees(2), index_comp_carriere)
                        ' Keyed by name alone, so a trait name can appear only once.
                        Case "trait_carrière"
                            Dim index_trait As Integer = reverse_traits_achetables_perso.Count
                            ReDim Preserve traits_achetables_perso(index_trait)
                            traits_achetables_perso(index_trait).nom = donnees(1)
                            traits_achetables_perso(index_trait).rang = donnees(2)
                            traits_achetables_perso(index_trait).cout = donnees(3)
                            reverse_traits_achetables_perso.Add(donnees(1), index_trait)
                        ' The value is four ";"-separated fields. ajout_talents_perso receives the
                        ' name with fields 1 and 3. ajout_talent then runs once per unit of field
                        ' 2: with "2" the loop covers k = 0 and 1, and with "0" it runs 0 To -1,
                        ' that is, not at all.
                        Case "talent"
                            Dim infos_talent() As String = Split(donnees(1), ";")
                            ajout_talents_perso(infos_talent(0), CInt(infos_talent(1)), CInt(infos_talent(3)))
                            For k As Integer = 0 To CInt(CDbl(infos_talent(2)) - 1)
                                ajout_talent(infos_talent(0))
                            Next
                        ' Appended in file order; duplicates aren't filtered.
                        Case "talent_interdit"
                            liste_talents_interdits.Add(donnees(1))
                        Case "implant"
                            ListBox_implants_cyber.Items.Add(StrConv(donnees(1), VbStrConv.ProperCase))
                        Case "équipement"
                            ListBox_equipement.Items.Add(StrConv(donnees(1), VbStrConv.ProperCase))
                        ' Only buffered here. The weapon is built after the loop, once strength
                        ' has been recalculated.
                        Case "arme"
                            armes_à_charger.Add(donnees(1) & "=" & donnees(2) & "=" & donnees(3) & "=" & donnees(4) & "=" & donnees(5))
                        ' Each record adds one armour row. Most text cells are proper-cased, while
                        ' body PA, price, availability, quality and notes are stored exactly as
                        ' saved. The weight goes through fonctions.localize.
                        Case "armure"
                            DataGrid_armures.Rows.Add()
                            Dim ligne_armure As Integer = DataGrid_armures.RowCount - 1
                            DataGrid_armures.Rows(ligne_armure).Cells("nom_armure").Value = StrConv(donnees(1), VbStrConv.ProperCase)
                            DataGrid_armures.Rows(ligne_armure).Cells("type_armure").Value = StrConv(donnees(2), VbStrConv.ProperCase)
                            DataGrid_armures.Rows(ligne_armure).Cells("pa_tête").Value = StrConv(donnees(3), VbStrConv.ProperCase)
                            DataGrid_armures.Rows(ligne_armure).Cells("pa_bras").Value = StrConv(donnees(4), VbStrConv.ProperCase)
                            DataGrid_armures.Rows(ligne_armure).Cells("pa_corps").Value = donnees(5)
                            DataGrid_armures.Rows(ligne_armure).Cells("pa_jambes").Value = StrConv(donnees(6), VbStrConv.ProperCase)
                            DataGrid_armures.Rows(ligne_armure).Cells("poids_armure").Value = fonctions.localize(donnees(7))
                            DataGrid_armures.Rows(ligne_armure).Cells("prix_armure").Value = donnees(8)
                            DataGrid_armures.Rows(ligne_armure).Cells("dispo_armure").Value = donnees(9)
                            DataGrid_armures.Rows(ligne_armure).Cells("qualité_armure").Value = donnees(10)
                            DataGrid_armures.Rows(ligne_armure).Cells("notes_armures").Value = donnees(11)
                        Case "trônes"
                            Textbox_Trones.Text = donnees(1)
                        Case "revenus"
                            Label_revenus.Text = donnees(1)
                        Case "classe_revenus"
                            classe_revenus = donnees(1)
                        Case "pa_tête"
                            label_pa_tête.Text = donnees(1)
                        Case "pa_bras_droit"
                            label_pa_bras_droit.Text = donnees(1)
                        Case "pa_bras_gauche"
                            label_pa_bras_gauche.Text = donnees(1)
                        Case "pa_corps"
                            label_pa_corps.Text = donnees(1)
                        Case "pa_jambe_droite"
                            label_pa_jambe_droite.Text = donnees(1)
                        Case "pa_jambe_gauche"
                            label_pa_jambe_gauche.Text = donnees(1)
                        Case "pouvoir_mineur"
                            ListBox_pouvoirs_mineurs.Items.Add(StrConv(donnees(1), VbStrConv.ProperCase))
                        ' Each discipline is added both to the list and as a root node of the
                        ' powers tree, where later pouvoir records look it up.
                        Case "discipline"
                            ListBox_disciplines.Items.Add(StrConv(donnees(1), VbStrConv.ProperCase))
                            TreeView_pouvoirs_discipline.Nodes.Add(StrConv(donnees(1), VbStrConv.ProperCase))
                        Case "choix_disciplines"
                            liste_disciplines_à_choisir.Add(donnees(1))
                            bouton_choix_discipline.Text = "Choisir une discipline (" & CStr(liste_disciplines_à_choisir.Count) & ")"
                            bouton_choix_discipline.Enabled = True
                        ' The power name is lower-cased to look up its index in W40KCG. A name
                        ' missing from reverse_tableau_pouvoirs throws and ends the load.
                        Case "pouvoir"
                            Dim index_pouvoir As Integer = My.Forms.W40KCG.reverse_tableau_pouvoirs(StrConv(donnees(1), VbStrConv.Lowercase))
                            Dim nom_discipline As String = My.Forms.W40KCG.tableau_pouvoirs(index_pouvoir).discipline
                            ' If no root node matches the power's discipline, index_noeud stays 0
                            ' and the power is filed under the first discipline. The tree's text
                            ' comparison ignores case.
                            Dim index_noeud As Integer = 0
                            For k As Integer = 0 To TreeView_pouvoirs_discipline.GetNodeCount(False) - 1
                                If TreeView_pouvoirs_discipline.Nodes(k).Text = StrConv(nom_discipline, VbStrConv.ProperCase) Then
                                    index_noeud = k
                                    Exit For
                                End If
                            Next
                            TreeView_pouvoirs_discipline.Nodes(index_noeud).Nodes.Add(StrConv(donnees(1), VbStrConv.ProperCase))
                        Case "choix_pouvoirs"
                            liste_pouvoirs_discipline_à_choisir.Add(donnees(1))
                            bouton_choix_pouvoirs_de_discipline.Text = "Choisir les pouvoirs de discipline (" & CStr(liste_pouvoirs_discipline_à_choisir.Count) & ")"
                            bouton_choix_pouvoirs_de_discipline.Enabled = True
                        Case "malignité"
                            ListBox_malignités.Items.Add(donnees(1))
                        Case "desc_malignité"
                            ListBox_effets_malignités.Items.Add(donnees(1))
                        Case "caracs_testées_corruption"
                            liste_des_caracs_testées_pour_corruption.Add(donnees(1))
                        Case "mutation"
                            ListBox_mutations.Items.Add(donnees(1))
                        Case "desc_mutation"
                            ListBox_effets_mutations.Items.Add(donnees(1))
                        ' Mutation choices enable both the manual and the random mutation buttons.
                        Case "choix_mutation"
                            liste_mutation_à_choisir.Add(donnees(1))
                            bouton_choix_mutation.Text = "Choisir la mutation (" & CStr(liste_mutation_à_choisir.Count) & ")"
                            bouton_choix_mutation.Enabled = True
                            bouton_aleat_mutation.Enabled = True
                        Case "armure_naturelle_tête"
                            armure_naturelle_tête = CInt(donnees(1))
                        Case "armure_naturelle_bras"
                            armure_naturelle_bras = CInt(donnees(1))
                        Case "armure_naturelle_corps"
                            armure_naturelle_corps = CInt(donnees(1))
                        Case "armure_naturelle_jambes"
                            armure_naturelle_jambes = CInt(donnees(1))
                        Case "troubles"
                            ListBox_troubles.Items.Add(donnees(1))
                        Case "desc_troubles"
                            ListBox_effets_troubles.Items.Add(donnees(1))
                        ' The value is "name;description", split on the first two ";" pieces;
                        ' further pieces are ignored.
                        Case "dico_troubles"
                            Dim infos_trouble() As String = Split(donnees(1), ";")
                            dico_troubles_persos.Add(infos_trouble(0), infos_trouble(1))
                        Case "choix_troubles"
                            liste_trouble_à_choisir.Add(donnees(1))
                            bouton_choix_trouble.Text = "Choisir le trouble mental (" & CStr(liste_trouble_à_choisir.Count) & ")"
                            bouton_choix_trouble.Enabled = True
                    End Select
                End While
                ' After the loop, the steps that depend on the whole file run: displaying the
                ' current career, recalculating characteristics, building weapons, then redrawing
                ' skills.
                FileClose(100)
                ' The last career in the path is the current one and is shown in the promotion
                ' label.
                Label_nom_promo.Text = StrConv(cheminement_professionnel.ElementAtOrDefault(cheminement_professionnel.Count - 1), VbStrConv.ProperCase)
                ' Must run before the weapon loop, which reads total_f.Text for each weapon.
                recalcul_caracs()

                ' Fields of each buffered weapon: 0 name, 1 attributes, 2 accessories, 3 passed to
                ' ajout_arme, 4 notes.
                For i As Integer = 0 To armes_à_charger.Count - 1
                    Dim infos_arme() As String = Split(armes_à_charger(i), "=")
                    ' ajout_arme returns the new row's index, which every later cell write in this
                    ' iteration uses.
                    Dim ligne_arme As Integer = CInt(fonctions.ajout_arme(DataGrid_armes, ListBox_talents, infos_arme(0), infos_arme(3), CInt(total_f.Text), CInt(multipl_f)))
                    ' A saved accessory is added only if the cell's current text doesn't already
                    ' contain its proper-cased name. This skips those ajout_arme may have filled
                    ' in already. The test is a substring match, so a name found inside a longer
                    ' one counts as present.
                    If Not infos_arme(2).Equals("") Then
                        Dim accessoires() As String = Split(infos_arme(2), ";")
                        For k As Integer = 0 To accessoires.Count - 1
                            If DataGrid_armes.Rows(ligne_arme).Cells("accessoires").Value IsNot Nothing Then
                                If Not DataGrid_armes.Rows(ligne_arme).Cells("accessoires").Value.contains(StrConv(accessoires(k), VbStrConv.ProperCase)) Then
                                    fonctions.ajouter_accessoire_arme(DataGrid_armes, ligne_arme, accessoires(k))
                                End If
                            Else
                                fonctions.ajouter_accessoire_arme(DataGrid_armes, ligne_arme, accessoires(k))
                            End If
                        Next
                    End If
                    ' Attributes follow the same duplicate test as accessories and are each added
                    ' with 0 as the last argument.
                    If Not infos_arme(1).Equals("") Then
                        Dim attributs() As String = Split(infos_arme(1), ";")
                        For k As Integer = 0 To attributs.Count - 1
                            If DataGrid_armes.Rows(ligne_arme).Cells("attributs").Value IsNot Nothing Then
                                If Not DataGrid_armes.Rows(ligne_arme).Cells("attributs").Value.contains(StrConv(attributs(k), VbStrConv.ProperCase)) Then
                                    fonctions.ajouter_attribut_arme(DataGrid_armes, ligne_arme, attributs(k), 0)
                                End If
                            Else
                                fonctions.ajouter_attribut_arme(DataGrid_armes, ligne_arme, attributs(k), 0)
                            End If
                        Next
                    End If
                    ' Notes overwrite the cell only when the saved value isn't empty.
                    If Not infos_arme(4).Equals("") Then
                        DataGrid_armes.Rows(ligne_arme).Cells("notes_armes").Value = infos_arme(4)
                    End If
                Next

                ' Redrawn now that compétence records have replaced the default ranks.
                redessine_competences()
                TreeView_pouvoirs_discipline.ExpandAll()
                ' The history is recalculated only when a career is selected.
                If Not ComboBox_carriere.SelectedItem = "" Then
                    recalcul_historique()
                End If
                ' Sets the promotion buttons from the loaded XP. If the current XP isn't exactly
                ' one of the promotion thresholds, both promotion buttons are off. At a threshold
                ' with choices still pending, only the promotions button is on and spending XP is
                ' blocked until a choice is made. At a threshold with no pending choice, the
                ' promotions button stays off.
                If Not My.Forms.W40KCG.nom_perso_ouvert.Equals("") Then
                    If Not My.Forms.W40KCG.dico_seuils_promotion.ContainsValue(CInt(Label_xp_actuel.Text)) Then
                        bouton_choix_promotion_alternative.Enabled = False
                        bouton_choix_promotions.Enabled = False
                    ElseIf liste_choix_promotions.Count > 0 Then
                        bouton_choix_promotion_alternative.Enabled = False
                        bouton_choix_promotions.Enabled = True
                        bouton_depense_xp.Enabled = False
                    Else
                        bouton_choix_promotions.Enabled = False
                    End If
                End If
                ' Cleared so that the next creation form starts blank instead of reloading this
                ' file.
                My.Forms.W40KCG.nom_perso_ouvert = ""
                If params.affiche_debug Then
                    MessageBox.Show("Chargement du personnage effectué avec succès", "Debug Info")
                End If
            Catch ex As Exception
                FileClose(100)
                MessageBox.Show("Impossible de finir le chargement du personnage !" & vbCrLf & "Cause de l'erreur : " & vbCrLf & ex.Message, "Problème au chargement", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        End If

        ' Rank 8 has no next rank, so no XP target is shown.
        If rang.Equals(8) Then
            xps_nécessaires.Text = "-"
        Else
            ' XP still needed is the next rank's threshold minus the current XP. For example, at
            ' rank 2 with a rank-3 threshold of 1000 and 750 XP, it shows 250. This runs for new
            ' characters too, so Label_xp_actuel must hold an integer.
            xps_nécessaires.Text = CStr(My.Forms.W40KCG.dico_seuils_promotion(rang + 1) - CInt(Label_xp_actuel.Text))
        End If
        ' Runs last, after characteristics and loaded data are in place, whether or not a file was
        ' loaded.
        remplir_onglet_bonus()
    End Sub

End Class
