' Rebuilds the whole character sheet from perso_rt in one pass: it recomputes the derived
' characteristic bonuses, movement, initiative, carrying capacity and armour values, then
' repopulates every label, list, combo box, grid and generated control on the form. The
' origin-path section opens or locks each step depending on which other steps already hold a value
' other than "-", so the order in which steps were filled decides what the user may pick next.
' Reference data comes from the shared lists on W40KCG, and lookups by name or id go through
' Récupère_élément_par_param. Some TextChanged handlers are detached around programmatic writes so
' that redisplay does not feed back into edit handling. Option Compare Text makes the = operator
' and Select Case on strings case-insensitive, while .Equals, .Contains and .StartsWith stay
' case-sensitive.
Option Compare Text

Partial Public Class RT_perso_v3
    Inherits Form

    ''' <summary>
    ''' Single refresh routine for the form. It also writes the seven bonus_* fields of perso_rt as
    ''' a side effect, so any code that reads those fields sees the values from the last refresh.
    ''' Any exception raised anywhere inside is caught at the end and shown in a message box. Every
    ''' section after the failing one is then left showing its previous content.
    ''' </summary>
    Private Sub Traitement_de_réaffichage_et_de_recalcul()
        'pour mettre à jour l'ensemble des éléments de la feuille de perso
        Try
            ' Form.Created stays False until the window handle exists, so a call made before the
            ' form is shown does nothing instead of touching controls that are not ready.
            If Me.Created Then

                ' The undo button is labelled with the key at the last position of the
                ' undoable-action collection. For example, a last key of "achat talent" gives the
                ' caption "Annuler achat talent". With an empty collection the button is disabled
                ' and shows the plain caption.
                If perso_rt.liste_des_actions_annulables.Count > 0 Then
                    bouton_annule_dernière_action.Enabled = True
                    bouton_annule_dernière_action.Text = "Annuler " & perso_rt.liste_des_actions_annulables.Keys(perso_rt.liste_des_actions_annulables.Count - 1)
                Else
                    bouton_annule_dernière_action.Enabled = False
                    bouton_annule_dernière_action.Text = "Annuler"
                End If
                ' vbProperCase capitalises the first letter of each word, so a stored name "abc
                ' def" is shown as "Abc Def".
                TextBox_nom.Text = StrConv(perso_rt.nom, vbProperCase)
                ' An empty sexe or type_nom skips the assignment, so the combo keeps whatever
                ' selection it already had.
                If perso_rt.sexe.Equals("") = False Then
                    ComboBox_genre.SelectedItem = StrConv(perso_rt.sexe, vbProperCase)
                End If
                If perso_rt.type_nom.Equals("") = False Then
                    ComboBox_type_nom.SelectedItem = majuscule(perso_rt.type_nom, False)
                End If

                ' Runs before the bonus block because the formulas below read the total_*,
                ' *_non_mult, multipl_* and Bonus_bonus_* fields of perso_rt. Whatever
                ' Recalcul_caracs changes on the object is what those formulas use.
                Recalcul_caracs(perso_rt)

                'BONUS AUTOMATIQUES issus des caracs non multipliées
                Dim bonus_f_impossibles% = 0
                ' Each *_impossibles value is the tens digit of the part of a characteristic that
                ' must not be multiplied. Math.Floor rounds toward negative infinity, so a
                ' non-multiplied part of 25 gives 2 and one of -5 gives -1. The zero test only
                ' skips a division that would give 0 anyway.
                If perso_rt.bonus_f_non_mult.Equals(0) = False Then
                    bonus_f_impossibles = Math.Floor(perso_rt.bonus_f_non_mult / 10)
                End If
                Dim bonus_e_impossibles% = 0
                If perso_rt.bonus_e_non_mult.Equals(0) = False Then
                    bonus_e_impossibles = Math.Floor(perso_rt.bonus_e_non_mult / 10)
                End If
                Dim bonus_ag_impossibles% = 0
                If perso_rt.bonus_ag_non_mult.Equals(0) = False Then
                    bonus_ag_impossibles = Math.Floor(perso_rt.bonus_ag_non_mult / 10)
                End If
                Dim bonus_int_impossibles% = 0
                If perso_rt.bonus_int_non_mult.Equals(0) = False Then
                    bonus_int_impossibles = Math.Floor(perso_rt.bonus_int_non_mult / 10)
                End If
                Dim bonus_per_impossibles% = 0
                If perso_rt.bonus_per_non_mult.Equals(0) = False Then
                    bonus_per_impossibles = Math.Floor(perso_rt.bonus_per_non_mult / 10)
                End If
                Dim bonus_fm_impossibles% = 0
                If perso_rt.bonus_fm_non_mult.Equals(0) = False Then
                    bonus_fm_impossibles = Math.Floor(perso_rt.bonus_fm_non_mult / 10)
                End If
                Dim bonus_soc_impossibles% = 0
                If perso_rt.bonus_soc_non_mult.Equals(0) = False Then
                    bonus_soc_impossibles = Math.Floor(perso_rt.bonus_soc_non_mult / 10)
                End If


                ' Bonus = floor((total - non_mult) / 10) * multiplier + floor(non_mult / 10) +
                ' Bonus_bonus. The multiplier therefore applies only to the tens of the
                ' multipliable part. Example: total_f 43, bonus_f_non_mult 5, multipl_f 2,
                ' Bonus_bonus_f 1 gives floor(38/10)=3, then 3*2=6, plus floor(5/10)=0, plus 1, so
                ' bonus_f is 7.
                perso_rt.bonus_f = Math.Floor((perso_rt.total_f - perso_rt.bonus_f_non_mult) / 10) * perso_rt.multipl_f + bonus_f_impossibles + perso_rt.Bonus_bonus_f
                perso_rt.bonus_e = Math.Floor((perso_rt.total_e - perso_rt.bonus_e_non_mult) / 10) * perso_rt.multipl_e + bonus_e_impossibles + perso_rt.Bonus_bonus_e
                perso_rt.bonus_ag = Math.Floor((perso_rt.total_ag - perso_rt.bonus_ag_non_mult) / 10) * perso_rt.multipl_ag + bonus_ag_impossibles + perso_rt.Bonus_bonus_ag
                perso_rt.bonus_int = Math.Floor((perso_rt.total_int - perso_rt.bonus_int_non_mult) / 10) * perso_rt.multipl_int + bonus_int_impossibles + perso_rt.Bonus_bonus_int
                perso_rt.bonus_per = Math.Floor((perso_rt.total_per - perso_rt.bonus_per_non_mult) / 10) * perso_rt.multipl_per + bonus_per_impossibles + perso_rt.Bonus_bonus_per
                perso_rt.bonus_fm = Math.Floor((perso_rt.total_fm - perso_rt.bonus_fm_non_mult) / 10) * perso_rt.multipl_fm + bonus_fm_impossibles + perso_rt.Bonus_bonus_fm
                ' Only these seven characteristics get a bonus. cc and ct receive no bonus here
                ' and have no bonus label further down.
                perso_rt.bonus_soc = Math.Floor((perso_rt.total_soc - perso_rt.bonus_soc_non_mult) / 10) * perso_rt.multipl_soc + bonus_soc_impossibles + perso_rt.Bonus_bonus_soc




                ' RemoveHandler then AddHandler around each Text write stops the assignment from
                ' raising Jet_carac_TextChanged. If the handler was attached once before, it is
                ' attached exactly once afterwards. If it was not attached, it becomes attached.
                RemoveHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged
                ' The jet_* value is implicitly converted to text, because Option Strict is not on
                ' in this code.
                texte_cc.Text = perso_rt.jet_cc
                AddHandler texte_cc.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged
                texte_ct.Text = perso_rt.jet_ct
                AddHandler texte_ct.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged
                texte_f.Text = perso_rt.jet_f
                AddHandler texte_f.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged
                texte_e.Text = perso_rt.jet_e
                AddHandler texte_e.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged
                texte_ag.Text = perso_rt.jet_ag
                AddHandler texte_ag.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged
                texte_int.Text = perso_rt.jet_int
                AddHandler texte_int.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged
                texte_per.Text = perso_rt.jet_per
                AddHandler texte_per.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged
                texte_fm.Text = perso_rt.jet_fm
                AddHandler texte_fm.TextChanged, AddressOf Jet_carac_TextChanged

                RemoveHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged
                texte_soc.Text = perso_rt.jet_soc
                AddHandler texte_soc.TextChanged, AddressOf Jet_carac_TextChanged

                ' Base, modifier and total columns are straight copies of perso_rt fields. They
                ' depend on whatever Recalcul_caracs left there.
                label_base_cc.Text = perso_rt.base_cc
                label_base_ct.Text = perso_rt.base_ct
                label_base_f.Text = perso_rt.base_f
                label_base_e.Text = perso_rt.base_e
                label_base_ag.Text = perso_rt.base_ag
                label_base_int.Text = perso_rt.base_int
                label_base_per.Text = perso_rt.base_per
                label_base_fm.Text = perso_rt.base_fm
                label_base_soc.Text = perso_rt.base_soc

                label_modif_cc.Text = perso_rt.modif_cc
                label_modif_ct.Text = perso_rt.modif_ct
                label_modif_f.Text = perso_rt.modif_f
                label_modif_e.Text = perso_rt.modif_e
                label_modif_ag.Text = perso_rt.modif_ag
                label_modif_int.Text = perso_rt.modif_int
                label_modif_per.Text = perso_rt.modif_per
                label_modif_fm.Text = perso_rt.modif_fm
                label_modif_soc.Text = perso_rt.modif_soc

                label_total_cc.Text = perso_rt.total_cc
                label_total_ct.Text = perso_rt.total_ct
                label_total_f.Text = perso_rt.total_f
                label_total_e.Text = perso_rt.total_e
                label_total_ag.Text = perso_rt.total_ag
                label_total_int.Text = perso_rt.total_int
                label_total_per.Text = perso_rt.total_per
                label_total_fm.Text = perso_rt.total_fm
                label_total_soc.Text = perso_rt.total_soc


                ' These labels show the bonuses just computed above, not values read back from
                ' elsewhere.
                label_bonus_f.Text = perso_rt.bonus_f
                label_bonus_e.Text = perso_rt.bonus_e
                label_bonus_ag.Text = perso_rt.bonus_ag
                label_bonus_int.Text = perso_rt.bonus_int
                label_bonus_per.Text = perso_rt.bonus_per
                label_bonus_fm.Text = perso_rt.bonus_fm
                label_bonus_soc.Text = perso_rt.bonus_soc

                'calcul vitesse
                Dim vitesse% = Math.Floor(perso_rt.total_ag / 10) * perso_rt.modif_deplacement
                ' Speed starts as floor(total_ag / 10) * modif_deplacement and is then shifted by
                ' the size class. Sizes 1–3 subtract 3, 2 or 1; size 4 and any value outside 1–7
                ' leave it unchanged; sizes 5–7 add 1, 2 or 3. Example: total_ag 35,
                ' modif_deplacement 1, taille 2 gives 3*1-2 = 1.
                Select Case perso_rt.taille
                    Case 1
                        vitesse -= 3
                    Case 2
                        vitesse -= 2
                    Case 3
                        vitesse -= 1
                    Case 4
                    Case 5
                        vitesse += 1
                    Case 6
                        vitesse += 2
                    Case 7
                        vitesse += 3
                End Select

                ' The four movement columns are fixed multiples of the same base: 1, 2, 3 and 6
                ' times. A base speed of 3 therefore shows 3, 6, 9 and 18.
                Label_demi.Text = vitesse
                Label_complet.Text = vitesse * 2
                Label_charge.Text = vitesse * 3
                Label_course.Text = vitesse * 6

                'calcul initiative
                Dim bonus_initiative_final% = perso_rt.bonus_initiative + perso_rt.bonus_ag
                ' Initiative starts as bonus_initiative + bonus_ag. Owning "réflexes éclair" with
                ' rank > 0 adds bonus_ag a second time. If "agilité surnaturelle" also has rank >
                ' 0, the value is replaced by bonus_initiative + floor(total_ag/10) * (rank + 2).
                ' Example: bonus_initiative 0, total_ag 42, bonus_ag 4 gives 4, then 8 with the
                ' talent, then 4*3 = 12 with the trait at rank 1.
                Dim talent_reflexes_eclair As Talents_personnage = Récupère_élément_par_param(perso_rt.talents, "réflexes éclair", "nom")
                If talent_reflexes_eclair IsNot Nothing Then
                    If talent_reflexes_eclair.rang > 0 Then
                        bonus_initiative_final += perso_rt.bonus_ag
                        Dim trait_agilite_surnaturelle As traits_personnage = Récupère_élément_par_param(perso_rt.traits, "agilité surnaturelle", "nom")
                        If trait_agilite_surnaturelle IsNot Nothing Then
                            If trait_agilite_surnaturelle.rang > 0 Then
                                ' This branch works from the raw tens of total_ag. The
                                ' non-multiplied split, multipl_ag and Bonus_bonus_ag used for
                                ' bonus_ag do not enter it.
                                bonus_initiative_final = perso_rt.bonus_initiative + Math.Floor(perso_rt.total_ag / 10) * (trait_agilite_surnaturelle.rang + 2)
                            End If
                        End If
                    End If
                End If
                Label_initiative.Text = "1d10 + " & bonus_initiative_final


                ' The characteristic-advance checkboxes are found by name and split on "_": the
                ' second part is the characteristic code and the third is the advance index. A box
                ' such as CheckBox_ag_2 is ticked when 2 <= amel_ag. The loop variables are
                ' untyped, so .controls, .name and .checked are resolved at run time. A third part
                ' that is not numeric makes CInt throw, and the exception lands in the outer
                ' Catch.
                For Each controle In FlowLayoutPanel1.Controls
                    For Each subcontrol In controle.controls
                        If subcontrol.name.startswith("CheckBox") = True Then
                            ' Every box is cleared first, so a lowered amel_* value also unticks
                            ' boxes that were ticked by an earlier refresh.
                            subcontrol.checked = False 'on déchecke tout avant de cocher ce qui est possible ensuite

                            Dim separation_nom_checkbox$() = Split(subcontrol.name.ToString, "_")
                            Dim type_comp$ = separation_nom_checkbox(1)
                            Dim val_max%
                            Select Case type_comp
                                Case "cc"
                                    val_max = perso_rt.amel_cc
                                Case "ct"
                                    val_max = perso_rt.amel_ct
                                Case "f"
                                    val_max = perso_rt.amel_f
                                Case "e"
                                    val_max = perso_rt.amel_e
                                Case "ag"
                                    val_max = perso_rt.amel_ag
                                Case "int"
                                    val_max = perso_rt.amel_int
                                Case "per"
                                    val_max = perso_rt.amel_per
                                Case "fm"
                                    val_max = perso_rt.amel_fm
                                Case "soc"
                                    val_max = perso_rt.amel_soc
                            End Select

                            If CInt(separation_nom_checkbox(2)) <= val_max Then
                                subcontrol.checked = True
                            End If
                        End If
                    Next
                Next

                Label_blessures.Text = perso_rt.blessures
                ' Math.Max keeps negative fate points at 0. A NumericUpDown throws if Value falls
                ' outside its Minimum/Maximum, so this also protects the lower bound.
                NumericUpDown_points_destin.Value = Math.Max(perso_rt.points_destin, 0)

                TextBox_taille.Text = perso_rt.score_taille
                TextBox_poids.Text = perso_rt.poids
                ' taille is used as the key into reverse_dico_taille to get the size name. A size
                ' with no entry there would throw and be caught below.
                Label_taille.Text = majuscule(W40KCG.reverse_dico_taille(perso_rt.taille), False)
                ' TextBox_age_TextChanged is detached around the write for the same reason as the
                ' characteristic rolls above.
                RemoveHandler TextBox_age.TextChanged, AddressOf TextBox_age_TextChanged
                TextBox_age.Text = perso_rt.age
                AddHandler TextBox_age.TextChanged, AddressOf TextBox_age_TextChanged
                TextBox_peau.Text = majuscule(perso_rt.peau, False)
                TextBox_cheveux.Text = majuscule(perso_rt.cheveux, False)
                TextBox_yeux.Text = majuscule(perso_rt.yeux, False)

                Label_influence.Text = perso_rt.influence

                ' Carrying limits come from dico_poids, keyed by bonus_e + bonus_f, as a
                ' "lift/carry/push" string. Above 20 the entry for 20 is the base. Its push value
                ' gets 1800 added per point over 20, and lift and carry are derived as a quarter
                ' and a half of that. Example: a sum of 22 gives a push of P + 3600, where P is
                ' the push for 20.
                If perso_rt.bonus_e + perso_rt.bonus_f <= 20 Then
                    Dim separation__poids() As String = Split(W40KCG.dico_poids(perso_rt.bonus_e + perso_rt.bonus_f), "/")
                    Label_soulevé.Text = separation__poids(0) & " kgs"
                    Label_porté.Text = separation__poids(1) & " kgs"
                    Label_poussé.Text = separation__poids(2) & " kgs"
                Else
                    Dim separation__poids() As String = Split(W40KCG.dico_poids(20), "/")
                    Dim delta_bonus% = perso_rt.bonus_e + perso_rt.bonus_f - 20
                    Dim poids_de_base% = CInt(separation__poids(2)) + delta_bonus * 1800
                    ' The / operator yields a Double, so a quarter or half can show a fractional
                    ' figure, for example 3602 / 4 = 900.5.
                    Label_soulevé.Text = (poids_de_base / 4) & " kgs"
                    Label_porté.Text = (poids_de_base / 2) & " kgs"
                    Label_poussé.Text = (poids_de_base) & " kgs"
                End If

                ' Notes are rebuilt from scratch on each refresh, so the list always mirrors
                ' perso_rt.notes.
                ListBox_notes.Items.Clear()
                For i = 0 To perso_rt.notes.Count - 1
                    ListBox_notes.Items.Add(majuscule(perso_rt.notes(i), False))
                Next

                'réafficher "voie des origines" >>> faire en sorte que seuls les boutons qui sont parcourables le soit.
                'pour cela on va couper la voie des origines en sous-éléments. Le premier sera la carrière, et on sera obligé de le choisir.

                'reset
                ComboBox_carrières.Enabled = True
                ' Within this routine the validate buttons of the origin steps are only ever set
                ' to False. Enabling them is left to other handlers, for example after a selection
                ' changes.
                bouton_valide_carrière.Enabled = False
                bouton_aleat_carrière.Enabled = True

                ComboBox_mondes_natals.Enabled = True
                bouton_valide_monde_natal.Enabled = False
                bouton_aleat_monde_natal.Enabled = True

                ' Heritage, space call and trial start closed. Career, home world and motivation
                ' start open. The blocks below then lock steps that are already chosen and reopen
                ' steps whose neighbouring steps qualify.
                ComboBox_héritages.Enabled = False
                bouton_valide_héritage.Enabled = False
                bouton_aleat_héritage.Enabled = False

                ComboBox_appels_espace.Enabled = False
                bouton_valide_appel_espace.Enabled = False
                bouton_aleat_appel_espace.Enabled = False

                ComboBox_épreuves.Enabled = False
                bouton_valide_épreuve.Enabled = False
                bouton_aleat_épreuve.Enabled = False

                ComboBox_motivations.Enabled = True
                bouton_valide_motivation.Enabled = False
                bouton_aleat_motivation.Enabled = True

                ' The loop variable is typed As Label, so every child of GroupBox_voie_origines
                ' must be a Label. Any other control type would raise an invalid cast here. All
                ' origin labels are re-enabled before each chosen step narrows its own set.
                For Each control As Label In GroupBox_voie_origines.Controls
                    control.Enabled = True
                Next

                ' Once a career is chosen, its combo and buttons are locked. Among labels whose
                ' Tag starts with "carrière", only those whose Tag contains the career name stay
                ' enabled. The match is a case-sensitive substring test, so a tag that merely
                ' contains the name also qualifies. Tags are accessed late-bound and must be
                ' strings for Contains to resolve.
                If perso_rt.Carrière.Equals("-") = False Then
                    ComboBox_carrières.SelectedItem = majuscule(perso_rt.Carrière, False)
                    ComboBox_carrières.Enabled = False
                    bouton_valide_carrière.Enabled = False
                    bouton_aleat_carrière.Enabled = False

                    For Each control In GroupBox_voie_origines.Controls
                        If control.tag IsNot Nothing Then
                            If control.Tag.ToString.StartsWith("carrière") Then
                                control.Enabled = False
                                If control.Tag.Contains(perso_rt.Carrière) Then
                                    control.Enabled = True
                                End If
                            End If
                        End If
                    Next
                Else
                    ' With no career chosen, the career list is rebuilt. With no home world
                    ' either, all careers are listed until a motivation exists; after that, only
                    ' careers whose required world type is "humain" are listed. With a home world,
                    ' only careers requiring that world's type are listed. An unknown world name
                    ' shows an error and leaves the list empty.
                    ComboBox_carrières.Items.Clear()
                    If perso_rt.monde_natal.Equals("-") = True Then
                        For Each a In W40KCG.liste_carrières_roguetrader
                            If perso_rt.motivation.Equals("-") = True Then
                                ComboBox_carrières.Items.Add(majuscule(a.nom, False))
                            Else
                                If a.type_monde_requis.Equals("humain") = True Then
                                    ComboBox_carrières.Items.Add(majuscule(a.nom, False))
                                End If
                            End If
                        Next
                    Else
                        Dim monde_trouvé = Récupère_élément_par_param(W40KCG.liste_mondes_roguetrader, perso_rt.monde_natal, "nom")
                        If monde_trouvé IsNot Nothing Then
                            'récupération du type
                            For i = 0 To W40KCG.liste_carrières_roguetrader.Count - 1
                                If W40KCG.liste_carrières_roguetrader(i).type_monde_requis.Equals(monde_trouvé.type) Then
                                    ComboBox_carrières.Items.Add(majuscule(W40KCG.liste_carrières_roguetrader(i).nom, False))
                                End If
                            Next
                        Else
                            MsgBox("Erreur de données dans la récupération des mondes possibles")
                        End If
                    End If
                End If

                ' The chosen home world locks its step and narrows the "monde natal" tagged
                ' labels, in the same way as for the career.
                If perso_rt.monde_natal.Equals("-") = False Then
                    ComboBox_mondes_natals.SelectedItem = majuscule(perso_rt.monde_natal, False)
                    ComboBox_mondes_natals.Enabled = False
                    bouton_valide_monde_natal.Enabled = False
                    bouton_aleat_monde_natal.Enabled = False

                    For Each control In GroupBox_voie_origines.Controls
                        If control.tag IsNot Nothing Then
                            If control.Tag.ToString.StartsWith("monde natal") Then
                                control.Enabled = False
                                If control.Tag.Contains(perso_rt.monde_natal) Then
                                    control.Enabled = True
                                End If
                            End If
                        End If
                    Next
                Else
                    'accessible si héritage choisi ou motivation non choisie
                    Dim bloque As Boolean = False

                    ' bloque ends True when a heritage is already chosen or no motivation is
                    ' chosen. Only in that case is the world list rebuilt and opened. The
                    ' remaining case is heritage unset with motivation set, and there the world
                    ' combo stays closed.
                    If Not perso_rt.héritage.Equals("-") Then bloque = True
                    If perso_rt.motivation.Equals("-") Then bloque = True

                    If bloque.Equals(False) Then
                        ComboBox_mondes_natals.Enabled = False
                        bouton_aleat_monde_natal.Enabled = False
                    Else
                        ComboBox_mondes_natals.Items.Clear()

                        If perso_rt.Carrière.Equals("-") = True Then
                            ' With no career, every world is listed except non-"humain" worlds
                            ' once a motivation is set. The empty Then branch is how the
                            ' non-listed case is expressed.
                            For Each a In W40KCG.liste_mondes_roguetrader
                                If perso_rt.motivation.Equals("-") = False And a.type.Equals("humain") = False Then
                                Else
                                    ComboBox_mondes_natals.Items.Add(majuscule(a.nom, False))
                                End If
                            Next
                        Else
                            ' With a career, only worlds whose type equals the career's
                            ' type_monde_requis are offered. A career name missing from the
                            ' reference list shows an error instead.
                            Dim carrière_trouvée = Récupère_élément_par_param(W40KCG.liste_carrières_roguetrader, perso_rt.Carrière, "nom")
                            If carrière_trouvée IsNot Nothing Then
                                'récupération du type
                                For i = 0 To W40KCG.liste_mondes_roguetrader.Count - 1
                                    If W40KCG.liste_mondes_roguetrader(i).type.Equals(carrière_trouvée.type_monde_requis) Then
                                        ComboBox_mondes_natals.Items.Add(majuscule(W40KCG.liste_mondes_roguetrader(i).nom, False))
                                    End If
                                Next
                            Else
                                MsgBox("Erreur de données dans la récupération des carrières possibles")
                            End If
                        End If

                        ComboBox_mondes_natals.Enabled = True
                        bouton_aleat_monde_natal.Enabled = True
                    End If
                End If

                ' The chosen heritage locks its step and narrows the "héritage" tagged labels.
                If perso_rt.héritage.Equals("-") = False Then
                    ComboBox_héritages.SelectedItem = majuscule(perso_rt.héritage, False)
                    ComboBox_héritages.Enabled = False
                    bouton_valide_héritage.Enabled = False
                    bouton_aleat_héritage.Enabled = False

                    For Each control In GroupBox_voie_origines.Controls
                        If control.tag IsNot Nothing Then
                            If control.Tag.ToString.StartsWith("héritage") Then
                                control.Enabled = False
                                If control.Tag.Contains(perso_rt.héritage) Then
                                    control.Enabled = True
                                End If
                            End If
                        End If
                    Next
                Else
                    Dim hérite_enabled_ou_non As Boolean = False
                    ' existence_petit_monde_ou_non stays True unless the chosen home world is
                    ' found and its type is not "humain". So a non-human world keeps heritage
                    ' closed, while no world or an unknown world does not block it.
                    Dim existence_petit_monde_ou_non As Boolean = True 'détermine si le monde natal choisi est un monde humain. Pertinent pour ne pas bloquer tout le temps l'hérédité
                    If perso_rt.monde_natal.Equals("-") = False Then
                        Dim monde_trouvé As mondes_roguetrader = Récupère_élément_par_param(W40KCG.liste_mondes_roguetrader, perso_rt.monde_natal, "nom")
                        If monde_trouvé IsNot Nothing Then
                            If monde_trouvé.type.Equals("humain") = False Then
                                existence_petit_monde_ou_non = False
                            End If
                        End If
                    End If
                    ' Heritage opens only when exactly one of home world and space call is set,
                    ' and the flag above is True. With both set or neither set it stays closed.
                    ' VB's And evaluates both sides here, which is harmless because they are plain
                    ' comparisons.
                    If perso_rt.monde_natal.Equals("-") = False And perso_rt.Appel_espace.Equals("-") = True And existence_petit_monde_ou_non = True Then hérite_enabled_ou_non = True
                    If perso_rt.Appel_espace.Equals("-") = False And perso_rt.monde_natal.Equals("-") = True And existence_petit_monde_ou_non = True Then hérite_enabled_ou_non = True

                    If hérite_enabled_ou_non = False Then
                        ComboBox_héritages.Enabled = False
                        bouton_aleat_héritage.Enabled = False
                    Else
                        ComboBox_héritages.Items.Clear()
                        ' An entry's effects are separated by "|||". The entry is offered if at
                        ' least one effect either has no "/cout;" cost marker or passes
                        ' Verif_achetable(effect, perso_rt, "-"). Example: "x/cout;…|||y" is
                        ' always offered, because its second effect carries no cost marker.
                        For Each a In W40KCG.liste_héritages_roguetrader
                            Dim ajout_item_check_propagation_erreur As Boolean = False
                            Dim separation_effets_propagation() As String = Split(a.effet, "|||")
                            For i = 0 To separation_effets_propagation.Count - 1
                                If separation_effets_propagation(i).Contains("/cout;") = True Then
                                    'ici il faut rempir ajout_item_check_propagation_erreur si au moins un effet est achetable. Sinon, ça veut dire que le perso ne peut pas acheter cet item.
                                    If Verif_achetable(separation_effets_propagation(i), perso_rt, "-") Then
                                        ajout_item_check_propagation_erreur = True
                                    End If
                                Else
                                    ajout_item_check_propagation_erreur = True
                                End If
                            Next
                            If ajout_item_check_propagation_erreur.Equals(True) Then
                                ComboBox_héritages.Items.Add(majuscule(a.nom, False))
                            End If
                        Next
                        ComboBox_héritages.Enabled = True
                        bouton_aleat_héritage.Enabled = True
                    End If
                End If

                ' The chosen space call locks its step and narrows the "appel espace" tagged
                ' labels.
                If perso_rt.Appel_espace.Equals("-") = False Then
                    ComboBox_appels_espace.SelectedItem = majuscule(perso_rt.Appel_espace, False)
                    ComboBox_appels_espace.Enabled = False
                    bouton_valide_appel_espace.Enabled = False
                    bouton_aleat_appel_espace.Enabled = False

                    For Each control In GroupBox_voie_origines.Controls
                        If control.tag IsNot Nothing Then
                            If control.Tag.ToString.StartsWith("appel espace") Then
                                control.Enabled = False
                                If control.Tag.Contains(perso_rt.Appel_espace) Then
                                    control.Enabled = True
                                End If
                            End If
                        End If
                    Next
                Else
                    Dim espace_enabled_ou_non As Boolean = False
                    ' Space call opens only when exactly one of heritage and trial is chosen. With
                    ' both chosen or neither chosen it stays closed.
                    If perso_rt.héritage.Equals("-") = False And perso_rt.épreuve.Equals("-") = True Then
                        espace_enabled_ou_non = True
                    End If
                    If perso_rt.épreuve.Equals("-") = False And perso_rt.héritage.Equals("-") = True Then
                        espace_enabled_ou_non = True
                    End If

                    If espace_enabled_ou_non = False Then
                        ComboBox_appels_espace.Enabled = False
                        bouton_aleat_appel_espace.Enabled = False
                    Else
                        ComboBox_appels_espace.Items.Clear()
                        ' Same affordability filter as heritages: any effect without a cost
                        ' marker, or any effect Verif_achetable accepts, makes the entry
                        ' selectable.
                        For Each a In W40KCG.liste_appels_espace_roguetrader
                            Dim ajout_item_check_propagation_erreur As Boolean = False
                            Dim separation_effets_propagation() As String = Split(a.effet, "|||")
                            For i = 0 To separation_effets_propagation.Count - 1
                                If separation_effets_propagation(i).Contains("/cout;") = True Then
                                    'ici il faut rempir ajout_item_check_propagation_erreur si au moins un effet est achetable. Sinon, ça veut dire que le perso ne peut pas acheter cet item.
                                    If Verif_achetable(separation_effets_propagation(i), perso_rt, "-") Then
                                        ajout_item_check_propagation_erreur = True
                                    End If
                                Else
                                    ajout_item_check_propagation_erreur = True
                                End If
                            Next
                            If ajout_item_check_propagation_erreur.Equals(True) Then
                                ComboBox_appels_espace.Items.Add(majuscule(a.nom, False))
                            End If
                        Next
                        ComboBox_appels_espace.Enabled = True
                        bouton_aleat_appel_espace.Enabled = True
                    End If
                End If

                ' The chosen trial locks its step and narrows the "épreuve" tagged labels.
                If perso_rt.épreuve.Equals("-") = False Then
                    ComboBox_épreuves.SelectedItem = majuscule(perso_rt.épreuve, False)
                    ComboBox_épreuves.Enabled = False
                    bouton_valide_épreuve.Enabled = False
                    bouton_aleat_épreuve.Enabled = False

                    For Each control In GroupBox_voie_origines.Controls
                        If control.tag IsNot Nothing Then
                            If control.Tag.ToString.StartsWith("épreuve") Then
                                control.Enabled = False
                                If control.Tag.Contains(perso_rt.épreuve) Then
                                    control.Enabled = True
                                End If
                            End If
                        End If
                    Next
                Else
                    Dim épreuve_enabled_ou_non As Boolean = False
                    ' The trial step opens only when exactly one of space call and motivation is
                    ' chosen.
                    If perso_rt.Appel_espace.Equals("-") = False And perso_rt.motivation.Equals("-") = True Then
                        épreuve_enabled_ou_non = True
                    End If
                    If perso_rt.motivation.Equals("-") = False And perso_rt.Appel_espace.Equals("-") = True Then
                        épreuve_enabled_ou_non = True
                    End If

                    If épreuve_enabled_ou_non = False Then
                        ComboBox_épreuves.Enabled = False
                        bouton_aleat_épreuve.Enabled = False
                    Else
                        ComboBox_épreuves.Items.Clear()
                        For Each a In W40KCG.liste_épreuves_roguetrader
                            Dim ajout_item_check_propagation_erreur As Boolean = False
                            Dim separation_effets_propagation() As String = Split(a.effet, "|||")
                            For i = 0 To separation_effets_propagation.Count - 1
                                If separation_effets_propagation(i).Contains("/cout;") = True Then
                                    'ici il faut rempir ajout_item_check_propagation_erreur si au moins un effet est achetable. Sinon, ça veut dire que le perso ne peut pas acheter cet item.
                                    If Verif_achetable(separation_effets_propagation(i), perso_rt, "-") Then
                                        ajout_item_check_propagation_erreur = True
                                    End If
                                Else
                                    ajout_item_check_propagation_erreur = True
                                End If
                            Next
                            If ajout_item_check_propagation_erreur.Equals(True) Then
                                ComboBox_épreuves.Items.Add(majuscule(a.nom, False))
                            End If
                        Next
                        ComboBox_épreuves.Enabled = True
                        bouton_aleat_épreuve.Enabled = True
                    End If
                End If

                ' The chosen motivation locks its step and narrows the "motivation" tagged labels.
                If perso_rt.motivation.Equals("-") = False Then
                    ComboBox_motivations.SelectedItem = majuscule(perso_rt.motivation, False)
                    ComboBox_motivations.Enabled = False
                    bouton_valide_motivation.Enabled = False
                    bouton_aleat_motivation.Enabled = False

                    For Each control In GroupBox_voie_origines.Controls
                        If control.tag IsNot Nothing Then
                            If control.Tag.ToString.StartsWith("motivation") Then
                                control.Enabled = False
                                If control.Tag.Contains(perso_rt.motivation) Then
                                    control.Enabled = True
                                End If
                            End If
                        End If
                    Next
                Else
                    Dim motivation_enabled_ou_non As Boolean = False
                    ' petite_carriere_faite_ou_non turns False only when the chosen career is
                    ' found and requires a non-"humain" world. In that case motivation stays
                    ' closed whatever else is set.
                    Dim petite_carriere_faite_ou_non As Boolean = True
                    If perso_rt.Carrière.Equals("-") = False Then
                        Dim carrière_trouvée As carrières_roguetrader = Récupère_élément_par_param(W40KCG.liste_carrières_roguetrader, perso_rt.Carrière, "nom")
                        If carrière_trouvée IsNot Nothing Then
                            'récupération du type
                            If carrière_trouvée.type_monde_requis.Equals("humain") = False Then
                                petite_carriere_faite_ou_non = False
                            End If
                        End If
                    End If
                    ' Otherwise motivation opens when a trial is chosen or no home world is
                    ' chosen. Example: a human-world career, no home world and no trial still
                    ' opens it.
                    If perso_rt.épreuve.Equals("-") = False And petite_carriere_faite_ou_non = True Then motivation_enabled_ou_non = True
                    If perso_rt.monde_natal.Equals("-") = True And petite_carriere_faite_ou_non = True Then motivation_enabled_ou_non = True

                    If motivation_enabled_ou_non = False Then
                        ComboBox_motivations.Enabled = False
                        bouton_aleat_motivation.Enabled = False
                    Else
                        ComboBox_motivations.Items.Clear()
                        For Each a In W40KCG.liste_motivations_roguetrader
                            Dim ajout_item_check_propagation_erreur As Boolean = False
                            Dim separation_effets_propagation() As String = Split(a.effet, "|||")
                            For i = 0 To separation_effets_propagation.Count - 1
                                If separation_effets_propagation(i).Contains("/cout;") = True Then
                                    'ici il faut rempir ajout_item_check_propagation_erreur si au moins un effet est achetable. Sinon, ça veut dire que le perso ne peut pas acheter cet item.
                                    If Verif_achetable(separation_effets_propagation(i), perso_rt, "-") Then
                                        ajout_item_check_propagation_erreur = True
                                    End If
                                Else
                                    ajout_item_check_propagation_erreur = True
                                End If
                            Next
                            If ajout_item_check_propagation_erreur.Equals(True) Then
                                ComboBox_motivations.Items.Add(majuscule(a.nom, False))
                            End If
                        Next
                        ComboBox_motivations.Enabled = True
                        bouton_aleat_motivation.Enabled = True
                    End If
                End If

                'environnement_natal contient le type de monde requis par la carrière
                Dim environnement_natal$ = "-"
                ' environnement_natal holds the career's required world type, or "-" without a
                ' known career. It is used below alongside type_monde_origine to pick the klan and
                ' lineage display.
                If perso_rt.Carrière.Equals("-") = False Then
                    Dim carrière_trouvée As carrières_roguetrader = Récupère_élément_par_param(W40KCG.liste_carrières_roguetrader, perso_rt.Carrière, "nom")
                    If carrière_trouvée IsNot Nothing Then
                        environnement_natal = carrière_trouvée.type_monde_requis
                    End If
                End If

                ' With a lineage chosen, the combo gets that single entry only if it is empty.
                ' SelectedItem can only select something already in Items. If a list from an
                ' earlier pass is still there, the stored name must be among its entries to be
                ' selected.
                If perso_rt.lignée_perso.Equals("-") = False Then
                    If ComboBox_lignée_perso.Items.Count.Equals(0) Then
                        ComboBox_lignée_perso.Items.Add(majuscule(perso_rt.lignée_perso, False))
                    End If
                    ComboBox_lignée_perso.SelectedItem = majuscule(perso_rt.lignée_perso, False)
                    ComboBox_lignée_perso.Enabled = False
                    bouton_valide_lignée_perso.Enabled = False
                    bouton_aleat_lignée_perso.Enabled = False

                    For Each control In GroupBox_voie_origines.Controls
                        If control.tag IsNot Nothing Then
                            If control.Tag.ToString.StartsWith("lignée") Then
                                control.Enabled = False
                                If control.Tag.Contains(perso_rt.lignée_perso) Then
                                    control.Enabled = True
                                End If
                            End If
                        End If
                    Next
                Else
                    ' With no lineage and xp_actuel of at least 5000, the step is closed and every
                    ' "lignée" tagged label is disabled.
                    If perso_rt.xp_actuel >= 5000 Then
                        ComboBox_lignée_perso.Enabled = False
                        bouton_aleat_lignée_perso.Enabled = False
                        For Each control In GroupBox_voie_origines.Controls
                            If control.tag IsNot Nothing Then
                                If control.Tag.ToString.StartsWith("lignée") Then
                                    control.Enabled = False
                                End If
                            End If
                        Next
                    Else
                        ' Below that threshold, lineages require both a career and a known origin
                        ' world type. Only lineages whose type equals type_monde_origine are
                        ' considered. Effects containing "++cout;" without "/cout;" also go
                        ' through Verif_achetable instead of counting as free. The combo opens
                        ' only when at least one lineage survives the filter.
                        If perso_rt.Carrière.Equals("-") = False And perso_rt.type_monde_origine.Equals("-") = False Then
                            ComboBox_lignée_perso.Items.Clear()
                            For Each a In W40KCG.liste_lignées_personnages_roguetrader
                                If a.type.Equals(perso_rt.type_monde_origine) = False Then
                                Else
                                    Dim ajout_item_check_propagation_erreur As Boolean = False
                                    Dim separation_effets_propagation() As String = Split(a.effet, "|||")
                                    For i = 0 To separation_effets_propagation.Count - 1
                                        If separation_effets_propagation(i).Contains("/cout;") = True Then
                                            'ici il faut rempir ajout_item_check_propagation_erreur si au moins un effet est achetable. Sinon, ça veut dire que le perso ne peut pas acheter cet item.
                                            If Verif_achetable(separation_effets_propagation(i), perso_rt, "-") Then
                                                ajout_item_check_propagation_erreur = True
                                            End If
                                        Else
                                            If separation_effets_propagation(i).Contains("++cout;") Then
                                                If Verif_achetable(separation_effets_propagation(i), perso_rt, "-") Then
                                                    ajout_item_check_propagation_erreur = True
                                                End If
                                            Else
                                                ajout_item_check_propagation_erreur = True
                                            End If
                                        End If
                                    Next
                                    If ajout_item_check_propagation_erreur.Equals(True) Then
                                        ComboBox_lignée_perso.Items.Add(majuscule(a.nom, False))
                                    End If
                                End If
                            Next

                            If ComboBox_lignée_perso.Items.Count > 0 Then
                                ComboBox_lignée_perso.Enabled = True
                                bouton_aleat_lignée_perso.Enabled = True
                            Else
                                ComboBox_lignée_perso.Enabled = False
                                bouton_aleat_lignée_perso.Enabled = False
                            End If
                        Else
                            ComboBox_lignée_perso.Enabled = False
                            bouton_aleat_lignée_perso.Enabled = False
                        End If
                    End If
                End If

                ' An "ork" origin or career environment shows the klan box at a fixed position and
                ' retitles the lineage box. "kroot" only retitles it and leaves the klan box's
                ' visibility as it was. Any other case hides both the klan box and the
                ' navigator-lineage box, and the navigator block right after may show that box
                ' again.
                If perso_rt.type_monde_origine.Equals("ork") Or environnement_natal.Equals("ork") Then
                    GroupBox_klan.Visible = True
                    GroupBox_klan.Location = New Point(16, 510)
                    Label_klan.Text = majuscule(perso_rt.klan_ork, False)
                    GroupBox_lignées_personnage.Text = "Kapassités Ork"
                ElseIf perso_rt.type_monde_origine.Equals("kroot") Or environnement_natal.Equals("kroot") Then
                    GroupBox_lignées_personnage.Text = "Parentés Kroot"
                Else
                    GroupBox_klan.Visible = False
                    GroupBox_lignée_navigator.Visible = False
                    GroupBox_lignées_personnage.Text = "Lignée de Personnage"
                End If

                ' The navigator-lineage box appears only for the career "navigator". A chosen
                ' lineage is locked in place. Otherwise the list is rebuilt with the same
                ' affordability filter and opened even if it ends up empty.
                If perso_rt.Carrière.Equals("navigator") = True Then
                    GroupBox_lignée_navigator.Visible = True
                    If perso_rt.Lignée_navigator.Equals("-") = False Then
                        If ComboBox_lignée_navigator.Items.Count.Equals(0) Then
                            ComboBox_lignée_navigator.Items.Add(majuscule(perso_rt.Lignée_navigator, False))
                        End If
                        ComboBox_lignée_navigator.SelectedItem = majuscule(perso_rt.Lignée_navigator, False)
                        ComboBox_lignée_navigator.Enabled = False
                        bouton_valide_lignée_navigator.Enabled = False
                        bouton_aleat_lignée_navigator.Enabled = False
                    Else
                        ComboBox_lignée_navigator.Items.Clear()
                        For Each a In W40KCG.liste_lignées_navigators_roguetrader
                            Dim ajout_item_check_propagation_erreur As Boolean = False
                            Dim separation_effets_propagation() As String = Split(a.effet, "|||")
                            For i = 0 To separation_effets_propagation.Count - 1
                                If separation_effets_propagation(i).Contains("/cout;") = True Then
                                    'ici il faut rempir ajout_item_check_propagation_erreur si au moins un effet est achetable. Sinon, ça veut dire que le perso ne peut pas acheter cet item.
                                    If Verif_achetable(separation_effets_propagation(i), perso_rt, "-") Then
                                        ajout_item_check_propagation_erreur = True
                                    End If
                                Else
                                    ajout_item_check_propagation_erreur = True
                                End If
                            Next
                            If ajout_item_check_propagation_erreur.Equals(True) Then
                                ComboBox_lignée_navigator.Items.Add(majuscule(a.nom, False))
                            End If
                        Next
                        ComboBox_lignée_navigator.Enabled = True
                        bouton_aleat_lignée_navigator.Enabled = True
                    End If
                Else
                    GroupBox_lignée_navigator.Visible = False
                End If

                'améliorations persos
                Dim amelioration_possible_ou_non As Boolean = True

                ' The four advancement group boxes are enabled together only when a career and a
                ' home world are chosen. When the origin world type is "humain", a motivation is
                ' also required.
                If perso_rt.Carrière.Equals("-") = True Then amelioration_possible_ou_non = False
                If perso_rt.monde_natal.Equals("-") = True Then
                    amelioration_possible_ou_non = False
                Else
                    If perso_rt.motivation.Equals("-") = True And perso_rt.type_monde_origine.Equals("humain") = True Then amelioration_possible_ou_non = False
                End If

                If amelioration_possible_ou_non.Equals(True) Then
                    GroupBox_amélioration.Enabled = True
                    GroupBox_améliorations_alter.Enabled = True
                    GroupBox_xpvecues.Enabled = True
                    GroupBox_poste_equipage.Enabled = True
                Else
                    GroupBox_amélioration.Enabled = False
                    GroupBox_améliorations_alter.Enabled = False
                    GroupBox_xpvecues.Enabled = False
                    GroupBox_poste_equipage.Enabled = False
                End If

                ' Plan_de_carrière maps each promotion rank to an entry. A numeric entry leaves
                ' the promotion name blank. A non-numeric entry is looked up by "id" among the
                ' promotions, and when found promo_id_max is replaced by the promotion name, which
                ' the rank labels below display.
                Label_rang_promo.Text = perso_rt.promotion
                Dim promo_id_max = perso_rt.Plan_de_carrière(perso_rt.promotion)
                If IsNumeric(promo_id_max) = True Then
                    Label_nom_promo.Text = ""
                Else
                    Dim promo_final As promotions_roguetrader = Récupère_élément_par_param(W40KCG.liste_promotions_roguetrader, promo_id_max, "id")
                    If promo_final IsNot Nothing Then
                        Label_nom_promo.Text = majuscule(promo_final.nom, False)
                        promo_id_max = promo_final.nom
                    End If
                End If
                ' The XP thresholds are indexed by promotion - 1, so promotion counts from 1. The
                ' bar runs from valeur_min to valeur_max + 1. Example: valeur_min 1000 and
                ' valeur_max 1999 give a 1000–2000 range. An xp_actuel of 2600 then shows a full
                ' bar at 2000, because setting Value outside the range would throw.
                Dim amel_xp_max = W40KCG.liste_seuils_xp_v3(perso_rt.promotion - 1).valeur_max + 1
                Dim amel_xp_min = W40KCG.liste_seuils_xp_v3(perso_rt.promotion - 1).valeur_min
                Label_promo_xp_min.Text = amel_xp_min
                Label_promo_xp_max.Text = amel_xp_max
                ProgressBar_xp.Minimum = amel_xp_min
                ProgressBar_xp.Maximum = amel_xp_max
                If perso_rt.xp_actuel < amel_xp_min Then
                    ProgressBar_xp.Value = amel_xp_min
                ElseIf perso_rt.xp_actuel > amel_xp_max Then
                    ProgressBar_xp.Value = amel_xp_max
                Else
                    ProgressBar_xp.Value = perso_rt.xp_actuel
                End If

                Label_xp_actuel.Text = perso_rt.xp_actuel
                Label_xp_total.Text = perso_rt.xp_total

                ' Both list boxes are unbound before the loop. The new ArrayLists are bound only
                ' once they are complete.
                ListBox_améliorations.DataSource = Nothing
                ListBox_amelioration_alternatives.DataSource = Nothing
                Dim items_ajoutés As New ArrayList
                Dim items_promos_ajoutés As New ArrayList

                TextBox_amel_non_prenables.Clear()

                ' Each advancement either goes to a selectable list, when Verif_depensable accepts
                ' it, or is described in the rich-text box of advancements that cannot be taken
                ' yet.
                For Each a In perso_rt.Améliorations
                    'on ne liste que celles que le perso peut choisir
                    Dim succes_verif_cout As Boolean = Verif_depensable(a, perso_rt)
                    If succes_verif_cout = True Then
                        Dim bloc_affichage_item$ = ""

                        Dim suffixe_mult_amel_affichée$ = ""

                        ' Characteristic advances at ranks 1–4 show +5, +10, +15 or +20. Skills at
                        ' ranks 2–4 show +10, +20 or +30, and rank 1 shows nothing. Select Case on
                        ' strings is case-insensitive here because of Option Compare Text.
                        Select Case a.type
                            Case "amélioration de caractéristique"
                                Select Case a.nb_max_ou_rang
                                    Case "1"
                                        suffixe_mult_amel_affichée = " +5"
                                    Case "2"
                                        suffixe_mult_amel_affichée = " +10"
                                    Case "3"
                                        suffixe_mult_amel_affichée = " +15"
                                    Case "4"
                                        suffixe_mult_amel_affichée = " +20"
                                End Select
                            Case "compétence"
                                Select Case a.nb_max_ou_rang
                                    Case "2"
                                        suffixe_mult_amel_affichée = " +10"
                                    Case "3"
                                        suffixe_mult_amel_affichée = " +20"
                                    Case "4"
                                        suffixe_mult_amel_affichée = " +30"
                                End Select
                            ' Traits whose name contains "surnaturelle" but not "vitesse" show a
                            ' multiplier of nb_max_ou_rang + 1 plus the owned rank. For example, 1
                            ' with an owned rank of 1 shows "(x3)". Other multi-rank talents,
                            ' traits and powers show "next/max", so rang 1 of 3 gives " 2/3".
                            Case "talent", "trait", "pouvoir"
                                'vérif si le talent/trait est multiple, et donc s'il peut encore être acheté.
                                If a.type.Equals("trait") And a.nom.Contains("surnaturelle") And Not a.nom.Contains("vitesse") Then
                                    'calcul multi
                                    Dim mult_affiche% = a.nb_max_ou_rang + 1
                                    Dim trait_trouve As traits_personnage = Récupère_élément_par_param(perso_rt.traits, a.nom, "nom")
                                    If trait_trouve IsNot Nothing Then
                                        mult_affiche += trait_trouve.rang
                                    End If
                                    suffixe_mult_amel_affichée = " (x" & mult_affiche & ")"
                                Else
                                    If a.nb_max_ou_rang > 1 Then
                                        suffixe_mult_amel_affichée = " " & a.rang + 1 & "/" & a.nb_max_ou_rang

                                    End If
                                End If

                        End Select

                        ' A cost of -1 is shown as "variable" instead of "-1 xps".
                        Dim texte_affiché_du_cout$ = a.cout & " xps"
                        If texte_affiché_du_cout.Equals("-1 xps") Then texte_affiché_du_cout = "variable"

                        bloc_affichage_item = majuscule(a.type, False) & " " & majuscule(a.nom, False) & suffixe_mult_amel_affichée & " (coût " & texte_affiché_du_cout & ")"

                        ' Items are stored as text/id pairs, with the id converted to a string.
                        ' Those in category "promotion" go to the alternative list and the rest go
                        ' to the main list.
                        If a.catégorie.Equals("promotion") = False Then
                            items_ajoutés.Add(New liste_associative_clef_valeur(bloc_affichage_item, a.id.ToString))
                        Else
                            items_promos_ajoutés.Add(New liste_associative_clef_valeur(bloc_affichage_item, a.id.ToString))
                        End If
                    Else

                        'La dedans on intègre les amélioration non prenables :
                        ' - si elles sont déjà prises, on passe à l'item suivant

                        Dim amel_affics_bonus$ = ""
                        ' For the non-takeable listing, already-owned advancements, characteristic
                        ' advances and skills are skipped outright. Others get a red cost note
                        ' when the cost exceeds xp_total - xp_actuel. For example, totals of 3000
                        ' and 2600 leave 400, so a cost of 500 is flagged.
                        If a.rang > 0 Then
                            Continue For
                        ElseIf a.type.Equals("amélioration de caractéristique") Then
                            Continue For
                        ElseIf a.type.Equals("compétence") Then
                            Continue For
                        Else
                            If a.cout > perso_rt.xp_total - perso_rt.xp_actuel Then
                                amel_affics_bonus = "cout : " & a.cout & " XPs"
                            End If
                        End If

                        Dim condition_amel_affiché$ = ""

                        If a.condition.Equals("-") = False Then
                            condition_amel_affiché = a.condition
                        End If

                        ' Only talents and traits select an owned list to compare against. Any
                        ' other type leaves liste_uncertaine unset.
                        Dim liste_uncertaine = Nothing
                        Select Case a.type
                            Case "talent"
                                liste_uncertaine = perso_rt.talents
                            Case "trait"
                                liste_uncertaine = perso_rt.traits
                        End Select

                        ' For "(au choix)" entries, the suffix is removed. The conditions of every
                        ' owned element whose name starts with the remaining text are then
                        ' appended, joined with "/".
                        If a.nom.Contains("au choix") Then
                            Dim nom_amel_tronqué$ = Replace(a.nom, " (au choix)", "")
                            For Each element In liste_uncertaine
                                If element.nom.StartsWith(nom_amel_tronqué) = True Then
                                    If element.condition.Equals("-") = False Then
                                        If condition_amel_affiché.Equals("") = False Then
                                            condition_amel_affiché = condition_amel_affiché & "/"
                                        End If
                                        condition_amel_affiché = condition_amel_affiché & element.condition
                                    End If
                                End If
                            Next
                        Else
                            Dim element_existant_ou_non As Object = Nothing
                            ' Named-skill talents ("talentueux (") and traits skip the
                            ' owned-element lookup and show only their own condition. Otherwise a
                            ' non-multiple element already at its maximum rank is dropped from the
                            ' listing. An element that cannot be found triggers a message and is
                            ' still listed.
                            If a.nom.StartsWith("talentueux (") Or a.type.Equals("trait") Then
                            Else
                                element_existant_ou_non = Récupère_élément_par_param(liste_uncertaine, a.nom, "nom")
                                If element_existant_ou_non IsNot Nothing Then
                                    If element_existant_ou_non.multiple.Equals(False) And element_existant_ou_non.rang >= a.nb_max_ou_rang Then
                                        Continue For
                                    Else
                                        If condition_amel_affiché.Equals("") = False Then
                                            condition_amel_affiché = condition_amel_affiché & "/"
                                        End If
                                        condition_amel_affiché = condition_amel_affiché & element_existant_ou_non.condition
                                    End If
                                Else
                                    MsgBox("Impossible de trouver le " & a.type & " " & a.nom & " dans l'analyse des éléments non prenables")
                                End If
                            End If
                        End If

                        'on fait un test et un saut avec un passage à la ligne potentiel

                        If TextBox_amel_non_prenables.Text.Equals("") = False Then
                            ' A line break is added before every entry except the first, so the
                            ' box never starts with an empty line.
                            TextBox_amel_non_prenables.AppendText(vbNewLine)
                        End If
                        TextBox_amel_non_prenables.AppendText(majuscule(a.type, False) & " " & majuscule(a.nom, False) & " (")
                        ' Conditions are split on "/" and each one is coloured by
                        ' Verif_respect_condition: green when met, red when not, with black ", "
                        ' separators. SelectionColor is set before each AppendText so the appended
                        ' run takes that colour.
                        If condition_amel_affiché.Equals("-") = False And condition_amel_affiché.Equals("") = False Then
                            Dim separation_condi = Split(condition_amel_affiché, "/")
                            For i = 0 To separation_condi.Count - 1
                                If i > 0 Then
                                    TextBox_amel_non_prenables.SelectionColor = Color.Black
                                    TextBox_amel_non_prenables.AppendText(", ")
                                End If

                                If (Verif_respect_condition(separation_condi(i), perso_rt)) Then
                                    TextBox_amel_non_prenables.SelectionColor = Color.Green
                                    TextBox_amel_non_prenables.AppendText(separation_condi(i))
                                Else
                                    TextBox_amel_non_prenables.SelectionColor = Color.Red
                                    TextBox_amel_non_prenables.AppendText(separation_condi(i))
                                End If
                            Next
                        End If

                        ' The red cost note follows the conditions, with a black comma only when
                        ' some condition text was written before it.
                        If amel_affics_bonus.Equals("") = False Then
                            If condition_amel_affiché.Equals("-") = False And condition_amel_affiché.Equals("") = False Then
                                TextBox_amel_non_prenables.SelectionColor = Color.Black
                                TextBox_amel_non_prenables.AppendText(", ")
                            End If
                            TextBox_amel_non_prenables.SelectionColor = Color.Red
                            TextBox_amel_non_prenables.AppendText(amel_affics_bonus)
                        End If
                        TextBox_amel_non_prenables.SelectionColor = Color.Black
                        TextBox_amel_non_prenables.AppendText(")")

                    End If
                Next

                ' ValueMember is set only when the list has items, and SelectedItem is cleared
                ' afterwards so no advancement starts out selected.
                ListBox_améliorations.DataSource = items_ajoutés
                ListBox_améliorations.DisplayMember = "texte"
                If items_ajoutés.Count > 0 Then
                    ListBox_améliorations.ValueMember = "id"
                End If
                ListBox_améliorations.SelectedItem = Nothing

                ListBox_amelioration_alternatives.DataSource = items_promos_ajoutés
                ListBox_amelioration_alternatives.DisplayMember = "texte"
                If items_promos_ajoutés.Count > 0 Then
                    ListBox_amelioration_alternatives.ValueMember = "id"
                End If

                ListBox_amelioration_alternatives.SelectedItem = Nothing

                ' Rank labels are named "label_rang" followed by a number, and controls whose
                ' remaining name is not numeric are ignored. Ranks up to the current promotion
                ' turn IndianRed. The current rank shows the alternative promotion name when
                ' promo_id_max is not numeric. Lower ranks keep their earlier text, and higher
                ' ranks go back to transparent with "Rang n".
                For Each control In GroupBox_voie_promotions.Controls
                    Dim acc$ = Replace(control.name, "label_rang", "")
                    If IsNumeric(acc) = True Then
                        If CInt(acc) <= perso_rt.promotion Then
                            control.BackColor = Color.IndianRed
                            Select Case CInt(acc)
                                Case perso_rt.promotion
                                    If IsNumeric(promo_id_max) = False Then
                                        control.text = majuscule(promo_id_max, False)
                                    Else
                                        control.text = "Rang " & acc
                                    End If
                            End Select
                        Else
                            control.BackColor = Color.Transparent
                            control.text = "Rang " & acc
                        End If
                    End If
                Next

                ' The alternative-promotion button stays off without a home world, without a
                ' motivation for a human origin, or without a lineage for a known non-human
                ' origin. Otherwise it is considered only when the current plan entry is still
                ' numeric, meaning no alternative promotion is taken at this rank.
                If perso_rt.monde_natal.Equals("-") Then
                    bouton_choix_promotion_alternative.Enabled = False
                ElseIf perso_rt.motivation.Equals("-") AndAlso perso_rt.type_monde_origine.Equals("humain") Then
                    bouton_choix_promotion_alternative.Enabled = False
                ElseIf perso_rt.type_monde_origine.Equals("humain") = False And perso_rt.type_monde_origine.Equals("-") = False AndAlso perso_rt.lignée_perso.Equals("-") Then
                    bouton_choix_promotion_alternative.Enabled = False
                Else
                    If IsNumeric(perso_rt.Plan_de_carrière(perso_rt.promotion)) = True Then
                        Choix.liste_choix.Clear()
                        For Each promo In W40KCG.liste_promotions_roguetrader
                            'récupère que les num
                            Dim acc% = Replace(promo.rang, "+", "")
                            ' The "+" is stripped before conversion, so "3+" gives 3. A "+" rank
                            ' is offered from that rank onward, while a plain rank requires
                            ' promotion to be exactly that value.
                            If promo.rang.Contains("+") = True Then
                                'on arrive au moment de ces rangs qu'une fois qu'on est au rang mini. Et une seule fois. On vérifie qu'on est à au moins le rang voulu
                                If perso_rt.promotion < acc Then
                                    Continue For
                                End If
                            Else
                                'on arrive au moment de ces rangs qu'une fois qu'on est au rang mini. Et une seule fois. On vérifie qu'on est à strictement le rang voulu
                                If Not perso_rt.promotion.Equals(acc) Then
                                    Continue For
                                End If
                            End If

                            'on vérifie si cette promo n'a pas déjà été faite.
                            If perso_rt.Plan_de_carrière.ContainsValue(promo.id) Then
                                Continue For
                            End If

                            If Not Verif_respect_condition(promo.condition, perso_rt) Then
                                Continue For
                            End If
                            Choix.liste_choix.Add(promo.nom)
                        Next
                        ' The button is enabled when at least one candidate remains. The two tests
                        ' after it can still switch it off.
                        bouton_choix_promotion_alternative.Enabled = 0 < Choix.liste_choix.Count

                        'désactive si on ne peut plus acheter
                        If perso_rt.xp_actuel < 5000 Then
                            ' Even with candidates, the button stays off when xp_actuel is below
                            ' 5000 or dépense_xp_dans_promo is set.
                            bouton_choix_promotion_alternative.Enabled = False
                        End If
                        If perso_rt.dépense_xp_dans_promo.Equals(True) Then
                            bouton_choix_promotion_alternative.Enabled = False
                        End If
                    Else
                        bouton_choix_promotion_alternative.Enabled = False
                    End If
                End If

                ComboBox_xp_vecues.Items.Clear()
                ListBox_xp_vecues.Items.Clear()
                ComboBox_xp_vecues.Enabled = False

                ' Experience entries already taken (case-sensitive name match) or whose condition
                ' fails are left out. The combo is enabled only when something remains to choose.
                For Each a In W40KCG.liste_xp_vécues_roguetrader
                    If perso_rt.Xp_vécues.Contains(a.nom) = True Then
                        Continue For
                    End If
                    If Not Verif_respect_condition(a.condition, perso_rt) Then
                        Continue For
                    End If
                    ComboBox_xp_vecues.Items.Add(majuscule(a.nom, False))
                Next
                If ComboBox_xp_vecues.Items.Count > 0 Then
                    ComboBox_xp_vecues.Enabled = True
                End If
                bouton_valide_xp_vécues.Enabled = False

                For i = 0 To perso_rt.Xp_vécues.Count - 1
                    ListBox_xp_vecues.Items.Add(majuscule(perso_rt.Xp_vécues(i), False))
                Next

                'poste d'équipage
                bouton_modifier_poste_equipage.Enabled = False
                ' A chosen crew post is shown as the combo's only item and locked. The modify
                ' button opens once xp_total - xp_actuel reaches 100. Without a post, every post
                ' from the reference list is offered.
                If perso_rt.Poste_equipage.Equals("-") = False Then
                    ComboBox_poste_equipage.Items.Clear()
                    ComboBox_poste_equipage.Items.Add(majuscule(perso_rt.Poste_equipage, False))
                    ComboBox_poste_equipage.SelectedItem = majuscule(perso_rt.Poste_equipage, False)
                    If perso_rt.xp_total - perso_rt.xp_actuel >= 100 Then
                        bouton_modifier_poste_equipage.Enabled = True
                    End If
                    ComboBox_poste_equipage.Enabled = False
                Else
                    ComboBox_poste_equipage.Items.Clear()
                    For Each a In W40KCG.liste_postes_équipages_roguetrader
                        ComboBox_poste_equipage.Items.Add(majuscule(a.nom, False))
                    Next
                    ComboBox_poste_equipage.Enabled = True
                End If
                bouton_valider_poste_equipage.Enabled = False
                'fin poste d'équipage

                'compétences
                ListBox_competences.Items.Clear()
                ListBox_competences_2.Items.Clear()
                'reset des groupbox : on enlève toutes les listes sauf les deux premières
                For i = GroupBox_competences.Controls.Count - 1 To 2 Step -1
                    ' Only the first two children of each skill group box are kept. Iterating
                    ' downward matters because Dispose removes a control from the collection,
                    ' which shifts the indexes of the controls after it.
                    GroupBox_competences.Controls(i).Dispose()
                Next
                For i = GroupBox_competences_2.Controls.Count - 1 To 2 Step -1
                    GroupBox_competences_2.Controls(i).Dispose()
                Next
                'gestion des données
                Dim nb_compe_ajout% = 0
                ' nb_compe_ajout counts displayed skills and ajout_nv_label is the 1-based row
                ' inside the current group box. Both drive where the generated controls are
                ' placed.
                Dim ajout_nv_label% = 1
                Dim base_gbox As GroupBox = GroupBox_competences
                Dim base_listbox As ListBox = ListBox_competences

                ComboBox_competences_bonus.Items.Clear()
                ComboBox_bonus_competences_bonus.Items.Clear()

                Dim nom_compe_talentueux As New List(Of String)
                ' The = comparison on a.type is case-insensitive under Option Compare Text. The
                ' rank-3 and bonus combos below are filled for every skill, even those not
                ' displayed.
                For Each a In perso_rt.competences
                    'Au reaffichage, n'afficher que celles qui ont un rang > 0, les base, celles avec un bonus/malus et les talentueuses.
                    If a.rang > 0 Or a.type = "base" Or a.bonus_malus <> 0 Or a.talentueux = True Then
                        ' When 54 skills are already shown, the 55th and later go to the second
                        ' group box. The row counter restarts there and that box is made visible.
                        If nb_compe_ajout.Equals(54) Then
                            'on commute vers le second groupe
                            base_gbox = GroupBox_competences_2
                            base_listbox = ListBox_competences_2
                            ajout_nv_label = 1
                            GroupBox_competences_2.Visible = True
                        End If
                        base_listbox.Items.Add(majuscule(a.nom, False))

                        'On ajoute les valeurs carac et bonus dans le groupbox compétence éponyme
                        Dim nv_label1_carac As New Label
                        nv_label1_carac.BorderStyle = BorderStyle.FixedSingle
                        nv_label1_carac.Size = New Size(42, 14)
                        nv_label1_carac.TextAlign = ContentAlignment.MiddleCenter
                        ' The characteristic column shows the first three characters plus a dot,
                        ' so "agilité" becomes "agi." before majuscule. Row 1 sits at Top 43 (30 +
                        ' 1*13), with each row 13 pixels lower.
                        nv_label1_carac.Text = majuscule(Mid(a.carac, 1, 3) & ".", False)
                        nv_label1_carac.Top = 30 + ajout_nv_label * 13
                        nv_label1_carac.Left = 308
                        Dim nv_label_prov1 As Label = nv_label1_carac
                        base_gbox.Controls.Add(nv_label_prov1)

                        Dim nv_label2_bonus_malus As New Label
                        nv_label2_bonus_malus.BorderStyle = BorderStyle.FixedSingle
                        nv_label2_bonus_malus.Size = New Size(42, 14)
                        nv_label2_bonus_malus.TextAlign = ContentAlignment.MiddleCenter
                        nv_label_prov1 = nv_label2_bonus_malus
                        ' A positive modifier is prefixed with "+", while zero and negative values
                        ' show as is, for example "+3", "0", "-2".
                        If a.bonus_malus > 0 Then
                            nv_label_prov1.Text = "+" & a.bonus_malus
                        Else
                            nv_label_prov1.Text = a.bonus_malus
                        End If

                        nv_label_prov1.Top = 30 + ajout_nv_label * 13
                        nv_label_prov1.Left = 572
                        base_gbox.Controls.Add(nv_label_prov1)

                        ' The row counter advances between the labels and the checkboxes, which is
                        ' why the checkboxes use ajout_nv_label - 1 to stay on the same row.
                        ajout_nv_label += 1

                        'Rajouter un bloc de sélection dans la compétence
                        Dim nv_checkbox As New CheckBox
                        ' The first box is ticked for base skills. Rank box j is ticked when rang
                        ' > j, so rang 2 ticks boxes 0 and 1. The fourth box is also ticked for
                        ' talented skills. AutoCheck False makes the boxes display-only.
                        If a.type = "base" Then nv_checkbox.Checked = True
                        nv_checkbox.Size = New Size(42, 14)
                        nv_checkbox.Top = 30 + (ajout_nv_label - 1) * 13
                        nv_checkbox.Left = 370
                        nv_checkbox.AutoCheck = False
                        base_gbox.Controls.Add(nv_checkbox)

                        'On ajoute 4 blocs de sélection dans la compétence
                        For j = 0 To 3
                            Dim nv_checkbox_amel As New CheckBox
                            If a.rang > j Then nv_checkbox_amel.Checked = True
                            If j = 3 And a.talentueux = True Then nv_checkbox_amel.Checked = True
                            nv_checkbox_amel.Size = New Size(42, 14)
                            nv_checkbox_amel.Top = 30 + (ajout_nv_label - 1) * 13
                            nv_checkbox_amel.Left = 412 + j * 42
                            nv_checkbox_amel.AutoCheck = False
                            base_gbox.Controls.Add(nv_checkbox_amel)
                        Next

                        ' Talented skill names are collected here and listed under talents after
                        ' the talent loop.
                        If a.talentueux = True Then
                            nom_compe_talentueux.Add(a.nom)
                        End If

                        nb_compe_ajout += 1
                    End If
                    ' Skills below rank 3 can still receive a rank bonus. Every skill can receive
                    ' a numeric bonus.
                    If a.rang < 3 Then
                        ComboBox_competences_bonus.Items.Add(majuscule(a.nom, False))
                    End If
                    ComboBox_bonus_competences_bonus.Items.Add(majuscule(a.nom, False))
                Next

                ComboBox_competences_bonus.SelectedItem = Nothing
                Bouton_valider_competences_bonus.Enabled = False

                ComboBox_bonus_competences_bonus.SelectedItem = Nothing
                TextBox_bonus_competences.Text = 0
                Bouton_valider_bonus_competences_bonus.Enabled = False
                TextBox_bonus_competences.Enabled = False
                'fin compétences

                'talents
                ListBox_talents.Items.Clear()
                ' Weapon-training checkboxes are recognised by their run-time type name compared
                ' in lower case, and all are cleared before owned trainings are ticked again.
                For Each control In GroupBox_formation_armes.Controls
                    For Each subcontrol In control.controls
                        If StrConv(subcontrol.GetType().Name, VbStrConv.Lowercase).Equals("checkbox") = True Then
                            subcontrol.checked = False
                        End If
                    Next
                Next

                ComboBox_talent_bonus.Items.Clear()
                Bouton_valider_talent_bonus.Enabled = False
                ' Owned talents are listed, with " x rank" for multiple talents above rank 1.
                ' Unowned talents and owned multiple talents feed the bonus-talent combo.
                For Each tal In perso_rt.talents
                    If tal.rang > 0 Then
                        Dim nom_talent$ = tal.nom
                        If tal.rang > 1 And tal.multiple.Equals(True) Then
                            nom_talent = nom_talent & " x " & tal.rang
                        End If
                        ListBox_talents.Items.Add(majuscule(nom_talent, False))

                        'on traite le cas des formations aux armes pour réafficher correctement.
                        'dans le groupebox_formation_armes, tous les controles ont un nom se terminant par le nom du talent associé
                        If tal.nom.StartsWith("formation aux ") = True Then
                            ' This training is listed but then skipped by Continue For, so it gets
                            ' no checkbox and is never added to the bonus-talent combo.
                            If tal.nom.Equals("formation aux armes xenos (ork)") Then
                                Continue For
                            End If
                            Dim boucle_verif_talent_traité As Boolean = False
                            For Each control In GroupBox_formation_armes.Controls
                                For Each subcontrol In control.controls
                                    If subcontrol.tag IsNot Nothing Then
                                        If subcontrol.tag.Equals(tal.nom) = True Then
                                            subcontrol.Checked = True
                                            boucle_verif_talent_traité = True
                                            ' Exit For leaves only the inner loop. The outer loop
                                            ' still scans the remaining group boxes, so only a
                                            ' complete miss triggers the message below.
                                            Exit For
                                        End If
                                    End If
                                Next
                            Next
                            If boucle_verif_talent_traité = False Then
                                MsgBox("le checkbox associé à " & tal.nom & " n'a pas été trouvé !")
                            End If
                        End If

                        If tal.multiple.Equals(True) Then
                            ComboBox_talent_bonus.Items.Add(majuscule(tal.nom, False))
                        End If
                    Else
                        ComboBox_talent_bonus.Items.Add(majuscule(tal.nom, False))
                    End If
                Next

                For i = 0 To nom_compe_talentueux.Count - 1
                    ListBox_talents.Items.Add(majuscule("Talentueux (" & nom_compe_talentueux(i) & ")", False))
                Next
                'fin talents

                ListBox_capacités_spéciales.Items.Clear()
                For i = 0 To perso_rt.Capacité_spéciale.Count - 1
                    ListBox_capacités_spéciales.Items.Add(majuscule(perso_rt.Capacité_spéciale(i), False))
                Next

                'traits
                ListBox_traits.Items.Clear()
                ComboBox_trait_bonus.Items.Clear()
                Bouton_valider_trait_bonus.Enabled = False
                ' Traits whose name contains " surnaturelle" but not "vitesse" show "(x rank+1)",
                ' for example rank 2 gives "(x3)". Other traits above rank 1 show "(rank)".
                For Each tr In perso_rt.traits
                    If tr.rang > 0 Then
                        Dim nom_trait$ = tr.nom
                        If tr.nom.Contains(" surnaturelle") = True And Not tr.nom.Contains("vitesse") Then
                            nom_trait = nom_trait & " (x" & tr.rang + 1 & ")"
                        Else
                            If tr.rang > 1 Then
                                nom_trait = nom_trait & " (" & tr.rang & ")"
                            End If
                        End If
                        ListBox_traits.Items.Add(majuscule(nom_trait, False))
                        If tr.multiple.Equals(True) Then
                            ComboBox_trait_bonus.Items.Add(majuscule(tr.nom, False))
                        End If
                    Else
                        ComboBox_trait_bonus.Items.Add(majuscule(tr.nom, False))
                    End If
                Next
                'fin traits

                'armes
                'on calcule le poids en même temps
                Dim poids_total# = 0
                ' Rows are removed from the top until the grid is empty, then one row is added per
                ' weapon.
                While DataGridView_armes.RowCount > 0
                    DataGridView_armes.Rows.RemoveAt(0)
                End While
                For Each a In perso_rt.Armes
                    'petite modif de poids pour prendre en compte les accessoires
                    Dim multiplicateur_accessoires# = 1
                    Dim multiplicateur_accessoires_portee# = 1
                    ' Accessories are separated by "/" and each one is looked up by name. An
                    ' effect "poids;k" multiplies the weapon's weight factor by k, "portée;k"
                    ' multiplies the range factor, "note" is ignored and any other effect triggers
                    ' a message. Example: "poids;0.5" and "poids;2" together leave the weight
                    ' factor at 1.
                    If a.accessoires.Equals("") = False Then
                        Dim separation_poids_accessoires$() = Split(a.accessoires, "/")
                        For i = 0 To separation_poids_accessoires.Count - 1
                            Dim verif_existence_accessoire = Récupère_élément_par_param(W40KCG.liste_accessoires_armes_v3, separation_poids_accessoires(i), "nom")
                            If verif_existence_accessoire IsNot Nothing Then
                                If verif_existence_accessoire.effet.Equals("-") = False Then
                                    Dim separation_effets_accessoire$() = Split(verif_existence_accessoire.effet, ";")
                                    Select Case separation_effets_accessoire(0)
                                        Case "poids"
                                            multiplicateur_accessoires *= separation_effets_accessoire(1)
                                        Case "portée"
                                            multiplicateur_accessoires_portee *= separation_effets_accessoire(1)
                                        Case "note"
                                        Case Else
                                            MsgBox("Autre effet de l'accessoire " & separation_effets_accessoire(0))
                                    End Select
                                End If
                            Else
                                MsgBox(String.Format("Impossible de trouver l'accessoire {0} dans la liste des accessoires", separation_poids_accessoires(i)))
                            End If
                        Next
                    End If

                    DataGridView_armes.Rows.Add()
                    Dim numero_ligne% = DataGridView_armes.RowCount - 1
                    DataGridView_armes.Rows(numero_ligne).Cells("nom_arme").Value = majuscule(a.nom, False)
                    DataGridView_armes.Rows(numero_ligne).Cells("modèle_arme").Value = majuscule(a.modèle, False)
                    DataGridView_armes.Rows(numero_ligne).Cells("genre_arme").Value = majuscule(a.genre, False)
                    DataGridView_armes.Rows(numero_ligne).Cells("type_arme").Value = majuscule(a.type, False)
                    DataGridView_armes.Rows(numero_ligne).Cells("groupe_arme").Value = majuscule(a.groupe, False)
                    ' "bfxN" ranges scale with strength: bonus_f * (1 + bonus_bf) * N, then times
                    ' the range factor. With bonus_f 4, bonus_bf 0 and "bfx3" this gives 12 m, or
                    ' 18 m with a factor of 1.5. Integer ranges are scaled the same way, and
                    ' anything else is shown verbatim.
                    If a.portée.StartsWith("bfx") = True Then
                        Dim acc% = (perso_rt.bonus_f * (1 + CInt(a.bonus_bf)) * CInt(Replace(a.portée, "bfx", "")))
                        DataGridView_armes.Rows(numero_ligne).Cells("portée_arme").Value = (acc * multiplicateur_accessoires_portee) & " m"
                    Else
                        Dim acc As Integer
                        If Integer.TryParse(a.portée, acc) Then
                            DataGridView_armes.Rows(numero_ligne).Cells("portée_arme").Value = (a.portée * multiplicateur_accessoires_portee) & " m"
                        Else
                            DataGridView_armes.Rows(numero_ligne).Cells("portée_arme").Value = a.portée
                        End If
                    End If
                    DataGridView_armes.Rows(numero_ligne).Cells("modes_arme").Value = majuscule(a.modes, False)

                    Dim bonus_DM As Integer = 0
                    ' Melee damage reuses the strength split: floor((total_f - non_mult)/10) *
                    ' (multipl_f + bonus_bf) + bonus_f_impossibles + bonus_dégâts_cc. A bonus_bf
                    ' of -1 keeps only bonus_dégâts_cc. Example: total_f 43, non_mult 5, multipl_f
                    ' 1, bonus_bf 1 gives 3*2 + 0 plus the melee bonus. Ranged weapons use
                    ' bonus_dégâts_ct.
                    If a.genre.Equals("corps à corps") Then
                        If Not CInt(a.bonus_bf).Equals(-1) Then
                            bonus_DM = Math.Floor((perso_rt.total_f - perso_rt.bonus_f_non_mult) / 10) * (perso_rt.multipl_f + CInt(a.bonus_bf)) + bonus_f_impossibles + perso_rt.bonus_dégâts_cc
                        Else
                            bonus_DM = perso_rt.bonus_dégâts_cc
                        End If
                    Else
                        bonus_DM = perso_rt.bonus_dégâts_ct
                    End If
                    ' Force weapons are detected from the displayed type, lower-cased. They add
                    ' niveau_psy to both the damage bonus and the penetration, so their
                    ' penetration must be an integer.
                    If StrConv(DataGridView_armes.Rows(numero_ligne).Cells("type_arme").Value, VbStrConv.Lowercase).Equals("armes de force") Then
                        bonus_DM += perso_rt.niveau_psy
                    End If

                    DataGridView_armes.Rows(numero_ligne).Cells("dégâts_arme").Value = Texte_dégâts(a.dégâts, bonus_DM)
                    DataGridView_armes.Rows(numero_ligne).Cells("type_dégâts_arme").Value = majuscule(a.type_dégâts, False)

                    'pour les armes de force
                    Dim str_pénétration$ = a.pénétration
                    If StrConv(DataGridView_armes.Rows(numero_ligne).Cells("type_arme").Value, VbStrConv.Lowercase).Equals("armes de force") Then
                        str_pénétration = CInt(str_pénétration) + perso_rt.niveau_psy
                    End If

                    DataGridView_armes.Rows(numero_ligne).Cells("pénétration_arme").Value = majuscule(str_pénétration, False)
                    DataGridView_armes.Rows(numero_ligne).Cells("autonomie_arme").Value = a.autonomie
                    ' "-" is shown as is. Otherwise the reload cell is filled only when the
                    ' character has a "rechargement rapide" talent entry. At rank > 0 a numeric
                    ' reload is halved ("2" becomes "1 AC"), "1/2" becomes "-" and other forms
                    ' trigger a message. At rank 0 " AC" is appended. Without that entry the cell
                    ' stays empty.
                    Dim stockage_temporaire_rechargement$ = a.rechargement
                    If a.rechargement.Equals("-") Then
                        DataGridView_armes.Rows(numero_ligne).Cells("rechargement_arme").Value = a.rechargement
                    Else
                        Dim recha_rapide_ou As Object = Récupère_élément_par_param(perso_rt.talents, "rechargement rapide", "nom")
                        If recha_rapide_ou IsNot Nothing Then
                            If recha_rapide_ou.rang > 0 Then
                                'on divise par 2 récurrement
                                If IsNumeric(a.rechargement) Then
                                    stockage_temporaire_rechargement = a.rechargement / 2 & " AC"
                                ElseIf a.rechargement.Equals("1/2") Then
                                    stockage_temporaire_rechargement = "-"
                                Else
                                    MsgBox("Calcul de vitesse de rechargement de l'arme " & a.nom & ", cas manquant : " & a.rechargement)
                                End If
                            Else
                                stockage_temporaire_rechargement = stockage_temporaire_rechargement & " AC"
                            End If
                            DataGridView_armes.Rows(numero_ligne).Cells("rechargement_arme").Value = stockage_temporaire_rechargement
                        End If
                    End If

                    DataGridView_armes.Rows(numero_ligne).Cells("qualité_arme").Value = majuscule(a.qualité, False)
                    DataGridView_armes.Rows(numero_ligne).Cells("accessoires_arme").Value = majuscule(Replace(a.accessoires, "/", ", "), False)
                    DataGridView_armes.Rows(numero_ligne).Cells("attributs_arme").Value = majuscule(Replace(a.attributs, "/", ", "), False)
                    DataGridView_armes.Rows(numero_ligne).Cells("poids_arme").Value = a.poids
                    DataGridView_armes.Rows(numero_ligne).Cells("index_arme").Value = a.index
                    DataGridView_armes.Rows(numero_ligne).Cells("id_arme").Value = a.id
                    DataGridView_armes.Rows(numero_ligne).Cells("description_arme").Value = majuscule(a.description_perso, False)
                    ' Weapon weight counts toward the carried total after the accessory weight
                    ' factor, so an accessory with "poids;0.5" halves that weapon's contribution.
                    poids_total += a.poids * multiplicateur_accessoires
                Next
                'fin armes

                'armure
                While DataGridView_armures.RowCount > 0
                    DataGridView_armures.Rows.RemoveAt(0)
                End While

                ' For each body location, the highest plain armour value among worn pieces is
                ' kept, while values written with a leading "+" are summed as flat bonuses. The
                ' pieces' quality marks only the piece holding the maximum.
                Dim pa_tête_max% = 0
                Dim bonus_tête% = 0
                Dim affichage_pa_tête_max_qualité$ = ""
                Dim pa_bras_max% = 0
                Dim bonus_bras% = 0
                Dim affichage_pa_bras_max_qualité$ = ""
                Dim pa_corps_max% = 0
                Dim bonus_corps% = 0
                Dim affichage_pa_corps_max_qualité$ = ""
                Dim pa_jambes_max% = 0
                Dim bonus_jambes% = 0
                Dim affichage_pa_jambes_max_qualité$ = ""
                Label_nom_armure_tete.Text = ""
                Label_nom_armure_bras_droit.Text = ""
                Label_nom_armure_bras_gauche.Text = ""
                Label_nom_armure_corps.Text = ""
                Label_nom_armure_jambe_droite.Text = ""
                Label_nom_armure_jambe_gauche.Text = ""

                Dim poids_total_armure# = 0
                For Each a In perso_rt.Armures
                    DataGridView_armures.Rows.Add()
                    Dim numero_ligne% = DataGridView_armures.RowCount - 1
                    Dim modifier_PA_armure% = 0

                    DataGridView_armures.Rows(numero_ligne).Cells("nom_armure").Value = majuscule(a.nom, False)
                    DataGridView_armures.Rows(numero_ligne).Cells("type_armure").Value = majuscule(a.type, False)
                    DataGridView_armures.Rows(numero_ligne).Cells("pa_tête").Value = Affiche_pa_armure(a.pa_tête, modifier_PA_armure)
                    DataGridView_armures.Rows(numero_ligne).Cells("pa_bras").Value = Affiche_pa_armure(a.pa_bras, modifier_PA_armure)
                    DataGridView_armures.Rows(numero_ligne).Cells("pa_corps").Value = Affiche_pa_armure(a.pa_corps, modifier_PA_armure)
                    DataGridView_armures.Rows(numero_ligne).Cells("pa_jambes").Value = Affiche_pa_armure(a.pa_jambes, modifier_PA_armure)

                    DataGridView_armures.Rows(numero_ligne).Cells("poids_armure").Value = a.poids
                    DataGridView_armures.Rows(numero_ligne).Cells("dispo_armure").Value = a.disponibilité
                    DataGridView_armures.Rows(numero_ligne).Cells("qualité_armure").Value = majuscule(a.qualité, False)
                    DataGridView_armures.Rows(numero_ligne).Cells("id_armure").Value = a.id
                    DataGridView_armures.Rows(numero_ligne).Cells("index_armure").Value = a.index
                    DataGridView_armures.Rows(numero_ligne).Cells("description_armure").Value = majuscule(a.description_perso, False)

                    ' Worn pieces compete per location with a strict >, so on a tie the earlier
                    ' piece keeps the label and quality mark. CInt("+2") gives 2, which is how "+"
                    ' values add up. Arms and legs write the same name to both sides.
                    If a.armure_portée = True Then
                        DataGridView_armures.Rows(numero_ligne).Cells("armure_portée").Value = 1
                        If a.pa_tête.StartsWith("+") = False Then
                            If CInt(a.pa_tête) + modifier_PA_armure > pa_tête_max Then
                                Label_nom_armure_tete.Text = majuscule(a.nom, False)
                                pa_tête_max = Affiche_pa_armure(a.pa_tête, modifier_PA_armure)
                                If a.qualité.Equals("médiocre") Then
                                    affichage_pa_tête_max_qualité = " -"
                                ElseIf a.qualité.Equals("bonne") Or a.qualité.Equals("exceptionnelle") Then
                                    affichage_pa_tête_max_qualité = " *"
                                Else
                                    affichage_pa_tête_max_qualité = ""
                                End If
                            End If
                        Else
                            bonus_tête += CInt(a.pa_tête)
                        End If

                        If a.pa_bras.StartsWith("+") = False Then
                            If CInt(a.pa_bras) + modifier_PA_armure > pa_bras_max Then
                                Label_nom_armure_bras_droit.Text = majuscule(a.nom, False)
                                Label_nom_armure_bras_gauche.Text = majuscule(a.nom, False)
                                pa_bras_max = Affiche_pa_armure(a.pa_bras, modifier_PA_armure)
                                If a.qualité.Equals("médiocre") Then
                                    affichage_pa_bras_max_qualité = " -"
                                ElseIf a.qualité.Equals("bonne") Or a.qualité.Equals("exceptionnelle") Then
                                    affichage_pa_bras_max_qualité = " *"
                                Else
                                    affichage_pa_bras_max_qualité = ""
                                End If
                            End If
                        Else
                            bonus_bras += CInt(a.pa_bras)
                        End If

                        If a.pa_corps.StartsWith("+") = False Then
                            If CInt(a.pa_corps) + modifier_PA_armure > pa_corps_max Then
                                Label_nom_armure_corps.Text = majuscule(a.nom, False)
                                pa_corps_max = Affiche_pa_armure(a.pa_corps, modifier_PA_armure)
                                If a.qualité.Equals("médiocre") Then
                                    affichage_pa_corps_max_qualité = " -"
                                ElseIf a.qualité.Equals("bonne") Or a.qualité.Equals("exceptionnelle") Then
                                    affichage_pa_corps_max_qualité = " *"
                                Else
                                    affichage_pa_corps_max_qualité = ""
                                End If
                            End If
                        Else
                            bonus_corps += CInt(a.pa_corps)
                        End If

                        If a.pa_jambes.StartsWith("+") = False Then
                            If CInt(a.pa_jambes) + modifier_PA_armure > pa_jambes_max Then
                                Label_nom_armure_jambe_droite.Text = majuscule(a.nom, False)
                                Label_nom_armure_jambe_gauche.Text = majuscule(a.nom, False)
                                pa_jambes_max = Affiche_pa_armure(a.pa_jambes, modifier_PA_armure)
                                If a.qualité.Equals("médiocre") Then
                                    affichage_pa_jambes_max_qualité = " -"
                                ElseIf a.qualité.Equals("bonne") Or a.qualité.Equals("exceptionnelle") Then
                                    affichage_pa_jambes_max_qualité = " *"
                                Else
                                    affichage_pa_jambes_max_qualité = ""
                                End If
                            End If
                        Else
                            bonus_jambes += CInt(a.pa_jambes)
                        End If
                        ' Worn armour counts in the armour weight and in the carried total. Unworn
                        ' armour counts only in the carried total.
                        poids_total_armure += a.poids
                    Else
                        DataGridView_armures.Rows(numero_ligne).Cells("armure_portée").Value = 0
                    End If
                    poids_total += a.poids
                Next
                ' Shown armour = best plain value + "+" bonuses + natural armour + quality mark.
                ' For example 4 + 2 + 1 from a "bonne" piece shows "7 *". Left and right limbs
                ' always show the same value.
                label_pa_tête.Text = pa_tête_max + bonus_tête + perso_rt.armure_naturelle_tête & affichage_pa_tête_max_qualité
                label_pa_bras_droit.Text = pa_bras_max + bonus_bras + perso_rt.armure_naturelle_bras & affichage_pa_bras_max_qualité
                label_pa_bras_gauche.Text = pa_bras_max + bonus_bras + perso_rt.armure_naturelle_bras & affichage_pa_bras_max_qualité
                label_pa_corps.Text = pa_corps_max + bonus_corps + perso_rt.armure_naturelle_corps & affichage_pa_corps_max_qualité
                label_pa_jambe_droite.Text = pa_jambes_max + bonus_jambes + perso_rt.armure_naturelle_jambes & affichage_pa_jambes_max_qualité
                label_pa_jambe_gauche.Text = pa_jambes_max + bonus_jambes + perso_rt.armure_naturelle_jambes & affichage_pa_jambes_max_qualité
                Label_poids_armure.Text = poids_total_armure & " kgs"


                'équipements
                ListBox_équipements.Items.Clear()

                ' Equipment weight is found by name in the reference list. Names not found are
                ' still listed but add no weight.
                For i = 0 To perso_rt.équipements.Count - 1
                    ListBox_équipements.Items.Add(majuscule(perso_rt.équipements(i), False))
                    Dim équip_mod_poids As équipement_roguetrader = Récupère_élément_par_param(W40KCG.liste_équipements_roguetrader, perso_rt.équipements(i), "nom")
                    If équip_mod_poids IsNot Nothing Then
                        poids_total += équip_mod_poids.poids
                    End If
                Next
                If ListBox_équipements.Items.Count > 0 Then
                    Bouton_suppr_equipement.Enabled = True
                Else
                    Bouton_suppr_equipement.Enabled = False
                End If

                ' The carried weight is the sum of weapons scaled by their accessory factor, every
                ' armour piece whether worn or not, and the equipment found in the reference list.
                Label_poids_transporté.Text = poids_total & " kgs"
                'fin équipements

                'implants et cybers
                ListBox_cyber.Items.Clear()
                For Each a In perso_rt.implants
                    ListBox_cyber.Items.Add(majuscule(a, False))
                Next
                For Each a In perso_rt.Cybernétiques
                    ListBox_cyber.Items.Add(majuscule(String.Format("{0} de qualité {1}", a.nom, a.qualité), False))
                Next
                ' The remove button depends only on cybernetics, so plain implants alone leave it
                ' disabled.
                Bouton_supprimer_cyber.Enabled = perso_rt.Cybernétiques.Count > 0
                'fin implants et cybers

                'techniques psy
                Label_niveau_psy.Text = perso_rt.niveau_psy
                ' The psy tree is rebuilt as discipline, then optional branch, then technique,
                ' with existing nodes found by their displayed text. Add appends at the end, so
                ' GetNodeCount(False) - 1 is the index of the node just created. A branch of "-"
                ' puts the technique directly under its discipline.
                TreeView_techniques.Nodes.Clear()
                If perso_rt.techniques_psy.Count > 0 Then
                    GroupBox_techniques_astropathe.Visible = True
                    'on met en place l'arborescence : discipline, branche éventuelle, puis nom.
                    For Each a In perso_rt.techniques_psy
                        'on vérifie si le parent-discipline a été créé
                        Dim disci_existe_ou_non% = -1
                        For i = 0 To TreeView_techniques.Nodes.Count - 1
                            If TreeView_techniques.Nodes(i).Text.Equals(majuscule(a.discipline, False)) = True Then
                                disci_existe_ou_non = i
                                Exit For
                            End If
                        Next

                        'si ce n'est pas le cas, on le créée
                        If disci_existe_ou_non.Equals(-1) Then
                            TreeView_techniques.Nodes.Add(majuscule(a.discipline, False))
                            disci_existe_ou_non = TreeView_techniques.GetNodeCount(False) - 1
                        End If

                        'on vérifie s'il doit y avoir une branche intermédiaire
                        If a.branche.Equals("-") = False Then
                            'si la branche n'existe pas : on la créée
                            Dim branche_existe_ou_non% = -1
                            For i = 0 To TreeView_techniques.Nodes(disci_existe_ou_non).Nodes.Count - 1
                                If TreeView_techniques.Nodes(disci_existe_ou_non).Nodes(i).Text.Equals(majuscule(a.branche, False)) = True Then
                                    branche_existe_ou_non = i
                                    Exit For
                                End If
                            Next

                            'si ce n'est pas le cas, on le créée
                            If branche_existe_ou_non.Equals(-1) Then
                                TreeView_techniques.Nodes(disci_existe_ou_non).Nodes.Add(majuscule(a.branche, False))
                                branche_existe_ou_non = TreeView_techniques.Nodes(disci_existe_ou_non).GetNodeCount(False) - 1
                            End If

                            'on créée l'élément feuille avec les infos adéquates!
                            TreeView_techniques.Nodes(disci_existe_ou_non).Nodes(branche_existe_ou_non).Nodes.Add(majuscule(a.nom, False))

                        Else
                            'on créée l'élément feuille avec les infos adéquates!
                            TreeView_techniques.Nodes(disci_existe_ou_non).Nodes.Add(majuscule(a.nom, False))
                        End If
                    Next
                    TreeView_techniques.ExpandAll()
                Else
                    GroupBox_techniques_astropathe.Visible = False
                End If
                'fin techniques psy

                'pouvoirs navigators
                If perso_rt.Carrière.Equals("navigator") = True Then
                    'Pour réafficher, vider les éléments !
                    'On a 6 controles de base, donc on supprime tous ceux restant dans le group.
                    For i = GroupBox_pouvoirs_navigator.Controls.Count - 1 To 6 Step -1
                        ' Only the first six children of the navigator-power box are kept.
                        ' Disposing from the end avoids the index shift that would otherwise skip
                        ' controls.
                        GroupBox_pouvoirs_navigator.Controls(i).Dispose()
                    Next

                    ' v is the displayed row. Powers with neither rank nor bonus above 0 are
                    ' skipped, so they leave no gap. Row 1 places the name label at y 43 and the
                    ' checkboxes at y 48. Each row is 23 pixels lower, with the checkboxes at x
                    ' 225, 279, 333 and 390.
                    Dim v = 0
                    For Each pou In perso_rt.Pouvoirs_navigator
                        If pou.rang <= 0 And pou.bonus <= 0 Then Continue For
                        v += 1
                        Dim nv_control_pouvoirs_navi As New Label
                        nv_control_pouvoirs_navi.Text = majuscule(pou.nom, False)
                        nv_control_pouvoirs_navi.AutoSize = False
                        nv_control_pouvoirs_navi.TextAlign = ContentAlignment.MiddleCenter
                        nv_control_pouvoirs_navi.Size = New Size(202, 23)
                        nv_control_pouvoirs_navi.Location = New Point(4, 20 + 23 * v)
                        nv_control_pouvoirs_navi.BorderStyle = BorderStyle.FixedSingle

                        Dim nv_checkbox1_pouvoirs_navi_map As New CheckBox
                        nv_checkbox1_pouvoirs_navi_map.Location = New Point(225, 25 + 23 * v)
                        nv_checkbox1_pouvoirs_navi_map.AutoCheck = False
                        nv_checkbox1_pouvoirs_navi_map.Text = ""
                        nv_checkbox1_pouvoirs_navi_map.AutoSize = True

                        Dim nv_checkbox2_pouvoirs_navi_map As New CheckBox
                        nv_checkbox2_pouvoirs_navi_map.Location = New Point(279, 25 + 23 * v)
                        nv_checkbox2_pouvoirs_navi_map.AutoCheck = False
                        nv_checkbox2_pouvoirs_navi_map.Text = ""
                        nv_checkbox2_pouvoirs_navi_map.AutoSize = True

                        Dim nv_checkbox3_pouvoirs_navi_map As New CheckBox
                        nv_checkbox3_pouvoirs_navi_map.Location = New Point(333, 25 + 23 * v)
                        nv_checkbox3_pouvoirs_navi_map.AutoCheck = False
                        nv_checkbox3_pouvoirs_navi_map.Text = ""
                        nv_checkbox3_pouvoirs_navi_map.AutoSize = True

                        Dim nv_checkbox4_pouvoirs_navi_map As New CheckBox
                        nv_checkbox4_pouvoirs_navi_map.Text = ""
                        nv_checkbox4_pouvoirs_navi_map.AutoSize = True
                        nv_checkbox4_pouvoirs_navi_map.AutoCheck = False
                        nv_checkbox4_pouvoirs_navi_map.Location = New Point(390, 25 + 23 * v)

                        Dim nv_bonus_pouvoirs_navi_map As New Label
                        nv_bonus_pouvoirs_navi_map.Text = "+ " & pou.bonus
                        nv_bonus_pouvoirs_navi_map.AutoSize = False
                        nv_bonus_pouvoirs_navi_map.TextAlign = ContentAlignment.MiddleCenter
                        nv_bonus_pouvoirs_navi_map.Size = New Size(47, 23)
                        nv_bonus_pouvoirs_navi_map.Location = New Point(431, 20 + 23 * v)
                        nv_bonus_pouvoirs_navi_map.BorderStyle = BorderStyle.FixedSingle

                        ' Rank n ticks the first n of the four boxes. Ranks outside 1–4 tick none,
                        ' and the boxes are display-only.
                        Select Case pou.rang
                            Case 1
                                nv_checkbox1_pouvoirs_navi_map.Checked = True
                                nv_checkbox2_pouvoirs_navi_map.Checked = False
                                nv_checkbox3_pouvoirs_navi_map.Checked = False
                            Case 2
                                nv_checkbox1_pouvoirs_navi_map.Checked = True
                                nv_checkbox2_pouvoirs_navi_map.Checked = True
                                nv_checkbox3_pouvoirs_navi_map.Checked = False
                            Case 3
                                nv_checkbox1_pouvoirs_navi_map.Checked = True
                                nv_checkbox2_pouvoirs_navi_map.Checked = True
                                nv_checkbox3_pouvoirs_navi_map.Checked = True
                            Case 4
                                nv_checkbox1_pouvoirs_navi_map.Checked = True
                                nv_checkbox2_pouvoirs_navi_map.Checked = True
                                nv_checkbox3_pouvoirs_navi_map.Checked = True
                                nv_checkbox4_pouvoirs_navi_map.Checked = True
                        End Select

                        GroupBox_pouvoirs_navigator.Controls.Add(nv_control_pouvoirs_navi)
                        GroupBox_pouvoirs_navigator.Controls.Add(nv_checkbox1_pouvoirs_navi_map)
                        GroupBox_pouvoirs_navigator.Controls.Add(nv_checkbox2_pouvoirs_navi_map)
                        GroupBox_pouvoirs_navigator.Controls.Add(nv_checkbox3_pouvoirs_navi_map)
                        GroupBox_pouvoirs_navigator.Controls.Add(nv_checkbox4_pouvoirs_navi_map)
                        GroupBox_pouvoirs_navigator.Controls.Add(nv_bonus_pouvoirs_navi_map)
                    Next

                    GroupBox_pouvoirs_navigator.Visible = True
                Else
                    GroupBox_pouvoirs_navigator.Visible = False
                End If
                'fin pouvoirs navigators

                'troubles mentaux
                Label_score_folie.Text = perso_rt.points_folie
                ' The decrease buttons are enabled only for a positive score, so insanity and
                ' corruption points are not lowered below zero through them.
                Bouton_diminuer_folie.Enabled = perso_rt.points_folie > 0
                ListBox_troubles.Items.Clear()
                For i = 0 To perso_rt.troubles.Count - 1
                    ' troubles is read by position through Keys(i) and Values(i) and shown as
                    ' "name (severity)".
                    ListBox_troubles.Items.Add(majuscule(perso_rt.troubles.Keys(i), False) & " (" & majuscule(perso_rt.troubles.Values(i), False) & ")")
                Next
                ComboBox_troubles_mentaux_bonus.Items.Clear()
                Bouton_valider_troubles_mentaux_bonus.Enabled = False
                ' A disorder stays offered while it is absent or present at any severity other
                ' than "aigu".
                For Each a In W40KCG.liste_troubles_roguetrader
                    If perso_rt.troubles.ContainsKey(a.nom) = False Then
                        ComboBox_troubles_mentaux_bonus.Items.Add(majuscule(a.nom, False))
                    Else
                        If perso_rt.troubles(a.nom).Equals("aigu") = False Then
                            ComboBox_troubles_mentaux_bonus.Items.Add(majuscule(a.nom, False))
                        End If
                    End If
                Next
                'fin troubles mentaux

                'Mutations
                Label_score_corruption.Text = perso_rt.points_corruption
                Bouton_diminuer_corruption.Enabled = perso_rt.points_corruption > 0
                ListBox_mutations.Items.Clear()
                For i = 0 To perso_rt.mutations.Count - 1
                    ListBox_mutations.Items.Add(majuscule(perso_rt.mutations(i), False))
                Next
                ComboBox_malignités_bonus.Items.Clear()
                ' Malignities and mutations are both checked against perso_rt.mutations, so an
                ' owned malignity also disappears from its own combo.
                For Each a In W40KCG.liste_malignités_roguetrader
                    If perso_rt.mutations.Contains(a.nom) = True Then
                    Else
                        ComboBox_malignités_bonus.Items.Add(majuscule(a.nom, False))
                    End If
                Next
                ComboBox_mutation_bonus.Items.Clear()
                For Each a In W40KCG.liste_mutations_roguetrader
                    If perso_rt.mutations.Contains(a.nom) = True Then
                    Else
                        ComboBox_mutation_bonus.Items.Add(majuscule(a.nom, False))
                    End If
                Next
                Bouton_valider_malignités_bonus.Enabled = False
                Bouton_valider_mutation_bonus.Enabled = False
                'fin mutations

                'mutations navigators
                If perso_rt.Carrière.Equals("navigator") = True Then
                    Groupbox_mutations_navigators.Visible = True
                    Dim signe$ = ""
                    ' Zero and positive modifiers get a "+" prefix, so 0 shows "+0" and -2 shows
                    ' "-2".
                    If perso_rt.mod_e_mutation_navigator >= 0 Then signe = "+"
                    Label_mod_e_mutation_navigator.Text = signe & perso_rt.mod_e_mutation_navigator
                    ListBox_mutations_navigator.Items.Clear()
                    For j = 0 To perso_rt.mutations_navigator.Count - 1
                        ListBox_mutations_navigator.Items.Add(majuscule(perso_rt.mutations_navigator(j), False))
                    Next
                Else
                    Groupbox_mutations_navigators.Visible = False
                End If

                ' The navigator-mutation combo is rebuilt for every career, even while its group
                ' box is hidden.
                ComboBox_mutation_navigator_bonus.Items.Clear()
                For Each a In W40KCG.liste_mutations_navigators_roguetrader
                    If perso_rt.mutations_navigator.Contains(a.nom) = True Then
                    Else
                        ComboBox_mutation_navigator_bonus.Items.Add(majuscule(a.nom, False))
                    End If
                Next
                Bouton_valider_mutation_navigator_bonus.Enabled = False
                'fin mutations navigators
            End If
        Catch ex As Exception
            ' Only the exception message is shown. Sections after the failing statement keep their
            ' previous content until the next successful refresh.
            MsgBox("Problème dans le réaffichage du personnage :" & vbNewLine & ex.Message.ToString)
        End Try
    End Sub

End Class
