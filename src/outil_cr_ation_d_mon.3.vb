' Fills the demon creation form from the demon being edited, `nouveau_démon`, and asks the user
' for the demon's type. `Afficher_démon` always starts from a blank, locked form and then rebuilds
' every label and list from that object. It unlocks only the group boxes that belong to the
' current creation step, and only in "new" or "edit" mode. It also derives displayed totals,
' bonuses and remaining allowances from the power level and the stored choices. `Option Compare
' Text` makes the `Select Case` string matches below ignore case; the `.Equals` and `.Contains`
' calls are not affected and stay case-sensitive.
Option Compare Text

Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form

#Region " Fonctions "

#Region " Affichage "

    ''' <summary>
    ''' Redraws the whole form from `nouveau_démon` and must be called again after any change to it.
    ''' Remaining allowances (manifestations, gifts, powers) are not stored on the demon. Each
    ''' redraw starts from the quota of the power level and subtracts one for each matching stored
    ''' choice.
    ''' </summary>
    Private Sub Afficher_démon()

        ' Default read-only state: only picking and editing a demon or generating the PDF are
        ' possible, and those two need a selected entry in the combo box.
        bouton_edit_démon.Enabled = True
        bouton_sauver_démon.Enabled = False
        bouton_cancel_démon.Enabled = False
        ComboBox_choix_démon.Enabled = True
        bouton_générer_pdf.Enabled = True
        If ComboBox_choix_démon.SelectedItem Is Nothing Then bouton_edit_démon.Enabled = False : bouton_générer_pdf.Enabled = False
        bouton_annuler_étape.Enabled = False
        GroupBox_type_démon.Enabled = False
        GroupBox_caracs.Enabled = False
        GroupBox_manifestations.Enabled = False
        GroupBox_manifestations.Enabled = False
        GroupBox_dons_dieux.Enabled = False
        GroupBox_faiblesse.Enabled = False
        GroupBox_armes.Enabled = False
        GroupBox_pouvoirs_psychiques.Enabled = False
        GroupBox_description.Enabled = False


        ' Power bonuses are form fields, reset here so a demon without a recognised power shows
        ' zeros.
        puissance_cc = 0
        puissance_ct = 0
        puissance_f = 0
        puissance_e = 0
        puissance_ag = 0
        puissance_int = 0
        puissance_per = 0
        puissance_fm = 0
        puissance_soc = 0
        puissance_bl = 0

        ListBox_compétences.Items.Clear()
        ListBox_talents.Items.Clear()
        ListBox_traits.Items.Clear()
        Label_manifestations_mineures.Text = "0"
        Label_manifestations_majeures.Text = "0"
        Label_dons_mineurs.Text = "0"
        Label_dons_autres.Text = "0"
        ListBox_manifestations.Items.Clear()
        ListBox_dons_dieux.Items.Clear()
        bouton_suppr_manifestation_mineure.Enabled = False
        bouton_suppr_manifestation_majeure.Enabled = False
        Label_faiblesse.Text = "Aucune faiblesse selectionnée"
        ListBox_armes.Items.Clear()
        bouton_suppr_pouvoir_mineur.Enabled = False
        bouton_suppr_pouvoir_majeur.Enabled = False
        ListBox_notes.Items.Clear()
        TextBox_description.Clear()

        ' With no demon loaded, the form stays cleared and locked.
        If nouveau_démon Is Nothing Then Exit Sub

        ' The mode strings are compared with `.Equals`, so they must match in case exactly.
        If mode.Equals("new") Or mode.Equals("edit") Then
            bouton_edit_démon.Enabled = False
            bouton_cancel_démon.Enabled = True
            ComboBox_choix_démon.Enabled = False
            bouton_générer_pdf.Enabled = True
            GroupBox_type_démon.Enabled = True
            GroupBox_description.Enabled = True
            ' Undo is offered only while the demon still has recorded undoable actions.
            If nouveau_démon.liste_des_actions_annulables.Count > 0 Then bouton_annuler_étape.Enabled = True
            ' Saving is allowed from step 2 onward, whatever group box that step unlocks.
            If nouveau_démon.étape >= 2 Then
                bouton_sauver_démon.Enabled = True
            End If
            ' Each step unlocks only its own group box, on top of the type and description boxes.
            ' A step without a case here, such as 3 or 4, unlocks nothing more.
            Select Case nouveau_démon.étape
                Case 2
                    GroupBox_caracs.Enabled = True
                    ' Validating the characteristics needs all ten rolls, and a roll still at 0
                    ' counts as not rolled yet.
                    If nouveau_démon.jet_cc.Equals(0) Or nouveau_démon.jet_ct.Equals(0) Or nouveau_démon.jet_f.Equals(0) Or nouveau_démon.jet_e.Equals(0) _
                        Or nouveau_démon.jet_ag.Equals(0) Or nouveau_démon.jet_int.Equals(0) Or nouveau_démon.jet_per.Equals(0) Or nouveau_démon.jet_fm.Equals(0) _
                        Or nouveau_démon.jet_soc.Equals(0) Or nouveau_démon.jet_bl.Equals(0) Then bouton_valide_caracs.Enabled = False Else bouton_valide_caracs.Enabled = True
                Case 5
                    GroupBox_manifestations.Enabled = True
                Case 6
                    GroupBox_dons_dieux.Enabled = True
                Case 7
                    GroupBox_faiblesse.Enabled = True
                Case 8
                    GroupBox_armes.Enabled = True
                    GroupBox_pouvoirs_psychiques.Enabled = True
            End Select
        End If

        TextBox_nom.Text = majuscule(nouveau_démon.nom, False)

        Dim puissance As String = nouveau_démon.puissance
        ' A herald keeps its bare power name; other powers get the word "démon" in front. For
        ' example, type "démon de khorne" with power "mineur" gives "démon de khorne (démon
        ' mineur)" before `majuscule` is applied.
        If Not nouveau_démon.puissance.Equals("héraut") Then puissance = "démon " & puissance
        Label_type.Text = majuscule(nouveau_démon.type & " (" & puissance & ")", False)

        ' Base characteristic values by power level; this `Select Case` ignores case because of
        ' `Option Compare Text`. An unknown power leaves every base value at 0.
        Select Case nouveau_démon.puissance
            Case "mineur"
                puissance_cc = 35
                puissance_ct = 15
                puissance_f = 30
                puissance_e = 40
                puissance_ag = 20
                puissance_int = 20
                puissance_per = 25
                puissance_fm = 20
                puissance_soc = 0
                puissance_bl = 10
            Case "héraut"
                puissance_cc = 40
                puissance_ct = 15
                puissance_f = 30
                puissance_e = 40
                puissance_ag = 30
                puissance_int = 35
                puissance_per = 35
                puissance_fm = 30
                puissance_soc = 10
                puissance_bl = 20
            Case "majeur"
                puissance_cc = 50
                puissance_ct = 50
                puissance_f = 60
                puissance_e = 60
                puissance_ag = 40
                puissance_int = 60
                puissance_per = 60
                puissance_fm = 60
                puissance_soc = 30
                puissance_bl = 120
            Case Else
                puissance_cc = 0
                puissance_ct = 0
                puissance_f = 0
                puissance_e = 0
                puissance_ag = 0
                puissance_int = 0
                puissance_per = 0
                puissance_fm = 0
                puissance_soc = 0
                puissance_bl = 0
        End Select

        Label_jet_cc.Text = nouveau_démon.jet_cc
        Label_jet_ct.Text = nouveau_démon.jet_ct
        Label_jet_f.Text = nouveau_démon.jet_f
        Label_jet_e.Text = nouveau_démon.jet_e
        Label_jet_ag.Text = nouveau_démon.jet_ag
        Label_jet_int.Text = nouveau_démon.jet_int
        Label_jet_per.Text = nouveau_démon.jet_per
        Label_jet_fm.Text = nouveau_démon.jet_fm
        Label_jet_soc.Text = nouveau_démon.jet_soc
        Label_jet_bl.Text = nouveau_démon.jet_bl

        Label_puissance_cc.Text = puissance_cc
        Label_puissance_ct.Text = puissance_ct
        Label_puissance_f.Text = puissance_f
        Label_puissance_e.Text = puissance_e
        Label_puissance_ag.Text = puissance_ag
        Label_puissance_int.Text = puissance_int
        Label_puissance_per.Text = puissance_per
        Label_puissance_fm.Text = puissance_fm
        Label_puissance_soc.Text = puissance_soc
        Label_puissance_bl.Text = puissance_bl

        Label_allégeance_cc.Text = nouveau_démon.allégeance_cc
        Label_allégeance_ct.Text = nouveau_démon.allégeance_ct
        Label_allégeance_f.Text = nouveau_démon.allégeance_f
        Label_allégeance_e.Text = nouveau_démon.allégeance_e
        Label_allégeance_ag.Text = nouveau_démon.allégeance_ag
        Label_allégeance_int.Text = nouveau_démon.allégeance_int
        Label_allégeance_per.Text = nouveau_démon.allégeance_per
        Label_allégeance_fm.Text = nouveau_démon.allégeance_fm
        Label_allégeance_soc.Text = nouveau_démon.allégeance_soc
        Label_allégeance_bl.Text = nouveau_démon.allégeance_bl

        ' Each total is the roll plus the power base plus the allegiance modifier. For example,
        ' roll 12, power "mineur" 35 and allegiance 5 give 47 for CC.
        Label_total_cc.Text = nouveau_démon.jet_cc + puissance_cc + nouveau_démon.allégeance_cc
        Label_total_ct.Text = nouveau_démon.jet_ct + puissance_ct + nouveau_démon.allégeance_ct
        Label_total_f.Text = nouveau_démon.jet_f + puissance_f + nouveau_démon.allégeance_f
        Label_total_e.Text = nouveau_démon.jet_e + puissance_e + nouveau_démon.allégeance_e
        Label_total_ag.Text = nouveau_démon.jet_ag + puissance_ag + nouveau_démon.allégeance_ag
        Label_total_int.Text = nouveau_démon.jet_int + puissance_int + nouveau_démon.allégeance_int
        Label_total_per.Text = nouveau_démon.jet_per + puissance_per + nouveau_démon.allégeance_per
        Label_total_fm.Text = nouveau_démon.jet_fm + puissance_fm + nouveau_démon.allégeance_fm
        Label_total_soc.Text = nouveau_démon.jet_soc + puissance_soc + nouveau_démon.allégeance_soc
        Label_total_bl.Text = nouveau_démon.jet_bl + puissance_bl + nouveau_démon.allégeance_bl

        ' The bonus is the tens digit of the total, read back from the total label: 47 gives (4).
        ' BL gets no bonus label.
        Label_bonus_cc.Text = "(" & Math.Floor(CInt(Label_total_cc.Text) / 10) & ")"
        Label_bonus_ct.Text = "(" & Math.Floor(CInt(Label_total_ct.Text) / 10) & ")"
        Label_bonus_f.Text = "(" & Math.Floor(CInt(Label_total_f.Text) / 10) & ")"
        Label_bonus_e.Text = "(" & Math.Floor(CInt(Label_total_e.Text) / 10) & ")"
        Label_bonus_ag.Text = "(" & Math.Floor(CInt(Label_total_ag.Text) / 10) & ")"
        Label_bonus_int.Text = "(" & Math.Floor(CInt(Label_total_int.Text) / 10) & ")"
        Label_bonus_per.Text = "(" & Math.Floor(CInt(Label_total_per.Text) / 10) & ")"
        Label_bonus_fm.Text = "(" & Math.Floor(CInt(Label_total_fm.Text) / 10) & ")"
        Label_bonus_soc.Text = "(" & Math.Floor(CInt(Label_total_soc.Text) / 10) & ")"

        ' Each skill maps to a level: 2 shows "+10", 3 shows "+20", and any other value shows the
        ' bare name.
        For Each elem In nouveau_démon.competences
            Dim texte As String = elem.Key
            Select Case elem.Value
                Case 2
                    texte &= " (+10)"
                Case 3
                    texte &= " (+20)"
            End Select
            ListBox_compétences.Items.Add(majuscule(texte, False))
        Next

        For Each elem In nouveau_démon.talents
            ListBox_talents.Items.Add(majuscule(elem, False))
        Next

        ' Trait values are shown in three ways: supernatural traits as a multiplier, fear capped
        ' at 4, and other traits with their number unless it is 1.
        For Each elem In nouveau_démon.traits
            Dim valeur As String = ""
            If elem.Key.Contains("surnaturelle") Then
                ' A supernatural trait with value 1 is shown as "(x2)", since the stored value is
                ' one less than the displayed multiplier.
                valeur = " (x" & elem.Value + 1 & ")"
                Select Case elem.Key
                    Case "capacité de combat surnaturelle"
                        ' Overwrites the bonus computed above by adding the trait value. For
                        ' example, force total 43 with "force surnaturelle" at 1 gives (5) instead
                        ' of (4).
                        Label_bonus_cc.Text = "(" & Math.Floor(CInt(Label_total_cc.Text) / 10) + elem.Value & ")"
                    Case "capacité de tir surnaturelle"
                        Label_bonus_ct.Text = "(" & Math.Floor(CInt(Label_total_ct.Text) / 10) + elem.Value & ")"
                    Case "force surnaturelle"
                        Label_bonus_f.Text = "(" & Math.Floor(CInt(Label_total_f.Text) / 10) + elem.Value & ")"
                    Case "endurance surnaturelle"
                        Label_bonus_e.Text = "(" & Math.Floor(CInt(Label_total_e.Text) / 10) + elem.Value & ")"
                    Case "agilité surnaturelle"
                        Label_bonus_ag.Text = "(" & Math.Floor(CInt(Label_total_ag.Text) / 10) + elem.Value & ")"
                    Case "intelligence surnaturelle"
                        Label_bonus_int.Text = "(" & Math.Floor(CInt(Label_total_int.Text) / 10) + elem.Value & ")"
                    Case "perception surnaturelle"
                        Label_bonus_per.Text = "(" & Math.Floor(CInt(Label_total_per.Text) / 10) + elem.Value & ")"
                    Case "force mentale surnaturelle"
                        Label_bonus_fm.Text = "(" & Math.Floor(CInt(Label_total_fm.Text) / 10) + elem.Value & ")"
                    Case "sociabilité surnaturelle"
                        Label_bonus_soc.Text = "(" & Math.Floor(CInt(Label_total_soc.Text) / 10) + elem.Value & ")"
                End Select
            ElseIf elem.Key.Equals("peur") Then
                ' The stored fear value may exceed 4, but the list shows at most 4.
                valeur = " " & Math.Min(elem.Value, 4)
            Else
                If elem.Value.Equals(1) Then
                    valeur = ""
                Else
                    valeur = " " & elem.Value
                End If
            End If
            ListBox_traits.Items.Add(majuscule(elem.Key, False) & valeur)
        Next

        Label_niveau_psy.Text = nouveau_démon.niveau_psy

        ' Starting quotas by power level; the loops below subtract from them. A power matching
        ' none of these cases leaves these labels as they were, and only the labels reset at the
        ' top go back to "0".
        Select Case nouveau_démon.puissance
            Case "mineur"
                Label_manifestations_mineures.Text = "2"
                Label_dons_mineurs.Text = "1"
                Label_pouvoirs_mineurs.Text = "3"
            Case "héraut"
                Label_manifestations_mineures.Text = "3"
                GroupBox_dons_autres.Text = "Dons de Héraut restant"
                Label_dons_mineurs.Text = "2"
                Label_dons_autres.Text = "1"
                Label_pouvoirs_mineurs.Text = "3"
                Label_pouvoirs_majeurs.Text = "0"
            Case "majeur"
                Label_manifestations_mineures.Text = "3"
                Label_manifestations_majeures.Text = "1"
                GroupBox_dons_autres.Text = "Dons Majeurs restant"
                Label_dons_mineurs.Text = "3"
                Label_dons_autres.Text = "1"
                Label_pouvoirs_mineurs.Text = "0"
                ' A major demon of Tzeentch gets unlimited minor powers, marked "∞". Every later
                ' use of this label checks for that mark before calling `CInt` on it.
                If nouveau_démon.allégeance.Equals("tzeentch") Then Label_pouvoirs_mineurs.Text = "∞"
                Label_pouvoirs_majeurs.Text = "0"
        End Select

        bouton_faiblesse.Enabled = True

        ' Only the effect ids (the keys) matter here; an id not found in the global effect list is
        ' skipped without any message.
        For Each elem In nouveau_démon.effets_démoniaques.Keys
            Dim viseur As Object = Nothing
            Dim don As effets_démoniaques = récupère_élément_par_param(W40KCG.liste_effets_démoniaques, elem, "id")

            If Not don Is Nothing Then
                Select Case don.type
                    Case "manifestation mineure"
                        viseur = ListBox_manifestations
                        bouton_suppr_manifestation_mineure.Enabled = True
                        Label_manifestations_mineures.Text = CInt(Label_manifestations_mineures.Text) - 1
                    Case "manifestation majeure"
                        viseur = ListBox_manifestations
                        bouton_suppr_manifestation_majeure.Enabled = True
                        Label_manifestations_majeures.Text = CInt(Label_manifestations_majeures.Text) - 1
                    ' A weakness is shown in its own label, not in a list, and locks the weakness
                    ' button so only one can be picked.
                    Case "faiblesse"
                        Label_faiblesse.Text = majuscule(don.nom, False)
                        bouton_faiblesse.Enabled = False
                    Case Else
                        viseur = ListBox_dons_dieux
                        ' A gift whose type contains "don mineur" uses the minor quota. Any other
                        ' gift uses the second quota, which is the herald or major gift quota
                        ' depending on power.
                        If don.type.Contains("don mineur") Then
                            Label_dons_mineurs.Text = CInt(Label_dons_mineurs.Text) - 1
                        Else
                            Label_dons_autres.Text = CInt(Label_dons_autres.Text) - 1
                        End If
                End Select
                ' `viseur` is late-bound and stays Nothing for a weakness, so weaknesses are never
                ' added to a list box.
                If Not viseur Is Nothing Then viseur.Items.Add(majuscule(don.nom & " (" & don.type & ")", False))
            End If
        Next

        ' Counters can drop below zero when more choices are stored than the quota allows; an add
        ' button is enabled only while its counter is above 0.
        If CInt(Label_manifestations_mineures.Text) > 0 Then bouton_ajout_manifestation_mineure.Enabled = True Else bouton_ajout_manifestation_mineure.Enabled = False
        If CInt(Label_manifestations_majeures.Text) > 0 Then bouton_ajout_manifestation_majeure.Enabled = True Else bouton_ajout_manifestation_majeure.Enabled = False
        If CInt(Label_dons_mineurs.Text) > 0 Then bouton_ajout_don_mineur.Enabled = True Else bouton_ajout_don_mineur.Enabled = False
        If CInt(Label_dons_autres.Text) > 0 Then bouton_ajout_don_autre.Enabled = True Else bouton_ajout_don_autre.Enabled = False

        ListBox_pouvoirs_psychiques.Items.Clear()
        ListBox_disciplines.Items.Clear()

        ' Powers whose discipline is "mineur" use the minor power quota. Powers of any other
        ' discipline are listed with their discipline name and do not change a counter.
        For Each elem In nouveau_démon.pouvoirs_psychiques
            Dim pouvoir As pouvoirs_darkheresy = récupère_élément_par_param(W40KCG.liste_pouvoirs_darkheresy, elem, "id")
            If Not pouvoir Is Nothing Then
                Dim texteBoîteList As String = ""
                Select Case pouvoir.discipline
                    Case "mineur"
                        If Not Label_pouvoirs_mineurs.Text.Equals("∞") Then Label_pouvoirs_mineurs.Text = CInt(Label_pouvoirs_mineurs.Text) - 1
                        texteBoîteList = majuscule(pouvoir.nom, False) & " (pouvoir mineur)"
                        bouton_suppr_pouvoir_mineur.Enabled = True
                    Case Else
                        texteBoîteList = majuscule(pouvoir.nom, False) & " (discipline " & pouvoir.discipline & ")"
                End Select
                ListBox_pouvoirs_psychiques.Items.Add(texteBoîteList)
            End If
        Next

        For Each elem In nouveau_démon.id_disciplines
            Dim discipline As [base] = récupère_élément_par_param(W40KCG.liste_disciplines_darkheresy, elem, "id")
            If Not discipline Is Nothing Then
                ListBox_disciplines.Items.Add(majuscule(discipline.nom, False))
            End If
        Next

        ' With the "∞" mark the add button stays on; otherwise the text is a number and is parsed.
        If Not Label_pouvoirs_mineurs.Text.Equals("∞") Then
            If CInt(Label_pouvoirs_mineurs.Text) > 0 Then bouton_ajout_pouvoir_mineur.Enabled = True Else bouton_ajout_pouvoir_mineur.Enabled = False
        Else
            bouton_ajout_pouvoir_mineur.Enabled = True
        End If
        If CInt(Label_pouvoirs_majeurs.Text) > 0 Then bouton_ajout_pouvoir_majeur.Enabled = True Else bouton_ajout_pouvoir_majeur.Enabled = False
        ' The discipline quota comes from whatever text `Label_disciplines` already holds, since
        ' this method never sets it.
        If CInt(Label_disciplines.Text) > 0 Then bouton_ajout_discipline.Enabled = True Else bouton_ajout_discipline.Enabled = False
        If nouveau_démon.id_disciplines.Count > 0 Then bouton_suppr_discipline.Enabled = True Else bouton_suppr_discipline.Enabled = False

        ' Weapons, like powers and disciplines, are stored as ids and resolved against the global
        ' lists; an unknown id is left out.
        For Each elem In nouveau_démon.armes
            Dim arme As armes_darkheresy = récupère_élément_par_param(W40KCG.liste_armes_darkheresy, elem, "id")
            If Not arme Is Nothing Then ListBox_armes.Items.Add(majuscule(arme.nom, False))
        Next

        For Each elem In nouveau_démon.notes
            ListBox_notes.Items.Add(majuscule(elem, False))
        Next

        TextBox_description.Text = majuscule(nouveau_démon.description, False)
    End Sub

    ''' <summary>
    ''' Asks the demon's type (its kind, shown before its power), offering its allegiance as a
    ''' start: "démon de khorne", or "démon" without allegiance.
    ''' </summary>
    Private Function Afficher_desc() As String
        ' The proposed text begins as "démon", with " de " and the allegiance added unless the
        ' allegiance is exactly "sans allégeance" (case-sensitive `.Equals`).
        Dim type_proposé As String = "démon"
        If Not nouveau_démon.allégeance.Equals("sans allégeance") Then type_proposé &= " de " & nouveau_démon.allégeance
        ' `effet_choisi` on the shared `Choix` dialog carries the input request in and the answer
        ' back out. It must be set before `ShowDialog`, and it is read again right after the
        ' dialog closes.
        Choix.effet_choisi = "textbox||" & type_proposé
        Choix.texte_choix = "Etape 3 : décrivez le type du démon"
        Choix.ShowDialog()
        Return Choix.effet_choisi
    End Function

#End Region

#End Region

End Class
