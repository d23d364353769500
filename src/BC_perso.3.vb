' Rebuilds the whole character sheet from the perso_bc character in one pass. It recomputes the
' derived characteristic bonuses, movement, weapon damage, armour points and carried weight, then
' refills every text box, label, list, combo box, tree and grid on the form's tabs. Data flows
' from perso_bc and the shared W40KCG reference lists into the controls. The routine also writes
' back into perso_bc: bonus fields, total_infamie and improvement costs, plus a chaos mark added
' or removed through Ajout_effet and Ote_effet, after which it calls itself so the redraw reflects
' that change. Option Compare Text makes the = operator and Select Case string tests ignore case,
' while .Equals, .StartsWith and .Contains calls stay case-sensitive.
Option Compare Text

Imports System.IO.Directory
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Everything runs inside one Try block. The first exception stops the refresh where it occurs,
    ''' leaves every later control showing its previous contents, and is reported in a single
    ''' message box with the exception text. Several lookups below raise their own MsgBox for data
    ''' they cannot place, and those warnings reappear on every refresh because nothing records that
    ''' they were already shown.
    ''' </summary>
    Private Sub Traitement_de_réaffichage_et_de_recalcul()

        Try
            ' Nothing runs until the form's handle exists, and that includes the recalculation of
            ' totals and bonuses. So perso_bc's derived fields are only brought up to date by a
            ' refresh made on a live form.
            If Me.Created Then
                ' liste_des_actions_annulables drives the undo button. With at least one entry the
                ' button is enabled and its caption is "Annuler " followed by the key at the last
                ' position, so a last key K reads "Annuler K". With no entry the caption falls
                ' back to plain "Annuler" and the button is disabled.
                If perso_bc.liste_des_actions_annulables.Count > 0 Then
                    ' affichage du bouton qui symbolise la possibilité d'annuler une action si ce n'est pas encore fait
                    Me.ToolStripButton_annuler.Enabled = True
                    Me.ToolStripButton_annuler.Text = "Annuler " + perso_bc.liste_des_actions_annulables.Keys(perso_bc.liste_des_actions_annulables.Count - 1)
                Else
                    Me.ToolStripButton_annuler.Enabled = False
                    Me.ToolStripButton_annuler.Text = "Annuler"
                End If
                ' Names and descriptive fields are shown in proper case, with the first letter of
                ' each word raised and the rest lowered, and perso_bc keeps its own spelling.
                ' Numeric fields such as age, score_taille and poids are assigned straight to Text
                ' and converted to strings implicitly.
                Me.TextBox_nom.Text = StrConv(perso_bc.nom, VbStrConv.ProperCase)
                Me.TextBox_age.Text = perso_bc.age
                Me.TextBox_cheveux.Text = StrConv(perso_bc.cheveux, VbStrConv.ProperCase)
                Me.TextBox_yeux.Text = StrConv(perso_bc.yeux, VbStrConv.ProperCase)
                Me.TextBox_peau.Text = StrConv(perso_bc.peau, VbStrConv.ProperCase)
                Me.TextBox_score_taille.Text = perso_bc.score_taille
                Me.TextBox_poids.Text = perso_bc.poids
                ' Recalcul_caracs receives perso_bc before any total_* field is read below, so
                ' whatever it updates is in place for the bonus formulas. total_infamie is then
                ' assembled from roll, base, modifier, five points per improvement and the
                ' non-multiplied bonus. Roll 22, base 10, modifier 0, two improvements and bonus 5
                ' give 22 + 10 + 0 + 10 + 5 = 47.
                Recalcul_caracs(perso_bc)

                ' Totalisation des caracs
                perso_bc.total_infamie = perso_bc.jet_infamie + perso_bc.base_infamie + perso_bc.modif_infamie + (perso_bc.amel_infamie * 5) + perso_bc.bonus_infamie_non_mult


                ' bonus de certaines caracs (multiples de dizaines, les autres ne comptent pas)
                Dim var_bonus_f As Integer = 0
                If Not perso_bc.bonus_f_non_mult.Equals(0) Then
                    ' Only the tens digit counts, so 15 gives 1 and 25 gives 2. A value of 0
                    ' would give 0 anyway; the test only skips the division.
                    var_bonus_f = Math.Floor(perso_bc.bonus_f_non_mult / 10)
                End If
                ' Each block below repeats the tens rule for one more characteristic. Math.Floor
                ' rounds toward negative infinity, so a non-multiplied bonus of -5 yields -1
                ' rather than 0, and -15 yields -2. The Double returned by Floor is stored into an
                ' Integer, which is exact because Floor always returns a whole number.
                Dim var_bonus_e As Integer = 0
                If Not perso_bc.bonus_e_non_mult.Equals(0) Then
                    var_bonus_e = Math.Floor(perso_bc.bonus_e_non_mult / 10)
                End If
                Dim var_bonus_ag As Integer = 0
                If Not perso_bc.bonus_ag_non_mult.Equals(0) Then
                    var_bonus_ag = Math.Floor(perso_bc.bonus_ag_non_mult / 10)
                End If
                Dim var_bonus_int As Integer = 0
                If Not perso_bc.bonus_int_non_mult.Equals(0) Then
                    var_bonus_int = Math.Floor(perso_bc.bonus_int_non_mult / 10)
                End If
                Dim var_bonus_per As Integer = 0
                If Not perso_bc.bonus_per_non_mult.Equals(0) Then
                    var_bonus_per = Math.Floor(perso_bc.bonus_per_non_mult / 10)
                End If
                Dim var_bonus_fm As Integer = 0
                If Not perso_bc.bonus_fm_non_mult.Equals(0) Then
                    var_bonus_fm = Math.Floor(perso_bc.bonus_fm_non_mult / 10)
                End If
                Dim var_bonus_soc As Integer = 0
                If Not perso_bc.bonus_soc_non_mult.Equals(0) Then
                    var_bonus_soc = Math.Floor(perso_bc.bonus_soc_non_mult / 10)
                End If
                Dim var_bonus_infamie As Integer = 0
                If Not perso_bc.bonus_infamie_non_mult.Equals(0) Then
                    var_bonus_infamie = Math.Floor(perso_bc.bonus_infamie_non_mult / 10)
                End If

                ' A bonus is the tens of the total without the non-multiplied part, times the
                ' multiplier, plus the tens of the non-multiplied part and bonus_bonus. So the
                ' non-multiplied bonus escapes the multiplier. Total 47, non-multiplied 10,
                ' multiplier 2 and bonus_bonus 0 give floor(37/10) = 3, times 2 = 6, plus
                ' floor(10/10) = 1, so 7.
                perso_bc.bonus_f = Math.Floor((perso_bc.total_f - perso_bc.bonus_f_non_mult) / 10) * perso_bc.multipl_f + var_bonus_f + perso_bc.bonus_bonus_f
                perso_bc.bonus_e = Math.Floor((perso_bc.total_e - perso_bc.bonus_e_non_mult) / 10) * perso_bc.multipl_e + var_bonus_e + perso_bc.bonus_bonus_e
                perso_bc.bonus_ag = Math.Floor((perso_bc.total_ag - perso_bc.bonus_ag_non_mult) / 10) * perso_bc.multipl_ag + var_bonus_ag + perso_bc.bonus_bonus_ag
                perso_bc.bonus_int = Math.Floor((perso_bc.total_int - perso_bc.bonus_int_non_mult) / 10) * perso_bc.multipl_int + var_bonus_int + perso_bc.bonus_bonus_int
                perso_bc.bonus_per = Math.Floor((perso_bc.total_per - perso_bc.bonus_per_non_mult) / 10) * perso_bc.multipl_per + var_bonus_per + perso_bc.bonus_bonus_per
                perso_bc.bonus_fm = Math.Floor((perso_bc.total_fm - perso_bc.bonus_fm_non_mult) / 10) * perso_bc.multipl_fm + var_bonus_fm + perso_bc.bonus_bonus_fm
                perso_bc.bonus_soc = Math.Floor((perso_bc.total_soc - perso_bc.bonus_soc_non_mult) / 10) * perso_bc.multipl_soc + var_bonus_soc + perso_bc.bonus_bonus_soc
                ' Infamie uses the same formula but adds no bonus_bonus term. Total 47,
                ' non-multiplied 5 and multiplier 1 give floor(42/10) = 4 plus floor(5/10) = 0, so
                ' 4.
                perso_bc.bonus_infamie = Math.Floor((perso_bc.total_infamie - perso_bc.bonus_infamie_non_mult) / 10) * perso_bc.multipl_infamie + var_bonus_infamie

                ' remplissage des cases d'affichage des caracs
                RemoveHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged
                ' Each roll box has Jet_carac_TextChanged detached while its text is written from
                ' perso_bc and re-attached right after. Filling the box therefore never runs that
                ' handler, and the handler stays attached for later typing. Any new roll box added
                ' here needs the same Remove, set, Add sequence.
                Me.texte_cc.Text = perso_bc.jet_cc
                AddHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_ct.Text = perso_bc.jet_ct
                AddHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_f.Text = perso_bc.jet_f
                AddHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_e.Text = perso_bc.jet_e
                AddHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_ag.Text = perso_bc.jet_ag
                AddHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_int.Text = perso_bc.jet_int
                AddHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_per.Text = perso_bc.jet_per
                AddHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_fm.Text = perso_bc.jet_fm
                AddHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_soc.Text = perso_bc.jet_soc
                AddHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_infamie.TextChanged, AddressOf Jet_carac_TextChanged
                Me.texte_infamie.Text = perso_bc.jet_infamie
                AddHandler texte_infamie.TextChanged, AddressOf Jet_carac_TextChanged

                ' Base, modifier, total and bonus labels are written only after the bonus fields
                ' were recomputed above, so the bonus labels from F to infamie show this pass's
                ' values rather than those of the previous refresh.
                Me.Label_base_cc.Text = perso_bc.base_cc
                Me.Label_base_ct.Text = perso_bc.base_ct
                Me.Label_base_f.Text = perso_bc.base_f
                Me.Label_base_e.Text = perso_bc.base_e
                Me.Label_base_ag.Text = perso_bc.base_ag
                Me.Label_base_int.Text = perso_bc.base_int
                Me.Label_base_per.Text = perso_bc.base_per
                Me.Label_base_fm.Text = perso_bc.base_fm
                Me.Label_base_soc.Text = perso_bc.base_soc
                Me.Label_base_infamie.Text = perso_bc.base_infamie
                Me.Label_modif_cc.Text = perso_bc.modif_cc
                Me.Label_modif_ct.Text = perso_bc.modif_ct
                Me.Label_modif_f.Text = perso_bc.modif_f
                Me.Label_modif_e.Text = perso_bc.modif_e
                Me.Label_modif_ag.Text = perso_bc.modif_ag
                Me.Label_modif_int.Text = perso_bc.modif_int
                Me.Label_modif_per.Text = perso_bc.modif_per
                Me.Label_modif_fm.Text = perso_bc.modif_fm
                Me.Label_modif_soc.Text = perso_bc.modif_soc
                Me.Label_modif_infamie.Text = perso_bc.modif_infamie
                Me.Label_total_cc.Text = perso_bc.total_cc
                Me.Label_total_ct.Text = perso_bc.total_ct
                Me.Label_total_f.Text = perso_bc.total_f
                Me.Label_total_e.Text = perso_bc.total_e
                Me.Label_total_ag.Text = perso_bc.total_ag
                Me.Label_total_int.Text = perso_bc.total_int
                Me.Label_total_per.Text = perso_bc.total_per
                Me.Label_total_fm.Text = perso_bc.total_fm
                Me.Label_total_soc.Text = perso_bc.total_soc
                Me.Label_total_infamie.Text = perso_bc.total_infamie
                ' Weapon and ballistic skill bonuses are computed only for display and never
                ' stored in perso_bc. They take the plain tens of the total plus bonus_bonus, with
                ' no multiplier or non-multiplied split. Total_cc 43 with bonus_bonus_cc 1 shows
                ' 5.
                Me.Label_bonus_cc.Text = Math.Floor(perso_bc.total_cc / 10) + perso_bc.bonus_bonus_cc
                Me.Label_bonus_ct.Text = Math.Floor(perso_bc.total_ct / 10) + perso_bc.bonus_bonus_ct
                Me.Label_bonus_f.Text = perso_bc.bonus_f
                Me.Label_bonus_e.Text = perso_bc.bonus_e
                Me.Label_bonus_ag.Text = perso_bc.bonus_ag
                Me.Label_bonus_int.Text = perso_bc.bonus_int
                Me.Label_bonus_per.Text = perso_bc.bonus_per
                Me.Label_bonus_fm.Text = perso_bc.bonus_fm
                Me.Label_bonus_soc.Text = perso_bc.bonus_soc
                Me.Label_bonus_infamie.Text = perso_bc.bonus_infamie
                ' The non-multiplied bonuses are shown raw, even though only their tens digit
                ' entered the bonus labels above. A value of 15 therefore appears here as 15 while
                ' it contributed 1 to the bonus.
                Me.Label_bonus_non_mult_f.Text = perso_bc.bonus_f_non_mult
                Me.Label_bonus_non_mult_e.Text = perso_bc.bonus_e_non_mult
                Me.Label_bonus_non_mult_ag.Text = perso_bc.bonus_ag_non_mult
                Me.Label_bonus_non_mult_int.Text = perso_bc.bonus_int_non_mult
                Me.Label_bonus_non_mult_per.Text = perso_bc.bonus_per_non_mult
                Me.Label_bonus_non_mult_fm.Text = perso_bc.bonus_fm_non_mult
                Me.Label_bonus_non_mult_soc.Text = perso_bc.bonus_soc_non_mult
                Me.Label_bonus_non_mult_infamie.Text = perso_bc.bonus_infamie_non_mult

                Me.Label_blessures.Text = perso_bc.blessures

                ' Affichage du déplacement et charge
                Dim deplacement_pas As Integer = CInt(perso_bc.bonus_ag * perso_bc.modif_deplacement) + perso_bc.add_déplacement
                ' modificateurs de déplacement selon la taille
                Select Case perso_bc.taille
                    ' The movement base is bonus_ag times modif_deplacement, passed through CInt,
                    ' plus add_déplacement. CInt rounds half to even, so a product of 4.5 becomes
                    ' 4 and 5.5 becomes 6. Sizes 1 to 3 and 5 to 7 then shift the base by -3 to
                    ' +3. Size 4, and any size outside 1 to 7, leaves it as is.
                    Case 1 ' minuscule
                        deplacement_pas -= 3
                    Case 2 ' très petit
                        deplacement_pas -= 2
                    Case 3 ' petit
                        deplacement_pas -= 1
                    Case 5 ' grande
                        deplacement_pas += 1
                    Case 6 ' très grande
                        deplacement_pas += 2
                    Case 7 ' immense
                        deplacement_pas += 3
                End Select
                ' Each movement rate is a fixed multiple of the base. A base of 3 shows 3, 6, 9
                ' and 18. A negative base, such as bonus_ag 2 with size 1 giving -1, is shown as
                ' computed with no lower limit.
                Me.Label_demi.Text = deplacement_pas
                Me.Label_complet.Text = deplacement_pas * 2
                Me.Label_charge.Text = deplacement_pas * 3
                Me.Label_course.Text = deplacement_pas * 6

                ' affichage de l'initiative (bonus AG + bonus PER au sens ancienne ed)
                Me.Label_initiative.Text = perso_bc.bonus_initiative

                ' sélection dans le panel d'amélioration des caracs et des talents selon certaines caracs
                For Each groupbox_conteneur As Object In Me.FlowLayoutPanel1.Controls
                    ' Each direct child of FlowLayoutPanel1 is treated as a container and its
                    ' controls are scanned through late binding. Only names starting with
                    ' "CheckBox" are handled, and they must follow the pattern
                    ' CheckBox_<carac>_<level>. Split on "_" gives the characteristic key at index
                    ' 1 and the numeric level at index 2. A missing part or a non-numeric level
                    ' throws, which ends the refresh through the Catch.
                    For Each controle As Object In groupbox_conteneur.controls
                        If controle.name.startswith("CheckBox") Then
                            ' Every box is first cleared and then rechecked from the stored
                            ' improvement count, so lowering an improvement in perso_bc also
                            ' unticks the boxes above it.
                            controle.checked = False
                            ' récupération du type d'amé, la carac amélioré et le montant de l'amé
                            Dim datas() As String = Split(controle.name.ToString(), "_")
                            Dim type As String = datas(1)

                            ' récupération du montant actuel d'amélioration
                            Dim amé_actuel As Integer
                            ' Under Option Compare Text this Select Case ignores case, so a
                            ' control named CheckBox_CC_1 still matches "cc".
                            Select Case type
                                Case "cc"
                                    amé_actuel = perso_bc.amel_cc
                                Case "ct"
                                    amé_actuel = perso_bc.amel_ct
                                Case "f"
                                    amé_actuel = perso_bc.amel_f
                                Case "e"
                                    amé_actuel = perso_bc.amel_e
                                Case "ag"
                                    amé_actuel = perso_bc.amel_ag
                                Case "int"
                                    amé_actuel = perso_bc.amel_int
                                Case "per"
                                    amé_actuel = perso_bc.amel_per
                                Case "fm"
                                    amé_actuel = perso_bc.amel_fm
                                Case "soc"
                                    amé_actuel = perso_bc.amel_soc
                                Case "infamie"
                                    amé_actuel = perso_bc.amel_infamie
                            End Select

                            ' A box is ticked when its level is at most the stored improvement
                            ' count. With amel_ag 2, the boxes for levels 1 and 2 are ticked and
                            ' level 3 is not.
                            If CInt(datas(2)) <= amé_actuel Then
                                ' s'il a déjà été sélectionné
                                controle.checked = True
                            End If
                        End If
                    Next
                Next

                ' affichage des notes
                Me.ListBox_notes.Items.Clear()
                ' Notes are rebuilt from scratch by index order, each passed through majuscule
                ' with False, so the list always mirrors perso_bc.notes.
                For counter As Integer = 0 To perso_bc.notes.Count - 1
                    Me.ListBox_notes.Items.Add(majuscule(perso_bc.notes(counter), False))
                Next

                'Affichage de l'orgueil
                Dim valeurs_disponibles As ArrayList
                ' The value "-" marks a pride not yet chosen. In that case the combo is rebound to
                ' the full reference list and left with nothing selected. Once an id is stored,
                ' the combo shows that entry's name and is locked with its buttons. Disgrace and
                ' motivation below follow the same two-state pattern.
                If perso_bc.id_orgueil.Equals("-") Then
                    valeurs_disponibles = New ArrayList
                    ' The old binding is dropped, a fresh ArrayList of text/id pairs is bound, and
                    ' the selection is cleared, so each refresh while unchosen restarts the choice
                    ' with every reference entry offered.
                    Me.ComboBox_orgueil.DataSource = Nothing
                    For Each personnalisations As base_avec_effet In W40KCG.liste_orgueils_blackcrusade
                        ' Each entry pairs the proper-cased name with the reference id.
                        ' DisplayMember "texte" and ValueMember "id" name the two properties of
                        ' liste_associative_clef_valeur that the combo reads back.
                        valeurs_disponibles.Add(New liste_associative_clef_valeur(StrConv(personnalisations.nom, VbStrConv.ProperCase), personnalisations.id))
                    Next
                    Me.ComboBox_orgueil.DataSource = valeurs_disponibles
                    Me.ComboBox_orgueil.DisplayMember = "texte"
                    If valeurs_disponibles.Count > 0 Then
                        Me.ComboBox_orgueil.ValueMember = "id"
                    End If
                    Me.ComboBox_orgueil.SelectedItem = Nothing
                    Me.ComboBox_orgueil.Enabled = True
                    ' Only the random button is enabled in this branch. bouton_valide_orgueil
                    ' keeps whatever state it had, so its enabling is left to other handlers.
                    Me.bouton_aleat_orgueil.enabled = True
                Else
                    ' The stored id is resolved against the same reference list. If no entry
                    ' matches, nothing in this block runs and the combo and buttons keep their
                    ' previous state.
                    Dim element As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_orgueils_blackcrusade, perso_bc.id_orgueil, "id")
                    If Not element Is Nothing Then
                        ' WinForms refuses Items.Add while a DataSource is bound, so the name is
                        ' added as an item only when no list is bound. Otherwise the Text is set
                        ' directly over the bound list.
                        If Me.ComboBox_orgueil.DataSource Is Nothing Then
                            Me.ComboBox_orgueil.Items.Add(StrConv(element.nom, VbStrConv.ProperCase))
                        End If
                        Me.ComboBox_orgueil.Text = StrConv(element.nom, VbStrConv.ProperCase)
                        Me.ComboBox_orgueil.Enabled = False
                        Me.bouton_valide_orgueil.Enabled = False
                        Me.bouton_aleat_orgueil.Enabled = False
                    End If
                End If

                'Affichage de la disgrâce
                If perso_bc.id_disgrâce.Equals("-") Then
                    ' Disgrace uses the pride pattern with id_disgrâce and
                    ' liste_disgrâces_blackcrusade. ComboBox_disgrâce and its two buttons are
                    ' enabled or locked exactly as for pride.
                    valeurs_disponibles = New ArrayList
                    Me.ComboBox_disgrâce.DataSource = Nothing
                    For Each personnalisations As base_avec_effet In W40KCG.liste_disgrâces_blackcrusade
                        valeurs_disponibles.Add(New liste_associative_clef_valeur(StrConv(personnalisations.nom, VbStrConv.ProperCase), personnalisations.id))
                    Next
                    Me.ComboBox_disgrâce.DataSource = valeurs_disponibles
                    Me.ComboBox_disgrâce.DisplayMember = "texte"
                    If valeurs_disponibles.Count > 0 Then
                        Me.ComboBox_disgrâce.ValueMember = "id"
                    End If
                    Me.ComboBox_disgrâce.SelectedItem = Nothing
                    Me.ComboBox_disgrâce.Enabled = True
                    Me.bouton_aleat_disgrâce.enabled = True
                Else
                    Dim element As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_disgrâces_blackcrusade, perso_bc.id_disgrâce, "id")
                    If Not element Is Nothing Then
                        If Me.ComboBox_disgrâce.DataSource Is Nothing Then
                            Me.ComboBox_disgrâce.Items.Add(StrConv(element.nom, VbStrConv.ProperCase))
                        End If
                        Me.ComboBox_disgrâce.Text = StrConv(element.nom, VbStrConv.ProperCase)
                        Me.ComboBox_disgrâce.Enabled = False
                        Me.bouton_valide_disgrâce.Enabled = False
                        Me.bouton_aleat_disgrâce.Enabled = False
                    End If
                End If

                'Affichage de la motivation
                If perso_bc.id_motivation.Equals("-") Then
                    ' Motivation uses the same pattern again, keyed on id_motivation and
                    ' liste_motivations_blackcrusade.
                    valeurs_disponibles = New ArrayList
                    Me.ComboBox_motivation.DataSource = Nothing
                    For Each personnalisations As base_avec_effet In W40KCG.liste_motivations_blackcrusade
                        valeurs_disponibles.Add(New liste_associative_clef_valeur(StrConv(personnalisations.nom, VbStrConv.ProperCase), personnalisations.id))
                    Next
                    Me.ComboBox_motivation.DataSource = valeurs_disponibles
                    Me.ComboBox_motivation.DisplayMember = "texte"
                    If valeurs_disponibles.Count > 0 Then
                        Me.ComboBox_motivation.ValueMember = "id"
                    End If
                    Me.ComboBox_motivation.SelectedItem = Nothing
                    Me.ComboBox_motivation.Enabled = True
                    Me.bouton_aleat_motivation.enabled = True
                Else
                    Dim element As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_motivations_blackcrusade, perso_bc.id_motivation, "id")
                    If Not element Is Nothing Then
                        If Me.ComboBox_motivation.DataSource Is Nothing Then
                            Me.ComboBox_motivation.Items.Add(StrConv(element.nom, VbStrConv.ProperCase))
                        End If
                        Me.ComboBox_motivation.Text = StrConv(element.nom, VbStrConv.ProperCase)
                        Me.ComboBox_motivation.Enabled = False
                        Me.bouton_valide_motivation.Enabled = False
                        Me.bouton_aleat_motivation.Enabled = False
                    End If
                End If

                ' Total and current experience are shown as stored. Costs computed further down
                ' are not subtracted here.
                Me.Label_xp_total.Text = perso_bc.xp_total
                Me.Label_xp_actuel.Text = perso_bc.xp_actuel

                ' affichage de l'origine
                Me.Label_origine_perso.Text = majuscule("origine : ", False) + majuscule(perso_bc.origine, False)

                ' archétype du personnage
                If perso_bc.id_archetype.Equals("-") Then
                    ' récupération des archétypes avec une condition respectée par le perso
                    Dim archetypes_disponibles As New ArrayList
                    ' While no archetype is stored, only archetypes whose condition the character
                    ' meets are offered. Verif_respect_condition is evaluated against the current
                    ' perso_bc on every refresh, so the offered list can change as characteristics
                    ' or other choices change.
                    Me.ComboBox_archétype.DataSource = Nothing
                    For Each archetype As base_avec_effet_et_condition In W40KCG.liste_archétypes_blackcrusade
                        If Verif_respect_condition(archetype.condition, perso_bc) Then
                            archetypes_disponibles.Add(New liste_associative_clef_valeur(StrConv(archetype.nom, VbStrConv.ProperCase), archetype.id))
                        End If
                    Next
                    Me.ComboBox_archétype.DataSource = archetypes_disponibles
                    Me.ComboBox_archétype.DisplayMember = "texte"
                    If archetypes_disponibles.Count > 0 Then
                        Me.ComboBox_archétype.ValueMember = "id"
                    End If
                    Me.ComboBox_archétype.SelectedItem = Nothing
                    ' Until an archetype is chosen, every improvement list and the allegiance
                    ' check button are disabled. They are enabled only once the chosen archetype
                    ' is found, in the Else branch below.
                    Me.ListBox_améliorations_caracs.Enabled = False
                    Me.ListBox_améliorations_khorne.Enabled = False
                    Me.ListBox_améliorations_nurgle.Enabled = False
                    Me.ListBox_améliorations_slaanesh.Enabled = False
                    Me.ListBox_améliorations_tzeentch.Enabled = False
                    Me.ListBox_améliorations_universel.Enabled = False
                    Me.bouton_vérif_allégeance.Enabled = False
                    Me.listbox_améliorations_compétences.Enabled = False
                    Me.listbox_améliorations_talents.Enabled = False
                Else
                    ' When the stored archetype is found, its name is shown, the combo and its
                    ' validate button are locked, and every improvement list plus the allegiance
                    ' check button are enabled.
                    Dim element As base_avec_effet_et_condition = Récupère_élément_par_param(W40KCG.liste_archétypes_blackcrusade, perso_bc.id_archetype, "id")
                    If Not element Is Nothing Then
                        If Me.ComboBox_archétype.DataSource Is Nothing Then
                            Me.ComboBox_archétype.Items.Add(StrConv(element.nom, VbStrConv.ProperCase))
                        End If
                        Me.ComboBox_archétype.Text = StrConv(element.nom, VbStrConv.ProperCase)
                        Me.ComboBox_archétype.Enabled = False
                        Me.bouton_valide_archétype.Enabled = False
                        Me.ListBox_améliorations_caracs.Enabled = True
                        Me.ListBox_améliorations_khorne.Enabled = True
                        Me.ListBox_améliorations_nurgle.Enabled = True
                        Me.ListBox_améliorations_slaanesh.Enabled = True
                        Me.ListBox_améliorations_tzeentch.Enabled = True
                        Me.ListBox_améliorations_universel.Enabled = True
                        Me.bouton_vérif_allégeance.Enabled = True
                        Me.listbox_améliorations_compétences.Enabled = True
                        Me.listbox_améliorations_talents.Enabled = True
                    End If
                End If
                ' The allegiance is shown in proper case whether or not an archetype is chosen.
                Me.Label_allégeance.Text = StrConv(perso_bc.allégeance, VbStrConv.ProperCase)

                ' récupération des améliorations achetées disponibles
                ' On récupère aussi les caracs où le joueur a déjà amélioré une carac (pour ne pas la proposer d'amé)
                Me.ListBox_améliorations_caracs.DataSource = Nothing
                ' All improvement lists lose their binding on every refresh. They are only
                ' refilled inside the archetype test below, so without an archetype they stay
                ' empty as well as disabled.
                Me.ListBox_améliorations_khorne.DataSource = Nothing
                Me.ListBox_améliorations_nurgle.DataSource = Nothing
                Me.ListBox_améliorations_slaanesh.DataSource = Nothing
                Me.ListBox_améliorations_tzeentch.DataSource = Nothing
                Me.ListBox_améliorations_universel.DataSource = Nothing
                Me.listbox_améliorations_compétences.DataSource = Nothing
                Me.listbox_améliorations_talents.DataSource = Nothing

                ' These counters add up the ranks bought per alignment. The power loop further
                ' down adjusts them, and they end on the mark-of-chaos labels and drive the mark
                ' test.
                Dim amé_khorne_déjà_faites As Integer = 0
                Dim amé_nurgle_déjà_faites As Integer = 0
                Dim amé_slaanesh_déjà_faites As Integer = 0
                Dim amé_tzeentch_déjà_faites As Integer = 0
                Dim amé_universel_déjà_faites As Integer = 0

                ' Improvements are listed only once an archetype is stored. Each entry of
                ' perso_bc.améliorations is counted toward its alignment when its rank is above
                ' zero, and is then offered for purchase, or not, by Verif_depensable.
                If Not perso_bc.id_archetype.Equals("-") Then
                    ' valeurs
                    Dim valeurs_caracs As New ArrayList
                    Dim valeurs_satur_khorne As New ArrayList
                    Dim valeurs_satur_nurgle As New ArrayList
                    Dim valeurs_satur_slaanesh As New ArrayList
                    Dim valeurs_satur_tzeentch As New ArrayList
                    Dim valeurs_satur_universel As New ArrayList
                    Dim valeurs_comp As New ArrayList
                    Dim valeurs_talent As New ArrayList

                    For Each amelioration As améliorations_blackcrusade In perso_bc.améliorations

                        ' récupération des caracs saturées par alignement
                        If amelioration.rang > 0 Then
                            ' The alignment match ignores case under Option Compare Text. An
                            ' alignment outside the five listed adds to no counter.
                            Select Case amelioration.alignement
                                Case "khorne"
                                    amé_khorne_déjà_faites += amelioration.rang
                                Case "nurgle"
                                    amé_nurgle_déjà_faites += amelioration.rang
                                Case "slaanesh"
                                    amé_slaanesh_déjà_faites += amelioration.rang
                                Case "tzeentch"
                                    amé_tzeentch_déjà_faites += amelioration.rang
                                Case "universel"
                                    amé_universel_déjà_faites += amelioration.rang
                            End Select
                        End If

                        ' valeurs starts as a throwaway list bound to no control. An improvement
                        ' that fits no case below is still formatted and tested, but it lands in
                        ' that list and never appears on screen.
                        Dim valeurs As New ArrayList
                        If amelioration.type.Equals("amélioration de caractéristique") Then
                            valeurs = valeurs_caracs
                        Else
                            ' Characteristic improvements always go to their own list. Other
                            ' improvements are grouped by god when type_tri_améliorations is
                            ' "allégeance", or by skill and talent when it is "type". Because
                            ' .Equals is case-sensitive, both sort names must match exactly. In
                            ' each mode the lists of the other mode stay empty and their group
                            ' boxes are hidden below.
                            If type_tri_améliorations.Equals("allégeance") Then
                                Select Case amelioration.alignement
                                    Case "khorne"
                                        valeurs = valeurs_satur_khorne
                                    Case "nurgle"
                                        valeurs = valeurs_satur_nurgle
                                    Case "slaanesh"
                                        valeurs = valeurs_satur_slaanesh
                                    Case "tzeentch"
                                        valeurs = valeurs_satur_tzeentch
                                    Case "universel"
                                        valeurs = valeurs_satur_universel
                                End Select
                            ElseIf type_tri_améliorations.Equals("type") Then
                                Select Case amelioration.type
                                    Case "compétence"
                                        valeurs = valeurs_comp
                                    Case "talent"
                                        valeurs = valeurs_talent
                                    Case Else
                                        ' This message fires once per unsorted improvement on
                                        ' every refresh in "type" mode, for any type other than
                                        ' compétence or talent.
                                        MsgBox("Impossible d'afficher l'amélioration '" + amelioration.nom + "' de type '" + amelioration.type + "' lors du réaffichage du personnage")
                                End Select
                            Else
                                MsgBox("Définitions manquantes pour le tri " + type_tri_améliorations)
                            End If

                        End If

                        Dim nom As String = ""
                        Dim cle As String = ""
                        Dim rg As String = ""
                        ' The rank suffix depends on the type. Characteristic ranks "1" or "-1"
                        ' give " +5", and up to "4" give " +20". Skill ranks "2" to "4" give "
                        ' +10", " +20" and " +30", while rank "1" adds nothing. Any other value
                        ' leaves the suffix empty.
                        Select Case amelioration.type
                            Case "amélioration de caractéristique"
                                Select Case amelioration.nb_max_ou_rang
                                    Case "1", "-1"
                                        rg = " +5"
                                    Case "2"
                                        rg = " +10"
                                    Case "3"
                                        rg = " +15"
                                    Case "4"
                                        rg = " +20"
                                End Select
                            Case "compétence"
                                Select Case amelioration.nb_max_ou_rang
                                    Case "2"
                                        rg = " +10"
                                    Case "3"
                                        rg = " +20"
                                    Case "4"
                                        rg = " +30"
                                End Select
                            Case "talent"
                                ' For talents with more than one rank, the suffix is rang + 1 over
                                ' the maximum. The numeric + binds tighter than &, so rank 1 of 3
                                ' shows " 2/3" rather than joining the digits as text.
                                If amelioration.nb_max_ou_rang > 1 Then
                                    rg = " " & amelioration.rang + 1 & "/" & amelioration.nb_max_ou_rang
                                End If
                        End Select

                        ' This improvement id always costs 500 and disappears from every list once
                        ' total_infamie reaches 40. Continue For skips formatting and listing for
                        ' it. It is still counted in its alignment total, which was done above.
                        If amelioration.id.Equals("01-amel37") Then ' amélioration d'infamie
                            amelioration.cout = 500
                            If perso_bc.total_infamie >= 40 Then
                                Continue For
                            End If
                        Else
                            ' The cost is recomputed and written back into the improvement object
                            ' on every refresh, so any change of allegiance reprices all
                            ' improvements on the next pass. Talents pass rang_amel to
                            ' Détermine_cout_amel, and other types pass nb_max_ou_rang.
                            ' Relation_aux_dieux compares the improvement's alignment with the
                            ' character's allegiance.
                            If amelioration.type.Equals("talent") Then
                                amelioration.cout = Détermine_cout_amel(amelioration.type, amelioration.rang_amel, Relation_aux_dieux(amelioration.alignement, perso_bc.allégeance))
                            Else
                                amelioration.cout = Détermine_cout_amel(amelioration.type, amelioration.nb_max_ou_rang, Relation_aux_dieux(amelioration.alignement, perso_bc.allégeance))
                            End If
                        End If

                        Dim cout_ As String = amelioration.cout & " xps"
                        ' For this id the text shows "variable" in place of a number, but the cost
                        ' computed above is still stored on the object.
                        If amelioration.id.Equals("01-amel599") Then
                            cout_ = "variable"
                        End If

                        ' The display text reads "<Type> <Name><suffix> (coût <cost> xps)", for
                        ' example "Talent X 2/3 (coût N xps)". The improvement id becomes the key
                        ' that ValueMember later returns.
                        nom = majuscule(amelioration.type, False) & " " & majuscule(amelioration.nom, False) & rg & " (coût " & cout_ & ")"
                        cle = amelioration.id.ToString

                        ' Only improvements that Verif_depensable accepts for the character are
                        ' listed. Rejected ones still count in the alignment totals above.
                        If Verif_depensable(amelioration, perso_bc) Then
                            valeurs.Add(New liste_associative_clef_valeur(nom, cle))
                        End If
                    Next

                    ' remplissage des listbox d'améliorations disponibles
                    ' listbox d'améliorations de caracs
                    Me.ListBox_améliorations_caracs.DataSource = valeurs_caracs
                    ' The characteristic list has no group box to hide, so it stays visible even
                    ' when empty.
                    Me.ListBox_améliorations_caracs.DisplayMember = "texte"
                    If valeurs_caracs.Count > 0 Then
                        Me.ListBox_améliorations_caracs.ValueMember = "id"
                    End If
                    Me.ListBox_améliorations_caracs.SelectedItem = Nothing
                    ' listbox d'améliorations de l'allégeance
                    ' khorne
                    Me.ListBox_améliorations_khorne.DataSource = valeurs_satur_khorne
                    Me.ListBox_améliorations_khorne.DisplayMember = "texte"
                    ' Each god's group box is shown only when its list has entries, so in "type"
                    ' sorting all five god boxes disappear, and in "allégeance" sorting the skill
                    ' and talent boxes do.
                    If valeurs_satur_khorne.Count > 0 Then
                        Me.ListBox_améliorations_khorne.ValueMember = "id"
                        Me.groupbox_améliorations_khorne.Visible = True
                    Else
                        Me.groupbox_améliorations_khorne.Visible = False
                    End If
                    Me.ListBox_améliorations_khorne.SelectedItem = Nothing
                    ' nurgle
                    Me.ListBox_améliorations_nurgle.DataSource = valeurs_satur_nurgle
                    Me.ListBox_améliorations_nurgle.DisplayMember = "texte"
                    If valeurs_satur_nurgle.Count > 0 Then
                        Me.ListBox_améliorations_nurgle.ValueMember = "id"
                        Me.groupbox_améliorations_nurgle.Visible = True
                    Else
                        Me.groupbox_améliorations_nurgle.Visible = False
                    End If
                    Me.ListBox_améliorations_nurgle.SelectedItem = Nothing
                    ' slaanesh
                    Me.ListBox_améliorations_slaanesh.DataSource = valeurs_satur_slaanesh
                    Me.ListBox_améliorations_slaanesh.DisplayMember = "texte"
                    If valeurs_satur_slaanesh.Count > 0 Then
                        Me.ListBox_améliorations_slaanesh.ValueMember = "id"
                        Me.groupbox_améliorations_slaanesh.Visible = True
                    Else
                        Me.groupbox_améliorations_slaanesh.Visible = False
                    End If
                    Me.ListBox_améliorations_slaanesh.SelectedItem = Nothing
                    ' tzeentch
                    Me.ListBox_améliorations_tzeentch.DataSource = valeurs_satur_tzeentch
                    Me.ListBox_améliorations_tzeentch.DisplayMember = "texte"
                    If valeurs_satur_tzeentch.Count > 0 Then
                        Me.ListBox_améliorations_tzeentch.ValueMember = "id"
                        Me.groupbox_améliorations_tzeentch.Visible = True
                    Else
                        Me.groupbox_améliorations_tzeentch.Visible = False
                    End If
                    Me.ListBox_améliorations_tzeentch.SelectedItem = Nothing
                    ' universel
                    Me.ListBox_améliorations_universel.DataSource = valeurs_satur_universel
                    Me.ListBox_améliorations_universel.DisplayMember = "texte"
                    If valeurs_satur_universel.Count > 0 Then
                        Me.ListBox_améliorations_universel.ValueMember = "id"
                        Me.groupbox_améliorations_universel.Visible = True
                    Else
                        Me.groupbox_améliorations_universel.Visible = False
                    End If
                    Me.ListBox_améliorations_universel.SelectedItem = Nothing
                    ' listbox d'améliorations de compétences
                    Me.listbox_améliorations_compétences.DataSource = valeurs_comp
                    Me.listbox_améliorations_compétences.DisplayMember = "texte"
                    If valeurs_comp.Count > 0 Then
                        Me.listbox_améliorations_compétences.ValueMember = "id"
                        Me.groupbox_améliorations_compétences.Visible = True
                    Else
                        Me.groupbox_améliorations_compétences.Visible = False
                    End If
                    Me.listbox_améliorations_compétences.SelectedItem = Nothing
                    ' listbox d'améliorations de talents
                    Me.listbox_améliorations_talents.DataSource = valeurs_talent
                    Me.listbox_améliorations_talents.DisplayMember = "texte"
                    If valeurs_talent.Count > 0 Then
                        Me.listbox_améliorations_talents.ValueMember = "id"
                        Me.groupbox_améliorations_talents.Visible = True
                    Else
                        Me.groupbox_améliorations_talents.Visible = False
                    End If
                    Me.listbox_améliorations_talents.SelectedItem = Nothing
                End If

                'affichage des compétences
                ' sur onglet perso
                Me.ListBox_competences.Items.Clear()
                Me.ListBox_competences_2.Items.Clear()
                ' The loop disposes from the last index down to 2. Disposing removes a control
                ' from the collection and shifts later indices, so going backward keeps the
                ' remaining indices valid. It relies on the two controls to keep being at indices
                ' 0 and 1.
                For index As Integer = Me.GroupBox_competences.Controls.Count - 1 To 2 Step -1
                    ' supprime tous les controles de com sauf les deux listbox numéro 1
                    Me.GroupBox_competences.Controls(index).Dispose()
                Next
                For index As Integer = Me.GroupBox_competences_2.Controls.Count - 1 To 2 Step -1
                    ' supprime tous les controles de com sauf les deux listbox numéro 02
                    Me.GroupBox_competences_2.Controls(index).Dispose()
                Next

                ' compteurcompets counts displayed skills across both pages. offset_ligne is the
                ' row number on the current page, and each row sits at 30 + row × 13 pixels, so
                ' row 1 is at 43.
                Dim compteurcompets As Integer = 0
                Dim offset_ligne As Integer = 1
                Dim groupbox_compétences_en_cours As GroupBox = Me.GroupBox_competences
                Dim listbox_compétences_en_cours As ListBox = Me.ListBox_competences

                ' sur combat
                Me.ComboBox_competences_bonus.Items.Clear()
                Me.ComboBox_bonus_competences_bonus.Items.Clear()

                For Each competence As competences_personnage_blackcrusade In perso_bc.competences
                    ' A skill is shown when it has a rank, is of type "base", carries a non-zero
                    ' bonus or malus, or is talentueux. The = test on type ignores case under
                    ' Option Compare Text, and Or evaluates all four parts.
                    If competence.rang > 0 Or competence.type = "base" Or competence.bonus_malus <> 0 Or competence.talentueux Then
                        ' At the 55th displayed skill the target switches to the second group box
                        ' and list box, and the row count restarts at 1. Equals(54) matches only
                        ' once, so every later skill also goes to the second page.
                        If compteurcompets.Equals(54) Then
                            ' basculement sur une nouvelle page
                            groupbox_compétences_en_cours = Me.GroupBox_competences_2
                            listbox_compétences_en_cours = Me.ListBox_competences_2
                            offset_ligne = 1
                            Me.GroupBox_competences_2.Visible = True
                        End If

                        ' The list box line and the labels and checkboxes added next share one
                        ' row. Their positions are computed from offset_ligne so they line up
                        ' beside that entry.
                        listbox_compétences_en_cours.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))

                        ' ajout d'un label pour la carac associée
                        Dim caracteristique As New Label With {.BorderStyle = BorderStyle.FixedSingle, .Size = New Size(42, 14), .TextAlign = ContentAlignment.MiddleCenter, .Text = StrConv(Mid(competence.carac, 1, 3) + ".", VbStrConv.ProperCase), .Top = 30 + (offset_ligne * 13), .Left = 308}
                        ' The characteristic label shows the first three letters of the skill's
                        ' characteristic with a period, in proper case. A characteristic "agilité"
                        ' shows "Agi.".
                        groupbox_compétences_en_cours.Controls.Add(caracteristique)

                        ' ajout d'un label pour le bonus malus
                        caracteristique = New Label With {.BorderStyle = BorderStyle.FixedSingle, .Size = New Size(42, 14), .TextAlign = ContentAlignment.MiddleCenter}
                        ' Positive values get an explicit "+". Zero and negative values use CStr
                        ' alone, so 5 shows "+5", -5 shows "-5" and 0 shows "0".
                        If competence.bonus_malus > 0 Then
                            caracteristique.Text = "+" + CStr(competence.bonus_malus)
                        Else
                            caracteristique.Text = CStr(competence.bonus_malus)
                        End If
                        caracteristique.Top = 30 + (offset_ligne * 13)
                        caracteristique.Left = 616
                        groupbox_compétences_en_cours.Controls.Add(caracteristique)

                        ' ajout d'un checkbox permettant de noter si c'est une compétence de base
                        offset_ligne += 1

                        ' offset_ligne was already advanced for the next skill, so the checkboxes
                        ' below use offset_ligne - 1 to stay on the same row as the two labels.
                        Dim comp_de_base As New CheckBox

                        If competence.type = "base" Then
                            comp_de_base.Checked = True
                        End If

                        comp_de_base.Size = New Size(42, 14)
                        comp_de_base.Top = 30 + ((offset_ligne - 1) * 13)
                        comp_de_base.Left = 370
                        comp_de_base.AutoCheck = False
                        groupbox_compétences_en_cours.Controls.Add(comp_de_base)

                        ' affichage de la jauge de maitrise
                        For niveau_competence As Integer = 0 To 4
                            ' jauge de maitrise
                            Dim jauge As New CheckBox

                            ' The five gauge boxes sit at x 412, 454, 496, 538 and 580. Box n is
                            ' ticked when the rank is above n, so rank 2 ticks the first two
                            ' boxes. The last box is also ticked for a talentueux skill whatever
                            ' its rank.
                            If competence.rang > niveau_competence Then
                                jauge.Checked = True
                            End If
                            If niveau_competence = 4 And competence.talentueux Then
                                jauge.Checked = True
                            End If
                            jauge.Size = New Size(42, 14)
                            jauge.Top = 30 + ((offset_ligne - 1) * 13)
                            jauge.Left = 412 + (niveau_competence * 42)
                            ' AutoCheck False makes the gauges display-only, so a click does not
                            ' toggle them and perso_bc stays the only source of their state.
                            jauge.AutoCheck = False
                            groupbox_compétences_en_cours.Controls.Add(jauge)
                        Next
                        compteurcompets += 1
                    End If

                    ' pour l'onglet combat :
                    If competence.rang < 4 Then
                        ' Skills below rank 4 can still take a bonus rank. The other bonus combo
                        ' lists every skill, shown or not.
                        Me.ComboBox_competences_bonus.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))
                    End If
                    ' et pour les bonus de compétence
                    Me.ComboBox_bonus_competences_bonus.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))
                Next

                ' The combat-tab bonus controls are reset with nothing selected, a bonus of 0 and
                ' their buttons and text box disabled. A new selection is needed before any bonus
                ' can be applied.
                Me.ComboBox_competences_bonus.SelectedItem = Nothing
                Me.Bouton_valider_competences_bonus.Enabled = False
                Me.ComboBox_bonus_competences_bonus.SelectedItem = Nothing
                Me.TextBox_bonus_competences.Text = 0
                Me.Bouton_valider_bonus_competences_bonus.Enabled = False
                Me.TextBox_bonus_competences.Enabled = False

                ' affichage des talents
                Me.ListBox_talents.Items.Clear()

                ' on reset la sélection des checkboxes de groupbox_formation_des_armes
                For Each groupbox_conteneur As Object In Me.GroupBox_formation_armes.Controls
                    ' Every checkbox two levels down in GroupBox_formation_armes is cleared,
                    ' whatever its name. The type name is lowered before comparing, and the talent
                    ' loop then ticks again only the trainings the character owns.
                    For Each controle As Object In groupbox_conteneur.controls
                        If StrConv(controle.gettype.name, VbStrConv.Lowercase).Equals("checkbox") Then
                            controle.checked = False
                        End If
                    Next
                Next

                Me.ComboBox_talent_bonus.Items.Clear()
                Me.Bouton_valider_talent_bonus.Enabled = False
                ' Talents with a rank are listed, and those marked multiple are also offered for
                ' bonus ranks. Talents without a rank are not listed but are always offered in the
                ' bonus combo.
                For Each talent As talents_personnage_blackcrusade In perso_bc.talents
                    If talent.rang > 0 Then
                        ' ajout du talent
                        Dim nom_complet As String = talent.nom
                        ' récupération du nom du talent (avec x 2/3/4/5 si rang multiple)
                        If talent.rang > 1 And talent.multiple.Equals(True) Then
                            ' The rank suffix " x N" is added only when rank is above 1 and
                            ' the talent is multiple.
                            nom_complet += " x " & talent.rang
                        End If
                        Me.ListBox_talents.Items.Add(StrConv(nom_complet, VbStrConv.ProperCase))

                        ' cocher le ou les formations aux armes disponible(s)
                        If talent.nom.startswith("formation aux ") And Not talent.nom.equals("formation aux armes des légions") Then
                            ' The prefix test and the exclusion of one training name are
                            ' case-sensitive method calls, so a talent name differing only in case
                            ' is neither treated as a weapon training nor excluded.
                            Dim trouvé As Boolean = False
                            ' Weapon training boxes sit two levels down and are matched by a Tag
                            ' equal to the talent name. Exit For leaves only the inner loop, so
                            ' the other groups are still scanned and a second box with the same
                            ' Tag would also be checked. The message below appears when no Tag
                            ' matched.
                            For Each groupbox_conteneur As Object In Me.GroupBox_formation_armes.Controls
                                For Each controle As Object In groupbox_conteneur.controls
                                    ' récupération de la branche et du nom (dans le tag)
                                    If Not controle.tag Is Nothing Then
                                        If controle.tag.equals(talent.nom) Then
                                            controle.checked = True
                                            trouvé = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            Next
                            If trouvé = False Then
                                MsgBox("le checkbox associé à " + talent.nom + " n'a pas été trouvé !")
                            End If
                        End If

                        ' ajout d'un talent dans la liste des talents à bonus
                        If talent.multiple.Equals(True) Then
                            Me.ComboBox_talent_bonus.Items.Add(StrConv(talent.nom, VbStrConv.ProperCase))
                        End If
                    Else
                        ' This branch covers talents whose rank is zero or below.
                        Me.ComboBox_talent_bonus.Items.Add(StrConv(talent.nom, VbStrConv.ProperCase))
                    End If
                Next

                ' affichage des traits
                Me.ListBox_traits.Items.Clear()
                Me.ComboBox_trait_bonus.Items.Clear()
                Me.Bouton_valider_trait_bonus.Enabled = False

                ' Traits with a rank are listed, with the rank in parentheses from 2 up, so rank 3
                ' shows "Name (3)". Multiple traits with a rank and all traits without one are
                ' offered in the bonus combo.
                For Each trait As traits_personnage In perso_bc.traits
                    If trait.rang > 0 Then
                        ' ajout du trait
                        Dim nom_complet As String = trait.nom
                        ' récupération du nom du trait (avec le rang si rang multiple)
                        If trait.rang > 1 Then
                            nom_complet += " (" & trait.rang & ")"
                        End If
                        Me.ListBox_traits.Items.Add(majuscule(nom_complet, False))

                        ' ajout d'un trait dans la liste des traits à bonus
                        If trait.multiple.Equals(True) Then
                            Me.ComboBox_trait_bonus.Items.Add(StrConv(trait.nom, VbStrConv.ProperCase))
                        End If
                    Else
                        Me.ComboBox_trait_bonus.Items.Add(StrConv(trait.nom, VbStrConv.ProperCase))
                    End If
                Next

                ' The powers box is hidden unless perso_bc.pouvoirs holds at least one power. A
                ' Nothing collection is treated the same as an empty one.
                Me.GroupBox_pouvoirs.Visible = False
                Dim niveau_psy As Integer = 0

                Me.TreeView_pouvoirs.Nodes.Clear()
                If perso_bc.pouvoirs IsNot Nothing Then
                    If perso_bc.pouvoirs.Count > 0 Then
                        ' récupère le niveau du don niveau psy
                        Me.GroupBox_pouvoirs.Visible = True
                        ' The psychic level is the rank of the talent named "niveau psy", looked
                        ' up by name. It stays 0 when that talent is absent, and the box title
                        ' shows it.
                        Dim premier_rang_en_niveau_psy = Récupère_élément_par_param(perso_bc.talents, "niveau psy", "nom")
                        If Not premier_rang_en_niveau_psy Is Nothing Then
                            niveau_psy = premier_rang_en_niveau_psy.rang
                        End If

                        Me.GroupBox_pouvoirs.Text = "Pouvoirs (niveau psy " & niveau_psy & ")"

                        For Each pouvoir As pouvoirs_blackcrusade In perso_bc.pouvoirs
                            ' récupération de l'index de la discipline
                            Dim index As Integer = -1
                            ' Disciplines are root nodes matched by their proper-cased text, so
                            ' two discipline spellings that differ only in case share one node.
                            For counter As Integer = 0 To Me.TreeView_pouvoirs.Nodes.Count - 1
                                If Me.TreeView_pouvoirs.Nodes(counter).Text.Equals(StrConv(pouvoir.discipline, VbStrConv.ProperCase)) Then
                                    index = counter
                                    Exit For
                                End If
                            Next
                            If index.Equals(-1) Then    'la discipline du pouvoir ne figure pas encore, l'ajout
                                Me.TreeView_pouvoirs.Nodes.Add(StrConv(pouvoir.discipline, VbStrConv.ProperCase))
                                ' GetNodeCount(False) counts only root nodes, so right after
                                ' adding a discipline, count - 1 is that new node's index.
                                index = Me.TreeView_pouvoirs.GetNodeCount(False) - 1 ' et on recherche l'index
                            End If

                            ' ajout du pouvoir au nod
                            Me.TreeView_pouvoirs.Nodes(index).Nodes.Add(StrConv(pouvoir.nom, VbStrConv.ProperCase))

                            ' mini comptage pour pouvoir tester s'il est possible de dépenser des amés pour de nouvelles caracs
                            If pouvoir.discipline.Equals("khorne") Then
                                ' Each power of one of the four god disciplines adds 1 to that
                                ' god's counter and removes 1 from the universal one. With three
                                ' Khorne powers and no universal improvements, the universal label
                                ' shows -3.
                                amé_khorne_déjà_faites += 1
                                amé_universel_déjà_faites -= 1
                            ElseIf pouvoir.discipline.Equals("nurgle") Then
                                amé_nurgle_déjà_faites += 1
                                amé_universel_déjà_faites -= 1
                            ElseIf pouvoir.discipline.Equals("slaanesh") Then
                                amé_slaanesh_déjà_faites += 1
                                amé_universel_déjà_faites -= 1
                            ElseIf pouvoir.discipline.Equals("tzeentch") Then
                                amé_tzeentch_déjà_faites += 1
                                amé_universel_déjà_faites -= 1
                            End If
                        Next
                        Me.TreeView_pouvoirs.ExpandAll()
                    End If
                End If

                'marques du chaos
                Me.Label_nb_khorne.Text = amé_khorne_déjà_faites
                Me.Label_nb_nurgle.Text = amé_nurgle_déjà_faites
                Me.Label_nb_slaanesh.Text = amé_slaanesh_déjà_faites
                Me.Label_nb_tzeentch.Text = amé_tzeentch_déjà_faites
                Me.Label_universel.Text = amé_universel_déjà_faites
                ' Only the first god in the order Khorne, Nurgle, Slaanesh, Tzeentch whose counter
                ' reaches 20 is tested. That god earns the mark when it leads each other god by at
                ' least 5. Khorne 22 against Nurgle 15, Slaanesh 17 and Tzeentch 10 passes, since
                ' 22 ≥ 22. When no counter reaches 20, an existing mark is left untouched.
                If amé_khorne_déjà_faites >= 20 Then
                    If amé_khorne_déjà_faites >= amé_nurgle_déjà_faites + 5 And
                            amé_khorne_déjà_faites >= amé_slaanesh_déjà_faites + 5 And
                            amé_khorne_déjà_faites >= amé_tzeentch_déjà_faites + 5 Then
                        If perso_bc.effet_de_marque.Equals("-") Then
                            ' The mark is granted by building an effect from the text
                            ' "marque;<id>" with Analyse_effet and applying it with Ajout_effet.
                            ' Each god branch passes its own id.
                            Dim effet = Analyse_effet("marque;01-marque01", perso_bc)
                            Ajout_effet(effet, perso_bc)
                            ' The refresh calls itself right after granting the mark, and also after
                            ' every other grant or removal below. The nested call redraws
                            ' everything with the new state. When it returns, this outer call
                            ' carries on and redoes every later step a second time. The cycle ends
                            ' only because the nested pass finds effet_de_marque changed. If
                            ' Ajout_effet or Ote_effet left it as it was, this method would call
                            ' itself without end.
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    Else
                        ' When the leading god falls short of the 5-point margin, whatever mark is
                        ' stored is removed through Ote_effet, whichever god it belongs to.
                        If Not perso_bc.effet_de_marque.Equals("-") Then
                            Ote_effet(perso_bc.effet_de_marque, perso_bc)
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    End If
                ElseIf amé_nurgle_déjà_faites >= 20 Then
                    If amé_nurgle_déjà_faites >= amé_khorne_déjà_faites + 5 And
                            amé_nurgle_déjà_faites >= amé_slaanesh_déjà_faites + 5 And
                            amé_nurgle_déjà_faites >= amé_tzeentch_déjà_faites + 5 Then
                        If perso_bc.effet_de_marque.Equals("-") Then
                            Dim effet = Analyse_effet("marque;01-marque02", perso_bc)
                            Ajout_effet(effet, perso_bc)
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    Else
                        If Not perso_bc.effet_de_marque.Equals("-") Then
                            Ote_effet(perso_bc.effet_de_marque, perso_bc)
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    End If
                ElseIf amé_slaanesh_déjà_faites >= 20 Then
                    If amé_slaanesh_déjà_faites >= amé_khorne_déjà_faites + 5 And
                            amé_slaanesh_déjà_faites >= amé_nurgle_déjà_faites + 5 And
                            amé_slaanesh_déjà_faites >= amé_tzeentch_déjà_faites + 5 Then
                        If perso_bc.effet_de_marque.Equals("-") Then
                            Dim effet = Analyse_effet("marque;01-marque03", perso_bc)
                            Ajout_effet(effet, perso_bc)
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    Else
                        If Not perso_bc.effet_de_marque.Equals("-") Then
                            Ote_effet(perso_bc.effet_de_marque, perso_bc)
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    End If
                ElseIf amé_tzeentch_déjà_faites >= 20 Then
                    If amé_tzeentch_déjà_faites >= amé_khorne_déjà_faites + 5 And
                            amé_tzeentch_déjà_faites >= amé_nurgle_déjà_faites + 5 And
                            amé_tzeentch_déjà_faites >= amé_slaanesh_déjà_faites + 5 Then
                        If perso_bc.effet_de_marque.Equals("-") Then
                            Dim effet = Analyse_effet("marque;01-marque04", perso_bc)
                            Ajout_effet(effet, perso_bc)
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    Else
                        If Not perso_bc.effet_de_marque.Equals("-") Then
                            Ote_effet(perso_bc.effet_de_marque, perso_bc)
                            Me.Traitement_de_réaffichage_et_de_recalcul()
                        End If
                    End If
                End If
                ' The mark checkbox is rebuilt from effet_de_marque every time, and its caption
                ' gains the mark's allegiance when a mark is present.
                Me.CheckBox_marque_chaos.Checked = False
                Me.CheckBox_marque_chaos.Text = "Marque du Chaos"
                If Not perso_bc.effet_de_marque.Equals("-") Then
                    Me.CheckBox_marque_chaos.Checked = True
                    Me.CheckBox_marque_chaos.Text += " " & majuscule(perso_bc.allégeance_marque, False)
                End If

                ' Affichage des armes et armures
                ' Réinitialisation des variables de calcul de poids
                Dim poids_puissance As Double = 0

                ' Affichage des armes
                ' supprime toutes les lignes une à une
                While Me.DataGridView_armes.RowCount > 0
                    ' Rows are removed one at a time from the top until none remain, and then one
                    ' row is added per weapon. The grid row order therefore follows
                    ' perso_bc.armes.
                    Me.DataGridView_armes.Rows.RemoveAt(0)
                End While
                For Each arme As armes_blackcrusade In perso_bc.armes
                    ' Traitement des accessoires déjà ajoutés
                    Dim mult_poids_accessoires As Double = 1
                    Dim mult_portee_accessoires As Double = 1
                    Dim mod_penetration_accessoires As Integer = 0
                    ' Accessories are stored as names separated by "/" and looked up by name. An
                    ' effect "kind;value" adds to penetration, or multiplies weight or range, so
                    ' two range accessories of 1.5 and 2 multiply range by 3. An effect of "-"
                    ' does nothing.
                    If Not arme.accessoires.Equals("") Then
                        Dim mesaccessoires As String() = Split(arme.accessoires, "/")
                        For counter As Integer = 0 To mesaccessoires.Count - 1
                            Dim accessoire_en_cours As Object = Récupère_élément_par_param(W40KCG.liste_accessoires_armes_v3, mesaccessoires(counter), "nom")
                            If Not accessoire_en_cours Is Nothing Then
                                If Not accessoire_en_cours.effet.Equals("-") Then
                                    Dim accessoire_effet As String() = Split(accessoire_en_cours.effet, ";")
                                    ' Effects of kind "note" are only informative. Any other
                                    ' unknown kind produces a message on each refresh, and an
                                    ' accessory name not in the list also produces one.
                                    Select Case accessoire_effet(0)
                                        Case "bonus pénétration"
                                            mod_penetration_accessoires += CInt(accessoire_effet(1))
                                        Case "poids"
                                            mult_poids_accessoires *= CDbl(accessoire_effet(1))
                                        Case "portée"
                                            mult_portee_accessoires *= CDbl(accessoire_effet(1))
                                        Case "note"
                                            ' on ne fait rien, c'est juste pour l'info du joueur (ayant choisi l'option)
                                        Case Else
                                            MsgBox("Autre effet de l'accessoire " & accessoire_effet(0))
                                    End Select
                                End If
                            Else
                                MsgBox(String.Format("Impossible de trouver l'accessoire {0} dans la liste des accessoires", mesaccessoires(counter)))
                            End If
                        Next
                    End If

                    ' Ajout de l'arme à la liste générale d'affichage des armes
                    Me.DataGridView_armes.Rows.Add()
                    Dim index As Integer = Me.DataGridView_armes.RowCount - 1
                    Me.DataGridView_armes.Rows(index).Cells("nom_arme").Value = majuscule(arme.nom, False)
                    Me.DataGridView_armes.Rows(index).Cells("genre_arme").Value = majuscule(arme.genre, False)
                    Me.DataGridView_armes.Rows(index).Cells("type_arme").Value = majuscule(arme.type, False)
                    Me.DataGridView_armes.Rows(index).Cells("groupe_arme").Value = majuscule(arme.groupe, False)

                    ' récupération de la portee qui sera ensuite affichée
                    If arme.portée.StartsWith("bfx") Then
                        Dim portee As Integer = perso_bc.bonus_f * (1 + CInt(arme.bonus_bf)) * CInt(Replace(arme.portée, "bfx", ""))
                        Me.DataGridView_armes.Rows(index).Cells("portée_arme").Value = CStr(portee * mult_portee_accessoires) + " m"
                    ElseIf arme.portée.Equals("-") Then
                        Me.DataGridView_armes.Rows(index).Cells("portée_arme").Value = arme.portée
                    Else
                        Me.DataGridView_armes.Rows(index).Cells("portée_arme").Value = CStr(CDbl(arme.portée) * mult_portee_accessoires) + " m"
                    End If
                    Me.DataGridView_armes.Rows(index).Cells("modes_arme").Value = majuscule(arme.modes, False)

                    ' calcul des dégâts
                    Dim degats As Integer = 0
                    ' For melee weapons, bonus_bf "-1" uses only bonus_dégâts_cc, "x2" doubles
                    ' bonus_f, and any other value adds bonus_f once. With bonus_f 4 and
                    ' bonus_dégâts_cc 1, "x2" gives 9 and the default gives 5.
                    If arme.genre.Equals("corps à corps") Then
                        If arme.bonus_bf.Equals("-1") Then
                            degats = perso_bc.bonus_dégâts_cc
                        Else
                            If arme.bonus_bf.Equals("x2") Then
                                degats = perso_bc.bonus_f * 2 + perso_bc.bonus_dégâts_cc
                            Else
                                degats = perso_bc.bonus_f + perso_bc.bonus_dégâts_cc
                            End If
                        End If

                        Dim talent_fighting_finesse As talents_personnage_blackcrusade = Récupère_élément_par_param(perso_bc.talents, "01-talent35", "id")
                        If Not talent_fighting_finesse Is Nothing Then
                            If talent_fighting_finesse.rang > 0 Then
                                ' Half the tens digit of total_cc is a Double added to an Integer,
                                ' so the sum is rounded half to even. With total_cc 50 the bonus
                                ' is 2.5: damage 4 becomes 6, damage 5 becomes 8. The same happens
                                ' for total_ct below.
                                degats += Math.Floor(perso_bc.total_cc / 10) / 2
                            End If
                        End If

                        ' cas des armes à accessoires bonus
                        If arme.accessoires.Contains("champ tempête") Then
                            ' Contains is a case-sensitive substring test over the whole accessory
                            ' string. Any accessory whose name includes that text adds the 2
                            ' points, and the list lookup above plays no part.
                            degats += 2
                        End If
                    Else
                        ' Ranged weapons start from bonus_dégâts_ct alone. Strength never enters
                        ' their damage.
                        degats = perso_bc.bonus_dégâts_ct

                        Dim talent_sprint As talents_personnage_blackcrusade = Récupère_élément_par_param(perso_bc.talents, "01-talent210", "id")
                        If Not talent_sprint Is Nothing Then
                            If talent_sprint.rang > 0 Then
                                degats += Math.Floor(perso_bc.total_ct / 10) / 2
                            End If
                        End If

                        ' cas des armes à accessoires malus
                        If arme.accessoires.Contains("compacte") Then
                            degats -= 1
                        End If
                    End If
                    ' The computed bonus is passed with the weapon's own damage text to
                    ' Texte_dégâts, which produces the cell text.
                    Me.DataGridView_armes.Rows(index).Cells("dégâts_arme").Value = Texte_dégâts(arme.dégâts, degats)
                    Me.DataGridView_armes.Rows(index).Cells("type_dégâts_arme").Value = majuscule(arme.type_dégâts, False)

                    ' calcul de la pénétration
                    Dim penetration As Double = CDbl(arme.pénétration) + mod_penetration_accessoires
                    ' Penetration is the weapon's value read as a Double, plus the accessory
                    ' bonuses summed above.
                    Me.DataGridView_armes.Rows(index).Cells("pénétration_arme").Value = penetration

                    ' calcul de l'autonomie
                    If Not arme.autonomie.Equals("-") Then
                        ' Ammunition is scaled by 1.25 for an improved magazine and by 0.5 for a
                        ' compact weapon, then rounded down. 30 shots with both give 30 × 0.625 =
                        ' 18.75, shown as 18.
                        Dim autonomie As Double = 1
                        If arme.accessoires.Contains("chargeur amélioré") Then
                            autonomie *= 1.25
                        End If
                        If arme.accessoires.Contains("compacte") Then
                            autonomie *= 0.5
                        End If
                        Me.DataGridView_armes.Rows(index).Cells("autonomie_arme").Value = Math.Floor(CDbl(arme.autonomie) * autonomie)
                    End If

                    ' calcul du rechargement
                    Dim rechargement As String = arme.rechargement
                    ' With a rank in talent 01-talent187, numeric reload times are halved, so "3"
                    ' becomes "1.5 AC" with the current culture's decimal separator, and "1/2"
                    ' becomes "-". Any other text triggers a message and is shown without " AC".
                    ' Without the talent, " AC" is simply appended, and "-" is always kept.
                    If Not arme.rechargement.Equals("-") Then
                        Dim talent_chargement_rapide As Object = Récupère_élément_par_param(perso_bc.talents, "01-talent187", "id")
                        If Not talent_chargement_rapide Is Nothing Then
                            If talent_chargement_rapide.rang > 0 Then
                                If IsNumeric(arme.rechargement) Then
                                    rechargement = CDbl(arme.rechargement) / 2 & " AC"
                                Else
                                    If arme.rechargement.Equals("1/2") Then
                                        rechargement = "-"
                                    Else
                                        MsgBox("Calcul de vitesse de rechargement de l'arme " + arme.nom + ", cas manquant : " + arme.rechargement)
                                    End If
                                End If
                            Else
                                rechargement = rechargement & " AC"
                            End If
                        Else
                            rechargement = rechargement & " AC"
                        End If
                    End If
                    Me.DataGridView_armes.Rows(index).Cells("rechargement_arme").Value = rechargement

                    ' Récup des infos sur la qualité, les accessoires et les défauts
                    Me.DataGridView_armes.Rows(index).Cells("qualité_arme").Value = StrConv(arme.qualité, VbStrConv.ProperCase)
                    ' Accessories, defects and attributes are stored "/"-separated and shown as
                    ' comma-separated lists.
                    Me.DataGridView_armes.Rows(index).Cells("accessoires_arme").Value = majuscule(Replace(arme.accessoires, "/", ", "), False)
                    Me.DataGridView_armes.Rows(index).Cells("defaut_arme").Value = majuscule(Replace(arme.défaut, "/", ", "), False)
                    Me.DataGridView_armes.Rows(index).Cells("attributs_arme").Value = majuscule(Replace(arme.attributs, "/", ", "), False)

                    ' ajout des index et id utile pour la gestion quand l'utilisateur clique sur un bouton éditer
                    Me.DataGridView_armes.Rows(index).Cells("index_arme").Value = arme.index
                    Me.DataGridView_armes.Rows(index).Cells("id_arme").Value = arme.id

                    ' ajout de la description personnelle 
                    Me.DataGridView_armes.Rows(index).Cells("description_arme").Value = majuscule(arme.description_perso, False)

                    ' Weapon weight counts toward the carried total with the accessory weight
                    ' multiplier applied.
                    poids_puissance += CDbl(arme.poids) * mult_poids_accessoires
                Next

                ' Affichage des armures
                ' supprime toutes les lignes une à une
                While Me.DataGridView_armures.RowCount > 0
                    Me.DataGridView_armures.Rows.RemoveAt(0)
                End While
                ' calcul des pa généraux
                Dim armure_g_tête As Integer = 0
                ' Each location keeps two numbers: the highest plain armour value among worn
                ' pieces (g) and the sum of additive "+N" pieces (d). The label shows g + d +
                ' natural armour, followed by the quality mark of the piece that gave g.
                Dim armure_d_tête As Integer = 0
                Dim qualité_armure_tete As String = ""
                Dim armure_g_bras As Integer = 0
                Dim armure_d_bras As Integer = 0
                Dim qualité_armure_bras As String = ""
                Dim armure_g_corps As Integer = 0
                Dim armure_d_corps As Integer = 0
                Dim qualité_armure_corps As String = ""
                Dim armure_g_jambes As Integer = 0
                Dim armure_d_jambes As Integer = 0
                Dim qualité_armure_jambes As String = ""
                ' on ne laisse que les totaux dans l'affichage (le détail se trouve sur l'onglet équipement)
                Me.Label_nom_armure_tete.Text = ""
                ' Each name label ends showing the worn piece with the highest plain value for
                ' that location. It stays blank when no such piece exists.
                Me.Label_nom_armure_bras_droit.Text = ""
                Me.Label_nom_armure_bras_gauche.Text = ""
                Me.Label_nom_armure_corps.Text = ""
                Me.Label_nom_armure_jambe_droite.Text = ""
                Me.Label_nom_armure_jambe_gauche.Text = ""
                For Each armure As armures_blackcrusade In perso_bc.armures
                    ' Ajout de l'armure à la liste générale d'affichage des armures
                    Me.DataGridView_armures.Rows.Add()
                    Dim index As Integer = Me.DataGridView_armures.RowCount - 1
                    Me.DataGridView_armures.Rows(index).Cells("nom_armure").Value = majuscule(armure.nom, False)
                    Me.DataGridView_armures.Rows(index).Cells("pa_tête").Value = armure.pa_tête
                    Me.DataGridView_armures.Rows(index).Cells("pa_bras").Value = armure.pa_bras
                    Me.DataGridView_armures.Rows(index).Cells("pa_corps").Value = armure.pa_corps
                    Me.DataGridView_armures.Rows(index).Cells("pa_jambes").Value = armure.pa_jambes

                    ' Récup des infos sur la qualité, les améliorations
                    Me.DataGridView_armures.Rows(index).Cells("qualité_armure").Value = StrConv(armure.qualité, VbStrConv.ProperCase)

                    ' ajout des index et id utile pour la gestion quand l'utilisateur clique sur un bouton éditer
                    Me.DataGridView_armures.Rows(index).Cells("id_armure").Value = armure.id
                    Me.DataGridView_armures.Rows(index).Cells("index_armure").Value = armure.index

                    ' ajout de la description personnelle 
                    Me.DataGridView_armures.Rows(index).Cells("description_armure").Value = majuscule(armure.description_perso, False)

                    ' Improvements, auxiliary systems and customisations are "/"-separated ids
                    ' resolved against their reference lists. Ids not found are skipped, and found
                    ' names are joined with ", ", with the separator added only once the cell
                    ' already holds text.
                    Dim mes_améliorations() As String = Split(armure.id_améliorations, "/")
                    For i As Integer = 0 To mes_améliorations.Count - 1
                        Dim element As Object = Récupère_élément_par_param(W40KCG.liste_améliorations_armure_blackcrusade, mes_améliorations(i), "id")
                        If Not element Is Nothing Then
                            If Not Me.DataGridView_armures.Rows(index).Cells("améliorations_armure").Value Is Nothing Then
                                Me.DataGridView_armures.Rows(index).Cells("améliorations_armure").Value &= ", "
                            End If
                            Me.DataGridView_armures.Rows(index).Cells("améliorations_armure").Value &= majuscule(element.nom, False)
                        End If
                    Next
                    Dim mes_sys_aux() As String = Split(armure.id_systèmes_aux, "/")
                    For i As Integer = 0 To mes_sys_aux.Count - 1
                        Dim element As Object = Récupère_élément_par_param(W40KCG.liste_systèmes_auxiliaires_armure_blackcrusade, mes_sys_aux(i), "id")
                        If Not element Is Nothing Then
                            If Not Me.DataGridView_armures.Rows(index).Cells("sys_aux_armure").Value Is Nothing Then
                                Me.DataGridView_armures.Rows(index).Cells("sys_aux_armure").Value &= ", "
                            End If
                            Me.DataGridView_armures.Rows(index).Cells("sys_aux_armure").Value &= majuscule(element.nom, False)
                        End If
                    Next
                    Dim mes_perso() As String = Split(armure.id_personnalisations, "/")
                    For i As Integer = 0 To mes_perso.Count - 1
                        Dim element As Object = Récupère_élément_par_param(W40KCG.liste_personnalisations_armures_blackcrusade, mes_perso(i), "id")
                        If Not element Is Nothing Then
                            If Not Me.DataGridView_armures.Rows(index).Cells("person_armure").Value Is Nothing Then
                                Me.DataGridView_armures.Rows(index).Cells("person_armure").Value &= ", "
                            End If
                            Me.DataGridView_armures.Rows(index).Cells("person_armure").Value &= majuscule(element.nom, False)
                        End If
                    Next
                    ' on ne garde que les PA totaux sur ce sélecteur
                    ' on vérifie si l'armure est portée ou pas
                    If armure.armure_portée.Equals(True) Then
                        ' The worn flag is written as 1 or 0, and only worn pieces count toward
                        ' the armour points below.
                        Me.DataGridView_armures.Rows(index).Cells("armure_portée").Value = 1

                        ' A value starting with "+" is additive and summed. Any other value
                        ' competes for the highest. The strict > keeps the first piece on a tie.
                        ' Worn body pieces "4", "6" and "+2" with natural armour 1 give 6 + 2 + 1
                        ' = 9.
                        If Not armure.pa_tête.StartsWith("+") Then
                            If CInt(armure.pa_tête) > armure_g_tête Then
                                Me.Label_nom_armure_tete.Text = majuscule(armure.nom, False)
                                armure_g_tête = CInt(armure.pa_tête)

                                ' gestion de la qualité de l'armure :
                                If armure.qualité.Equals("bonne") Or armure.qualité.Equals("exceptionnelle") Then
                                    qualité_armure_tete = " *"
                                ElseIf armure.qualité.Equals("médiocre") Then
                                    qualité_armure_tete = " -"
                                Else
                                    qualité_armure_tete = ""
                                End If
                            End If
                        Else
                            armure_d_tête += CInt(armure.pa_tête)
                        End If

                        If Not armure.pa_bras.StartsWith("+") Then
                            If CInt(armure.pa_bras) > armure_g_bras Then
                                Me.Label_nom_armure_bras_droit.Text = majuscule(armure.nom, False)
                                Me.Label_nom_armure_bras_gauche.Text = majuscule(armure.nom, False)
                                armure_g_bras = CInt(armure.pa_bras)

                                ' gestion de la qualité de l'armure :
                                If armure.qualité.Equals("bonne") Or armure.qualité.Equals("exceptionnelle") Then
                                    qualité_armure_bras = " *"
                                ElseIf armure.qualité.Equals("médiocre") Then
                                    qualité_armure_bras = " -"
                                Else
                                    qualité_armure_bras = ""
                                End If
                            End If
                        Else
                            armure_d_bras += CInt(armure.pa_bras)
                        End If

                        If Not armure.pa_corps.StartsWith("+") Then
                            If CInt(armure.pa_corps) > armure_g_corps Then
                                Me.Label_nom_armure_corps.Text = majuscule(armure.nom, False)
                                armure_g_corps = CInt(armure.pa_corps)

                                ' gestion de la qualité de l'armure :
                                If armure.qualité.Equals("bonne") Or armure.qualité.Equals("exceptionnelle") Then
                                    qualité_armure_corps = " *"
                                ElseIf armure.qualité.Equals("médiocre") Then
                                    qualité_armure_corps = " -"
                                Else
                                    qualité_armure_corps = ""
                                End If
                            End If
                        Else
                            armure_d_corps += CInt(armure.pa_corps)
                        End If

                        If Not armure.pa_jambes.StartsWith("+") Then
                            If CInt(armure.pa_jambes) > armure_g_jambes Then
                                Me.Label_nom_armure_jambe_droite.Text = majuscule(armure.nom, False)
                                Me.Label_nom_armure_jambe_gauche.Text = majuscule(armure.nom, False)
                                armure_g_jambes = CInt(armure.pa_jambes)

                                ' gestion de la qualité de l'armure :
                                If armure.qualité.Equals("bonne") Or armure.qualité.Equals("exceptionnelle") Then
                                    qualité_armure_jambes = " *"
                                ElseIf armure.qualité.Equals("médiocre") Then
                                    qualité_armure_jambes = " -"
                                Else
                                    qualité_armure_jambes = ""
                                End If
                            End If
                        Else
                            armure_d_jambes += CInt(armure.pa_jambes)
                        End If

                    Else
                        Me.DataGridView_armures.Rows(index).Cells("armure_portée").Value = 0
                    End If
                    ' Every armour's weight counts, worn or not.
                    poids_puissance += CDbl(armure.poids)
                Next
                ' The numeric + binds tighter than &, so the sum is computed first and the quality
                ' mark appended after. 6 + 2 + 1 with a good-quality piece shows "9 *". Both arms
                ' show one shared value, as do both legs.
                Me.Label_pa_tête.Text = armure_g_tête + armure_d_tête + perso_bc.armure_naturelle_tête & qualité_armure_tete
                Me.Label_pa_bras_droit.Text = armure_g_bras + armure_d_bras + perso_bc.armure_naturelle_bras & qualité_armure_bras
                Me.Label_pa_bras_gauche.Text = armure_g_bras + armure_d_bras + perso_bc.armure_naturelle_bras & qualité_armure_bras
                Me.Label_pa_corps.Text = armure_g_corps + armure_d_corps + perso_bc.armure_naturelle_corps & qualité_armure_corps
                Me.Label_pa_jambe_droite.Text = armure_g_jambes + armure_d_jambes + perso_bc.armure_naturelle_jambes & qualité_armure_jambes
                Me.Label_pa_jambe_gauche.Text = armure_g_jambes + armure_d_jambes + perso_bc.armure_naturelle_jambes & qualité_armure_jambes

                ' Affichage des équipements
                Me.ListBox_équipements.Items.Clear()
                For counter As Integer = 0 To perso_bc.équipements.Count - 1
                    Me.ListBox_équipements.Items.Add(majuscule(perso_bc.équipements(counter), False))

                    ' Equipment names are looked up in liste_équipements_deathwatch to add their
                    ' weight. A name absent from that list is still shown but adds nothing to the
                    ' carried weight.
                    Dim équipement_en_question As équipement_deathwatch = Récupère_élément_par_param(W40KCG.liste_équipements_deathwatch, perso_bc.équipements(counter), "nom")
                    If Not équipement_en_question Is Nothing Then
                        poids_puissance += équipement_en_question.poids
                    End If
                Next

                ' affichage du poids transporté global
                Me.Label_poids_transporté.Text = poids_puissance

                ' Affichage des implants cybernétiques
                Me.ListBox_cyber.Items.Clear()
                ' Implants are plain strings shown as stored. Cybernetics are shown with their
                ' quality as " de bonne qualité" for "bonne" and " de qualité <value>" for
                ' anything else.
                For Each implant As String In perso_bc.implants
                    Me.ListBox_cyber.Items.Add(majuscule(implant, False))
                Next
                For Each cyber As cyber_personnage_blackcrusade In perso_bc.cybernétiques
                    Dim nom_cyber As String = cyber.nom
                    If cyber.qualité.Equals("bonne") Then
                        nom_cyber &= " de bonne qualité"
                    Else
                        nom_cyber &= " de qualité " & cyber.qualité
                    End If
                    Me.ListBox_cyber.Items.Add(majuscule(nom_cyber, False))
                Next

                ' activation de la possibilité de supprimer le cybernétique sélectionné
                If Me.ListBox_cyber.Items.Count > 0 Then
                    Me.bouton_supprimer_cyber.Enabled = True
                Else
                    Me.bouton_supprimer_cyber.Enabled = False
                End If

                ' Affichage des laquais
                Me.ComboBox_laquais.DataSource = Nothing
                ' The binding is removed before Items.Clear because WinForms refuses to clear the
                ' items of a bound combo.
                Me.ComboBox_laquais.Items.Clear()
                Dim valeur As New ArrayList
                For Each laquais As laquais_blackcrusade In perso_bc.laquais
                    valeur.Add(New liste_associative_clef_valeur(StrConv(laquais.nom, VbStrConv.ProperCase), laquais.id))
                Next
                Me.ComboBox_laquais.DataSource = valeur
                Me.ComboBox_laquais.DisplayMember = "texte"
                If valeur.Count > 0 Then
                    Me.ComboBox_laquais.ValueMember = "id"
                End If
                Me.ComboBox_laquais.SelectedItem = Nothing
                Me.Label_nom_laquais.Text = Nothing
                Me.bouton_modifier_nom_laquais.Enabled = False
                ' The henchman combo is usable only when it has entries, and the rename button
                ' starts disabled with no henchman selected.
                If Me.ComboBox_laquais.Items.Count > 0 Then
                    Me.ComboBox_laquais.Enabled = True
                Else
                    Me.ComboBox_laquais.Enabled = False
                End If

                ' Affichage des folies
                Me.Label_score_folie.Text = perso_bc.points_folie
                Me.ListBox_troubles.Items.Clear()
                ' Disorders are stored as ids and resolved against liste_troubles_blackcrusade.
                ' Ids with no match are left out of the list without a message.
                For counter As Integer = 0 To perso_bc.id_troubles.Count - 1
                    Dim element As base_avec_effet_et_seuils_et_allegeance = Récupère_élément_par_param(W40KCG.liste_troubles_blackcrusade, perso_bc.id_troubles(counter), "id")
                    If Not element Is Nothing Then
                        Me.ListBox_troubles.Items.Add(majuscule(element.nom, False))
                    End If
                Next

                ' Affichage de la corruption
                Dim ancien_score_corruption As Integer = CInt(Me.Label_score_corruption.Text)   ' utilisé par la suite pour la vérification de changement d'allégeance
                ' The previous corruption score is read back from the label before being
                ' overwritten, so the label acts as the only memory between refreshes and must
                ' already hold a number on the first pass. When the mark code calls this method
                ' again, the nested pass updates the label first, so the outer pass sees no rise
                ' and Verif_allégeance runs once.
                Me.Label_score_corruption.Text = perso_bc.points_corruption

                ' Activation de la possibilité de supprimer la corruption
                If perso_bc.points_corruption > 0 Then
                    Me.bouton_supprimer_corruption.Enabled = True
                Else
                    Me.bouton_supprimer_corruption.Enabled = False
                End If

                ' Vérif si allégeance pour récupérer les bénédictions si le joueur a changé d'allégeance (test juste si l'on a la même dizaine de corruption ou pas (la corruption ne peut pas revenir en arrière))
                If Math.Floor(perso_bc.points_corruption / 10) > Math.Floor(ancien_score_corruption / 10) Then
                    ' Only a rise into a higher tens block triggers the allegiance check. Going
                    ' from 19 to 21 moves from 1 to 2 and runs it, while 21 to 29 stays at 2 and
                    ' does not.
                    Verif_allégeance()
                End If

                ' Affichage des récompenses dieux
                Me.ListBox_récompenses_dieux.Items.Clear()
                ' Rewards and gifts are listed by name in stored order. Both lists are cleared
                ' first, so removed entries vanish on the next refresh.
                For Each récompense_dieux As base_avec_effet_et_seuils_et_allegeance In perso_bc.récompenses_dieux
                    Me.ListBox_récompenses_dieux.Items.Add(majuscule(récompense_dieux.nom, False))
                Next

                ' Affichage des dons dieux
                Me.ListBox_dons_dieux.Items.Clear()
                For Each don_du_Chaos As base_avec_effet In perso_bc.dons_dieux
                    Me.ListBox_dons_dieux.Items.Add(majuscule(don_du_Chaos.nom, False))
                Next
            End If
        Catch ex As Exception
            ' The message shows only the exception text, not where in the refresh it occurred.
            MsgBox("Problème dans l'affichage du personnage : " & vbNewLine & ex.Message)
        End Try
    End Sub

End Class
