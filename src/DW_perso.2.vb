' Refreshes the whole DW_perso character sheet from the perso_dw object. It recomputes
' characteristic bonuses, movement and cohesion, copies stored values into text boxes and labels,
' rebuilds the lists, grids and dynamically created check boxes, and sets which buttons and
' selectors are enabled. Catalogues such as chapters, honours, advanced specialities, weapon
' accessories and experience thresholds come from lists held by My.Forms.W40KCG, looked up through
' fonctions_v3.Récupère_élément_par_param. Later sections reuse values computed earlier in the
' same pass, such as the multiplied bonuses and the psychic level. Option Compare Text makes the =
' operator and Select Case string tests case-insensitive, while .Equals, StartsWith and Contains
' stay case-sensitive.
Option Compare Text
Imports System.Math


Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml
Imports System.Windows

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form
#Region "Fonctions"

    ''' <summary>
    ''' Runs every refresh step in a fixed order inside one Try block, so the first exception stops
    ''' all later sections and leaves the form partly updated, with the message shown by the Catch.
    ''' </summary>
    Private Sub Traitement_de_réaffichage_et_de_recalcul()
        Try
            ' Nothing is drawn while the form's controls are not yet created; only
            ' Verif_spécialités_avancées, placed after this block, still runs in that case.
            If Me.Created = True Then
                'Actualisation des actions annulables
                If perso_dw.liste_des_actions_annulables.Count > 0 Then
                    ToolStripButton_annuler.Enabled = True
                    ToolStripButton_annuler.Text = "Annuler " + perso_dw.liste_des_actions_annulables.Keys.ElementAtOrDefault(perso_dw.liste_des_actions_annulables.Count - 1)
                Else
                    ToolStripButton_annuler.Enabled = False
                    ToolStripButton_annuler.Text = "Annuler"
                End If
                'Réaffichage des paramètres
                TextBox_nom.text = StrConv(perso_dw.nom, VbStrConv.ProperCase)
                TextBox_age.text = perso_dw.age
                ' Descriptive fields are shown proper-cased, each word capitalised, so 'brun
                ' foncé' appears as 'Brun Foncé'; age, height score and weight are shown as
                ' stored.
                TextBox_cheveux.text = StrConv(perso_dw.cheveux, VbStrConv.ProperCase)
                TextBox_yeux.text = StrConv(perso_dw.yeux, VbStrConv.ProperCase)
                TextBox_peau.text = StrConv(perso_dw.peau, VbStrConv.ProperCase)
                TextBox_score_taille.text = perso_dw.score_taille
                TextBox_poids.text = perso_dw.poids

                'Initialisation des variables
                fonctions_v3.Recalcul_caracs(perso_dw)

                ' Recalcul_caracs runs just before this, so the total_* and bonus_*_non_mult
                ' fields read here reflect the current state. Each *_mult value is the floored
                ' tens of the non-multiplied bonus: 10 gives 1, 25 gives 2 and -5 gives -1 because
                ' Math.Floor rounds down, not toward zero. These values are reused later for melee
                ' weapon damage.
                Dim bonus_f_mult As Integer = 0
                If Not perso_dw.bonus_f_non_mult.Equals(0) Then bonus_f_mult = Math.Floor(perso_dw.bonus_f_non_mult / 10)
                Dim bonus_e_mult As Integer = 0
                If Not perso_dw.bonus_e_non_mult.Equals(0) Then bonus_e_mult = Math.Floor(perso_dw.bonus_e_non_mult / 10)
                Dim bonus_ag_mult As Integer = 0
                If Not perso_dw.bonus_ag_non_mult.Equals(0) Then bonus_ag_mult = Math.Floor(perso_dw.bonus_ag_non_mult / 10)
                Dim bonus_int_mult As Integer = 0
                If Not perso_dw.bonus_int_non_mult.Equals(0) Then bonus_int_mult = Math.Floor(perso_dw.bonus_int_non_mult / 10)
                Dim bonus_per_mult As Integer = 0
                If Not perso_dw.bonus_per_non_mult.Equals(0) Then bonus_per_mult = Math.Floor(perso_dw.bonus_per_non_mult / 10)
                Dim bonus_fm_mult As Integer = 0
                If Not perso_dw.bonus_fm_non_mult.Equals(0) Then bonus_fm_mult = Math.Floor(perso_dw.bonus_fm_non_mult / 10)
                Dim bonus_soc_mult As Integer = 0
                If Not perso_dw.bonus_soc_non_mult.Equals(0) Then bonus_soc_mult = Math.Floor(perso_dw.bonus_soc_non_mult / 10)

                ' Each characteristic bonus splits the total into a multiplied part and a
                ' non-multiplied part: the tens of (total minus non-multiplied bonus) times the
                ' multiplier, plus the tens of the non-multiplied bonus. Example: total_f 47,
                ' bonus_f_non_mult 10 and multipl_f 2 give floor(37/10) = 3, times 2 is 6, plus
                ' floor(10/10) = 1, so bonus_f is 7. Math.Floor returns a Double that is narrowed
                ' into the stored fields.
                perso_dw.bonus_f = Math.Floor((perso_dw.total_f - perso_dw.bonus_f_non_mult) / 10) * perso_dw.multipl_f + bonus_f_mult
                perso_dw.bonus_e = Math.Floor((perso_dw.total_e - perso_dw.bonus_e_non_mult) / 10) * perso_dw.multipl_e + bonus_e_mult
                perso_dw.bonus_ag = Math.Floor((perso_dw.total_ag - perso_dw.bonus_ag_non_mult) / 10) * perso_dw.multipl_ag + bonus_ag_mult
                perso_dw.bonus_int = Math.Floor((perso_dw.total_int - perso_dw.bonus_int_non_mult) / 10) * perso_dw.multipl_int + bonus_int_mult
                perso_dw.bonus_per = Math.Floor((perso_dw.total_per - perso_dw.bonus_per_non_mult) / 10) * perso_dw.multipl_per + bonus_per_mult
                perso_dw.bonus_fm = Math.Floor((perso_dw.total_fm - perso_dw.bonus_fm_non_mult) / 10) * perso_dw.multipl_fm + bonus_fm_mult
                perso_dw.bonus_soc = Math.Floor((perso_dw.total_soc - perso_dw.bonus_soc_non_mult) / 10) * perso_dw.multipl_soc + bonus_soc_mult

                ' The handler is detached around each programmatic assignment so that filling the
                ' roll boxes does not raise Jet_carac_TextChanged; only edits made by the user
                ' reach it. The same remove, set and add sequence is repeated for all nine
                ' characteristics.
                RemoveHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged
                texte_cc.text = perso_dw.jet_cc
                AddHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged
                texte_ct.text = perso_dw.jet_ct
                AddHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged
                texte_f.text = perso_dw.jet_f
                AddHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged
                texte_e.text = perso_dw.jet_e
                AddHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged
                texte_ag.text = perso_dw.jet_ag
                AddHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged
                texte_int.text = perso_dw.jet_int
                AddHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged
                texte_per.text = perso_dw.jet_per
                AddHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged
                texte_fm.text = perso_dw.jet_fm
                AddHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged
                texte_soc.text = perso_dw.jet_soc
                AddHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged

                ' The base, modifier, total and non-multiplied labels mirror perso_dw. The bonus
                ' labels show the values computed just above, not values stored before this call.
                label_base_cc.text = perso_dw.base_cc
                label_base_ct.text = perso_dw.base_ct
                label_base_f.text = perso_dw.base_f
                label_base_e.text = perso_dw.base_e
                label_base_ag.text = perso_dw.base_ag
                label_base_int.text = perso_dw.base_int
                label_base_per.text = perso_dw.base_per
                label_base_fm.text = perso_dw.base_fm
                label_base_soc.text = perso_dw.base_soc
                label_modif_cc.Text = perso_dw.modif_cc
                label_modif_ct.Text = perso_dw.modif_ct
                label_modif_f.Text = perso_dw.modif_f
                label_modif_e.Text = perso_dw.modif_e
                label_modif_ag.Text = perso_dw.modif_ag
                label_modif_int.Text = perso_dw.modif_int
                label_modif_per.Text = perso_dw.modif_per
                label_modif_fm.Text = perso_dw.modif_fm
                label_modif_soc.Text = perso_dw.modif_soc
                label_total_cc.text = perso_dw.total_cc
                label_total_ct.text = perso_dw.total_ct
                label_total_f.text = perso_dw.total_f
                label_total_e.text = perso_dw.total_e
                label_total_ag.text = perso_dw.total_ag
                label_total_int.text = perso_dw.total_int
                label_total_per.text = perso_dw.total_per
                label_total_fm.text = perso_dw.total_fm
                label_total_soc.text = perso_dw.total_soc
                label_bonus_f.text = perso_dw.bonus_f
                label_bonus_e.text = perso_dw.bonus_e
                label_bonus_ag.text = perso_dw.bonus_ag
                label_bonus_int.text = perso_dw.bonus_int
                label_bonus_per.text = perso_dw.bonus_per
                label_bonus_fm.text = perso_dw.bonus_fm
                label_bonus_soc.text = perso_dw.bonus_soc
                label_bonus_non_mult_f.text = perso_dw.bonus_f_non_mult
                label_bonus_non_mult_e.text = perso_dw.bonus_e_non_mult
                label_bonus_non_mult_ag.text = perso_dw.bonus_ag_non_mult
                label_bonus_non_mult_int.text = perso_dw.bonus_int_non_mult
                label_bonus_non_mult_per.text = perso_dw.bonus_per_non_mult
                label_bonus_non_mult_fm.text = perso_dw.bonus_fm_non_mult
                label_bonus_non_mult_soc.text = perso_dw.bonus_soc_non_mult
                Label_blessures.text = perso_dw.blessures
                TextBox_points_destin.text = perso_dw.points_destin
                ' Movement is the agility tens times modif_deplacement, shifted by size. Sizes 1
                ' to 3 subtract 3, 2 or 1, sizes 5 to 7 add 1, 2 or 3, and any other size, 4
                ' included, leaves it unchanged.
                Dim mvt As Integer = Math.Floor(perso_dw.total_ag / 10) * perso_dw.modif_deplacement
                Select Case perso_dw.taille
                    Case Is = 1
                        mvt -= 3
                    Case Is = 2
                        mvt -= 2
                    Case Is = 3
                        mvt -= 1
                    Case Is = 5
                        mvt += 1
                    Case Is = 6
                        mvt += 2
                    Case Is = 7
                        mvt += 3
                End Select
                ' The four movement labels are fixed multiples of the half move. With total_ag 43,
                ' modif_deplacement 1 and taille 6, the half move is 4 + 2 = 6, so the full move
                ' is 12, the charge 18 and the run 36.
                Label_demi.text = mvt
                Label_complet.text = mvt * 2
                Label_charge.text = mvt * 3
                Label_course.text = mvt * 6
                Label_initiative.text = perso_dw.bonus_initiative

                'Rétablissement des améliorations
                For Each c As Object In FlowLayoutPanel1.Controls
                    ' The improvement check boxes sit two levels down, inside the children of
                    ' FlowLayoutPanel1, and are reached through late-bound access on Object.
                    For Each d As Object In c.controls
                        ' Only controls whose name starts with 'CheckBox' are handled; each is
                        ' cleared first and then rechecked from the stored rank, so the boxes
                        ' match perso_dw after any change.
                        If d.name.startswith("CheckBox") Then
                            d.checked = False
                            ' The name is read as CheckBox_<characteristic>_<rank>:
                            ' 'CheckBox_ag_2' gives suffix 'ag' and rank 2, and is checked when
                            ' amel_ag is 2 or more. A name without a numeric third part makes the
                            ' index or CInt fail, and the exception ends the refresh.
                            Dim tableau() As String = Split(d.name.ToString, "_")
                            Dim suffixe As String = tableau(1)
                            Dim rang_max As Integer
                            Select Case suffixe
                                Case Is = "cc"
                                    rang_max = perso_dw.amel_cc
                                Case Is = "ct"
                                    rang_max = perso_dw.amel_ct
                                Case Is = "f"
                                    rang_max = perso_dw.amel_f
                                Case Is = "e"
                                    rang_max = perso_dw.amel_e
                                Case Is = "ag"
                                    rang_max = perso_dw.amel_ag
                                Case Is = "int"
                                    rang_max = perso_dw.amel_int
                                Case Is = "per"
                                    rang_max = perso_dw.amel_per
                                Case Is = "fm"
                                    rang_max = perso_dw.amel_fm
                                Case Is = "soc"
                                    rang_max = perso_dw.amel_soc
                            End Select
                            If CInt(tableau(2)) <= rang_max Then d.checked = True
                        End If
                    Next
                Next

                'Réaffichage des notes
                ListBox_notes.Items.Clear()
                Dim i_notes As Integer
                ' Notes are rebuilt from scratch, in stored order, on every refresh.
                For i_notes = 0 To perso_dw.notes.Count - 1
                    ListBox_notes.Items.Add(majuscule(perso_dw.notes(i_notes), False))
                Next

                'Réaffichage du renom
                TextBox_renom.text = perso_dw.renom
                'Réaffichage du niveau de renom
                For Each r As renom_deathwatch In My.Forms.W40KCG.liste_renoms_deathwatch
                    ' Renown tiers are tested in catalogue order with inclusive bounds, and the
                    ' first matching tier is shown; when none matches, Label_renom keeps whatever
                    ' text it already had.
                    If r.valeur_min <= perso_dw.renom And r.valeur_max >= perso_dw.renom Then
                        Label_renom.Text = StrConv("(" + r.nom + ")", VbStrConv.ProperCase)
                        Exit For
                    End If
                Next

                'Affichage de la cohésion
                Dim cohésion As Integer = perso_dw.bonus_soc
                ' Cohesion starts from the fellowship bonus computed above. It gains 1 at
                ' promotion 4 and another at 6, one per Commandement rank up to 3, and, for the
                ' 'fils préféré' solo mode, 1 more plus 1 at promotion 7. Example: bonus_soc 4,
                ' promotion 6, Commandement rank 2 and another mode give 4 + 2 + 2 = 8, displayed
                ' as '+8'.
                If Not perso_dw.promotion < 4 Then cohésion += 1
                If Not perso_dw.promotion < 6 Then cohésion += 1
                ' The skill is looked up by its 'nom' property; a character without it gets no
                ' bonus from this step.
                Dim commandement As Object = fonctions_v3.Récupère_élément_par_param(perso_dw.competences, "commandement", "nom")
                If Not commandement Is Nothing Then
                    If commandement.rang >= 1 Then cohésion += 1
                    If commandement.rang >= 2 Then cohésion += 1
                    If commandement.rang >= 3 Then cohésion += 1
                End If
                ' String.Equals is case-sensitive here, unlike the Select Case tests, so the
                ' stored mode must match this exact spelling.
                If perso_dw.mode_solo.equals("fils préféré") Then
                    cohésion += 1
                    If Not perso_dw.promotion < 7 Then cohésion += 1
                End If
                Label_cohésion.text = "+" + cohésion.ToString

                'Réaffichage du chapitre
                If Not perso_dw.chapitre.Equals("") Then
                    ' Once a chapter is stored, it is selected and the chapter combo box and both
                    ' its buttons are locked. The selection only takes if the combo box holds an
                    ' item with exactly the proper-cased text. Nothing here re-enables these
                    ' controls when the chapter is empty.
                    ComboBox_chapitre.SelectedItem = StrConv(perso_dw.chapitre, VbStrConv.ProperCase)
                    bouton_valide_chapitre.Enabled = False
                    ComboBox_chapitre.Enabled = False
                    bouton_aleat_chapitre.Enabled = False
                End If
                Label_accessoire_chapitre.Text = StrConv(perso_dw.accessoire_chapitre, VbStrConv.ProperCase)
                Label_code_conduite_chapitre.Text = StrConv(perso_dw.code_conduite_chapitre, VbStrConv.ProperCase)
                If Not perso_dw.code_conduite_personnel.Equals("") Then
                    ComboBox_code_conduite_personnel.SelectedItem = StrConv(perso_dw.code_conduite_personnel, VbStrConv.ProperCase)
                End If

                'Réaffichage du passé
                ComboBox_passé.Items.Clear()
                ' 'Perso' is always the first background choice; the chapter's own backgrounds
                ' follow it only when a chapter is set.
                ComboBox_passé.Items.Add("Perso")
                If Not perso_dw.chapitre.Equals("") Then
                    ' The chapter record lists its background ids separated by '/', and each is
                    ' resolved against the background catalogue by 'id', skipping unknown ids. If
                    ' the chapter name is not in the catalogue, reading chapitre.passés throws and
                    ' the Catch reports it.
                    Dim chapitre As chapitres_deathwatch = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_chapitres_deathwatch, perso_dw.chapitre, "nom")
                    Dim passés() As String = Split(chapitre.passés, "/")
                    For i_passés As Integer = 0 To passés.Count - 1
                        Dim passé As Object = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_passés_deathwatch, passés(i_passés), "id")
                        If Not passé Is Nothing Then ComboBox_passé.Items.Add(StrConv(passé.nom, VbStrConv.ProperCase))
                    Next i_passés
                    ' The stored background is selected after the items are added, because
                    ' SelectedItem can only match an item already present.
                    ComboBox_passé.SelectedItem = StrConv(perso_dw.passé, VbStrConv.ProperCase)
                End If
                ComboBox_passé.Enabled = True
                ' The background text box is filled and enabled only when text exists; with empty
                ' text it keeps its previous content and state.
                If Not perso_dw.texte_passé.Equals("") Then
                    TextBox_passé.text = majuscule(perso_dw.texte_passé, False)
                    TextBox_passé.Enabled = True
                End If

                'Réaffichage de la spécialité
                If Not perso_dw.spécialité.Equals("") Then
                    ' A chosen speciality is locked the same way as the chapter: shown, with its
                    ' combo box and both buttons disabled.
                    ComboBox_spécialité.SelectedItem = StrConv(perso_dw.spécialité, VbStrConv.ProperCase)
                    bouton_valide_spécialité.Enabled = False
                    ComboBox_spécialité.Enabled = False
                    bouton_aleat_spécialité.Enabled = False
                End If
                Dim spé_av As spécialités_avancées_deathwatch
                Label_spé_avancée.text = "-"
                ' The advanced speciality is resolved by id; when the id is not in the catalogue,
                ' the label stays '-'.
                spé_av = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_spécialités_avancées_deathwatch, perso_dw.spécialité_avancée, "id")
                If Not spé_av Is Nothing Then Label_spé_avancée.text = majuscule(spé_av.nom, False)

                'Réaffichage des XP
                Label_xp_total.text = perso_dw.xp_total
                Label_xp_actuel.text = perso_dw.xp_actuel

                'Affichage du fait d'armes
                If perso_dw.fait_d_armes.Equals("-") Then
                    Label_fait_d_armes.Text = "Aucun"
                    ' A feat of arms can be added only when none is recorded ('-'), a chapter and
                    ' a speciality are both chosen, and xp_actuel is below 13000. Once a feat is
                    ' set, the button is off and the label names the feat with its type.
                    If Not perso_dw.chapitre.Equals("") And Not perso_dw.spécialité.Equals("") And perso_dw.xp_actuel < 13000 Then
                        bouton_ajout_fait_d_armes.Enabled = True
                    Else
                        bouton_ajout_fait_d_armes.Enabled = False
                    End If
                Else
                    bouton_ajout_fait_d_armes.Enabled = False
                    ' The feat is looked up by id; if it is missing from the catalogue, the label
                    ' keeps its previous text.
                    Dim faitsdarmes As faits_d_armes_deathwatch = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_faits_d_armes_deathwatch, perso_dw.fait_d_armes, "id")
                    If Not faitsdarmes Is Nothing Then Label_fait_d_armes.Text = majuscule(faitsdarmes.nom, False) + " (fait d'arme de " + faitsdarmes.type + ")"
                End If

                'Réaffichage des capacités spéciales
                ListBox_capacités_spéciales.Items.Clear()
                For Each c As String In perso_dw.capacité_spéciale
                    ListBox_capacités_spéciales.Items.Add(majuscule(c, False))
                Next

                'Réaffichage des honneurs
                ListBox_honneurs.Items.Clear()
                bouton_retirer_honneur.Enabled = False
                ' Honour ids are turned into names through the catalogue. An unknown id raises a
                ' message box, but the loop continues with the next id, and the remove button is
                ' enabled only if at least one honour was listed.
                For Each c As String In perso_dw.id_honneurs
                    Dim honneur As base_avec_effet = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_honneurs_deathwatch, c, "id")
                    If Not honneur Is Nothing Then
                        ListBox_honneurs.Items.Add(StrConv(honneur.nom, VbStrConv.ProperCase))
                    Else
                        MsgBox("Impossible de trouver l'honneur d'id " + c + " dans la liste des honneurs depuis la fonction de réaffichage")
                    End If
                Next
                If ListBox_honneurs.Items.Count > 0 Then bouton_retirer_honneur.Enabled = True

                'Réaffichage des modes d'escouade pour les autres chapitres
                ListBox_modes_escouade_autres_chapitres.Items.Clear()
                ' Squad modes from other chapters use the same id lookup and are shown as 'Name
                ' (Type)'; unknown ids produce a message and are skipped.
                For Each c As String In perso_dw.id_modes_escouade_autres_chapitre
                    Dim modes_esc As modes_escouade_deathwatch = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_modes_escouade_deathwatch, c, "id")
                    If Not modes_esc Is Nothing Then
                        ListBox_modes_escouade_autres_chapitres.Items.Add(fonctions.majuscule(modes_esc.nom, False) + " (" + fonctions.majuscule(modes_esc.type, False) + ")")
                    Else
                        MsgBox("Impossible de trouver le mode escoaude d'id " + c + " dans la liste des modes d'escouade depuis la fonction de réaffichage")
                    End If
                Next

                'Réaffichage du grade
                Label_promotion.text = perso_dw.promotion
                ' Experience thresholds are indexed by promotion minus one, so promotion 1 reads
                ' the first entry; a promotion of 0 or beyond the list raises an exception. The
                ' upper bound shown is valeur_max plus one.
                Dim xp_max As Integer = My.Forms.W40KCG.liste_seuils_xp_v3(perso_dw.promotion - 1).valeur_max + 1
                Dim xp_min As Integer = My.Forms.W40KCG.liste_seuils_xp_v3(perso_dw.promotion - 1).valeur_min
                Label_promo_xp_min.text = xp_min
                Label_promo_xp_max.text = xp_max
                ProgressBar_xp.Minimum = xp_min
                ProgressBar_xp.Maximum = xp_max
                ' ProgressBar.Value throws outside Minimum to Maximum, so the experience is
                ' clamped: with a range of 2000 to 5000 and 6000 xp, the bar shows 5000, and below
                ' 2000 it shows 2000.
                If perso_dw.xp_actuel < xp_min Then
                    ProgressBar_xp.Value = xp_min
                ElseIf perso_dw.xp_actuel > xp_max Then
                    ProgressBar_xp.Value = xp_max
                Else
                    ProgressBar_xp.Value = perso_dw.xp_actuel
                End If

                'Réaffichage des améliorations possibles
                ListBox_améliorations_sm.DataSource = Nothing
                ' The data sources are detached first so that the four ArrayLists can be rebuilt
                ' and rebound without the list boxes still pointing at the previous ones.
                ListBox_améliorations_dw.DataSource = Nothing
                ListBox_améliorations_chapitre.DataSource = Nothing
                ListBox_améliorations_spécialité.DataSource = Nothing
                Dim liste_texte_améliorations_sm As New ArrayList
                Dim liste_texte_améliorations_dw As New ArrayList
                Dim liste_texte_améliorations_chapitre As New ArrayList
                Dim liste_texte_améliorations_spécialité As New ArrayList
                ' Each improvement is routed by category to one of four lists. An unmatched
                ' category leaves liste as a fresh ArrayList that is never bound, so such
                ' improvements do not appear.
                For Each a As Améliorations_personnage In perso_dw.améliorations
                    Dim liste As ArrayList = New ArrayList
                    Select Case a.catégorie
                        Case Is = "space marine"
                            liste = liste_texte_améliorations_sm
                        Case Is = "deathwatch"
                            liste = liste_texte_améliorations_dw
                        Case Is = "chapitre"
                            liste = liste_texte_améliorations_chapitre
                        Case Is = "spécialité"
                            liste = liste_texte_améliorations_spécialité
                    End Select
                    ' Verif_depensable gives the base decision. For the advanced speciality with
                    ' id '02-spéav05', an available improvement is filtered further; every other
                    ' character keeps the decision unchanged.
                    Dim dépensable As Boolean = fonctions_v3.Verif_depensable(a, perso_dw)
                    If dépensable.Equals(True) And perso_dw.spécialité_avancée.Equals("02-spéav05") Then
                        'Limitations des amélioration du improvisateur d'escouade pour les space marine
                        If a.catégorie.Equals("space marine") Then
                            ' In the 'space marine' category, only skills and talents can stay
                            ' available; any other type is turned off, and the two name lists
                            ' below decide which skills and talents remain.
                            Select Case a.type
                                Case Is = "compétence"
                                    ' Skill names are matched exactly, except the 'codes secrets',
                                    ' 'connaissances', 'langue', 'orientation' and 'tactique'
                                    ' families, which match by prefix so that every specialised
                                    ' variant is included. The Then branch is empty: a match keeps
                                    ' dépensable unchanged, and only the Else turns it off.
                                    If a.nom.Equals("alphabétisation") _
                                    Or a.nom.Equals("charisme") _
                                    Or a.nom.StartsWith("codes secrets") _
                                    Or a.nom.Equals("commandement") _
                                    Or a.nom.Equals("concentration") _
                                    Or a.nom.StartsWith("connaissances") _
                                    Or a.nom.Equals("déplacement silencieux") _
                                    Or a.nom.Equals("dissimulation") _
                                    Or a.nom.Equals("duperie") _
                                    Or a.nom.Equals("enquête") _
                                    Or a.nom.Equals("escalade") _
                                    Or a.nom.Equals("esquive") _
                                    Or a.nom.Equals("évaluation") _
                                    Or a.nom.Equals("filature") _
                                    Or a.nom.Equals("fouille") _
                                    Or a.nom.Equals("interrogatoire") _
                                    Or a.nom.Equals("intimidation") _
                                    Or a.nom.Equals("jeu") _
                                    Or a.nom.StartsWith("langue") _
                                    Or a.nom.Equals("logique") _
                                    Or a.nom.Equals("observation") _
                                    Or a.nom.StartsWith("orientation") _
                                    Or a.nom.Equals("pistage") _
                                    Or a.nom.Equals("psyniscience") _
                                    Or a.nom.Equals("résistance aux intoxications") _
                                    Or a.nom.StartsWith("tactique") _
                                    Or a.nom.Equals("technomaîtrise") _
                                    Or a.nom.Equals("vigilance") Then
                                    Else
                                        dépensable = False
                                    End If
                                Case Is = "talent"
                                    ' Talents follow the same allow-list pattern. Prefix tests
                                    ' such as 'ennemi', 'haine', 'pair', 'talentueux' and 'bonne
                                    ' réputation' admit every variant of those talents.
                                    If a.nom.Equals("affinité warp") _
                                    Or a.nom.Equals("ambidextre") _
                                    Or a.nom.Equals("appel à la vengeance") _
                                    Or a.nom.Equals("assaut acharné") _
                                    Or a.nom.Equals("attaque éclair") _
                                    Or a.nom.Equals("attaque rapide") _
                                    Or a.nom.Equals("aura d'autorité") _
                                    Or a.nom.Equals("aux portes de l'enfer") _
                                    Or a.nom.Equals("bon tireur") _
                                    Or a.nom.StartsWith("bonne réputation") _
                                    Or a.nom.Equals("charge de berserker") _
                                    Or a.nom.Equals("charge tonnerre") _
                                    Or a.nom.Equals("chasseur de xenos") _
                                    Or a.nom.Equals("colère inspirée") _
                                    Or a.nom.Equals("combat à deux armes (corps à corps)") _
                                    Or a.nom.Equals("combat à deux armes (tir)") _
                                    Or a.nom.Equals("conduit warp") _
                                    Or a.nom.Equals("connaissances décuplées") _
                                    Or a.nom.Equals("contre-attaque") _
                                    Or a.nom.Equals("coup handicapant") _
                                    Or a.nom.Equals("coup infaillible") _
                                    Or a.nom.Equals("coup mortel") _
                                    Or a.nom.Equals("coup précis") _
                                    Or a.nom.Equals("discipline de fer") _
                                    Or a.nom.Equals("double équipier") _
                                    Or a.nom.Equals("élu du warp") _
                                    Or a.nom.StartsWith("ennemi") _
                                    Or a.nom.Equals("entraînement de la deathwatch") _
                                    Or a.nom.Equals("fin tireur") _
                                    Or a.nom.Equals("fléau des hérétiques") _
                                    Or a.nom.Equals("formation aux armes de l'astartes") _
                                    Or a.nom.StartsWith("formation aux armes exotiques") _
                                    Or a.nom.Equals("formation de combat") _
                                    Or a.nom.Equals("forte tête") _
                                    Or a.nom.Equals("frénésie") _
                                    Or a.nom.Equals("grand orateur") _
                                    Or a.nom.StartsWith("haine") _
                                    Or a.nom.Equals("incarnation de l'honneur") _
                                    Or a.nom.Equals("inébranlable") _
                                    Or a.nom.Equals("litanie de haine") _
                                    Or a.nom.Equals("maître d'armes") _
                                    Or a.nom.Equals("maître du combat") _
                                    Or a.nom.Equals("mort au sorcier") _
                                    Or a.nom.Equals("niveau psy") _
                                    Or a.nom.Equals("oeil de vengeance") _
                                    Or a.nom.StartsWith("pair") _
                                    Or a.nom.Equals("paranoïa") _
                                    Or a.nom.Equals("pistolero") _
                                    Or a.nom.Equals("polyglotte") _
                                    Or a.nom.Equals("prémonition") _
                                    Or a.nom.Equals("purification") _
                                    Or a.nom.Equals("rage guerrière") _
                                    Or a.nom.Equals("rage mentale") _
                                    Or a.nom.Equals("rempart de volonté") _
                                    Or a.nom.Equals("résonance binaire") _
                                    Or a.nom.Equals("rite de consentement") _
                                    Or a.nom.Equals("sagesse des anciens") _
                                    Or a.nom.Equals("sans peur") _
                                    Or a.nom.Equals("sens du combat") _
                                    Or a.nom.Equals("sens warp") _
                                    Or a.nom.Equals("sens warp supérieurs") _
                                    Or a.nom.Equals("souvenirs précis") _
                                    Or a.nom.Equals("spécialisation aux armes de l'astartes") _
                                    Or a.nom.StartsWith("talentueux") _
                                    Or a.nom.Equals("technique psychique") _
                                    Or a.nom.Equals("tempête de fer") _
                                    Or a.nom.Equals("tireur chevronné") _
                                    Or a.nom.Equals("tireur hors pair") _
                                    Or a.nom.Equals("tornade meutrière") _
                                    Or a.nom.Equals("tueur de démons") _
                                    Or a.nom.Equals("visée focalisée") _
                                    Or a.nom.Equals("visée indépendante") Then
                                    Else
                                        dépensable = False
                                    End If
                                Case Else
                                    dépensable = False
                            End Select
                        Else
                            'Limitations des améliorations du Cawl pour les dreadnought de la deathwatch
                            If a.catégorie.Equals("spécialité") Then
                                ' Outside the space marine category, only 'spécialité'
                                ' improvements can stay. Those of the 'dreadnought de la
                                ' deathwatch' sub-category keep their base decision; the others
                                ' stay only if they are characteristic improvements to something
                                ' other than force, endurance or agilité.
                                If a.souscatégorie.Equals("dreadnought de la deathwatch") Then
                                Else
                                    If a.type.Equals("amélioration de caractéristique") Then
                                        If a.nom.Equals("force") Or a.nom.Equals("endurance") Or a.nom.Equals("agilité") Then
                                            dépensable = False
                                        End If
                                    Else
                                        dépensable = False
                                    End If
                                End If
                            Else
                                ' Any other category, 'deathwatch' and 'chapitre' included, is
                                ' turned off entirely for this advanced speciality.
                                dépensable = False
                            End If
                        End If
                    End If
                    ' Only improvements still available get an entry, built as 'Type Nom<rank
                    ' info> (coût N xps)', with type and name passed through majuscule.
                    If dépensable Then
                        Dim effet As String = ""
                        Dim coût As String = ""
                        Dim cout_total As String = ""
                        ' Characteristic improvements show their total gain at 5 per step, so rank
                        ' 3 gives ' +15'. Skills show nothing at rank 1, then ' +10', ' +20' and '
                        ' +30' for ranks 2 to 4.
                        Select Case a.type
                            Case Is = "amélioration de caractéristique"
                                Select Case a.nb_max_ou_rang
                                    Case Is = "1"
                                        cout_total = " +5"
                                    Case Is = "2"
                                        cout_total = " +10"
                                    Case Is = "3"
                                        cout_total = " +15"
                                    Case Is = "4"
                                        cout_total = " +20"
                                End Select
                            Case Is = "compétence"
                                Select Case a.nb_max_ou_rang
                                    Case Is = "2"
                                        cout_total = " +10"
                                    Case Is = "3"
                                        cout_total = " +20"
                                    Case Is = "4"
                                        cout_total = " +30"
                                End Select
                            Case Is = "talent", "trait", "pouvoir"
                                ' Talents, traits and powers with several ranks show the next rank
                                ' over the maximum, so current rank 1 with a maximum of 3 gives '
                                ' 2/3'; single-rank ones show nothing.
                                If a.nb_max_ou_rang > 1 Then cout_total = " " + (a.rang + 1).ToString + "/" + a.nb_max_ou_rang.ToString
                        End Select
                        ' A cost of -1 is shown as 'variable'. Otherwise a talent at rank 1 of 3
                        ' costing 500 reads as the type, the name, ' 2/3 (coût 500 xps)'.
                        coût = a.cout.ToString + " xps"
                        If coût.Equals("-1 xps") Then coût = "variable"
                        effet = majuscule(a.type, False) + " " + majuscule(a.nom, False) + cout_total + " (coût " + coût + ")"
                        Dim id As String = a.id.ToString
                        ' Each entry carries the improvement id as its value; ValueMember 'id'
                        ' reads it back, while DisplayMember 'texte' shows the built text.
                        liste.Add(New liste_associative_clef_valeur(effet, id))
                    End If
                Next
                ListBox_améliorations_sm.DataSource = liste_texte_améliorations_sm
                ListBox_améliorations_sm.DisplayMember = "texte"
                ' ValueMember is set only for a non-empty list, because an empty ArrayList gives
                ' the binding no item to find the 'id' property on, and setting it would throw.
                ' SelectedItem is then cleared so that no improvement starts selected.
                If liste_texte_améliorations_sm.Count > 0 Then ListBox_améliorations_sm.ValueMember = "id"
                ListBox_améliorations_sm.SelectedItem = Nothing

                ListBox_améliorations_dw.DataSource = liste_texte_améliorations_dw
                ListBox_améliorations_dw.DisplayMember = "texte"
                If liste_texte_améliorations_dw.Count > 0 Then ListBox_améliorations_dw.ValueMember = "id"
                ListBox_améliorations_dw.SelectedItem = Nothing

                ListBox_améliorations_chapitre.DataSource = liste_texte_améliorations_chapitre
                ListBox_améliorations_chapitre.DisplayMember = "texte"
                If liste_texte_améliorations_chapitre.Count > 0 Then ListBox_améliorations_chapitre.ValueMember = "id"
                ListBox_améliorations_chapitre.SelectedItem = Nothing

                ListBox_améliorations_spécialité.DataSource = liste_texte_améliorations_spécialité
                ListBox_améliorations_spécialité.DisplayMember = "texte"
                If liste_texte_améliorations_spécialité.Count > 0 Then ListBox_améliorations_spécialité.ValueMember = "id"
                ListBox_améliorations_spécialité.SelectedItem = Nothing

                ' Space marine, chapter and speciality improvements open once both a chapter and a
                ' speciality are chosen. Deathwatch improvements open only above 13000 current xp,
                ' whatever those choices are.
                If Not perso_dw.chapitre.Equals("") And Not perso_dw.spécialité.Equals("") Then
                    ListBox_améliorations_sm.Enabled = True
                    ListBox_améliorations_chapitre.Enabled = True
                    ListBox_améliorations_spécialité.Enabled = True
                Else
                    ListBox_améliorations_sm.Enabled = False
                    ListBox_améliorations_chapitre.Enabled = False
                    ListBox_améliorations_spécialité.Enabled = False
                End If
                If perso_dw.xp_actuel > 13000 Then
                    ListBox_améliorations_dw.Enabled = True
                Else
                    ListBox_améliorations_dw.Enabled = False
                End If

                'Réaffichage des compétences
                ListBox_competences.Items.Clear()
                ListBox_competences_2.Items.Clear()
                ' Controls created by the previous refresh are disposed counting down, because
                ' each Dispose removes a control from the collection and shifts the later indices.
                ' The first two controls of each group box are kept.
                For index_c As Integer = GroupBox_competences.Controls.Count - 1 To 2 Step -1
                    GroupBox_competences.Controls(index_c).Dispose()
                Next
                For index_c As Integer = GroupBox_competences_2.Controls.Count - 1 To 2 Step -1
                    GroupBox_competences_2.Controls(index_c).Dispose()
                Next
                Dim i_c As Integer = 0
                Dim ligne_i_c As Integer = 1
                ' Rows go into the first group box until 54 skills have been placed, then into the
                ' second, which is made visible and restarts at row 1.
                Dim gp_c As GroupBox = GroupBox_competences
                Dim liste_playercomp_c As ListBox = ListBox_competences
                ComboBox_competences_bonus.Items.Clear()
                ComboBox_bonus_competences_bonus.Items.Clear()
                For Each competence As competences_personnage In perso_dw.competences
                    ' A skill gets a row if it has a rank, is of type 'base', carries a nonzero
                    ' bonus or malus, or is talentueux; every skill is still considered for the
                    ' combo boxes below.
                    If competence.rang > 0 Or competence.type = "base" Or competence.bonus_malus <> 0 Or competence.talentueux = True Then
                        If i_c.Equals(54) Then
                            gp_c = GroupBox_competences_2
                            liste_playercomp_c = ListBox_competences_2
                            ligne_i_c = 1
                            GroupBox_competences_2.Visible = True
                        End If
                        liste_playercomp_c.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))
                        Dim nouvellelabel As New Label
                        nouvellelabel.BorderStyle = BorderStyle.FixedSingle
                        nouvellelabel.Size = New Size(42, 14)
                        nouvellelabel.TextAlign = ContentAlignment.MiddleCenter
                        ' The characteristic column shows the first three letters plus a dot,
                        ' proper-cased, so 'agilité' becomes 'Agi.'. Rows are 13 pixels apart,
                        ' starting 43 pixels down.
                        nouvellelabel.Text = StrConv(Mid(competence.carac, 1, 3) + ".", VbStrConv.ProperCase)
                        nouvellelabel.Top = 30 + ligne_i_c * 13
                        nouvellelabel.Left = 308
                        gp_c.Controls.Add(nouvellelabel)
                        nouvellelabel = New Label
                        nouvellelabel.BorderStyle = BorderStyle.FixedSingle
                        nouvellelabel.Size = New Size(42, 14)
                        nouvellelabel.TextAlign = ContentAlignment.MiddleCenter
                        If competence.bonus_malus > 0 Then
                            nouvellelabel.Text = "+" + competence.bonus_malus.ToString
                        Else
                            nouvellelabel.Text = competence.bonus_malus.ToString
                        End If
                        nouvellelabel.Top = 30 + ligne_i_c * 13
                        nouvellelabel.Left = 572
                        gp_c.Controls.Add(nouvellelabel)
                        ligne_i_c += 1
                        ' ligne_i_c was already advanced after the labels, so the check boxes use
                        ' ligne_i_c - 1 to stay on the same row. AutoCheck is off, so clicks
                        ' cannot change these boxes; this first one marks a base skill.
                        Dim nouvellecasecocheab As New CheckBox
                        If competence.type = "base" Then nouvellecasecocheab.Checked = True
                        nouvellecasecocheab.Size = New Size(42, 14)
                        nouvellecasecocheab.Top = 30 + (ligne_i_c - 1) * 13
                        nouvellecasecocheab.Left = 370
                        nouvellecasecocheab.AutoCheck = False
                        gp_c.Controls.Add(nouvellecasecocheab)
                        ' Four rank boxes are placed 42 pixels apart from x = 412, and rank 2
                        ' checks the first two. The fourth box is also checked for a talentueux
                        ' skill, whatever its rank.
                        For p_c As Integer = 0 To 3
                            Dim nouvellecasecoche As New CheckBox
                            If competence.rang > p_c Then nouvellecasecoche.Checked = True
                            If p_c.Equals(3) And competence.talentueux = True Then nouvellecasecoche.Checked = True
                            nouvellecasecoche.Size = New Size(42, 14)
                            nouvellecasecoche.Top = 30 + (ligne_i_c - 1) * 13
                            nouvellecasecoche.Left = 412 + p_c * 42
                            nouvellecasecoche.AutoCheck = False
                            gp_c.Controls.Add(nouvellecasecoche)
                        Next p_c
                        i_c += 1
                    End If
                    ' Skills below rank 3 are offered for a rank bonus, and every skill for a
                    ' bonus or malus. Both selectors and their validate buttons restart empty and
                    ' disabled, and the bonus text resets to 0.
                    If competence.rang < 3 Then ComboBox_competences_bonus.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))
                    ComboBox_bonus_competences_bonus.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))
                Next competence
                ComboBox_competences_bonus.SelectedItem = Nothing
                Bouton_valider_competences_bonus.Enabled = False
                ComboBox_bonus_competences_bonus.SelectedItem = Nothing
                TextBox_bonus_competences.text = 0
                Bouton_valider_bonus_competences_bonus.Enabled = False
                TextBox_bonus_competences.Enabled = False

                'Réaffichage des talents
                ListBox_talents.Items.Clear()
                ' Every check box in the weapon-training group, found two levels down by its type
                ' name, is cleared before the talents recheck it.
                For Each c As Object In GroupBox_formation_armes.Controls
                    For Each c2 As Object In c.controls
                        If StrConv(c2.GetType.Name, VbStrConv.Lowercase).equals("checkbox") Then
                            c2.checked = False
                        End If
                    Next c2
                Next c
                ComboBox_talent_bonus.Items.Clear()
                Bouton_valider_talent_bonus.Enabled = False
                For Each talent As Talents_personnage In perso_dw.talents
                    If talent.rang > 0 Then
                        Dim texte As String = talent.nom
                        ' Multiple talents above rank 1 show their count, so a multiple talent at
                        ' rank 2 reads '<Nom> X 2' after proper-casing.
                        If talent.rang > 1 And talent.multiple.Equals(True) Then texte += " x " + talent.rang.ToString
                        ListBox_talents.Items.Add(StrConv(texte, VbStrConv.ProperCase))
                        ' Each training talent other than 'formation aux armes de l'astartes'
                        ' needs a check box whose Tag equals the talent name; a missing box only
                        ' triggers a message. Exit For leaves the inner loop only, so the outer
                        ' loop still visits the remaining containers.
                        If talent.nom.StartsWith("formation aux ") And Not talent.nom.Equals("formation aux armes de l'astartes") Then
                            Dim trouvé As Boolean = False
                            For Each c As Object In GroupBox_formation_armes.Controls
                                For Each c2 As Object In c.controls
                                    If Not c2.tag Is Nothing Then
                                        If c2.tag.Equals(talent.nom) Then
                                            c2.Checked = True
                                            trouvé = True
                                            Exit For
                                        End If
                                    End If
                                Next c2
                            Next c
                            If Not trouvé Then MsgBox("le checkbox associé à " + talent.nom + " n'a pas été trouvé !")
                        End If
                        ' Talents already held are offered again only if they are multiple;
                        ' talents at rank 0 are all offered.
                        If talent.multiple.equals(True) Then ComboBox_talent_bonus.Items.Add(StrConv(talent.nom, VbStrConv.ProperCase))
                    Else
                        ComboBox_talent_bonus.Items.Add(StrConv(talent.nom, VbStrConv.ProperCase))
                    End If
                Next talent

                'Réaffichage des traits
                ListBox_traits.Items.Clear()
                ComboBox_trait_bonus.Items.Clear()
                Bouton_valider_trait_bonus.Enabled = False
                For Each trait As traits_personnage In perso_dw.traits
                    If trait.rang > 0 Then
                        Dim texte As String = trait.nom
                        ' Traits containing ' surnaturelle', except those containing 'vitesse',
                        ' show a multiplier one above their rank, so rank 2 gives '(x3)'. Other
                        ' traits show their rank only from 2 up. The bonus selector follows the
                        ' same rule as for talents.
                        If trait.nom.Contains(" surnaturelle") And Not trait.nom.Contains("vitesse") Then
                            texte += " (x" + (trait.rang + 1).ToString + ")"
                        Else
                            If trait.rang > 1 Then texte += " (" + trait.rang.ToString + ")"
                        End If
                        ListBox_traits.Items.Add(StrConv(texte, VbStrConv.ProperCase))
                        If trait.multiple.equals(True) Then ComboBox_trait_bonus.Items.Add(StrConv(trait.nom, VbStrConv.ProperCase))
                    Else
                        ComboBox_trait_bonus.Items.Add(StrConv(trait.nom, VbStrConv.ProperCase))
                    End If
                Next trait

                'Réaffichage des pouvoirs psy
                GroupBox_pouvoirs.Visible = False
                ' niveau_psy stays 0 unless the character has powers and the 'niveau psy' talent.
                ' The weapons section reuses it for force weapons, so this block has to run before
                ' it.
                Dim niveau_psy As Integer = 0
                TreeView_pouvoirs.Nodes.Clear()
                If Not perso_dw.pouvoirs Is Nothing Then
                    If perso_dw.pouvoirs.Count > 0 Then
                        GroupBox_pouvoirs.Visible = True
                        ' The psychic level is the rank of the 'niveau psy' talent and appears in
                        ' the group title, so rank 3 gives 'Pouvoirs (niveau psy 3)'.
                        Dim talent_niveau_psy = fonctions_v3.Récupère_élément_par_param(perso_dw.talents, "niveau psy", "nom")
                        If Not talent_niveau_psy Is Nothing Then niveau_psy = talent_niveau_psy.rang
                        GroupBox_pouvoirs.text = "Pouvoirs (niveau psy " + niveau_psy.ToString + ")"

                        For Each pouvoir As pouvoirs_deathwatch In perso_dw.pouvoirs
                            Dim arbre As Integer = -1
                            ' Powers are grouped by discipline. An existing root node with the
                            ' proper-cased discipline text is reused; otherwise a new root is
                            ' appended, and its index is the last position.
                            For index As Integer = 0 To TreeView_pouvoirs.Nodes.Count - 1
                                If TreeView_pouvoirs.Nodes(index).Text.Equals(StrConv(pouvoir.discipline, VbStrConv.ProperCase)) Then
                                    arbre = index
                                    Exit For
                                End If
                            Next index
                            If arbre.Equals(-1) Then
                                TreeView_pouvoirs.Nodes.Add(StrConv(pouvoir.discipline, VbStrConv.ProperCase))
                                arbre = TreeView_pouvoirs.GetNodeCount(False) - 1
                            End If
                            TreeView_pouvoirs.Nodes.Item(arbre).Nodes.Add(StrConv(pouvoir.nom, VbStrConv.ProperCase))
                        Next pouvoir
                        TreeView_pouvoirs.ExpandAll()
                    End If
                End If
                'Réaffichage des armes
                Dim poids_arme As Double = 0
                ' Rows are removed from the top one at a time until the grid is empty, then one
                ' row is added per weapon.
                While DataGridView_armes.RowCount > 0
                    DataGridView_armes.Rows.RemoveAt(0)
                End While
                For Each arme As armes_deathwatch In perso_dw.armes
                    Dim multiplicateur_poids As Double = 1.0
                    Dim multiplicateur_portee As Double = 1.0
                    ' Accessories are '/'-separated names, and each catalogue effect is '-' or
                    ' 'kind;factor'. Factors multiply together for weight and range, so two
                    ' 'portée;1.5' accessories give 2.25. Unknown accessories and unknown effect
                    ' kinds only show a message.
                    If Not arme.accessoires.Equals("") Then
                        Dim accessoires_arme() As String = Split(arme.accessoires, "/")
                        For index_a As Integer = 0 To accessoires_arme.Count - 1
                            Dim accessoire As Object = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_accessoires_armes_v3, accessoires_arme(index_a), "nom")
                            If Not accessoire Is Nothing Then
                                If Not accessoire.effet.Equals("-") Then
                                    Dim effet_access() As String = Split(accessoire.effet, ";")
                                    Select Case effet_access(0)
                                        Case Is = "poids"
                                            multiplicateur_poids = multiplicateur_poids * CDbl(effet_access(1))
                                        Case Is = "portée"
                                            multiplicateur_portee = multiplicateur_portee * CDbl(effet_access(1))
                                        Case Is = "note"
                                        Case Else
                                            MsgBox("Autre effet de l'accessoire " + effet_access(0))
                                    End Select
                                End If
                            Else
                                MsgBox(String.Format("Impossible de trouver l'accessoire {0} dans la liste des accessoires", accessoires_arme(index_a)))
                            End If
                        Next index_a
                    End If

                    ' The new row is always the last one, so index_i is RowCount - 1, and cells
                    ' are addressed by column name.
                    DataGridView_armes.Rows.Add()
                    Dim index_i As Integer = DataGridView_armes.RowCount - 1
                    DataGridView_armes.Rows.Item(index_i).Cells("nom_arme").Value = fonctions.majuscule(arme.nom, False)
                    DataGridView_armes.Rows.Item(index_i).Cells("genre_arme").Value = fonctions.majuscule(arme.genre, False)
                    DataGridView_armes.Rows.Item(index_i).Cells("type_arme").Value = fonctions.majuscule(arme.type, False)
                    DataGridView_armes.Rows.Item(index_i).Cells("groupe_arme").Value = fonctions.majuscule(arme.groupe, False)
                    ' A range written 'bfx<n>' scales with strength: bonus_f times (1 + bonus_bf)
                    ' times n, then times the accessory factor. Example: bonus_f 7, bonus_bf 0 and
                    ' 'bfx3' give 21, or 31.5 m with a 1.5 factor. '-' is shown as is, and any
                    ' other value must be numeric for CDbl.
                    If arme.portée.StartsWith("bfx") Then
                        Dim portée_totale As Integer = perso_dw.bonus_f * (1 + CInt(arme.bonus_bf)) * CInt(Replace(arme.portée, "bfx", ""))
                        DataGridView_armes.Rows.Item(index_i).Cells("portée_arme").Value = CStr(portée_totale * multiplicateur_portee) + " m"
                    ElseIf arme.portée.Equals("-") Then
                        DataGridView_armes.Rows.Item(index_i).Cells("portée_arme").Value = arme.portée
                    Else
                        DataGridView_armes.Rows.Item(index_i).Cells("portée_arme").Value = CStr(CDbl(arme.portée) * multiplicateur_portee) + " m"
                    End If
                    DataGridView_armes.Rows.Item(index_i).Cells("modes_arme").Value = fonctions.majuscule(arme.modes, False)
                    Dim bonus_f As Integer = 0
                    ' Melee damage rebuilds the strength bonus with the weapon's extra multiplier:
                    ' with total_f 47, non-multiplied 10, multipl_f 2 and bonus_bf 1, floor(37/10)
                    ' = 3 times 3, plus 1, gives 10, plus bonus_dégâts_cc. A bonus_bf of -1 drops
                    ' the strength part, and ranged weapons use bonus_dégâts_ct alone.
                    If arme.genre.Equals("corps à corps") Then
                        If Not CInt(arme.bonus_bf).Equals(-1) Then
                            bonus_f = Math.Floor((perso_dw.total_f - perso_dw.bonus_f_non_mult) / 10) * (perso_dw.multipl_f + CInt(arme.bonus_bf)) + bonus_f_mult + perso_dw.bonus_dégâts_cc
                        Else
                            bonus_f = perso_dw.bonus_dégâts_cc
                        End If
                    Else
                        bonus_f = perso_dw.bonus_dégâts_ct
                    End If
                    DataGridView_armes.Rows.Item(index_i).Cells("dégâts_arme").Value = fonctions_v3.Texte_dégâts(arme.dégâts, bonus_f)
                    DataGridView_armes.Rows.Item(index_i).Cells("type_dégâts_arme").Value = fonctions.majuscule(arme.type_dégâts, False)
                    Dim pénétration As String = arme.pénétration
                    ' Force weapons add the psychic level to penetration, tested on the displayed
                    ' type in lowercase; the stored penetration must then be numeric for CInt.
                    If StrConv(DataGridView_armes.Rows.Item(index_i).Cells("type_arme").Value, VbStrConv.Lowercase).equals("armes de force") Then
                        pénétration = CInt(pénétration) + niveau_psy
                    End If
                    DataGridView_armes.Rows.Item(index_i).Cells("pénétration_arme").Value = (majuscule(pénétration, False))
                    DataGridView_armes.Rows.Item(index_i).Cells("autonomie_arme").Value = arme.autonomie
                    ' Reload shows '-' unchanged and any other value followed by ' AC'.
                    If arme.rechargement.Equals("-") Then
                        DataGridView_armes.Rows.Item(index_i).Cells("rechargement_arme").Value = arme.rechargement
                    Else
                        DataGridView_armes.Rows.Item(index_i).Cells("rechargement_arme").Value = arme.rechargement + " AC"
                    End If
                    DataGridView_armes.Rows.Item(index_i).Cells("qualité_arme").Value = StrConv(arme.qualité, VbStrConv.ProperCase)
                    DataGridView_armes.Rows.Item(index_i).Cells("accessoires_arme").Value = fonctions.majuscule(Replace(arme.accessoires, "/", ", "), False)
                    DataGridView_armes.Rows.Item(index_i).Cells("attributs_arme").Value = fonctions.majuscule(Replace(arme.attributs, "/", ", "), False)
                    DataGridView_armes.Rows.Item(index_i).Cells("index_arme").Value = arme.index
                    DataGridView_armes.Rows.Item(index_i).Cells("id_arme").Value = arme.id
                    DataGridView_armes.Rows.Item(index_i).Cells("réquisition_arme").Value = arme.réquisition
                    DataGridView_armes.Rows.Item(index_i).Cells("description_arme").Value = fonctions.majuscule(arme.description_perso, False)
                    DataGridView_armes.Rows.Item(index_i).Cells("marque_de_fabrique_arme").Value = arme.marque_de_fabrique
                    ' Signature weapons have their name and quality locked against editing. Once
                    ' all rows exist, the grid is sorted descending on this column, which puts
                    ' them first.
                    If arme.marque_de_fabrique.equals(True) Then
                        DataGridView_armes.Rows.Item(index_i).Cells("nom_arme").ReadOnly = True
                        DataGridView_armes.Rows.Item(index_i).Cells("qualité_arme").ReadOnly = True
                    End If
                    ' Carried weight starts with the weapons, each scaled by its accessory factor,
                    ' and keeps growing through armours and equipment before it is displayed.
                    poids_arme += arme.poids * multiplicateur_poids
                Next arme
                'Réordonnement des armes sur la datagridview
                DataGridView_armes.Sort(DataGridView_armes.Columns("marque_de_fabrique_arme"), System.ComponentModel.ListSortDirection.Descending)
                'Réaffichage des armures
                While DataGridView_armures.RowCount > 0
                    DataGridView_armures.Rows.RemoveAt(0)
                End While
                ' Both shield boxes are reset, then rechecked only if a worn armour's name starts
                ' with that shield's name.
                CheckBox_bouclier_tempête.Checked = False
                CheckBox_bouclier_de_combat.Checked = False
                ' For each location, a plain value competes as the best base armour, while a value
                ' starting with '+' is an add-on summed separately. The *_txt strings hold ' *'
                ' when the winning base armour is 'exceptionnelle'.
                Dim pa_tête As Integer = 0
                Dim pa_tête_cumul As Integer = 0
                Dim pa_tête_txt As String = ""
                Dim pa_bras As Integer = 0
                Dim pa_bras_cumul_bras As Integer = 0
                Dim pa_bras_txt As String = ""
                Dim pa_corps As Integer = 0
                Dim pa_corps_cumul As Integer = 0
                Dim pa_corps_txt As String = ""
                Dim pa_hanches As Integer = 0
                Dim pa_hanches_cumul As Integer = 0
                Dim pa_hanches_txt As String = ""
                Label_nom_armure_tete.Text = ""
                Label_nom_armure_bras_droit.Text = ""
                Label_nom_armure_bras_gauche.Text = ""
                Label_nom_armure_corps.Text = ""
                Label_nom_armure_jambe_droite.Text = ""
                Label_nom_armure_jambe_gauche.Text = ""
                For Each armure As armures_deathwatch In perso_dw.armures
                    DataGridView_armures.Rows.Add()
                    Dim index_i As Integer = DataGridView_armures.RowCount - 1
                    DataGridView_armures.Rows.Item(index_i).Cells("nom_armure").Value = fonctions.majuscule(armure.nom, False)
                    DataGridView_armures.Rows.Item(index_i).Cells("pa_tête").Value = armure.pa_tête
                    DataGridView_armures.Rows.Item(index_i).Cells("pa_bras").Value = armure.pa_bras
                    DataGridView_armures.Rows.Item(index_i).Cells("pa_corps").Value = armure.pa_corps
                    DataGridView_armures.Rows.Item(index_i).Cells("pa_jambes").Value = armure.pa_jambes
                    DataGridView_armures.Rows.Item(index_i).Cells("qualité_armure").Value = StrConv(armure.qualité, VbStrConv.ProperCase)
                    DataGridView_armures.Rows.Item(index_i).Cells("réquisition_armure").Value = armure.réquisition
                    DataGridView_armures.Rows.Item(index_i).Cells("id_armure").Value = armure.id
                    DataGridView_armures.Rows.Item(index_i).Cells("index_armure").Value = armure.index
                    DataGridView_armures.Rows.Item(index_i).Cells("condition_armure").Value = armure.condition
                    DataGridView_armures.Rows.Item(index_i).Cells("historiques_armure").Value = fonctions.majuscule(Replace(armure.historique, "/", ", "), False)
                    DataGridView_armures.Rows.Item(index_i).Cells("description_armure").Value = fonctions.majuscule(armure.description_perso, False)
                    DataGridView_armures.Rows.Item(index_i).Cells("marque_de_fabrique_armure").Value = armure.marque_de_fabrique
                    ' Only armour marked as worn counts toward protection; unworn pieces get 0 in
                    ' the worn column but still add their weight.
                    If armure.armure_portée.equals(True) Then
                        DataGridView_armures.Rows.Item(index_i).Cells("armure_portée").Value = 1
                        If armure.nom.StartsWith("bouclier tempête") Then
                            CheckBox_bouclier_tempête.Checked = True
                        End If
                        If armure.nom.StartsWith("bouclier de combat") Then
                            CheckBox_bouclier_de_combat.Checked = True
                        End If
                        ' Strict > keeps the first of two equal base values, and the location
                        ' label and quality mark follow whichever armour wins. CInt accepts the
                        ' leading '+' of add-ons, so '+2' adds 2.
                        If Not armure.pa_tête.StartsWith("+") Then
                            If CInt(armure.pa_tête) > pa_tête Then
                                Label_nom_armure_tete.Text = fonctions.majuscule(armure.nom, False)
                                pa_tête = CInt(armure.pa_tête)
                                If armure.qualité.Equals("exceptionnelle") Then
                                    pa_tête_txt = " *"
                                Else
                                    pa_tête_txt = ""
                                End If
                            End If
                        Else
                            pa_tête_cumul += CInt(armure.pa_tête)
                        End If
                        ' Arms and legs each hold one value applied to both sides, so the right
                        ' and left labels always match.
                        If Not armure.pa_bras.StartsWith("+") Then
                            If CInt(armure.pa_bras) > pa_bras Then
                                Label_nom_armure_bras_droit.Text = fonctions.majuscule(armure.nom, False)
                                Label_nom_armure_bras_gauche.Text = fonctions.majuscule(armure.nom, False)
                                pa_bras = CInt(armure.pa_bras)
                                If armure.qualité.Equals("exceptionnelle") Then
                                    pa_bras_txt = " *"
                                Else
                                    pa_bras_txt = ""
                                End If
                            End If
                        Else
                            pa_bras_cumul_bras += CInt(armure.pa_bras)
                        End If
                        If Not armure.pa_corps.StartsWith("+") Then
                            If CInt(armure.pa_corps) > pa_corps Then
                                Label_nom_armure_corps.Text = fonctions.majuscule(armure.nom, False)
                                pa_corps = CInt(armure.pa_corps)
                                If armure.qualité.Equals("exceptionnelle") Then
                                    pa_corps_txt = " *"
                                Else
                                    pa_corps_txt = ""
                                End If
                            End If
                        Else
                            pa_corps_cumul += CInt(armure.pa_corps)
                        End If
                        If Not armure.pa_jambes.StartsWith("+") Then
                            If CInt(armure.pa_jambes) > pa_hanches Then
                                Label_nom_armure_jambe_droite.Text = fonctions.majuscule(armure.nom, False)
                                Label_nom_armure_jambe_gauche.Text = fonctions.majuscule(armure.nom, False)
                                pa_hanches = CInt(armure.pa_jambes)
                                If armure.qualité.Equals("exceptionnelle") Then
                                    pa_hanches_txt = " *"
                                Else
                                    pa_hanches_txt = ""
                                End If
                            End If
                        Else
                            pa_hanches_cumul += CInt(armure.pa_jambes)
                        End If
                    Else
                        DataGridView_armures.Rows.Item(index_i).Cells("armure_portée").Value = 0
                    End If
                    poids_arme += armure.poids
                Next
                'Réordonnement des armures sur la datagridview
                DataGridView_armures.Sort(DataGridView_armures.Columns("marque_de_fabrique_armure"), System.ComponentModel.ListSortDirection.Descending)
                ' Final armour is the best base plus add-ons plus natural armour: base 8, an
                ' add-on '+2' and natural 0 show '10', with ' *' if the base came from exceptional
                ' armour. The armour grid was sorted just before, with signature pieces first.
                Label_pa_tête.Text = (pa_tête + pa_tête_cumul + perso_dw.armure_naturelle_tête).ToString + pa_tête_txt
                Label_pa_bras_droit.Text = (pa_bras + pa_bras_cumul_bras + perso_dw.armure_naturelle_bras).ToString + pa_bras_txt
                Label_pa_bras_gauche.Text = (pa_bras + pa_bras_cumul_bras + perso_dw.armure_naturelle_bras).ToString + pa_bras_txt
                Label_pa_corps.Text = (pa_corps + pa_corps_cumul + perso_dw.armure_naturelle_corps).ToString + pa_corps_txt
                Label_pa_jambe_droite.Text = (pa_hanches + pa_hanches_cumul + perso_dw.armure_naturelle_jambes).ToString + pa_hanches_txt
                Label_pa_jambe_gauche.Text = (pa_hanches + pa_hanches_cumul + perso_dw.armure_naturelle_jambes).ToString + pa_hanches_txt

                'Réaffichage des équipements
                ListBox_équipements.Items.Clear()
                ' Signature items of type 'équipement' are listed before ordinary equipment.
                For Each m In perso_dw.marques_de_fabrique
                    If m.type_objet.Equals("équipement") Then ListBox_équipements.Items.Add(majuscule(m.nom, False))
                Next
                CheckBox_réacteur_dorsal.Checked = False
                ' The jump-pack box is checked if any equipment name contains 'réacteur dorsal
                ' astartes'. Weight is added only for items found by exact name in the equipment
                ' catalogue; other items add nothing.
                For e As Integer = 0 To perso_dw.équipements.Count - 1
                    ListBox_équipements.Items.Add(majuscule(perso_dw.équipements(e), False))
                    If perso_dw.équipements(e).Contains("réacteur dorsal astartes") Then
                        CheckBox_réacteur_dorsal.Checked = True
                    End If
                    Dim équipement As équipement_deathwatch = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_équipements_deathwatch, perso_dw.équipements(e), "nom")
                    If Not équipement Is Nothing Then
                        poids_arme += équipement.poids
                    End If
                Next
                Label_poids_transporté.Text = poids_arme

                'Réaffichage des cybernétiques
                ListBox_cyber.Items.Clear()
                ' Cybernetics read 'nom de qualité <qualité>', except master-crafted ones, which
                ' read 'nom de maître'; 'bras' with quality 'bonne' gives 'bras de qualité bonne'.
                For Each c As cyber_personnage_deathwatch In perso_dw.cybernétiques
                    Dim texte As String = " "
                    If Not c.qualité.Equals("de maître") Then texte += "de qualité "
                    texte += c.qualité
                    ListBox_cyber.Items.Add(majuscule(c.nom + texte, False))
                Next
                If ListBox_cyber.Items.Count > 0 Then bouton_supprimer_cyber.Enabled = True Else bouton_supprimer_cyber.Enabled = False

                ' Verif_limitation_spécialité and Verif_limitation_chapitre run only while the
                ' matching choice is still empty.
                If perso_dw.spécialité.Equals("") Then
                    Verif_limitation_spécialité()
                End If
                If perso_dw.chapitre.Equals("") Then
                    Verif_limitation_chapitre()
                End If


                'Réaffichage de l'onglet marques de fabrique
                ComboBox_marques_de_fabrique.DataSource = Nothing
                ' The same binding pattern as the improvement lists applies: the source is
                ' detached, items cleared, rebuilt as name and id pairs, and ValueMember set only
                ' when the list is non-empty.
                ComboBox_marques_de_fabrique.Items.Clear()
                Dim liste_marques_de_fabrique As New ArrayList
                For Each mf In perso_dw.marques_de_fabrique
                    liste_marques_de_fabrique.Add(New liste_associative_clef_valeur(StrConv(mf.nom, VbStrConv.ProperCase), mf.id))
                Next
                ComboBox_marques_de_fabrique.DataSource = liste_marques_de_fabrique
                ComboBox_marques_de_fabrique.DisplayMember = "texte"
                If liste_marques_de_fabrique.Count > 0 Then ComboBox_marques_de_fabrique.ValueMember = "id"
                ComboBox_marques_de_fabrique.SelectedItem = Nothing

                ' The detail labels and the rename, save and cancel buttons are reset because the
                ' selection was just cleared; the selector is enabled only when it has entries.
                Label_nom_marque.Text = Nothing
                bouton_modifier_nom_marque.Enabled = False
                Label_type_marque.Text = Nothing
                Label_qualité_marque.Text = Nothing
                Label_améliorations_marque.Text = Nothing
                Label_cout_actuel_marque.Text = Nothing
                Label_cout_max_marque.Text = Nothing
                bouton_enregistrer_marque_de_fabrique.Enabled = False
                bouton_annuler_modifications_marque_de_fabrique.Enabled = False
                If ComboBox_marques_de_fabrique.Items.Count > 0 Then ComboBox_marques_de_fabrique.Enabled = True Else ComboBox_marques_de_fabrique.Enabled = False
                'Affichage des points de folie
                Label_score_folie.Text = perso_dw.points_folie.ToString
                ' The buttons that lower insanity, primarch curse or corruption are enabled only
                ' when the matching value is above zero.
                bouton_diminuer_folie.Enabled = True
                If perso_dw.points_folie <= 0 Then bouton_diminuer_folie.Enabled = False
                'Affichage du niveau de malédiction de primarque
                Label_niveau_malédiction_primarque.Text = perso_dw.niveau_malédiction_primarque
                bouton_supprimer_niveau_malédiction_primarque.Enabled = False
                If perso_dw.niveau_malédiction_primarque > 0 Then bouton_supprimer_niveau_malédiction_primarque.Enabled = True
                'Affichage des traumatismes de guerre
                ListBox_traumatismes_de_guerre.Items.Clear()
                For i_traumatismes As Integer = 0 To perso_dw.traumatismes.Count - 1
                    ListBox_traumatismes_de_guerre.Items.Add(StrConv(perso_dw.traumatismes(i_traumatismes), VbStrConv.ProperCase))
                Next
                ComboBox_traumatismes_de_guerre_bonus.Items.Clear()
                Bouton_valider_traumatismes_de_guerre_bonus.Enabled = False
                ' The war-trauma selector offers every catalogue entry the character does not
                ' already have, compared by exact name.
                For Each item In My.Forms.W40KCG.liste_traumatismes_de_guerre_deathwatch
                    If Not perso_dw.traumatismes.Contains(item.nom) Then
                        ComboBox_traumatismes_de_guerre_bonus.Items.Add(StrConv(item.nom, VbStrConv.ProperCase))
                    End If
                Next
                'Affichage des points de corruption
                Label_score_corruption.Text = perso_dw.points_corruption.ToString
                If perso_dw.points_corruption > 0 Then bouton_supprimer_corruption.Enabled = True Else bouton_supprimer_corruption.Enabled = False
            End If
            ' This call sits outside the Created check, so it runs on every call, even before the
            ' form's controls exist, and its errors still reach the Catch.
            Verif_spécialités_avancées()

        Catch ex As Exception
            ' Any exception ends the refresh where it occurred and is shown with its message;
            ' sections after the failing one keep their previous content.
            MsgBox("Problème dans l'affichage du personnage : " + vbCrLf + ex.Message)
        End Try
    End Sub
#End Region

End Class
