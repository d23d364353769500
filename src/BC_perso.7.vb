' Lets the user grant bonus skill ranks, skill score modifiers, talents and traits to the
' character held in perso_bc, and switch how improvements are sorted. Each combo box's selection
' handler prepares or enables its matching validate button, and the validate handler looks the
' item up with Récupère_élément_par_param, matching the lowercased combo text against "nom". The
' validate handlers then change perso_bc, either through Ajout_effet or directly, and log an undo
' entry in perso_bc.liste_des_actions_annulables through Actions_annulables. Every path that
' changes something ends with Traitement_de_réaffichage_et_de_recalcul, so the display and derived
' values catch up. Shared state includes type_tri_améliorations, effet_ajouté and the fields of
' the Choix dialog.
Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

#Region "Evènements"

    Private Sub Bouton_modif_tri_amels_Click(sender As System.Object, e As System.EventArgs) Handles bouton_modif_tri_amels.Click
        ' Tag holds the active sort mode, and the button text offers the other mode, so each click
        ' swaps both together.
        If bouton_modif_tri_amels.Tag.Equals("allégeance") Then
            bouton_modif_tri_amels.Tag = "type"
            bouton_modif_tri_amels.Text = "Trier les améliorations par allégeance"
            type_tri_améliorations = "type"
        Else
            bouton_modif_tri_amels.Tag = "allégeance"
            bouton_modif_tri_amels.Text = "Trier les améliorations par type"
            type_tri_améliorations = "allégeance"
        End If
        ' Recomputing here is what makes the new sort order show up in the display.
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub
    Private Sub ComboBox_competences_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_competences_bonus.SelectedIndexChanged
        If ComboBox_competences_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_competences_bonus.Enabled = True
        Else
            Bouton_valider_competences_bonus.Enabled = False
        End If
    End Sub
    Private Sub Bouton_valider_competences_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_competences_bonus.Click
        Dim comp_bonus As competences_personnage_blackcrusade
        comp_bonus = Récupère_élément_par_param(perso_bc.competences, StrConv(ComboBox_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If comp_bonus IsNot Nothing Then
            ' Clearing the list stops options left over from an earlier use of the shared dialog
            ' from being offered again.
            Choix.liste_choix.Clear()
            ' The rank and type are copied before the change so the undo entry can record the
            ' values to restore.
            Dim rang_initial As Integer = comp_bonus.rang
            Dim type_initial As String = comp_bonus.type
            ' Only upgrades are offered: "base" if the skill is not already base, and each rank
            ' above the current one up to 3; for example, a base skill at rank 1 gets only ";2"
            ' and ";3".
            If Not comp_bonus.type.Equals("base") Then
                Choix.liste_choix.Add("comp;" & comp_bonus.nom & ";base")
            End If
            If comp_bonus.rang < 1 Then
                Choix.liste_choix.Add("comp;" & comp_bonus.nom & ";1")
            End If
            If comp_bonus.rang < 2 Then
                Choix.liste_choix.Add("comp;" & comp_bonus.nom & ";2")
            End If
            If comp_bonus.rang < 3 Then
                Choix.liste_choix.Add("comp;" & comp_bonus.nom & ";3")
            End If
            Choix.texte_choix = "Choisir le nouveau rang de compétence"
            ' Presetting "annuler" means closing the dialog without choosing counts as a cancel
            ' and changes nothing.
            Choix.effet_choisi = "annuler"
            Choix.ShowDialog()
            If Not Choix.effet_choisi.Equals("annuler") Then
                ' The third field is either a target rank (numeric) or the type "base", and it
                ' decides which undo message is logged.
                Dim effet_tab() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";", -1, CompareMethod.Text)
                Ajout_effet(Choix.effet_choisi, perso_bc)
                If IsNumeric(effet_tab(2)) Then
                    Actions_annulables("Bonus : ajout de rangs à la compétence " & comp_bonus.nom & " (" & rang_initial & " => " & comp_bonus.rang & ")", "comp;" & comp_bonus.nom & ";" & rang_initial, perso_bc.liste_des_actions_annulables)
                Else
                    Actions_annulables("Bonus : modification du type de la compétence " & comp_bonus.nom & " (" & type_initial & " => " & comp_bonus.type & ")", "comp;" & comp_bonus.nom & ";" & type_initial, perso_bc.liste_des_actions_annulables)
                End If
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        Else
            MsgBox("Impossible de trouver la compétence " & ComboBox_competences_bonus.SelectedItem)
        End If
    End Sub
    Private Sub ComboBox_bonus_competences_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_bonus_competences_bonus.SelectedIndexChanged
        Dim comp_bonus As competences_personnage_blackcrusade
        ' The text box is filled with the current modifier so the user edits the existing value
        ' rather than typing it from scratch.
        comp_bonus = Récupère_élément_par_param(perso_bc.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If comp_bonus IsNot Nothing Then
            TextBox_bonus_competences.Text = comp_bonus.bonus_malus
            Bouton_valider_bonus_competences_bonus.Enabled = True
            TextBox_bonus_competences.Enabled = True
        Else
            MsgBox("Impossible de trouver la compétence " & ComboBox_bonus_competences_bonus.SelectedItem)
        End If
    End Sub
    Private Sub Bouton_valider_bonus_competences_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_bonus_competences_bonus.Click
        Dim comp_bonus As competences_personnage_blackcrusade
        comp_bonus = Récupère_élément_par_param(perso_bc.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If IsNumeric(TextBox_bonus_competences.Text) Then
            'Mise à jour du bonus/malus de score
            Dim ancien_score As Integer = comp_bonus.bonus_malus
            ' The difference is kept as a string so a sign can be put in front; old 5 and new 3
            ' give "-2", old 2 and new 5 give "+3", and no change gives "+0".
            Dim différence As String = CInt(TextBox_bonus_competences.Text) - ancien_score
            If Not CInt(différence) < 0 Then
                différence = "+" & différence
            End If
            comp_bonus.bonus_malus = CInt(TextBox_bonus_competences.Text)

            ' Unlike the rank case, the undo payload carries the signed difference rather than the
            ' old score.
            Actions_annulables("Bonus : ajout de score à la compétence " & comp_bonus.nom & " (" & ancien_score & " => " & comp_bonus.bonus_malus & ")", "comp;" & comp_bonus.nom & ";" & différence, perso_bc.liste_des_actions_annulables)
            Traitement_de_réaffichage_et_de_recalcul()
        Else
            ' Input that is not numeric is thrown away, and the box goes back to the stored
            ' modifier.
            TextBox_bonus_competences.Text = comp_bonus.bonus_malus
        End If
    End Sub
    Private Sub ComboBox_talent_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_talent_bonus.SelectedIndexChanged
        If ComboBox_talent_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_talent_bonus.Enabled = True
        Else
            Bouton_valider_talent_bonus.Enabled = False
        End If
    End Sub
    Private Sub Bouton_valider_talent_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_talent_bonus.Click
        Dim talent_bonus As talents_personnage_blackcrusade = Récupère_élément_par_param(perso_bc.talents, StrConv(ComboBox_talent_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        ' Resetting to "-" keeps a talent with no effect from logging the effect of a previously
        ' added talent.
        effet_ajouté = "-"
        If Not talent_bonus.effet.Equals("-") Then
            ' The analysed effect is both the one applied and the one logged, so undo can reverse
            ' exactly what was added.
            effet_ajouté = Analyse_effet(talent_bonus.effet, perso_bc)
            Ajout_effet(effet_ajouté, perso_bc)
        End If
        ' The rank goes up whether or not there is an effect, so validating the same talent again
        ' adds one more rank.
        talent_bonus.rang += 1
        ' The payload has the form "talent;name/effect", with "-" standing for no effect.
        Actions_annulables("Bonus : ajout du talent " & talent_bonus.nom, "talent;" & talent_bonus.nom & "/" & effet_ajouté, perso_bc.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub
    Private Sub ComboBox_trait_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_trait_bonus.SelectedIndexChanged
        If ComboBox_trait_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_trait_bonus.Enabled = True
        Else
            Bouton_valider_trait_bonus.Enabled = False
        End If
    End Sub
    Private Sub Bouton_valider_trait_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_trait_bonus.Click
        Dim trait_bonus As traits_personnage = Récupère_élément_par_param(perso_bc.traits, StrConv(ComboBox_trait_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        effet_ajouté = "-"
        ' This follows the same steps as the talent handler, with a "trait;" prefix in the undo
        ' payload.
        If Not trait_bonus.effet.Equals("-") Then
            effet_ajouté = Analyse_effet(trait_bonus.effet, perso_bc)
            Ajout_effet(effet_ajouté, perso_bc)
        End If
        trait_bonus.rang += 1
        Actions_annulables("Bonus : ajout du trait " & trait_bonus.nom, "trait;" & trait_bonus.nom & "/" & effet_ajouté, perso_bc.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub
#End Region
End Class
