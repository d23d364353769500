' Rebuilds the whole character sheet from the character object perso_dh and recomputes the values
' derived from it, in one long pass that runs only once the form exists. The pass first grants any
' skill masteries and virtuoso talents whose conditions are now met, and records them on the
' latest undoable action. It then recomputes the characteristic bonuses and refills, in order, the
' stats, the origin and career stages, the advancement lists, the skill grid, talents, traits,
' weapons, armour, gear, income, psychic powers, insanity and mutations. When the XP left to the
' next threshold turns negative, it calls Verif_passage_niveau and runs itself again, so one call
' can cover several rank-ups. Any exception ends the pass and is shown in a message box. Because
' of Option Compare Text, = and Select Case ignore case on strings, while .Equals, StartsWith and
' Contains still compare exactly.
Option Compare Text
Imports System.Math
Imports WinForms = System.Windows.Forms

Partial Public Class DH_perso_v3
    Inherits System.Windows.Forms.Form

#Region "Fonctions de traitements de réaffichage et répétés à chaque modif"
    '____________________________________________________________________________________________________________________________________________________________________________________
    Private Sub Traitement_de_réaffichage_et_de_recalcul()
        '____________________________________________________________________________________________________________________________________________________________________________________
        Try
            ' Nothing runs until the form's handle exists, so a call made while the form is still
            ' being built does nothing. The next call after creation does the full refresh.
            If Me.Created Then
                'début création
                Dim i As Integer = 0
                '=======================================================================================================================================================
                'mise à jour de la fonctionnalité "annuler"
                '=======================================================================================================================================================
                If perso_dh.liste_des_actions_annulables.Count > 0 Then
                    ' The undoable actions are keyed by a label. The key of the last entry names
                    ' the action the button would undo, so the caption always shows the most
                    ' recent one.
                    ToolStripButton_annuler.Enabled = True
                    ToolStripButton_annuler.Text = "Annuler " + perso_dh.liste_des_actions_annulables.Keys(perso_dh.liste_des_actions_annulables.Count - 1)
                Else
                    ' With no undoable action left, the button goes back to its bare caption and
                    ' cannot be clicked.
                    ToolStripButton_annuler.Enabled = False
                    ToolStripButton_annuler.Text = "Annuler"
                End If
                '=======================================================================================================================================================
                'en premier lieu, on nettoie les maîtries de compétence
                '=======================================================================================================================================================
                ListBox_maîtrises_compétences.Items.Clear() 'on efface la liste d'affichage
                ' The masteries combo is rebuilt from scratch on every pass; without this clear,
                ' each refresh would append the same names again.
                ComboBox_maîtrises_comp_bonus.Items.Clear() 'on efface la liste des maîtrises de compétence bonus
                bouton_spé_compétence.Visible = False
                ' Below rank 9 the four mastery and virtuoso groups stay hidden and none of the
                ' checks that follow run. From rank 9 on, masteries and virtuoso talents are
                ' granted automatically when their conditions hold.
                If perso_dh.promotion < 9 Then 'si on est pas rarement, c'est forcément non, donc on cache tout
                    GroupBox_maîtrise_comp.Visible = False
                    GroupBox_maîtrises_comp_bonus.Visible = False
                    GroupBox_talents_virtuose.Visible = False
                    GroupBox_talents_virtuose_bonus.Visible = False
                Else
                    'Recherche de maîtrises aux choix déjà choisies
                    '_____________________________________________________________________________________________________________________
                    For Each maître In W40KCG.liste_maitrises_compétences_darkheresy 'pour chaque maîtrise qui peut-être acquise
                        ' Starts as True and is switched off by the first unmet condition.
                        ' Masteries the character already owns skip the whole test, so they are
                        ' neither granted again nor offered in the bonus combo.
                        Dim prenable As Boolean = True
                        '--------------------------------------------------------------------------
                        'si le perso possède déjà le talent
                        If perso_dh.maîtrises_compétences.Contains(maître.id) Then
                        Else
                            ' All conditions joined by "/" must hold at once. Each piece is either
                            ' a skill id or a skill name followed by " (tous)". For example "a/b"
                            ' needs both skill a and skill b at rank 3 or more.
                            Dim condition As String() = Split(maître.condition, "/") 'on met les conditions dans un tableau
                            For j As Integer = 0 To condition.Count - 1 'pour chaque condition
                                ' A piece that matches a skill id is checked directly against that
                                ' skill's rank. Any other piece falls through to the " (tous)"
                                ' pattern below.
                                Dim comp_perso As competences_personnage = Récupère_élément_par_param(perso_dh.competences, condition(j), "id")
                                If Not comp_perso Is Nothing Then
                                    ' A skill found by id counts at rank 3 or more.
                                    If comp_perso.rang < 3 Then prenable = False
                                Else
                                    ' " (tous)" means every owned skill whose name starts with the
                                    ' text before it must be at rank 3 or more. For example "x
                                    ' (tous)" checks every skill named "x…". If no owned skill
                                    ' starts with that text, the condition still passes.
                                    If condition(j).Contains(" (tous)") Then
                                        Dim condition_temp As String = Replace(condition(j), " (tous)", "")
                                        For Each competence In perso_dh.competences
                                            If competence.nom.StartsWith(condition_temp) Then
                                                If competence.rang < 3 Then prenable = False
                                            Else
                                                ' Skills that do not match the prefix are skipped
                                                ' before the rank test. Once one matching skill
                                                ' fails, the loop stops.
                                                Continue For
                                            End If
                                            If prenable = False Then Exit For
                                        Next
                                    Else
                                        ' A piece that is neither a known skill id nor a " (tous)"
                                        ' pattern blocks the mastery and warns the user, once per
                                        ' pass.
                                        MsgBox("Impossible de déterminer le type de maîtrise de compétence")
                                        prenable = False
                                    End If
                                End If
                                ' One failed condition is enough to refuse the mastery, so the
                                ' remaining conditions are not checked.
                                If prenable = False Then Exit For
                            Next
                            '--------------------------------------------------------------------------
                            If prenable.Equals(True) Then  'si la prise du talent est possible
                                ' The mastery is granted without asking. The text "/compétence de
                                ' maître;" plus its id is appended to the value of the most recent
                                ' undoable action, which ties the grant to that action. If there
                                ' is no undoable action, the grant is made but not recorded there.
                                perso_dh.maîtrises_compétences.Add(maître.id)
                                If perso_dh.liste_des_actions_annulables.Count > 0 Then
                                    perso_dh.liste_des_actions_annulables(perso_dh.liste_des_actions_annulables.Keys(perso_dh.liste_des_actions_annulables.Count - 1)) += "/compétence de maître;" + maître.id
                                End If
                            Else
                                ' Masteries that cannot be earned from skills go into the bonus
                                ' combo, so they can still be added by hand.
                                ComboBox_maîtrises_comp_bonus.Items.Add(majuscule(maître.nom, False))
                            End If
                        End If
                    Next

                    '_____________________________________________________________________________________________________________________
                    If perso_dh.maîtrises_compétences.Count > 0 Then GroupBox_maîtrise_comp.Visible = True
                    ' At rank 9 and above the bonus group is always shown, even when it is empty,
                    ' while the owned-masteries group appears only when at least one mastery is
                    ' owned. Neither combo has a selection, so its validate button starts
                    ' disabled.
                    GroupBox_maîtrises_comp_bonus.Visible = True
                    ComboBox_maîtrises_comp_bonus.SelectedItem = Nothing
                    Bouton_valider_maîtrises_comps_bonus.Enabled = False

                    'affichage des maîtrises de compétences
                    '_____________________________________________________________________________________________________________________
                    liste_comp_spécialisables.Clear()
                    ' liste_comp_spécialisables is rebuilt here: every unspecialised skill named
                    ' by a condition of an owned mastery. The specialise button is enabled below
                    ' only when that list is not empty.
                    bouton_spé_compétence.Visible = True
                    bouton_spé_compétence.Enabled = False
                    For i = 0 To perso_dh.maîtrises_compétences.Count - 1
                        ' Each owned id is resolved against the mastery catalogue to get its name
                        ' and condition string. Ids missing from the catalogue are reported by the
                        ' Else branch at the end of this block.
                        Dim maîtrise As base_avec_effet_et_condition = Récupère_élément_par_param(W40KCG.liste_maitrises_compétences_darkheresy, perso_dh.maîtrises_compétences(i), "id")
                        If Not maîtrise Is Nothing Then
                            ' Builds a line such as "Name (skill1, skill2)": each condition piece
                            ' becomes a skill name when its id is owned, and otherwise stays as
                            ' the raw " (tous)" text.
                            Dim texte_affiché As String = maîtrise.nom + " ("
                            Dim condition As String() = Split(maîtrise.condition, "/", )
                            For j As Integer = 0 To condition.Count - 1
                                Dim comp_perso As competences_personnage = Récupère_élément_par_param(perso_dh.competences, condition(j), "id")
                                If j > 0 Then texte_affiché += ", "
                                If Not comp_perso Is Nothing Then
                                    texte_affiché += comp_perso.nom
                                    ' A skill reached by id is added only once, and only if it is
                                    ' not already specialised.
                                    If Not liste_comp_spécialisables.Contains(comp_perso.nom) And comp_perso.spécialisé.Equals(False) Then liste_comp_spécialisables.Add(comp_perso.nom)
                                Else
                                    ' The raw pattern is shown as it stands. Every unspecialised
                                    ' skill whose name starts with the pattern text, with "
                                    ' (tous)" removed, is added to the specialisable list.
                                    texte_affiché += condition(j)
                                    Dim condition_temp As String = Replace(condition(j), " (tous)", "")
                                    For Each competence In perso_dh.competences
                                        If competence.nom.StartsWith(condition_temp) And competence.spécialisé.Equals(False) Then liste_comp_spécialisables.Add(competence.nom)
                                    Next
                                End If
                            Next
                            texte_affiché += ")"
                            ListBox_maîtrises_compétences.Items.Add(majuscule(texte_affiché, False))
                            ' Once any mastery feeds the specialisable list, the button is
                            ' enabled. Because the list only grows, this holds for all later
                            ' iterations too.
                            If liste_comp_spécialisables.Count > 0 Then bouton_spé_compétence.Enabled = True
                            ' xp_total minus xp_actuel is the XP still available. Below 100 the
                            ' button is disabled again, whatever the list holds. For example 180
                            ' total and 100 spent leaves 80, so the button stays off.
                            If perso_dh.xp_total - perso_dh.xp_actuel < 100 Then bouton_spé_compétence.Enabled = False
                        Else
                            ' An owned id missing from the catalogue produces no line in the list,
                            ' only a warning.
                            MsgBox("Impossible de trouver la maîtrise de compétence d'id " + perso_dh.maîtrises_compétences(i))
                        End If
                    Next
                    'Recherche de talents de virtuose aux choix déjà choisis
                    '_____________________________________________________________________________________________________________________
                    'pour chaque virtuose de la liste des virtuoses disponibles
                    ComboBox_talents_virtuose_bonus.Items.Clear() 'on efface la liste d'affichage
                    ListBox_talents_virtuose.Items.Clear() 'on efface la liste d'affichage
                    ' Virtuoso talents follow the same scheme as masteries. Owned ones are
                    ' skipped; the rest are granted when their condition holds and every talent
                    ' named in remplace is owned at rank 1 or more; otherwise they are offered in
                    ' the bonus combo.
                    For Each virtuose In W40KCG.liste_talents_virtuose_darkheresy
                        ' A virtuoso talent is treated as owned when its id is found in the
                        ' character's virtuoso list.
                        Dim maitrise_maitrise As talents_virtuose_darkheresy = Récupère_élément_par_param(perso_dh.talents_virtuose, virtuose.id, "id")
                        If maitrise_maitrise Is Nothing Then 'si pas encore pris
                            Dim peut_être_maitrise As Boolean = True 'on teste si on peut le choisir
                            ' The general condition string is checked first, so the remplace list
                            ' is only tested when Verif_respect_condition accepts it.
                            If Not Verif_respect_condition(virtuose.condition, perso_dh) Then
                                peut_être_maitrise = False
                            Else
                                ' The loop reuses the method-wide counter i. That is harmless,
                                ' because i is given its final meaning only later, where it holds
                                ' the XP still needed, and the closing level check reads that
                                ' value.
                                Dim remplace_split As String() = Split(virtuose.remplace, "/")
                                For i = 0 To remplace_split.Count - 1 'pour chaque condition ou talent à remplacer,
                                    Dim maitrise_talent As Talents_personnage = Récupère_élément_par_param(perso_dh.talents, remplace_split(i), "id") 'on teste les conditions d'acquisition
                                    If Not maitrise_talent Is Nothing Then
                                        If maitrise_talent.rang < 1 Then peut_être_maitrise = False 'si talent présent au rang 0, False
                                    Else
                                        peut_être_maitrise = False
                                    End If
                                    ' Stops at the first replaced talent that is missing or at
                                    ' rank 0. A talent that is absent counts the same as one at
                                    ' rank 0.
                                    If peut_être_maitrise.Equals(False) Then Exit For
                                Next
                            End If
                            'si le talent peut être pris, on l'ajoute au talent de base. Sinon, on l'ajoute en tant que résultat des comp de bonus
                            If peut_être_maitrise.Equals(True) Then
                                ' The talent is granted through the same effect pipeline as other
                                ' gains: an "id talent virtuose;<id>" effect string is parsed by
                                ' Analyse_effet and applied by Ajout_effet. It is then logged on
                                ' the latest undoable action in the same "/key;id" form used for
                                ' masteries.
                                Dim effet_traduit = Analyse_effet("id talent virtuose;" + virtuose.id, perso_dh)
                                Ajout_effet(effet_traduit, perso_dh)
                                If perso_dh.liste_des_actions_annulables.Count > 0 Then
                                    perso_dh.liste_des_actions_annulables(perso_dh.liste_des_actions_annulables.Keys(perso_dh.liste_des_actions_annulables.Count - 1)) += "/id talent virtuose;" + virtuose.id
                                End If
                            Else
                                ' Talents that cannot be earned are listed for manual addition.
                                ' Names are passed through majuscule, like every other list label
                                ' in this pass.
                                ComboBox_talents_virtuose_bonus.Items.Add(majuscule(virtuose.nom, False))
                            End If
                        End If
                    Next

                    'affichage des talents de virtuose
                    '_____________________________________________________________________________________________________________________
                    For Each virtuose In perso_dh.talents_virtuose
                        ' The list shows every owned virtuoso talent, including those granted a
                        ' few lines above.
                        ListBox_talents_virtuose.Items.Add(majuscule(virtuose.nom, False))
                    Next
                    ' As with masteries, the owned-talents group appears only when there is
                    ' something to show, while the bonus group is always visible from rank 9 on.
                    If perso_dh.talents_virtuose.Count > 0 Then GroupBox_talents_virtuose.Visible = True
                    GroupBox_talents_virtuose_bonus.Visible = True
                    ComboBox_talents_virtuose_bonus.SelectedItem = Nothing
                    Bouton_valider_talents_virtuose_bonus.Enabled = False
                End If

                'description et stats
                '=======================================================================================================================================================
                TextBox_nom.Text = StrConv(perso_dh.nom, VbStrConv.ProperCase)
                ' An empty sex or name type leaves the combo's current selection untouched instead
                ' of clearing it.
                If Not perso_dh.sexe.Equals("") Then ComboBox_genre.SelectedItem = StrConv(perso_dh.sexe, VbStrConv.ProperCase)
                If Not perso_dh.type_nom.Equals("") Then ComboBox_type_nom.SelectedItem = StrConv(perso_dh.type_nom, VbStrConv.ProperCase)
                '_____________________________________________________________________________________________________________________ 'récupération des bonus de caracs NON multipliés (par le backup)
                Recalcul_caracs(perso_dh)

                ' Only the tens digit counts, so 15 gives 1, 25 gives 2 and 14 gives 1.
                Dim bf_non_mult As Integer = 0
                ' Floor rounds down, so a negative value such as -5 gives -1 rather than 0. The
                ' Equals(0) guard only skips the division; it gives the same 0.
                If Not perso_dh.bonus_f_non_mult.Equals(0) Then bf_non_mult = Math.Floor(perso_dh.bonus_f_non_mult / 10)
                Dim be_non_mult As Integer = 0
                If Not perso_dh.bonus_e_non_mult.Equals(0) Then be_non_mult = Math.Floor(perso_dh.bonus_e_non_mult / 10)
                Dim bag_non_mult As Integer = 0
                If Not perso_dh.bonus_ag_non_mult.Equals(0) Then bag_non_mult = Math.Floor(perso_dh.bonus_ag_non_mult / 10)
                Dim bint_non_mult As Integer = 0
                If Not perso_dh.bonus_int_non_mult.Equals(0) Then bint_non_mult = Math.Floor(perso_dh.bonus_int_non_mult / 10)
                Dim bper_non_mult As Integer = 0
                If Not perso_dh.bonus_per_non_mult.Equals(0) Then bper_non_mult = Math.Floor(perso_dh.bonus_per_non_mult / 10)
                Dim bfm_non_mult As Integer = 0
                If Not perso_dh.bonus_fm_non_mult.Equals(0) Then bfm_non_mult = Math.Floor(perso_dh.bonus_fm_non_mult / 10)
                Dim bsoc_non_mult As Integer = 0
                If Not perso_dh.bonus_soc_non_mult.Equals(0) Then bsoc_non_mult = Math.Floor(perso_dh.bonus_soc_non_mult / 10) 'la variable peut exister mais être vide

                ' The part of the total that must not be multiplied is taken out, the rest is
                ' reduced to tens and multiplied, and the tens of the removed part are added back.
                ' For example total_f 43, bonus_f_non_mult 10, multipl_f 2: Floor(33/10)=3, 3*2=6,
                ' plus 1 gives 7.
                perso_dh.bonus_f = Math.Floor((perso_dh.total_f - perso_dh.bonus_f_non_mult) / 10) * perso_dh.multipl_f + bf_non_mult '_____________________________________la variable peut exister mais être vide
                perso_dh.bonus_e = Math.Floor((perso_dh.total_e - perso_dh.bonus_e_non_mult) / 10) * perso_dh.multipl_e + be_non_mult '_____________________________________la variable peut exister mais être vide
                perso_dh.bonus_ag = Math.Floor((perso_dh.total_ag - perso_dh.bonus_ag_non_mult) / 10) * perso_dh.multipl_ag + bag_non_mult '_______________________________la variable peut exister mais être vide
                perso_dh.bonus_int = Math.Floor((perso_dh.total_int - perso_dh.bonus_int_non_mult) / 10) * perso_dh.multipl_int + bint_non_mult '______________________________la variable peut exister mais être vide
                perso_dh.bonus_per = Math.Floor((perso_dh.total_per - perso_dh.bonus_per_non_mult) / 10) * perso_dh.multipl_per + bper_non_mult '_______________________________la variable peut exister mais être vide
                perso_dh.bonus_fm = Math.Floor((perso_dh.total_fm - perso_dh.bonus_fm_non_mult) / 10) * perso_dh.multipl_fm + bfm_non_mult '_______________________________________la variable peut exister mais être vide
                perso_dh.bonus_soc = Math.Floor((perso_dh.total_soc - perso_dh.bonus_soc_non_mult) / 10) * perso_dh.multipl_soc + bsoc_non_mult '____________________________la variable peut exister mais être vide

                '_____________________________________________________________________________________________________________________
                '_____________________________________________________________________________________________________________________

                RemoveHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged
                ' Each roll box has its TextChanged handler detached while the stored roll is
                ' written in, so the write does not reach Jet_carac_TextChanged as if it were an
                ' edit. The handler is attached again right after.
                texte_cc.Text = perso_dh.jet_cc
                AddHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged
                texte_ct.Text = perso_dh.jet_ct
                AddHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged
                texte_f.Text = perso_dh.jet_f
                AddHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged
                texte_e.Text = perso_dh.jet_e
                AddHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged
                texte_ag.Text = perso_dh.jet_ag
                AddHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged
                texte_int.Text = perso_dh.jet_int
                AddHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged
                texte_per.Text = perso_dh.jet_per
                AddHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged
                texte_fm.Text = perso_dh.jet_fm
                AddHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged
                RemoveHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged
                texte_soc.Text = perso_dh.jet_soc
                AddHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged

                ' Base, modifier, total, bonus and non-multiplied bonus for each characteristic
                ' are copied to their labels as they stand. Only the bonuses were recomputed in
                ' this pass; the rest come from Recalcul_caracs.
                label_base_cc.Text = perso_dh.base_cc
                label_base_ct.Text = perso_dh.base_ct
                label_base_f.Text = perso_dh.base_f
                label_base_e.Text = perso_dh.base_e
                label_base_ag.Text = perso_dh.base_ag
                label_base_int.Text = perso_dh.base_int
                label_base_per.Text = perso_dh.base_per
                label_base_fm.Text = perso_dh.base_fm
                label_base_soc.Text = perso_dh.base_soc

                label_modif_cc.Text = perso_dh.modif_cc
                label_modif_ct.Text = perso_dh.modif_ct
                label_modif_f.Text = perso_dh.modif_f
                label_modif_e.Text = perso_dh.modif_e
                label_modif_ag.Text = perso_dh.modif_ag
                label_modif_int.Text = perso_dh.modif_int
                label_modif_per.Text = perso_dh.modif_per
                label_modif_fm.Text = perso_dh.modif_fm
                label_modif_soc.Text = perso_dh.modif_soc

                ' The totals shown here are the same values the bonuses above were derived from.
                label_total_cc.Text = perso_dh.total_cc
                label_total_ct.Text = perso_dh.total_ct
                label_total_f.Text = perso_dh.total_f
                label_total_e.Text = perso_dh.total_e
                label_total_ag.Text = perso_dh.total_ag
                label_total_int.Text = perso_dh.total_int
                label_total_per.Text = perso_dh.total_per
                label_total_fm.Text = perso_dh.total_fm
                label_total_soc.Text = perso_dh.total_soc

                ' These bonuses already include the multiplier and the non-multiplied tens, so a
                ' label can exceed the tens digit of its total.
                label_bonus_f.Text = perso_dh.bonus_f
                label_bonus_e.Text = perso_dh.bonus_e
                label_bonus_ag.Text = perso_dh.bonus_ag
                label_bonus_int.Text = perso_dh.bonus_int
                label_bonus_per.Text = perso_dh.bonus_per
                label_bonus_fm.Text = perso_dh.bonus_fm
                label_bonus_soc.Text = perso_dh.bonus_soc

                ' The non-multiplied amounts are shown raw, not divided by ten.
                label_bonus_non_mult_f.Text = perso_dh.bonus_f_non_mult
                label_bonus_non_mult_e.Text = perso_dh.bonus_e_non_mult
                label_bonus_non_mult_ag.Text = perso_dh.bonus_ag_non_mult
                label_bonus_non_mult_int.Text = perso_dh.bonus_int_non_mult
                label_bonus_non_mult_per.Text = perso_dh.bonus_per_non_mult
                label_bonus_non_mult_fm.Text = perso_dh.bonus_fm_non_mult
                label_bonus_non_mult_soc.Text = perso_dh.bonus_soc_non_mult

                '_____________________________________________________________________________________________________________________ physique
                Label_desc_corp.Text = majuscule(perso_dh.corpulence, False)

                ' Base movement is the agility tens times modif_deplacement, plus add_déplacement.
                ' Size then shifts it: sizes 1 to 3 subtract 3, 2 or 1; sizes 5 to 7 add 1, 2 or
                ' 3; any other size, 4 included, leaves it unchanged.
                Dim déplacement As Integer = CInt(Floor(perso_dh.total_ag / 10) * perso_dh.modif_deplacement) + perso_dh.add_déplacement
                ' déplacements S,M / L / XL
                Select Case perso_dh.taille
                    Case 1
                        déplacement -= 3
                    Case 2
                        déplacement -= 2
                    Case 3
                        déplacement -= 1
                    Case 5
                        déplacement += 1
                    Case 6
                        déplacement += 2
                    Case 7
                        déplacement += 3
                End Select

                ' The four movement labels are fixed multiples of the base. For example agility 35
                ' with modifier 1 gives 3, and size 2 takes it to 1, so the labels read 1, 2, 3
                ' and 6.
                Label_demi.Text = déplacement
                Label_complet.Text = déplacement * 2
                Label_charge.Text = déplacement * 3
                Label_course.Text = déplacement * 6

                'initiative
                Dim bonus_i = perso_dh.bonus_initiative
                ' The talent is found by its name, not its id. When it is held at rank 1 or more,
                ' the agility bonus is added to initiative; for example 2 plus bonus_ag 3 shows 5.
                Dim reflexe As Talents_personnage = Récupère_élément_par_param(perso_dh.talents, "réflexes éclair", "nom")
                If Not reflexe Is Nothing Then
                    If reflexe.rang > 0 Then bonus_i += perso_dh.bonus_ag
                End If
                Label_initiative.Text = bonus_i
                Label_blessures.Text = perso_dh.blessures

                TextBox_points_destin.Text = perso_dh.points_destin

                '_____________________________________________________________________________________________________________________ ajout des bonus et save sur les contrôles d'amélioration
                For Each control As Object In FlowLayoutPanel1.Controls
                    ' The improvement checkboxes are named "CheckBox_<carac>_<level>". Each one is
                    ' unchecked first, then checked again when its level is within the character's
                    ' improvement count for that characteristic. Other controls in the panel are
                    ' left alone.
                    For Each control_contenu In control.controls
                        If control_contenu.name.startswith("CheckBox") Then
                            control_contenu.checked = False
                            ' Splitting on "_" puts the characteristic key at index 1 and the
                            ' level at index 2, so a name with a different shape would break this.
                            Dim control_carac_amel = Split(control_contenu.name.tostring, "_")
                            Dim carac_amel = control_carac_amel(1)
                            'on regarde le niveau d'amel
                            Dim nv_current_amel As Integer
                            Select Case carac_amel
                                Case "cc"
                                    nv_current_amel = perso_dh.amel_cc
                                Case "ct"
                                    nv_current_amel = perso_dh.amel_ct
                                Case "f"
                                    nv_current_amel = perso_dh.amel_f
                                Case "e"
                                    nv_current_amel = perso_dh.amel_e
                                Case "ag"
                                    nv_current_amel = perso_dh.amel_ag
                                Case "int"
                                    nv_current_amel = perso_dh.amel_int
                                Case "per"
                                    nv_current_amel = perso_dh.amel_per
                                Case "fm"
                                    nv_current_amel = perso_dh.amel_fm
                                Case "soc"
                                    nv_current_amel = perso_dh.amel_soc
                            End Select
                            ' For example CheckBox_ag_2 with amel_ag 3 is checked, while
                            ' CheckBox_ag_4 is not.
                            If CInt(control_carac_amel(2)) <= nv_current_amel Then control_contenu.checked = True
                        End If
                    Next
                Next

                '_____________________________________________________________________________________________________________________ Divination
                If Not perso_dh.divination.Equals("") Then
                    ' Once a divination is stored, the combo shows only that value and the combo
                    ' and both buttons are locked, so it cannot be picked again.
                    Dim lib_divination As String = majuscule(perso_dh.divination, False)
                    ComboBox_divination.Items.Add(lib_divination)
                    ComboBox_divination.SelectedItem = lib_divination
                    ComboBox_divination.Enabled = False
                    bouton_aleat_divination.Enabled = False
                    bouton_valide_divination.Enabled = False
                End If

                '_____________________________________________________________________________________________________________________ secondo
                ListBox_notes.Items.Clear() 'on efface la liste d'affichage
                ' Notes are always rebuilt from the character's list, in stored order.
                For j As Integer = 0 To perso_dh.notes.Count - 1
                    ListBox_notes.Items.Add(majuscule(perso_dh.notes(j), False))
                Next

                '============================================================================================================------------------------------------------------------
                'origine
                '=======================================================================================================================================================
                'préalable : décoche la case qui permet de revenir en arrière sur tous les IF qui suivent, on ne doit plus pouvoir revenir en arrière
                CheckBox_respect_monde_origine.Enabled = False

                'nettoyage des données
                ComboBox_origine.Items.Clear() 'on efface la data de la combobox
                ' Every control of the origin, career and gear stages is reset to empty or
                ' disabled here. The branches below re-enable only the stage the character has
                ' reached, so a control left out of them stays off.
                ComboBox_historique.Enabled = False
                ComboBox_historique.Items.Clear()
                bouton_valide_historique.Enabled = False
                ComboBox_xp_vecues.Enabled = False
                ComboBox_xp_vecues.Items.Clear()
                ListBox_xp_vecues.Items.Clear()
                bouton_valide_xp_vécues.Enabled = False
                For j As Integer = 0 To perso_dh.liste_xp_vécues.Count - 1
                    ListBox_xp_vecues.Items.Add(majuscule(perso_dh.liste_xp_vécues(j), False))
                Next
                bouton_ajout_arme_cac.Enabled = False
                bouton_ajout_arme_distance.Enabled = False
                bouton_ajout_armure.Enabled = False
                GroupBox_expérience.Enabled = False
                Label_nom_promo.Text = ""
                Label_débouchés_promo.Text = ""

                ' The character's progress decides what is shown. With no home world, only the
                ' world choice is offered; with a world but no career, the career list is shown;
                ' with a career, promotion, history, cell, experiences and gear become available.
                If perso_dh.monde_origine.Equals("") Then  'si on a pas encore de monde d'origine, on se limite à ça et rien ne peut vraiment avoir déjà été affecté
                    'gestion des affichages personnalisés
                    Label_score_carac.Visible = True
                    Label_physique.Visible = True

                    ComboBox_monde_origine.Items.Clear() 'on efface la data de la combobox
                    ComboBox_monde_origine.Enabled = False
                    bouton_aleat_monde_origine.Enabled = False

                    For Each monde In W40KCG.liste_mondes_darkheresy
                        ComboBox_monde_origine.Items.Add(StrConv(monde.nom, VbStrConv.ProperCase)) 'on ajoute la trame à la combobox
                    Next
                    ' The world combo and its random button are enabled only when the catalogue
                    ' has at least one world.
                    If ComboBox_monde_origine.Items.Count > 0 Then
                        ComboBox_monde_origine.Enabled = True
                        bouton_aleat_monde_origine.Enabled = True
                    End If
                    ComboBox_carriere.Enabled = False
                    bouton_aleat_carriere.Enabled = False
                    CheckBox_respect_monde_origine.Enabled = False
                Else 'le monde d'origine a déjà été sélectionné
                    'gestion des affichages personnalisés
                    Label_score_carac.Visible = False
                    Label_physique.Visible = False
                    ' The chosen world is selected by its proper-case name, the same form used
                    ' when the combo was filled, and the whole world choice is then locked.
                    ComboBox_monde_origine.SelectedItem = StrConv(perso_dh.monde_origine, VbStrConv.ProperCase) 'on sélectionne le monde d'origine
                    ComboBox_monde_origine.Enabled = False
                    bouton_aleat_monde_origine.Enabled = False
                    bouton_valide_monde_origine.Enabled = False
                    ' An empty career lets the user still toggle the home-world restriction before
                    ' Affiche_carrières lists the careers.
                    If perso_dh.carrière.Equals("") Then 'si la carrière n'est pas encore prise
                        CheckBox_respect_monde_origine.Enabled = True
                        'soit le monde d'origine a été changé, soit c'est l'origine du perso. Àdans ces deux cas, probablement que la carrière a changé
                        Affiche_carrières()
                    Else 'si la carrière a déjà été prise
                        ComboBox_carriere.Text = StrConv(perso_dh.carrière, VbStrConv.ProperCase)
                        ComboBox_carriere.Enabled = False
                        bouton_valide_carriere.Enabled = False
                        bouton_aleat_carriere.Enabled = False
                        If perso_dh.promotion < 9 Then
                            ' plan_de_carrière maps each rank number to a promotion id. Below rank
                            ' 9 the label shows the promotion planned for the current rank; from
                            ' rank 9 it shows the exalted career. An id missing from either
                            ' catalogue throws on .nom, which ends the pass through the Catch.
                            Label_nom_promo.Text = StrConv(Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, perso_dh.plan_de_carrière(perso_dh.promotion), "id").nom, VbStrConv.ProperCase)
                        Else
                            Label_nom_promo.Text = StrConv(Récupère_élément_par_param(W40KCG.liste_carrières_exaltées_darkheresy, perso_dh.carrière_exaltée, "id").nom, VbStrConv.ProperCase)
                        End If

                        '_________________________________________________________________________________________________________________________ histoire des carrières alternatives
                        bouton_choix_promotion_alternative.Enabled = False
                        If perso_dh.promotion < 9 Then
                            ' Alternative promotions are offered only before any XP is spent in
                            ' the current promotion. A candidate must be at or below the current
                            ' rank, flagged as alternative, absent from the plan, and its
                            ' condition must hold.
                            If perso_dh.dépense_xp_dans_promo.Equals(False) Then 'tant que le perso ne dépense pas d'xp dans sa promo actuelle
                                liste_promo_alter_prenables.Clear()
                                For Each promo In W40KCG.liste_promotions_darkheresy 'on recherche les promo alternatives disponibles
                                    ' ContainsValue checks the promotion ids already in the plan,
                                    ' so a promotion on any rank of the plan is never offered
                                    ' again.
                                    If promo.promotion <= perso_dh.promotion And promo.alternative.Equals(True) And Not perso_dh.plan_de_carrière.ContainsValue(promo.id) Then
                                        If Verif_respect_condition(promo.condition, perso_dh) Then liste_promo_alter_prenables.Add(promo.nom, promo.id)
                                    End If
                                Next
                                If liste_promo_alter_prenables.Count > 0 Then bouton_choix_promotion_alternative.Enabled = True
                            End If
                        End If

                        Label_rang_promo.Text = perso_dh.promotion
                        ' The next rank's outlet is shown only when the plan already has an entry
                        ' for rank + 1; otherwise a "-" is shown.
                        If perso_dh.plan_de_carrière.ContainsKey(perso_dh.promotion + 1) Then 'si le plan de carrière a déjà été fixé pour la prochaine promotion
                            If perso_dh.plan_de_carrière(perso_dh.promotion + 1).Contains("||") Then 'si le plan de carrière recherché comporte plusieurs choix
                                ' A planned entry with several choices is stored as ids joined by
                                ' "||". They are shown as names joined by " ou ", so "a||b" gives
                                ' "NameA ou NameB"; the label was emptied earlier, so += starts
                                ' from nothing.
                                Dim x As String() = Split(perso_dh.plan_de_carrière(perso_dh.promotion + 1), "||")
                                For j As Integer = 0 To x.Count - 1
                                    If j > 0 Then Label_débouchés_promo.Text += " ou "
                                    Label_débouchés_promo.Text += StrConv(Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, x(j), "id").nom, VbStrConv.ProperCase)
                                Next
                            Else
                                ' A single planned id missing from the catalogue shows "-" instead
                                ' of throwing.
                                Dim promo_suivant As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, perso_dh.plan_de_carrière(perso_dh.promotion + 1), "id")
                                If Not promo_suivant Is Nothing Then
                                    Label_débouchés_promo.Text = StrConv(promo_suivant.nom, VbStrConv.ProperCase)
                                Else
                                    Label_débouchés_promo.Text = "-"
                                End If
                            End If
                        Else
                            Label_débouchés_promo.Text = "-"
                        End If

                        ' A chosen career unlocks the experience group and the three add-gear
                        ' buttons for the rest of the pass.
                        GroupBox_expérience.Enabled = True
                        bouton_ajout_arme_cac.Enabled = True
                        bouton_ajout_arme_distance.Enabled = True
                        bouton_ajout_armure.Enabled = True

                        '_____________________________________________________________________________________________________________________ ajout d'historique
                        If perso_dh.historique.Equals("") Then 'si il n'a pas déjà été choisi
                            ' An empty history is offered only at rank 1 with no XP spent, and the
                            ' list holds only the histories whose condition holds.
                            If perso_dh.dépense_xp_dans_promo.Equals(False) And perso_dh.promotion.Equals(1) Then  'cette limitation est là pour éviter certaines exploitations cabotines du système (accumulation de x xp si on a cette origine)
                                For Each hist In W40KCG.liste_historiques_darkheresy
                                    If Verif_respect_condition(hist.condition, perso_dh) Then ComboBox_historique.Items.Add(majuscule(hist.nom, False))
                                Next
                                If ComboBox_historique.Items.Count > 0 Then ComboBox_historique.Enabled = True
                            End If
                        Else
                            ' A stored history is shown as the combo's only item, and its validate
                            ' button stays disabled.
                            ComboBox_historique.Items.Add(majuscule(perso_dh.historique, False)) 'on ajoute la trame à la combobox
                            ComboBox_historique.Text = majuscule(perso_dh.historique, False)
                            bouton_valide_historique.Enabled = False
                        End If

                        '_____________________________________________________________________________________________________________________ Cellules inquisitoriales
                        ComboBox_cellule_inquisitoriale.Items.Clear()
                        Label_conditions_cellule_inq.Text = ""
                        ' "-" marks a cell not yet chosen. A chosen cell is the only item and is
                        ' locked; otherwise every cell in the catalogue is listed, with no
                        ' condition check.
                        If Not perso_dh.cellule_inquisitoriale.Equals("-") Then 'si elle a déjà été choisie
                            ComboBox_cellule_inquisitoriale.Items.Add(majuscule(perso_dh.cellule_inquisitoriale, False))
                            ComboBox_cellule_inquisitoriale.SelectedIndex = 0
                            ComboBox_cellule_inquisitoriale.Enabled = False
                            bouton_valide_cellule_inquisitoriale.Enabled = False
                        Else  'déroulant pour choisir une cellule dans liste paramétrable
                            For Each cel In W40KCG.liste_cellules_inquisitoriales_darkheresy
                                ComboBox_cellule_inquisitoriale.Items.Add(majuscule(cel.nom, False))
                            Next
                            ComboBox_cellule_inquisitoriale.Enabled = True
                        End If

                        '_____________________________________________________________________________________________________________________ ajout d'xps vécues
                        For Each xp In W40KCG.liste_xp_vécues_darkheresy
                            If Not perso_dh.liste_xp_vécues.Contains(xp.nom) Then
                                If Verif_respect_condition(xp.condition, perso_dh) Then
                                    ComboBox_xp_vecues.Items.Add(majuscule(xp.nom, False))
                                End If
                            End If
                        Next
                        If ComboBox_xp_vecues.Items.Count > 0 Then ComboBox_xp_vecues.Enabled = True

                    End If

                    '============================================================================================================------------------------------------------------------
                    'MONDE PLANETE / ORIGINE
                    '=======================================================================================================================================================
                    Dim objet_monde As mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_mondes_darkheresy, perso_dh.monde_origine, "nom") 'instanciation de l'objet planète créé pour le chargement
                    ' The world is looked up by name and its type by id. A world name missing from
                    ' the catalogue leaves objet_monde as Nothing, and reading .type throws into
                    ' the Catch.
                    Dim type_type_origine As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, objet_monde.type, "id")
                    'gestion de la combobox origine
                    If Not type_type_origine Is Nothing Then GroupBox_origine.Text = StrConv("origine : " + type_type_origine.texte_section, VbStrConv.ProperCase)
                    ' With no sub-origin chosen, only the sub-worlds of the world's type are
                    ' listed. A chosen one becomes the sole, locked item.
                    If perso_dh.sousmonde_origine.Equals("") Then
                        For Each origine In W40KCG.liste_sousmondes_darkheresy
                            If origine.type_monde.Equals(objet_monde.type) Then
                                ComboBox_origine.Items.Add(StrConv(origine.nom, VbStrConv.ProperCase))
                            End If
                        Next
                        ComboBox_origine.Enabled = True
                        bouton_aleat_origine.Enabled = True
                    Else
                        ComboBox_origine.Items.Add(StrConv(perso_dh.sousmonde_origine, VbStrConv.ProperCase))
                        ComboBox_origine.SelectedIndex = 0
                        ComboBox_origine.Enabled = False
                        bouton_aleat_origine.Enabled = False
                        bouton_valide_origine.Enabled = False
                    End If

                    'particularités physiques
                    ComboBox_particularités.Items.Clear()
                    ' particularités_physiques holds entries joined by "/", or "-" when there are
                    ' none.
                    If Not type_type_origine.particularités_physiques.Equals("-") Then
                        Dim particularité_physique As String() = Split(type_type_origine.particularités_physiques, "/")
                        For i = 0 To particularité_physique.Count - 1
                            ' Each entry is split on ";" and its second field is the label shown,
                            ' so an entry without ";" would throw.
                            Dim particularité_split As String() = Split(particularité_physique(i), ";")
                            ComboBox_particularités.Items.Add(majuscule(particularité_split(1), False))
                        Next
                        ComboBox_particularités.Enabled = True
                        bouton_particularité.Enabled = True
                        ' A stored feature is reselected by its majuscule form, which must match
                        ' the label built above.
                        If Not perso_dh.particularités_physiques.Equals("") Then
                            ComboBox_particularités.SelectedItem = majuscule(perso_dh.particularités_physiques, False)
                        End If
                    End If
                End If

                '=======================================================================================================================================================
                '=======================================================================================================================================================
                RemoveHandler TextBox_age.TextChanged, AddressOf TextBox_age_TextChanged
                ' The age shown is the stored age plus modif_age. Its handler is detached so the
                ' write does not count as an edit.
                TextBox_age.Text = perso_dh.age + perso_dh.modif_age
                AddHandler TextBox_age.TextChanged, AddressOf TextBox_age_TextChanged
                TextBox_peau.Text = majuscule(perso_dh.peau, False)
                TextBox_cheveux.Text = majuscule(perso_dh.cheveux, False)
                TextBox_yeux.Text = majuscule(perso_dh.yeux, False)
                TextBox_taille.Text = perso_dh.score_taille
                TextBox_poids.Text = perso_dh.poids
                '=======================================================================================================================================================
                Label_xp_total.Text = perso_dh.xp_total

                Label_xp_actuel.Text = perso_dh.xp_actuel
                ' The XP threshold table is indexed from 0, so rank 1 reads entry 0. The upper
                ' limit is valeur_max + 1, so a range with a maximum of 499 shows 500.
                Dim xp_sup As Integer = W40KCG.liste_seuils_xp_v3(perso_dh.promotion - 1).valeur_max + 1
                Dim xp_inf As Integer = W40KCG.liste_seuils_xp_v3(perso_dh.promotion - 1).valeur_min
                Label_promo_xp_min.Text = xp_inf
                Label_promo_xp_max.Text = xp_sup

                ' i now holds the XP still needed for the next rank and keeps that value until the
                ' closing level check reads it. For example limit 500 with 450 spent gives 50;
                ' with 520 spent it gives -20, so 0 is shown and the level check runs.
                i = xp_sup - perso_dh.xp_actuel
                xps_nécessaires.Text = Math.Max(0, i)

                ' ProgressBar.Value must lie between Minimum and Maximum, so XP outside the
                ' threshold range is clamped to the nearest edge instead of being assigned
                ' directly.
                ProgressBar_xp.Minimum = xp_inf
                ProgressBar_xp.Maximum = xp_sup
                If perso_dh.xp_actuel < xp_inf Then
                    ProgressBar_xp.Value = xp_inf
                ElseIf perso_dh.xp_actuel > xp_sup Then
                    ProgressBar_xp.Value = xp_sup
                Else
                    ProgressBar_xp.Value = perso_dh.xp_actuel
                End If

                '_____________________________________________________________________________________________________________________ Titre
                Dim objet_titre As String = ""
                ' The title is that of the first entry whose promotion id is in the plan and whose
                ' rank equals the current rank. With no match the label is empty.
                For Each titre_s In W40KCG.liste_titres
                    If perso_dh.plan_de_carrière.ContainsValue(titre_s.id_promo) And perso_dh.promotion.Equals(titre_s.promotion) Then
                        objet_titre = titre_s.nom
                        Exit For
                    End If
                Next
                Label_titre.Text = majuscule(objet_titre, False)

                '_____________________________________________________________________________________________________________________ transition
                GroupBox_transition.Visible = False
                Label_transition.Text = ""
                ' The transition group appears only when a stored transition id is found in the
                ' catalogue.
                If Not perso_dh.transition.Equals("") Then
                    Dim objet_transition = Récupère_élément_par_param(W40KCG.liste_transitions_darkheresy, perso_dh.transition, "id")
                    If Not objet_transition Is Nothing Then
                        Label_transition.Text = majuscule(objet_transition.nom, False)
                        GroupBox_transition.Visible = True
                    End If
                End If

                '_____________________________________________________________________________________________________________________ liste des améliorations
                ListBox_améliorations.DataSource = Nothing
                ' All three improvement lists are unbound before the new lists are built, then
                ' rebound at the end with their display and value members.
                ListBox_améliorations_élite.DataSource = Nothing
                ListBox_améliorations_ascension.DataSource = Nothing
                ' The ascension list is shown only from rank 9 on.
                If perso_dh.promotion < 9 Then : GroupBox_amel_ascension.Visible = False : Else : GroupBox_amel_ascension.Visible = True : End If
                ' Improvements the character can buy go into one of these three lists. Those it
                ' cannot buy are written into TextBox_amel_non_prenables instead.
                Dim list_prenables As New ArrayList
                Dim list_prenables_elite As New ArrayList
                Dim list_prenables_ascension As New ArrayList
                Dim text_elements_non_prenables As String = ""
                TextBox_amel_non_prenables.Clear()
                For Each amel In perso_dh.améliorations
                    ' The new list created here is replaced at once by a reference to one of the
                    ' three lists below, so Add writes straight into the chosen list.
                    Dim list_to_add As New ArrayList
                    'identification de la liste d'ajout
                    If amel.élite.Equals(False) Then
                        ' Non-elite improvements go to the normal list below rank 9 and to the
                        ' ascension list from rank 9 on.
                        If amel.promotion < 9 Then
                            list_to_add = list_prenables
                        Else
                            list_to_add = list_prenables_ascension
                        End If
                    Else
                        ' Every elite item goes to the elite list. The "amélioration élite"
                        ' subcategory has extra rules and is dropped entirely, and not even listed
                        ' as unavailable, once XP is spent, past rank 1, or when its condition
                        ' fails.
                        list_to_add = list_prenables_elite
                        If amel.souscatégorie.Equals("amélioration élite") Then
                            'condition supplémentaire : si on est encore pas promo 1, donc si on ne dépense pas encore d'xp dans la promo, on ne prend pas la cara d'amélioration élite
                            If perso_dh.dépense_xp_dans_promo.Equals(True) Or perso_dh.promotion > 1 Then
                                Continue For
                            ElseIf Not Verif_respect_condition(amel.condition, perso_dh) Then
                                Continue For
                            End If
                        End If
                    End If
                    'rajout 31/07/15 pour faire disparaitre les "-" dans la liste de condition à acquérir
                    If Not amel.condition.Equals("-") AndAlso Not Verif_respect_condition(amel.condition, perso_dh) Then
                        'rien d'autre pour les items non prenables
                    Else
                        ' An item whose condition ("-" means none) fails is skipped entirely.
                        ' Otherwise Verif_depensable decides between the buyable list and the
                        ' unavailable text box.
                        If Verif_depensable(amel, perso_dh).Equals(True) Then
                            Dim texte_amel As String = ""
                            Dim id_amel As String = ""
                            Dim suffixe As String = ""
                            ' A cost of -1 is shown as "variable" instead of a number of XP.
                            Dim cout_xp As String = amel.cout & " xps"
                            If cout_xp.Equals("-1 xps") Then : cout_xp = "variable" : End If
                            '========================================================================================================================================================================
                            'ajout de suffixes pour aider à différencier les carac des autres trucs
                            Select Case amel.type
                                ' A characteristic improvement of rank n gets a " +5n" suffix for
                                ' n from 1 to 6, so rank 3 shows " +15". Any other rank gets no
                                ' suffix.
                                Case "amélioration de caractéristique"
                                    Select Case amel.nb_max_ou_rang
                                        Case "1" : suffixe = " +5"
                                        Case "2" : suffixe = " +10"
                                        Case "3" : suffixe = " +15"
                                        Case "4" : suffixe = " +20"
                                        Case "5" : suffixe = " +25"
                                        Case "6" : suffixe = " +30"
                                    End Select
                                ' Skill rank 1 has no suffix; ranks 2, 3 and 4 show " +10", " +20"
                                ' and " +30".
                                Case "compétence"
                                    Select Case amel.nb_max_ou_rang
                                        Case "2" : suffixe = " +10"
                                        Case "3" : suffixe = " +20"
                                        Case "4" : suffixe = " +30"
                                    End Select
                                Case "talent", "trait", "pouvoir"
                                    ' For items that can be taken more than once, the suffix names
                                    ' the step being bought out of the maximum. For example rank 1
                                    ' of 3 shows " 2/3".
                                    If amel.nb_max_ou_rang > 1 Then
                                        suffixe = " " & amel.rang + 1 & "/" & amel.nb_max_ou_rang
                                    End If
                            End Select
                            '========================================================================================================================================================================
                            'on ajoute chaque amel pouvant être prise à la liste des améliorations prenables
                            texte_amel = majuscule(amel.type, False) & " " & majuscule(amel.nom, False) & suffixe & " (coût " & cout_xp & ")"
                            ' The line reads "Type Name suffix (coût N xps)". Its id is kept as
                            ' text so the bound list can return it as the selected value.
                            id_amel = amel.id.ToString

                            ' Each entry pairs the display text with the id; the lists bind
                            ' DisplayMember "texte" and ValueMember "id" to them.
                            list_to_add.Add(New liste_associative_clef_valeur(texte_amel, id_amel))
                        Else
                            'on ajoute la compétence aux liste des comps non disponibles
                            Dim txt_non_dispo As String = ""
                            ' Only items at rank 0 that are not characteristic or skill
                            ' improvements are described as unavailable. The empty branches drop
                            ' the other cases without any text.
                            If amel.rang > 0 Then
                            ElseIf amel.type.Equals("amélioration de caractéristique") Then
                            ElseIf amel.type.Equals("compétence") Then
                            Else
                                'on regarde si c'est un problème d'xps
                                If amel.cout > perso_dh.xp_total - perso_dh.xp_actuel Then txt_non_dispo = "cout : " & amel.cout & " XPs"
                                'sinon, on regarde la condition non remplie
                                Dim condition_non_valable As String = ""
                                ' The reasons shown are gathered in condition_non_valable,
                                ' starting from the item's own condition. txt_non_dispo holds the
                                ' missing-XP note when the cost exceeds the XP still available.
                                If Not amel.condition.Equals("-") Then condition_non_valable = amel.condition
                                Dim liste_non_dispo = Nothing
                                ' Only talents and traits are looked up in the character's lists.
                                ' Any other type, powers included, leaves this loop iteration with
                                ' nothing written.
                                Select Case amel.type
                                    Case "talent" : liste_non_dispo = perso_dh.talents
                                    Case "trait" : liste_non_dispo = perso_dh.traits
                                    Case Else : Continue For
                                End Select

                                'boucle pour tous les talents et traits dans le cas d'un au choix
                                If amel.nom.Contains("au choix") Then
                                    ' For an "(au choix)" item, the conditions of every owned
                                    ' entry whose name starts with the base name are joined with
                                    ' "/", skipping "-". For example "x (au choix)" gathers the
                                    ' conditions of every owned "x…".
                                    Dim nom_talent_multi As String = Replace(amel.nom, " (au choix)", "")
                                    ' liste_non_dispo is untyped, so nom and condition are
                                    ' resolved at run time on whichever list was picked above.
                                    For Each amel_multiple In liste_non_dispo
                                        If amel_multiple.nom.StartsWith(nom_talent_multi) Then
                                        Else
                                            Continue For 'on passe au talent suivant
                                        End If
                                        If Not amel_multiple.condition.Equals("-") Then
                                            If Not condition_non_valable.Equals("") Then condition_non_valable += "/"
                                            condition_non_valable &= amel_multiple.condition
                                        End If
                                    Next

                                Else 'récupère le talent courant
                                    Dim talent_courant = Nothing
                                    ' Names starting with "talentueux (" and every trait skip the
                                    ' per-item lookup, so only the item's own condition is shown
                                    ' for them.
                                    If amel.nom.StartsWith("talentueux (") Or amel.type.Equals("trait") Then 'test 20/06/2014 pour ne pas prendre compte de talentueux
                                    Else
                                        ' A "pouvoir psychique (…)" name is looked up under the
                                        ' bare name "pouvoir psychique".
                                        If amel.nom.StartsWith("pouvoir psychique (") Then
                                            talent_courant = Récupère_élément_par_param(liste_non_dispo, "pouvoir psychique", "nom")
                                        Else : talent_courant = Récupère_élément_par_param(liste_non_dispo, amel.nom, "nom")
                                        End If
                                        If Not talent_courant Is Nothing Then 'si talent trouvé
                                            ' A non-multiple entry already at or above the item's
                                            ' maximum rank is neither shown nor explained.
                                            ' Multiple entries, or ones below their maximum, add
                                            ' their own condition to the reasons.
                                            If talent_courant.multiple.Equals(False) And talent_courant.rang >= amel.nb_max_ou_rang Then
                                                'le cas où l'amel était déjà choisie et qu'elle n'est pas multiple n'est ni affichée, ni prise en compte dans "non dispo"
                                                Continue For
                                            Else
                                                'si le talent est multiple ou s'il n'a pas pris toutes les amel sur un talent non multiple on le met, en disant pourquoi on peut pas prendre l'amel
                                                If Not condition_non_valable.Equals("") Then condition_non_valable += "/"
                                                condition_non_valable &= talent_courant.condition
                                            End If
                                        Else
                                            ' An entry missing from the character's list only
                                            ' triggers a warning; the item is still written below
                                            ' with whatever reasons were gathered.
                                            MsgBox("Impossible de trouver le " & amel.type & " " & amel.nom & " dans l'analyse des éléments non prenables")
                                        End If
                                    End If
                                End If
                                'ajout_4 01/04/2014
                                If Not TextBox_amel_non_prenables.Text.Equals("") Then TextBox_amel_non_prenables.AppendText(Chr(13) & Chr(10))
                                ' Each unavailable item takes its own line, which starts "Type
                                ' Name (". Conditions and the cost follow, and a closing ")" ends
                                ' the line.
                                TextBox_amel_non_prenables.AppendText(majuscule(amel.type, False) & " " & majuscule(amel.nom, False) & " (")

                                'la boucle qui suit a pour but de lister ttest les conditions obligatoires
                                If Not condition_non_valable.Equals("-") And Not condition_non_valable.Equals("") Then
                                    ' Every condition is written, met or not. A met condition is
                                    ' written in green and an unmet one in red, with black
                                    ' separators, so the user sees which one is blocking.
                                    Dim conditions_split = Split(condition_non_valable, "/")
                                    For i_cond As Integer = 0 To conditions_split.Count - 1
                                        If i_cond > 0 Then
                                            TextBox_amel_non_prenables.SelectionColor = Color.Black
                                            TextBox_amel_non_prenables.AppendText(", ")
                                        End If

                                        'Test pour traduire les id talent en nom de talent
                                        Dim condition_txt As String = conditions_split(i_cond)

                                        ' For display only, a condition "id talent;<id>;…" becomes
                                        ' "talent;<name>;…" when the id is known, with any extra
                                        ' fields kept. The check below still uses the original
                                        ' string.
                                        If condition_txt.Contains("id talent;") Then
                                            Dim cdt_id_talent = Split(condition_txt, ";")
                                            Dim talent_recherche As base_talents = Récupère_élément_par_param(W40KCG.liste_talents_darkheresy, cdt_id_talent(1), "id")
                                            If Not talent_recherche Is Nothing Then
                                                ' For example "id talent;T;2" is shown as
                                                ' "talent;<name of T>;2".
                                                condition_txt = Replace(cdt_id_talent(0), "id talent", "talent") & ";" & talent_recherche.nom
                                                For i_cdt = 2 To cdt_id_talent.Count - 1
                                                    condition_txt += ";" & cdt_id_talent(i_cdt)
                                                Next
                                            End If
                                        End If

                                        'fin test
                                        If Verif_respect_condition(conditions_split(i_cond), perso_dh) Then
                                            ' The colour is set just before each append, so every
                                            ' piece of text gets its own colour.
                                            TextBox_amel_non_prenables.SelectionColor = Color.Green
                                            TextBox_amel_non_prenables.AppendText(condition_txt)
                                        Else
                                            TextBox_amel_non_prenables.SelectionColor = Color.Red
                                            TextBox_amel_non_prenables.AppendText(condition_txt)
                                        End If
                                    Next
                                End If
                                'on ajoute le cout à la fin
                                If Not txt_non_dispo.Equals("") Then
                                    ' The comma before the cost is written only when condition
                                    ' text was written before it.
                                    If Not condition_non_valable.Equals("-") And Not condition_non_valable.Equals("") Then
                                        TextBox_amel_non_prenables.SelectionColor = Color.Black
                                        TextBox_amel_non_prenables.AppendText(", ")
                                    End If
                                    ' The missing-XP note is always red, since on its own it
                                    ' blocks the purchase.
                                    TextBox_amel_non_prenables.SelectionColor = Color.Red
                                    TextBox_amel_non_prenables.AppendText(txt_non_dispo)
                                End If
                                ' The closing parenthesis goes back to black, so the next line
                                ' does not start in red.
                                TextBox_amel_non_prenables.SelectionColor = Color.Black
                                TextBox_amel_non_prenables.AppendText(")")
                                'fin ajout_4 01/04/2014
                            End If
                        End If
                    End If
                Next

                'affichage des listes de prises
                ListBox_améliorations.DataSource = list_prenables
                ' Each list shows the "texte" member. ValueMember is set only when the list has
                ' items, and SelectedItem is cleared so no improvement starts selected.
                ListBox_améliorations.DisplayMember = "texte"
                If list_prenables.Count > 0 Then
                    ListBox_améliorations.ValueMember = "id"
                End If
                ListBox_améliorations.SelectedItem = Nothing

                ' The elite list is bound the same way as the normal list.
                ListBox_améliorations_élite.DataSource = list_prenables_elite
                ListBox_améliorations_élite.DisplayMember = "texte"
                If list_prenables_elite.Count > 0 Then
                    ListBox_améliorations_élite.ValueMember = "id"
                End If
                ListBox_améliorations_élite.SelectedItem = Nothing

                ' The ascension list is filled and bound even below rank 9, while its group is
                ' hidden.
                ListBox_améliorations_ascension.DataSource = list_prenables_ascension
                ListBox_améliorations_ascension.DisplayMember = "texte"
                If list_prenables_ascension.Count > 0 Then
                    ListBox_améliorations_ascension.ValueMember = "id"
                End If
                ListBox_améliorations_ascension.SelectedItem = Nothing

                '+++++++++++++++ Assermentation 
                RemoveHandler ComboBox_assermentation.SelectedIndexChanged, AddressOf ComboBox_assermentation_SelectedIndexChanged
                ' The handler is detached while the combo is cleared and refilled, so those
                ' changes do not reach ComboBox_assermentation_SelectedIndexChanged; it is
                ' attached again after the block.
                ComboBox_assermentation.Items.Clear()
                ' The oath group is shown only for a sworn character. With no oath chosen, the
                ' whole catalogue is offered; a chosen oath becomes the single, locked item.
                If perso_dh.assermenté.Equals(True) Then
                    GroupBox_assermentation.Visible = True
                    If perso_dh.assermentation.Equals("") Then
                        GroupBox_assermentation.Enabled = True
                        For Each assermentation_da In W40KCG.liste_assermentations_darkheresy
                            ComboBox_assermentation.Items.Add(majuscule(assermentation_da.nom, False))
                        Next
                    Else
                        ComboBox_assermentation.Items.Add(majuscule(perso_dh.assermentation, False))
                        ComboBox_assermentation.SelectedItem = majuscule(perso_dh.assermentation, False)
                        ComboBox_assermentation.Enabled = False
                        bouton_aleat_assermentation.Enabled = False
                        bouton_valide_assermentation.Enabled = False
                    End If
                Else
                    GroupBox_assermentation.Visible = False
                    GroupBox_assermentation.Enabled = False
                End If
                AddHandler ComboBox_assermentation.SelectedIndexChanged, AddressOf ComboBox_assermentation_SelectedIndexChanged


                '============================================================================================================------------------------------------------------------
                'compétences (se rappeler que ListboxComp 2 ne doit être remplie qu'au dessus de 54
                '=======================================================================================================================================================
                'nettoyage
                ListBox_competences.Items.Clear() 'on efface la liste d'affichage
                ' Both skill list boxes are emptied, and the hand-made row controls from the
                ' previous pass are disposed just below.
                ListBox_competences_2.Items.Clear() 'on efface la liste d'affichage
                ' Children from index 2 onward are the labels and checkboxes added on the previous
                ' pass. They are disposed, which also removes them, counting down so the indices
                ' still to visit do not shift.
                For i_ctrl As Integer = GroupBox_competences.Controls.Count - 1 To 2 Step -1
                    GroupBox_competences.Controls(i_ctrl).Dispose()
                Next
                For i_ctrl As Integer = GroupBox_competences_2.Controls.Count - 1 To 2 Step -1
                    GroupBox_competences_2.Controls(i_ctrl).Dispose()
                Next

                ' k counts the skills drawn so far, and ligne is the row inside the current group
                ' box. Each row is 13 pixels tall.
                Dim k As Integer = 0 'k = compteur de compétences affichées
                Dim ligne As Integer = 1 'ligne = compteur de ligne
                Dim groupBox_comp_à_remplir As WinForms.GroupBox = GroupBox_competences
                Dim listebox_comp_à_remplir As WinForms.ListBox = ListBox_competences
                ComboBox_competences_bonus.Items.Clear()
                ComboBox_bonus_competences_bonus.Items.Clear()
                For Each competence In perso_dh.competences
                    ' A skill gets a row when it has a rank, is a base skill, carries a non-zero
                    ' modifier, or is talentueux. Every skill, shown or not, still feeds the two
                    ' improvement combos.
                    If competence.rang > 0 Or competence.type = "base" Or competence.bonus_malus <> 0 Or competence.talentueux Then 'si la compétence de base est modifiée, on l'ajoute
                        ' The 55th skill shown (k = 54) and those after it go to the second group
                        ' box, starting again at row 1, and that box is made visible.
                        If k.Equals(54) Then
                            groupBox_comp_à_remplir = GroupBox_competences_2
                            listebox_comp_à_remplir = ListBox_competences_2
                            ligne = 1
                            GroupBox_competences_2.Visible = True
                        End If
                        'Affichage librairb
                        listebox_comp_à_remplir.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase)) 'on ajoute la compétence d'actuelle dans la listebox des  compétences
                        'Affichage Nom caracéristique
                        Dim new_label_comp As New WinForms.Label
                        With new_label_comp
                            .BorderStyle = WinForms.BorderStyle.FixedSingle
                            .Size = New Drawing.Size(42, 14)
                            .TextAlign = Drawing.ContentAlignment.MiddleCenter
                            ' The characteristic is shortened to its first three letters plus a
                            ' dot in proper case, so "agilité" shows "Agi.".
                            .Text = StrConv(Mid(competence.carac, 1, 3) & ".", VbStrConv.ProperCase)
                            ' Row 1 sits at y = 43 and row 2 at 56. The two labels use ligne
                            ' before it is incremented, and the checkboxes use ligne - 1 after it,
                            ' so all controls of one skill share a row.
                            .Top = 30 + ligne * 13
                            .Left = 308
                        End With
                        groupBox_comp_à_remplir.Controls.Add(new_label_comp)
                        'Affichage bonus malus compétence
                        Dim new_label_bonus_malus As New WinForms.Label
                        With new_label_bonus_malus
                            .BorderStyle = WinForms.BorderStyle.FixedSingle
                            .Size = New Drawing.Size(42, 14)
                            .TextAlign = Drawing.ContentAlignment.MiddleCenter
                            ' A positive modifier gets a "+" sign; zero and negative values are
                            ' shown as their own number.
                            If competence.bonus_malus > 0 Then
                                .Text = "+" & competence.bonus_malus
                            Else
                                .Text = competence.bonus_malus
                            End If
                            .Top = 30 + ligne * 13
                            .Left = 572
                        End With
                        groupBox_comp_à_remplir.Controls.Add(new_label_bonus_malus)

                        ligne += 1
                        'compétence pure
                        Dim new_check_comp As New WinForms.CheckBox
                        ' The first box marks base skills. AutoCheck is off on every box in the
                        ' row, so clicks do not change what they show.
                        If competence.type = "base" Then new_check_comp.Checked = True
                        With new_check_comp
                            .Size = New Drawing.Size(42, 14)
                            .Top = 30 + (ligne - 1) * 13
                            .Left = 370
                            .AutoCheck = False
                        End With
                        groupBox_comp_à_remplir.Controls.Add(new_check_comp)
                        'affichage des niveaux
                        For niveau As Integer = 0 To 3
                            Dim new_check As New WinForms.CheckBox
                            If competence.rang > niveau Then new_check.Checked = True 'si le nv max est supérieur à l'indice de la boucle
                            ' A talentueux skill always shows its fourth box checked, whatever its
                            ' rank.
                            If niveau = 3 And competence.talentueux Then new_check.Checked = True 'si le nv max et perso.dh.talentueux, alors la dernière case est cochée
                            With new_check
                                .Size = New Drawing.Size(42, 14)
                                .Top = 30 + (ligne - 1) * 13
                                .Left = 412 + niveau * 42
                                .AutoCheck = False
                            End With
                            groupBox_comp_à_remplir.Controls.Add(new_check)
                        Next
                        'compétence spécialisée
                        Dim new_check_spé As New WinForms.CheckBox
                        ' The last column, at x 630, marks specialised skills.
                        If competence.spécialisé.Equals(True) Then new_check_spé.Checked = True
                        With new_check_spé
                            .Size = New Drawing.Size(42, 14)
                            .Top = 30 + (ligne - 1) * 13
                            .Left = 630
                            .AutoCheck = False
                        End With
                        groupBox_comp_à_remplir.Controls.Add(new_check_spé)
                        k += 1
                    End If
                    'page d'amélioration de compétences
                    '--------------------------------------------------
                    If competence.rang < 3 Then ComboBox_competences_bonus.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))
                    ComboBox_bonus_competences_bonus.Items.Add(StrConv(competence.nom, VbStrConv.ProperCase))
                Next
                ComboBox_competences_bonus.SelectedItem = Nothing
                Bouton_valider_competences_bonus.Enabled = False
                '--------------------------------------------------
                ComboBox_bonus_competences_bonus.SelectedItem = Nothing
                ' The bonus entry is reset to 0 and locked until a skill is picked in its combo.
                TextBox_bonus_competences.Text = 0
                Bouton_valider_bonus_competences_bonus.Enabled = False
                TextBox_bonus_competences.Enabled = False

                If Not ListBox_competences_2.Items.Count.Equals(0) Then
                    ' The second box grows by 14 pixels per skill over a 43-pixel base, and the
                    ' masteries group is placed 15 pixels below that height. For example 10 skills
                    ' give a height of 183 and a top of 198. Without a second box, the group goes
                    ' back to y 12.
                    GroupBox_competences_2.Height = 43 + ListBox_competences_2.Items.Count * 14
                    GroupBox_maîtrise_comp.Top = GroupBox_competences_2.Height + 15
                Else
                    GroupBox_maîtrise_comp.Top = 12
                End If
                ' The specialise button always follows the masteries group, 10 pixels below it.
                bouton_spé_compétence.Top = GroupBox_maîtrise_comp.Bottom + 10
                '============================================================================================================------------------------------------------------------
                'talents
                '=======================================================================================================================================================
                'ménage, peut-être inutile. Garder au cas où ça résoud probleme de redondance
                ListBox_talents.Items.Clear() 'on efface la liste d'affichage
                ' Every checkbox nested in the weapon-training containers is cleared, so only the
                ' talents below re-check theirs.
                For Each control In GroupBox_formation_armes.Controls
                    For Each objet In control.controls
                        ' The type is matched by its lower-case name, so any control whose type is
                        ' named CheckBox is reset.
                        If StrConv(objet.GetType.Name, VbStrConv.Lowercase).Equals("checkbox") Then objet.checked = False 'on remet les compétence de cac à false pour réafficher la bonne config
                    Next
                Next
                ComboBox_talent_bonus.Items.Clear()
                Bouton_valider_talent_bonus.Enabled = False
                ' Talents at rank 1 or more are listed. Multiple ones stay in the bonus combo so
                ' they can be taken again; unowned ones at rank 0 are offered as new.
                For Each talent In perso_dh.talents
                    If talent.rang > 0 Then
                        Dim texte_talent = talent.nom
                        ' A multiple talent above rank 1 shows its count, for example " x 3".
                        If talent.rang > 1 And talent.multiple.Equals(True) Then texte_talent += " x " & talent.rang
                        ListBox_talents.Items.Add(StrConv(texte_talent, VbStrConv.ProperCase))
                        ' Each "formation aux …" talent checks the box whose Tag equals the
                        ' talent's name.
                        If talent.nom.StartsWith("formation aux ") Then
                            Dim talent_coché As Boolean = False
                            For Each control In GroupBox_formation_armes.Controls
                                For Each objet In control.controls
                                    ' Controls without a Tag are skipped, since calling Equals on
                                    ' a missing Tag would throw.
                                    If objet.tag Is Nothing Then
                                        'case tag nothing
                                    ElseIf objet.tag.Equals(talent.nom) Then
                                        objet.checked = True
                                        talent_coché = True
                                        ' Exit For leaves only the inner loop; the outer loop goes
                                        ' on, so a matching box in a later container is checked
                                        ' too.
                                        Exit For
                                    End If
                                Next
                            Next
                            ' A training talent with no matching checkbox triggers a warning but
                            ' stays in the list.
                            If talent_coché.Equals(False) Then MsgBox("le checkbox associé à " & talent.nom & " n'a pas été trouvé !")
                        End If
                        ' Only multiple talents that are already owned stay offered for another
                        ' purchase.
                        If talent.multiple.Equals(True) Then ComboBox_talent_bonus.Items.Add(StrConv(talent.nom, VbStrConv.ProperCase))
                    Else
                        ComboBox_talent_bonus.Items.Add(StrConv(talent.nom, VbStrConv.ProperCase))
                    End If
                Next

                '============================================================================================================------------------------------------------------------
                'TRAITS
                '=======================================================================================================================================================
                ListBox_traits.Items.Clear() 'on efface la liste d'affichage
                ' Traits follow the same pattern as talents: owned ones are listed, and multiple
                ' or unowned ones are offered in the bonus combo.
                ComboBox_trait_bonus.Items.Clear()
                Bouton_valider_trait_bonus.Enabled = False
                For Each trait In perso_dh.traits
                    If trait.rang > 0 Then
                        Dim texte_trait = trait.nom
                        ' Trait names containing " surnaturelle", except those containing
                        ' "vitesse", show their rank as a multiplier: rank 2 shows "(x3)". Other
                        ' traits above rank 1 show "(2)", "(3)" and so on.
                        If trait.nom.Contains(" surnaturelle") And Not trait.nom.Contains("vitesse") Then
                            texte_trait += " (x" & trait.rang + 1 & ")"
                        ElseIf trait.rang > 1 Then
                            texte_trait += " (" & trait.rang & ")"
                        End If
                        ListBox_traits.Items.Add(StrConv(texte_trait, VbStrConv.ProperCase))
                        If trait.multiple.Equals(True) Then ComboBox_trait_bonus.Items.Add(StrConv(trait.nom, VbStrConv.ProperCase))
                    Else
                        ComboBox_trait_bonus.Items.Add(StrConv(trait.nom, VbStrConv.ProperCase))
                    End If
                Next

                '============================================================================================================------------------------------------------------------
                'TALENTS DE FOI
                '=======================================================================================================================================================
                TreeView_talents_foi.Nodes.Clear()
                ' The faith tree is hidden when the character has no faith talent.
                TreeView_talents_foi.Visible = False
                If perso_dh.talents_de_foi.Count > 0 Then
                    TreeView_talents_foi.Visible = True
                    For Each talent_foi In perso_dh.talents_de_foi
                        ' Talents are grouped by category under root nodes. The root nodes are
                        ' searched by proper-case text; a missing category is added at the end,
                        ' and its index is the root count minus one.
                        Dim id_in_catégories As Integer = -1 'si pas de catégorie trouvée, ce sera -1
                        For i_cat As Integer = 0 To TreeView_talents_foi.Nodes.Count - 1
                            If TreeView_talents_foi.Nodes(i_cat).Text.Equals(StrConv(talent_foi.categorie, VbStrConv.ProperCase)) Then
                                id_in_catégories = i_cat 'on récupère l'indice de la cat dans le treeview
                                Exit For
                            End If
                        Next
                        If id_in_catégories.Equals(-1) Then
                            TreeView_talents_foi.Nodes.Add(StrConv(talent_foi.categorie, VbStrConv.ProperCase))
                            id_in_catégories = TreeView_talents_foi.GetNodeCount(False) - 1
                        End If
                        TreeView_talents_foi.Nodes(id_in_catégories).Nodes.Add(StrConv(talent_foi.nom, VbStrConv.ProperCase))
                    Next
                    TreeView_talents_foi.ExpandAll() 'on ouvre tout de suite l'Arboresc,enc
                End If
                'ajout des talents de foi passables
                ComboBox_talents_foi_bonus.Items.Clear()
                ' The faith bonus combo lists every catalogue talent whose id the character does
                ' not own.
                For Each talent_foi_prenable In W40KCG.liste_talents_de_foi_darkheresy
                    Dim talent_de_foi_personnage As talents_de_foi_darkheresy = Récupère_élément_par_param(perso_dh.talents_de_foi, talent_foi_prenable.id, "id")
                    If talent_de_foi_personnage Is Nothing Then 'l'objet n'a pas encore été prise
                        ComboBox_talents_foi_bonus.Items.Add(StrConv(talent_foi_prenable.nom, VbStrConv.ProperCase))
                    End If
                Next

                '============================================================================================================------------------------------------------------------
                'Paramétrage division de l'armurerie
                '=======================================================================================================================================================
                Dim poids_transporté_da As Double = 0
                'armes
                '=======================================================================================================================================================
                'initialisation du chargement
                '=======================================================================================================================================================
                While DataGridView_armes.RowCount > 0 'on efface toutes les armes pour pas avoir de doublons
                    ' Rows are removed one at a time from the front until the grid is empty, so
                    ' reloading the weapons does not duplicate them.
                    DataGridView_armes.Rows.RemoveAt(0)
                End While
                'chargement des armes
                '=======================================================================================================================================================
                For Each arme_perso As armes_darkheresy In perso_dh.armes
                    ' These multipliers and modifiers gather the effects of all of a weapon's
                    ' accessories. Multipliers combine by product, so 0.5 and then 2 give 1;
                    ' modifiers add.
                    Dim mult_autonomie As Double = 1
                    Dim mult_poids As Double = 1
                    Dim mult_portée As Double = 1
                    Dim modif_dégâts As Integer = 0 'modificateur de dégâts
                    Dim modif_pénétration As Integer = 0 'modificateur de pénétration
                    Dim liste_attributs_arme As New List(Of String)
                    'on commence par récupérer les attributs dans une liste
                    If Not arme_perso.attributs.Equals("") Then
                        ' The attributes are copied into a list so accessories can remove entries
                        ' before the text is rebuilt.
                        Dim liste_attributs As String() = Split(arme_perso.attributs, "/")
                        For attr = 0 To liste_attributs.Count - 1
                            liste_attributs_arme.Add(liste_attributs(attr))
                        Next
                    End If
                    'on regarde les accessoires
                    If Not arme_perso.accessoires.Equals("") Then
                        Dim liste_accessoires As String() = Split(arme_perso.accessoires, "/")
                        For access = 0 To liste_accessoires.Count - 1
                            ' Accessories are looked up by name; an unknown one triggers the
                            ' warning at the end of this block.
                            Dim accessoire = Récupère_élément_par_param(W40KCG.liste_accessoires_armes_v3, liste_accessoires(access), "nom")
                            If Not accessoire Is Nothing Then 'on s'assure que l'accessoire est dans la liste des accessoires possibles
                                If Not accessoire.effet.Equals("-") Then 'on s'assure que l'accessoire a un effet
                                    Dim liste_effets_accessoire As String() = Split(accessoire.effet, "/")
                                    For effet = 0 To liste_effets_accessoire.Count - 1
                                        Dim un_effet As String() = Split(liste_effets_accessoire(effet), ";")
                                        ' Each effect is "key;value", and several effects are
                                        ' joined by "/". "-attribut" hides one attribute, "dégâts"
                                        ' and "pénétration" add to the modifiers, and the three
                                        ' "mult_" keys multiply. "note" is ignored.
                                        Select Case un_effet(0)
                                            Case "-attribut" 'si fin d'effet, on réaffiche l'arme sans l'attribut
                                                ' Remove takes out only the first matching
                                                ' attribute.
                                                If liste_attributs_arme.Contains(un_effet(1)) Then liste_attributs_arme.Remove(un_effet(1))
                                            Case "dégâts" 'on ajoute, ou enlève, le bonus de dégâts
                                                modif_dégâts += CInt(un_effet(1))
                                            Case "mult_autonomie" 'on modifie l'autonomie
                                                mult_autonomie *= un_effet(1)
                                            Case "mult_poids" 'on modifie le poids
                                                mult_poids *= un_effet(1)
                                            Case "mult_portée" 'on modifie la portée
                                                mult_portée *= un_effet(1)
                                            Case "pénétration" 'on modifie le bonus sur la pénétration
                                                modif_pénétration += CInt(un_effet(1))
                                            Case "note" 'pour supprimer les infos de crafting
                                                Continue For 'si l'effet n'est pas loggé, on passe à l'effet suivant
                                            Case Else
                                                ' An unknown effect key is reported and has no
                                                ' effect on the weapon.
                                                MsgBox("Autre effet de l'accessoire " & un_effet(0))
                                        End Select
                                    Next
                                End If
                            Else
                                MsgBox(String.Format("Impossible de trouver l'accessoire {0} dans la liste des accessoires", liste_accessoires(access)))
                            End If
                        Next
                    End If

                    'on passe à la déscrition des attributs (on a besoin de reinclure les attributs dans la liste)
                    Dim attributs_arme As String = ""
                    ' The remaining attributes are joined with "/" again; they are shown
                    ' comma-separated further down.
                    For i_attr As Integer = 0 To liste_attributs_arme.Count - 1
                        If i_attr > 0 Then attributs_arme += "/"
                        attributs_arme += liste_attributs_arme(i_attr)
                    Next

                    'on ajoute les armes à la liste affichée
                    DataGridView_armes.Rows.Add()
                    ' The new row is the last one, so its index is the row count minus one.
                    Dim id_arme_courante As Integer = DataGridView_armes.RowCount - 1
                    'on commence par les paramètres tranquilles :
                    DataGridView_armes.Rows(id_arme_courante).Cells("nom_arme").Value = majuscule(arme_perso.nom, False)
                    DataGridView_armes.Rows(id_arme_courante).Cells("genre_arme").Value = majuscule(arme_perso.genre, False)
                    DataGridView_armes.Rows(id_arme_courante).Cells("type_arme").Value = majuscule(arme_perso.type, False)
                    DataGridView_armes.Rows(id_arme_courante).Cells("groupe_arme").Value = majuscule(arme_perso.groupe, False)
                    If arme_perso.portée.startswith("bfx") Then
                        ' A range written as "bfx<n>" scales with strength: bonus_f × (1 +
                        ' bonus_bf) × n, then the range multiplier. For example bonus_f 3,
                        ' bonus_bf 0 and "bfx3" give 9 m, and a multiplier of 1.5 gives 13.5 m.
                        Dim portée_num As Integer = perso_dh.bonus_f * (1 + CInt(arme_perso.bonus_bf)) * CInt(Replace(arme_perso.portée, "bfx", ""))
                        DataGridView_armes.Rows(id_arme_courante).Cells("portée_arme").Value = (portée_num * mult_portée) & " m"
                    ElseIf arme_perso.portée.Equals("-") Then
                        ' "-" is shown as it stands. Any other value must be numeric for CDbl; it
                        ' is multiplied and given " m".
                        DataGridView_armes.Rows(id_arme_courante).Cells("portée_arme").Value = arme_perso.portée
                    Else
                        DataGridView_armes.Rows(id_arme_courante).Cells("portée_arme").Value = (CDbl(arme_perso.portée) * mult_portée) & " m"
                    End If

                    DataGridView_armes.Rows(id_arme_courante).Cells("modes_arme").Value = majuscule(arme_perso.modes, False)

                    'dégats
                    If arme_perso.genre.Equals("corps à corps") Then   'on regarde si arme de CAC
                        ' Melee damage takes +1 for exceptional quality and adds the psy level for
                        ' the "force" type.
                        If arme_perso.qualité.Equals("exceptionnelle") Then modif_dégâts += 1
                        If arme_perso.type = "force" Then modif_dégâts += perso_dh.niveau_psy
                        ' Unless bonus_bf is -1, the strength bonus is rebuilt with bonus_bf added
                        ' to the multiplier. For example total_f 40, no non-multiplied part,
                        ' multipl_f 1 and bonus_bf 1 give 4 × 2 = 8, plus bonus_dégâts_cc. With
                        ' -1, only bonus_dégâts_cc is added.
                        If Not CInt(arme_perso.bonus_bf).Equals(-1) Then
                            modif_dégâts += Floor((perso_dh.total_f - perso_dh.bonus_f_non_mult) / 10) * (perso_dh.multipl_f + CInt(arme_perso.bonus_bf)) + bf_non_mult + perso_dh.bonus_dégâts_cc
                        Else
                            modif_dégâts += perso_dh.bonus_dégâts_cc
                        End If
                    Else
                        ' A ranged weapon adds the plain strength bonus only when bonus_bf is 1,
                        ' and always adds bonus_dégâts_ct.
                        If CInt(arme_perso.bonus_bf).Equals(1) Then modif_dégâts += perso_dh.bonus_f
                        modif_dégâts += perso_dh.bonus_dégâts_ct
                    End If
                    'modif du texte de dégâts au cas où on aurait un bonus de bfm
                    Dim texte_degats As String = arme_perso.dégâts
                    ' "bfm" in the damage text is replaced by the willpower bonus, so "1d10+bfm"
                    ' with bonus_fm 4 becomes "1d10+4". Texte_dégâts then applies the gathered
                    ' modifier.
                    If texte_degats.Contains("bfm") Then
                        texte_degats = Replace(texte_degats, "bfm", perso_dh.bonus_fm)
                    End If
                    DataGridView_armes.Rows(id_arme_courante).Cells("dégâts_arme").Value = Texte_dégâts(texte_degats, modif_dégâts)
                    DataGridView_armes.Rows(id_arme_courante).Cells("type_dégâts_arme").Value = majuscule(arme_perso.type_dégâts, False)

                    'pénétration
                    If IsNumeric(arme_perso.pénétration) Then
                        ' Numeric penetration takes the melee or ranged bonus according to the
                        ' weapon's genre, any other genre takes neither, and "force" weapons add
                        ' the psy level. Non-numeric values are shown raw.
                        If arme_perso.genre.Equals("corps à corps") Then
                            modif_pénétration += perso_dh.bonus_pénétration_cc
                        ElseIf arme_perso.genre.Equals("distance") Then
                            modif_pénétration += perso_dh.bonus_pénétration_ct 'on ajoute le bonus de pénétration de CT ici, car on sait quand on génère l'arme si elle est dirigée au CT ou au CC
                        End If
                        If arme_perso.type = "force" Then modif_pénétration += perso_dh.niveau_psy
                        DataGridView_armes.Rows(id_arme_courante).Cells("pénétration_arme").Value = CDbl(arme_perso.pénétration) + modif_pénétration
                    Else
                        DataGridView_armes.Rows(id_arme_courante).Cells("pénétration_arme").Value = arme_perso.pénétration
                    End If

                    'arme portée, on affiche l'autonomie et les vitesses de rechargement
                    'autonomie
                    If IsNumeric(arme_perso.autonomie) Then
                        ' Only numeric ammunition capacity is scaled by the multiplier.
                        DataGridView_armes.Rows(id_arme_courante).Cells("autonomie_arme").Value = CDbl(arme_perso.autonomie) * mult_autonomie
                    Else
                        DataGridView_armes.Rows(id_arme_courante).Cells("autonomie_arme").Value = arme_perso.autonomie
                    End If
                    ' A reload of "-" stays "-". Any other value is shown as action count plus "
                    ' AC", changed by the reload talent below.
                    Dim rechargement_string As String = arme_perso.rechargement
                    If Not arme_perso.rechargement.Equals("-") Then
                        ' The reload talent is looked up by id among talents, and failing that
                        ' among virtuoso talents.
                        Dim talent_rechargement = Récupère_élément_par_param(perso_dh.talents, "01-talent156", "id")
                        If talent_rechargement Is Nothing And perso_dh.promotion >= 0 Then
                            talent_rechargement = Récupère_élément_par_param(perso_dh.talents_virtuose, "06-talent-virtuose25", "id")
                        End If
                        If Not talent_rechargement Is Nothing Then
                            ' At rank 1 or more, a numeric reload is halved, so "3" shows 1.5
                            ' followed by " AC", and "1/2" becomes "-".
                            If talent_rechargement.rang > 0 Then
                                If IsNumeric(arme_perso.rechargement) Then
                                    rechargement_string = CDbl(arme_perso.rechargement) / 2 & " AC"
                                Else
                                    If arme_perso.rechargement.Equals("1/2") Then
                                        rechargement_string = "-"
                                    Else
                                        ' Any other reload text is reported and shown without the
                                        ' " AC" suffix.
                                        MsgBox("Calcul de vitesse de rechargement de l'arme " & arme_perso.nom & ", cas manquant : " & arme_perso.rechargement)
                                    End If
                                End If
                            Else
                                rechargement_string += " AC"
                            End If
                        Else
                            ' Without the talent, the reload keeps its value with " AC" appended.
                            rechargement_string += " AC"
                        End If
                    End If
                    DataGridView_armes.Rows(id_arme_courante).Cells("rechargement_arme").Value = rechargement_string
                    DataGridView_armes.Rows(id_arme_courante).Cells("qualité_arme").Value = StrConv(arme_perso.qualité, VbStrConv.ProperCase)
                    DataGridView_armes.Rows(id_arme_courante).Cells("accessoires_arme").Value = majuscule(Replace(arme_perso.accessoires, "/", ", "), False)
                    DataGridView_armes.Rows(id_arme_courante).Cells("attributs_arme").Value = majuscule(Replace(attributs_arme, "/", ", "), False)

                    ' Each row carries the weapon's index and id, so a row can be matched back to
                    ' its entry in perso_dh.armes.
                    DataGridView_armes.Rows(id_arme_courante).Cells("index_arme").Value = arme_perso.index
                    DataGridView_armes.Rows(id_arme_courante).Cells("id_arme").Value = arme_perso.id
                    DataGridView_armes.Rows(id_arme_courante).Cells("description_arme").Value = majuscule(arme_perso.description_perso, False)

                    'ajout du poids
                    poids_transporté_da += arme_perso.poids * mult_poids
                Next

                '=======================================================================================================================================================
                'armures
                '=======================================================================================================================================================
                'initialisation du chargement
                '=======================================================================================================================================================
                While DataGridView_armures.RowCount > 0 'on efface toutes les armures pour pas avoir de doublons
                    ' The armour grid is emptied row by row like the weapon grid.
                    DataGridView_armures.Rows.RemoveAt(0)
                End While
                'chargement des armures
                '=======================================================================================================================================================
                'protection
                Dim pa_tete As Integer = 0
                ' Each location keeps the best worn armour value, a running sum of "+" values, and
                ' a quality marker that follows the best armour.
                Dim pa_tete_bionique As Integer = 0
                Dim pa_tete_qualité As String = ""
                Dim pa_bras As Integer = 0
                Dim pa_bras_bionique As Integer = 0
                Dim pa_bras_qualité As String = ""
                Dim pa_corps As Integer = 0
                Dim pa_corps_bionique As Integer = 0
                Dim pa_corps_qualité As String = ""
                Dim pa_jambes As Integer = 0
                Dim pa_jambes_bionique As Integer = 0
                Dim pa_jambes_qualité As String = ""
                'affectation
                Label_nom_armure_tete.Text = ""
                ' The location name labels are cleared, so a location with no worn armour shows no
                ' name.
                Label_nom_armure_bras_droit.Text = ""
                Label_nom_armure_bras_gauche.Text = ""
                Label_nom_armure_corps.Text = ""
                Label_nom_armure_jambe_droite.Text = ""
                Label_nom_armure_jambe_gauche.Text = ""
                '_____________________________________________________________________________________________________________________
                For Each armure In perso_dh.armures
                    ' Every armour gets a row, worn or not, but only worn armour counts toward
                    ' protection.
                    DataGridView_armures.Rows.Add()
                    Dim id_armure_courante As Integer = DataGridView_armures.RowCount - 1
                    'calcul de la protection superficielle de l'armure
                    Dim surcharge As Integer = 0
                    ' Exceptional quality adds 1 to each location, unless the armour's effect
                    ' mentions "seuil de surcharge".
                    If armure.qualité.Equals("exceptionnelle") And Not armure.effet.Contains("seuil de surcharge") Then surcharge = 1
                    '_____________________________________________________________________________________________________________________
                    DataGridView_armures.Rows(id_armure_courante).Cells("nom_armure").Value = majuscule(armure.nom, False)
                    DataGridView_armures.Rows(id_armure_courante).Cells("pa_tête").Value = Affiche_pa_armure(armure.pa_tête, surcharge)
                    DataGridView_armures.Rows(id_armure_courante).Cells("pa_bras").Value = Affiche_pa_armure(armure.pa_bras, surcharge)
                    DataGridView_armures.Rows(id_armure_courante).Cells("pa_corps").Value = Affiche_pa_armure(armure.pa_corps, surcharge)
                    DataGridView_armures.Rows(id_armure_courante).Cells("pa_jambes").Value = Affiche_pa_armure(armure.pa_jambes, surcharge)
                    DataGridView_armures.Rows(id_armure_courante).Cells("qualité_armure").Value = StrConv(armure.qualité, VbStrConv.ProperCase)
                    DataGridView_armures.Rows(id_armure_courante).Cells("id_armure").Value = armure.id
                    DataGridView_armures.Rows(id_armure_courante).Cells("index_armure").Value = armure.index
                    DataGridView_armures.Rows(id_armure_courante).Cells("description_armure").Value = majuscule(armure.description_perso, False)

                    'mise en place du calcul de protection pour savoir quelle armure prendre en compte : si l'armure est portée
                    If armure.armure_portée.Equals(True) Then
                        ' The worn column holds 1 or 0.
                        DataGridView_armures.Rows(id_armure_courante).Cells("armure_portée").Value = 1
                        'pour faire saigner le cerveau : les + ne doivent pas influer : 
                        'en premier lieu, comme, d'un part, seuls les boucliers sont cumulables (il faut alors tout tester), et d'autre part, comme il s'agit de stocker la protection maximale
                        'et que ce ne sont pas les boucliers mais les vêtements en cuir ou casque qui sont les cas atypiques, je démarre par là en testant les bonus :
                        If Not armure.pa_tête.StartsWith("+") Then
                            ' A value without a leading "+" competes for the highest value at that
                            ' location, counting the exceptional bonus. The best armour's name and
                            ' quality marker replace the previous one's.
                            If CInt(armure.pa_tête) + surcharge > pa_tete Then
                                Label_nom_armure_tete.Text = majuscule(armure.nom, False)
                                pa_tete = Affiche_pa_armure(armure.pa_tête, surcharge)
                                ' Poor quality gives the marker " -", good quality " *", and any
                                ' other quality none.
                                If armure.qualité.Equals("médiocre") Then
                                    pa_tete_qualité = " -"
                                ElseIf armure.qualité.Equals("bonne") Then
                                    pa_tete_qualité = " *"
                                Else
                                    pa_tete_qualité = ""
                                End If
                            End If
                        Else
                            ' Values starting with "+" add up across all worn pieces instead of
                            ' competing; CInt reads "+2" as 2.
                            pa_tete_bionique += CInt(armure.pa_tête)
                        End If

                        ' Arms and legs use the same rule as the head, and one value fills both
                        ' the right and the left label.
                        If Not armure.pa_bras.StartsWith("+") Then
                            If CInt(armure.pa_bras) + surcharge > pa_bras Then
                                Label_nom_armure_bras_droit.Text = majuscule(armure.nom, False)
                                Label_nom_armure_bras_gauche.Text = majuscule(armure.nom, False)
                                pa_bras = Affiche_pa_armure(armure.pa_bras, surcharge)
                                If armure.qualité.Equals("médiocre") Then
                                    pa_bras_qualité = " -"
                                ElseIf armure.qualité.Equals("bonne") Then
                                    pa_bras_qualité = " *"
                                Else
                                    pa_bras_qualité = ""
                                End If
                            End If
                        Else
                            pa_bras_bionique += CInt(armure.pa_bras)
                        End If

                        ' The body location follows the same best-value and "+" rule.
                        If Not armure.pa_corps.StartsWith("+") Then
                            If CInt(armure.pa_corps) + surcharge > pa_corps Then
                                Label_nom_armure_corps.Text = majuscule(armure.nom, False)
                                pa_corps = Affiche_pa_armure(armure.pa_corps, surcharge)
                                If armure.qualité.Equals("médiocre") Then
                                    pa_corps_qualité = " -"
                                ElseIf armure.qualité.Equals("bonne") Then
                                    pa_corps_qualité = " *"
                                Else
                                    pa_corps_qualité = ""
                                End If
                            End If
                        Else
                            pa_corps_bionique += CInt(armure.pa_corps)
                        End If

                        ' The legs location follows the same best-value and "+" rule.
                        If Not armure.pa_jambes.StartsWith("+") Then
                            If CInt(armure.pa_jambes) + surcharge > pa_jambes Then
                                Label_nom_armure_jambe_droite.Text = majuscule(armure.nom, False)
                                Label_nom_armure_jambe_gauche.Text = majuscule(armure.nom, False)
                                pa_jambes = Affiche_pa_armure(armure.pa_jambes, surcharge)
                                If armure.qualité.Equals("médiocre") Then
                                    pa_jambes_qualité = " -"
                                ElseIf armure.qualité.Equals("bonne") Then
                                    pa_jambes_qualité = " *"
                                Else
                                    pa_jambes_qualité = ""
                                End If
                            End If
                        Else
                            pa_jambes_bionique += CInt(armure.pa_jambes)
                        End If
                    Else
                        ' Armour that is not worn still adds its weight.
                        DataGridView_armures.Rows(id_armure_courante).Cells("armure_portée").Value = 0
                    End If

                    'ajout du poids
                    poids_transporté_da += armure.poids

                Next
                ' Each location shows best value + "+" sum + natural armour, followed by the
                ' marker. For example 4, +1 and 0 natural with good quality show "5 *".
                label_pa_tête.Text = pa_tete + pa_tete_bionique + perso_dh.armure_naturelle_tête & pa_tete_qualité
                label_pa_bras_droit.Text = pa_bras + pa_bras_bionique + perso_dh.armure_naturelle_bras & pa_bras_qualité
                label_pa_bras_gauche.Text = pa_bras + pa_bras_bionique + perso_dh.armure_naturelle_bras & pa_bras_qualité
                label_pa_corps.Text = pa_corps + pa_corps_bionique + perso_dh.armure_naturelle_corps & pa_corps_qualité
                label_pa_jambe_droite.Text = pa_jambes + pa_jambes_bionique + perso_dh.armure_naturelle_jambes & pa_jambes_qualité
                label_pa_jambe_gauche.Text = pa_jambes + pa_jambes_bionique + perso_dh.armure_naturelle_jambes & pa_jambes_qualité

                '=======================================================================================================================================================
                'équipements
                '=======================================================================================================================================================
                ListBox_équipements.Items.Clear() 'on efface la liste d'affichage
                ' Equipment is listed by name. Its weight is added only when the name is found in
                ' the catalogue; unknown items are listed but weigh nothing.
                For j As Integer = 0 To perso_dh.équipements.Count - 1
                    ListBox_équipements.Items.Add(majuscule(perso_dh.équipements(j), False))
                    ' The lookup goes by the raw stored name, not the majuscule form shown.
                    Dim équip As équipement_darkheresy = Récupère_élément_par_param(W40KCG.liste_équipements_darkheresy, perso_dh.équipements(j), "nom")
                    'ajout du poids
                    If Not équip Is Nothing Then poids_transporté_da += équip.poids
                Next
                ' The delete button is enabled only when there is equipment to remove.
                If ListBox_équipements.Items.Count > 0 Then
                    Bouton_suppr_equipement.Enabled = True
                Else
                    Bouton_suppr_equipement.Enabled = False
                End If

                '=======================================================================================================================================================
                'cybernétiques
                '=======================================================================================================================================================
                ListBox_cyber.Items.Clear() 'on efface la liste d'affichage
                ' Implants are plain strings listed first; cybernetics follow as "name de qualité
                ' q".
                For Each imp As String In perso_dh.implants
                    ListBox_cyber.Items.Add(majuscule(imp, False))
                Next
                For Each cyber In perso_dh.cybernétiques
                    ListBox_cyber.Items.Add(majuscule(String.Format("{0} de qualité {1}", cyber.nom, cyber.qualité), False))
                Next
                ' The delete button depends only on cybernetics, not on implants.
                If perso_dh.cybernétiques.Count > 0 Then
                    bouton_supprimer_cyber.Enabled = True
                Else
                    bouton_supprimer_cyber.Enabled = False
                End If

                '=======================================================================================================================================================
                'porte monnaie
                '=======================================================================================================================================================
                Label_poids_transporté.Text = poids_transporté_da
                ' The money field is written with its handler detached, like the other bound text
                ' boxes.
                RemoveHandler Textbox_Trones.TextChanged, AddressOf Textbox_Trones_TextChanged
                Textbox_Trones.Text = perso_dh.argent
                AddHandler Textbox_Trones.TextChanged, AddressOf Textbox_Trones_TextChanged
                ' Below rank 9 with a known class, income is base + (rank - 1) × one tenth of the
                ' base. For example "militaire" at rank 3 gives 50 + 2 × 5 = 60. Select Case
                ' ignores case here.
                If perso_dh.promotion < 9 Then
                    If perso_dh.classe_sociale.Equals("") Then
                        Label_revenus.Text = 0
                    Else
                        ' An empty class shows 0 and an unknown class shows "?". "exclus" shows a
                        ' fixed text instead of a number.
                        Select Case perso_dh.classe_sociale
                            Case "exclus" : Label_revenus.Text = "20 + spécial"
                            Case "laborieuse" : Label_revenus.Text = 30 + (perso_dh.promotion - 1) * 3
                            Case "militaire" : Label_revenus.Text = 50 + (perso_dh.promotion - 1) * 5
                            Case "indolente" : Label_revenus.Text = 70 + (perso_dh.promotion - 1) * 7
                            Case "érudite" : Label_revenus.Text = 100 + (perso_dh.promotion - 1) * 10
                            Case "commerçante" : Label_revenus.Text = 120 + (perso_dh.promotion - 1) * 12
                            Case "mechanicus" : Label_revenus.Text = 150 + (perso_dh.promotion - 1) * 15
                            Case "ministorum" : Label_revenus.Text = 200 + (perso_dh.promotion - 1) * 20
                            Case "noblesse" : Label_revenus.Text = 500 + (perso_dh.promotion - 1) * 50
                            Case Else : Label_revenus.Text = "?"
                        End Select
                    End If
                Else
                    ' From rank 9 on, income is the rank times 1000, so rank 9 shows 9000.
                    Label_revenus.Text = perso_dh.promotion * 1000
                End If

                '=======================================================================================================================================================
                'pouvoirs psychiques
                '=======================================================================================================================================================
                Label_niveau_psy.Text = "Niveau psy : " & perso_dh.niveau_psy
                ' Psychic powers are grouped under discipline nodes, using the same find-or-add
                ' search as the faith tree.
                TreeView_pouvoirs.Nodes.Clear()
                If perso_dh.pouvoirs.Count > 0 Then
                    For Each pouvoir In perso_dh.pouvoirs
                        Dim id_in_disciplines As Integer = -1 'si pas de catégorie trouvée, ce sera -1
                        For i_disc As Integer = 0 To TreeView_pouvoirs.Nodes.Count - 1
                            If TreeView_pouvoirs.Nodes(i_disc).Text.Equals(StrConv(pouvoir.discipline, VbStrConv.ProperCase)) Then
                                id_in_disciplines = i_disc 'on récupère l'indice de la cat dans le treeview
                                Exit For
                            End If
                        Next
                        If id_in_disciplines.Equals(-1) Then
                            TreeView_pouvoirs.Nodes.Add(StrConv(pouvoir.discipline, VbStrConv.ProperCase))
                            ' GetNodeCount(False) counts only root nodes, so after Add it gives
                            ' the index of the new discipline.
                            id_in_disciplines = TreeView_pouvoirs.GetNodeCount(False) - 1
                        End If
                        TreeView_pouvoirs.Nodes(id_in_disciplines).Nodes.Add(StrConv(pouvoir.nom, VbStrConv.ProperCase))
                    Next
                    TreeView_pouvoirs.ExpandAll() 'on ouvre tout de suite l'Arboresc,enc
                End If

                TreeView_pouvoirs_exaltés.Nodes.Clear() 'on efface la liste d'affichage
                bouton_rang_pouvoir.Enabled = False
                ' The rank button is enabled when more exalted powers sit at rank 1 than at rank
                ' 3. For example two at rank 1 and one at rank 3 enable it.
                Dim pouvoir_1 As Integer = 0
                Dim pouvoir_3 As Integer = 0
                If perso_dh.pouvoirs_exaltés.Count > 0 Then
                    For Each pouvoir In perso_dh.pouvoirs_exaltés
                        Dim id_in_disciplines As Integer = -1 'si pas de catégorie trouvée, ce sera -1
                        For i_disc As Integer = 0 To TreeView_pouvoirs_exaltés.Nodes.Count - 1
                            If TreeView_pouvoirs_exaltés.Nodes(i_disc).Text.Equals(StrConv(pouvoir.discipline, VbStrConv.ProperCase)) Then
                                id_in_disciplines = i_disc 'on récupère l'indice de la cat dans le treeview
                                Exit For
                            End If
                        Next
                        If id_in_disciplines.Equals(-1) Then
                            TreeView_pouvoirs_exaltés.Nodes.Add(StrConv(pouvoir.discipline, VbStrConv.ProperCase))
                            id_in_disciplines = TreeView_pouvoirs_exaltés.GetNodeCount(False) - 1
                        End If
                        ' Each exalted power shows its rank next to its name.
                        TreeView_pouvoirs_exaltés.Nodes(id_in_disciplines).Nodes.Add(StrConv(pouvoir.nom & " (rang " & pouvoir.rang & ")", VbStrConv.ProperCase))
                        If pouvoir.rang.Equals(1) Then pouvoir_1 += 1
                        If pouvoir.rang.Equals(3) Then pouvoir_3 += 1
                    Next
                    TreeView_pouvoirs_exaltés.ExpandAll() 'on ouvre tout de suite l'Arboresc,enc
                    If pouvoir_1 > pouvoir_3 Then bouton_rang_pouvoir.Enabled = True
                End If

                '=======================================================================================================================================================
                'folie
                '=======================================================================================================================================================
                Label_score_folie.Text = perso_dh.points_folie
                ' Each decrease button is enabled only while its score is above zero.
                If perso_dh.points_folie > 0 Then
                    bouton_diminuer_folie.Enabled = True
                Else
                    bouton_diminuer_folie.Enabled = False
                End If

                Label_score_corruption.Text = perso_dh.points_corruption
                If perso_dh.points_corruption > 0 Then
                    bouton_diminuer_corruption.Enabled = True
                Else
                    bouton_diminuer_corruption.Enabled = False
                End If

                '=======================================================================================================================================================
                'troubles mentaux
                '=======================================================================================================================================================
                ListBox_troubles.Items.Clear() 'on efface la liste d'affichage
                ' Troubles map a name to a severity and are listed as "Name (severity)".
                For i_trouble As Integer = 0 To perso_dh.troubles.Count - 1
                    ListBox_troubles.Items.Add(majuscule(perso_dh.troubles.Keys(i_trouble), False) & " (" & majuscule(perso_dh.troubles.Values(i_trouble), False) & ")")
                Next
                '----------------------------------------------------------------------------------------------------
                ComboBox_troubles_mentaux_bonus.Items.Clear()
                Bouton_valider_troubles_mentaux_bonus.Enabled = False
                ' A trouble is offered when it is not owned, or when it is owned at any severity
                ' other than "aigu".
                For Each trouble In W40KCG.liste_troubles_darkheresy
                    If Not perso_dh.troubles.ContainsKey(trouble.nom) Then 'si le trouble n'a pas encore été pris
                        ComboBox_troubles_mentaux_bonus.Items.Add(majuscule(trouble.nom, False)) 'ajout à la vaste liste des conditions
                    Else
                        If Not perso_dh.troubles(trouble.nom).Equals("aigu") Then 'si déjà pris mais non aigu
                            ComboBox_troubles_mentaux_bonus.Items.Add(majuscule(trouble.nom, False)) 'ajout à la vaste liste des conditions
                        End If
                    End If
                Next
                '=======================================================================================================================================================
                'mutations
                '=======================================================================================================================================================
                ListBox_malignités_mutations.Items.Clear()
                For i_mut As Integer = 0 To perso_dh.mutations.Count - 1
                    ' Mutations are looked up by name. A name missing from the catalogue leaves
                    ' Nothing, and reading .type throws into the Catch.
                    Dim mutation_travail = Récupère_élément_par_param(W40KCG.liste_mutations_darkheresy, perso_dh.mutations.Keys(i_mut), "nom")
                    Dim type_mutation As String = mutation_travail.type
                    ' Malignancies keep their bare type; other types are prefixed "mutation ".
                    If Not mutation_travail.type.Equals("malignité") Then type_mutation = "mutation " & mutation_travail.type
                    ListBox_malignités_mutations.Items.Add(majuscule(String.Format("{0} ({1})", mutation_travail.nom, type_mutation), False))
                Next
                '----------------------------------------------------------------------------------------------------
                ComboBox_malignités_bonus.Items.Clear()
                ComboBox_mutation_mineure_bonus.Items.Clear()
                ComboBox_mutation_majeure_bonus.Items.Clear()
                Bouton_valider_malignités_bonus.Enabled = False
                Bouton_valider_mutation_mineure_bonus.Enabled = False
                Bouton_valider_mutation_majeure_bonus.Enabled = False
                ' Each unowned mutation goes to the combo matching its type. Types other than the
                ' three handled are never offered.
                For Each mutation In W40KCG.liste_mutations_darkheresy
                    If Not perso_dh.mutations.ContainsKey(mutation.nom) Then 'si la mutation n'a pas encore été prise
                        Select Case mutation.type
                            Case "malignité" : ComboBox_malignités_bonus.Items.Add(majuscule(mutation.nom, False))
                            Case "mineure" : ComboBox_mutation_mineure_bonus.Items.Add(majuscule(mutation.nom, False))
                            Case "majeure" : ComboBox_mutation_majeure_bonus.Items.Add(majuscule(mutation.nom, False))
                        End Select
                    End If
                Next


                '============================================================================================================------------------------------------------------------
                'fin réaffichage
                '=======================================================================================================================================================
                If i < 0 And Not perso_dh.promotion.Equals(promo_max) Then 'on ajoute ce test pour toujours forwarder à la dernière promotion dès qu'on l'atteint
                    'si en carrière normale
                    'on teste le case de fin (où on a choisit un rang 9 pour aller en carrière exaltée)
                    If perso_dh.plan_de_carrière.ContainsKey(perso_dh.promotion) Then
                        ' When the plan at the current rank is "07-promo17", the pass ends here
                        ' without any level check.
                        If perso_dh.plan_de_carrière(perso_dh.promotion).Equals("07-promo17") Then
                            Exit Sub
                        End If
                    End If
                    'autre cas
                    Verif_passage_niveau() 'on teste si le perso atteint le niveau suivant. Si oui, on appelle le sous prog de chgt de niveau
                    ' After Verif_passage_niveau, the whole refresh runs again. The recursion
                    ' stops only when a pass finds i at zero or more, the rank at promo_max, or
                    ' the plan entry tested above, so the level change must alter one of these.
                    Traitement_de_réaffichage_et_de_recalcul() 'on re-réaffiche tout après la montée de niveau
                End If
            End If 'fin création
        Catch ex As Exception
            ' Any exception stops the pass at that point. Controls refreshed before it keep their
            ' new values, those after it keep the old ones, and the message shows the error text
            ' on a new line.
            MsgBox("Problème dans le réaffichage du personnage :" & Chr(13) & Chr(10) & ex.Message.ToString)
        End Try
    End Sub
#End Region

End Class
