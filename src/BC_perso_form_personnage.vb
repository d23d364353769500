Option Compare Text

Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

    Private Sub Bouton_valide_orgueil_Click(sender As Object, e As EventArgs) Handles bouton_valide_orgueil.Click
        Dim orgueil As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_orgueils_blackcrusade, ComboBox_orgueil.SelectedItem.id.ToString, "id")

        If orgueil IsNot Nothing Then
            perso_bc.id_orgueil = ComboBox_orgueil.SelectedItem.id.ToString
            ' The effect is resolved against the character first. That resolved string is both
            ' applied and stored as the undo entry, so undoing uses exactly what was added.
            effet_ajouté = Analyse_effet(orgueil.effet, perso_bc)
            Ajout_effet(effet_ajouté, perso_bc)
            Actions_annulables("choix d'un orgueil", effet_ajouté, perso_bc.liste_des_actions_annulables)

            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_aleat_disgrâce_Click(sender As Object, e As EventArgs) Handles bouton_aleat_disgrâce.Click
        ' Subtracting 1 relies on aleat returning a value from 1 to Count, which maps it onto the
        ' zero-based item index.
        ComboBox_disgrâce.SelectedItem = ComboBox_disgrâce.Items.Item(aleat(ComboBox_disgrâce.Items.Count, "") - 1)
    End Sub

    Private Sub ComboBox_disgrâce_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_disgrâce.SelectedIndexChanged
        bouton_valide_disgrâce.Enabled = False

        If ComboBox_disgrâce.SelectedItem IsNot Nothing Then
            bouton_valide_disgrâce.Enabled = True
        End If
    End Sub

    Private Sub Bouton_valide_disgrâce_Click(sender As Object, e As EventArgs) Handles bouton_valide_disgrâce.Click
        Dim disgrâce As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_disgrâces_blackcrusade, ComboBox_disgrâce.SelectedItem.id.ToString, "id")

        If disgrâce IsNot Nothing Then
            perso_bc.id_disgrâce = ComboBox_disgrâce.SelectedItem.id.ToString
            effet_ajouté = Analyse_effet(disgrâce.effet, perso_bc)
            Ajout_effet(effet_ajouté, perso_bc)
            Actions_annulables("choix d'une disgrâce", effet_ajouté, perso_bc.liste_des_actions_annulables)

            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_aleat_motivation_Click(sender As Object, e As EventArgs) Handles bouton_aleat_motivation.Click
        ComboBox_motivation.SelectedItem = ComboBox_motivation.Items.Item(aleat(ComboBox_motivation.Items.Count, "") - 1)
    End Sub

    Private Sub ComboBox_motivation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_motivation.SelectedIndexChanged
        bouton_valide_motivation.Enabled = False

        If ComboBox_motivation.SelectedItem IsNot Nothing Then
            bouton_valide_motivation.Enabled = True
        End If
    End Sub

    Private Sub Bouton_valide_motivation_Click(sender As Object, e As EventArgs) Handles bouton_valide_motivation.Click
        Dim motivation As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_motivations_blackcrusade, ComboBox_motivation.SelectedItem.id.ToString, "id")

        If motivation IsNot Nothing Then
            perso_bc.id_motivation = ComboBox_motivation.SelectedItem.id.ToString
            effet_ajouté = Analyse_effet(motivation.effet, perso_bc)
            Ajout_effet(effet_ajouté, perso_bc)
            Actions_annulables("choix d'une motivation", effet_ajouté, perso_bc.liste_des_actions_annulables)

            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_vérif_allégeance_Click(sender As Object, e As EventArgs) Handles bouton_vérif_allégeance.Click
        perso_bc.allégeance = Verif_allégeance()

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajout_folie_ou_corruption_Click(sender As Object, e As EventArgs) Handles bouton_ajout_corruption.Click
        Choix.effet_choisi = "textbox"
        ' The value is reset to "textbox" before each dialog, so a dialog that returns nothing
        ' usable leaves a non-numeric value and asks again. Only non-negative numbers end the
        ' loop.
        While Not IsNumeric(Choix.effet_choisi) Or Choix.effet_choisi.StartsWith("-")
            Choix.effet_choisi = "textbox"
            Choix.texte_choix = String.Format("Choisir un nombre de points de {0} à ajouter", sender.tag)
            Choix.ShowDialog()
        End While
        Dim nb As Integer = Choix.effet_choisi

        ' The button's tag picks the kind of points.
        Select Case sender.tag
            Case "folie"
                ' Madness points skip Analyse_effet and get no undo entry. Only corruption is
                ' recorded as undoable.
                Ajout_effet("car;folie;+" & CInt(Choix.effet_choisi), perso_bc)
            Case "corruption"
                Dim effet As String = Analyse_effet("car;corruption;+" & CInt(Choix.effet_choisi), perso_bc)
                Ajout_effet(effet, perso_bc)
                Actions_annulables("ajout de points de corruption", effet, perso_bc.liste_des_actions_annulables)
        End Select

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_supprimer_corruption_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_corruption.Click
        Choix.effet_choisi = "textbox"
        While Not IsNumeric(Choix.effet_choisi) Or Choix.effet_choisi.StartsWith("-")
            Choix.effet_choisi = "textbox"
            Choix.texte_choix = String.Format("Choisir un nombre de points de corruption à supprimer (maximum {0})", perso_bc.points_corruption)
            Choix.ShowDialog()
            If IsNumeric(Choix.effet_choisi) Then
                ' A number above the current corruption is replaced with the sentinel, so the loop
                ' repeats. Removal can therefore never take points below zero.
                If CInt(Choix.effet_choisi) > perso_bc.points_corruption Then
                    Choix.effet_choisi = "textbox"
                End If
            End If
        End While
        Dim nb As Integer = Choix.effet_choisi
        ' The removal is applied directly and adds no undo entry.
        Ajout_effet("car;corruption;-" & CInt(Choix.effet_choisi), perso_bc)

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub ListBox_améliorations_DoubleClick(sender As Object, e As EventArgs) Handles ListBox_améliorations_khorne.DoubleClick, ListBox_améliorations_universel.DoubleClick, ListBox_améliorations_caracs.DoubleClick, ListBox_améliorations_tzeentch.DoubleClick, ListBox_améliorations_slaanesh.DoubleClick, ListBox_améliorations_nurgle.DoubleClick, listbox_améliorations_talents.DoubleClick, listbox_améliorations_compétences.DoubleClick
        If sender.selecteditem IsNot Nothing Then
            Dim nom As String = sender.Text
            Dim amélioration As Object = Récupère_élément_par_param(perso_bc.améliorations, sender.Selecteditem.id.ToString, "id")
            If amélioration IsNot Nothing Then
                Dim effet As String = ""

                ' Skills pass their nb_max_ou_rang value in place of a flat 1.
                If amélioration.type.Equals("compétence") Then
                    effet = amélioration.type & ";" & amélioration.nom & ";" & amélioration.nb_max_ou_rang & "/cout;" & amélioration.cout
                Else
                    ' This upgrade's effect is built without a "/cout" part.
                    If amélioration.id.Equals("01-amel599") Then 'cas spécial à cause des "autres"
                        effet = amélioration.type & ";" & amélioration.nom & ";1"
                    Else
                        effet = amélioration.type & ";" & amélioration.nom & ";1" & "/cout;" & amélioration.cout
                    End If
                End If
                effet_ajouté = Analyse_effet(effet, perso_bc)
                Ajout_effet(effet_ajouté, perso_bc)
                ' The rank is raised only after the effect is applied. Removing this line lets the
                ' same upgrade be bought again at its current rank.
                amélioration.rang += 1
                ' The upgrade id follows "||--||" in the undo record, so the entry names which
                ' upgrade had its rank raised.
                Actions_annulables("dépense d'xp : " & nom, effet_ajouté & "||--||" & amélioration.id.ToString, perso_bc.liste_des_actions_annulables)
            Else
                MsgBox("Impossible de trouver l'amélioration ayant pour identifiant " & sender.selecteditem.id.ToString & " depuis le choix d'une amélioration")
            End If

            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_xp_Click(sender As Object, e As EventArgs) Handles bouton_ajout_xp.Click
        If IsNumeric(TextBox_montant_xp.Text) Then
            perso_bc.xp_total += CInt(TextBox_montant_xp.Text)
            ' The label is raised from its own displayed number, not reset from xp_total. It
            ' matches xp_total only if both already agreed.
            Label_xp_total.Text = (CInt(Label_xp_total.Text) + CInt(TextBox_montant_xp.Text))
        End If

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_montant_xp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_montant_xp.KeyPress
        ' Enter in the amount box acts like clicking the add button.
        If e.KeyChar = Chr(13) Then
            bouton_ajout_xp.PerformClick()
        End If
    End Sub

    Private Sub ComboBox_laquais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_laquais.SelectedIndexChanged
        If ComboBox_laquais.SelectedItem IsNot Nothing Then
            ' The id is lowercased before the lookup in perso_bc.laquais.
            Dim laquais As laquais_blackcrusade = Récupère_élément_par_param(perso_bc.laquais, StrConv(ComboBox_laquais.SelectedItem.id.ToString, VbStrConv.Lowercase), "id")

            If laquais IsNot Nothing Then
                Reaffiche_laquais(laquais)
            Else
                MsgBox("Impossible d'afficher les données du laquais d'id '" & ComboBox_laquais.SelectedItem.id.ToString & "'")
            End If
        Else
            Label_nom_laquais.Text = Nothing
            Label_puissance_laquais.Text = Nothing
            bouton_modifier_nom_laquais.Enabled = False

            TextBox_cc_laquais.Enabled = False
            TextBox_ct_laquais.Enabled = False
            TextBox_f_laquais.Enabled = False
            TextBox_e_laquais.Enabled = False
            TextBox_ag_laquais.Enabled = False
            TextBox_int_laquais.Enabled = False
            TextBox_per_laquais.Enabled = False
            TextBox_fm_laquais.Enabled = False
            TextBox_soc_laquais.Enabled = False
            TextBox_cc_laquais.Text = 0
            TextBox_ct_laquais.Text = 0
            TextBox_f_laquais.Text = 0
            TextBox_e_laquais.Text = 0
            TextBox_ag_laquais.Text = 0
            TextBox_int_laquais.Text = 0
            TextBox_per_laquais.Text = 0
            TextBox_fm_laquais.Text = 0
            TextBox_soc_laquais.Text = 0
            Label_carac_restant_laquais.Text = 0
            Label_max_carac_laquais.Text = 0

            Label_loyauté.Text = 0
            Label_compétence_laquais_restant.Text = 0
            ListBox_competences_laquais.Items.Clear()
            bouton_ajout_comp_laquais.Enabled = False
            Label_talents_laquais_restant.Text = 0
            ListBox_talents_laquais.Items.Clear()
            bouton_ajout_talent_laquais.Enabled = False
            Label_traits_laquais_restant.Text = 0
            ListBox_traits_laquais.Items.Clear()
            bouton_ajout_trait_laquais.Enabled = False
            bouton_supprimer_laquais.Enabled = False
            bouton_réinitialiser_laquais.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the henchman panel and works out what is left of the rank's characteristic, skill,
    ''' talent and trait allowances. An add button is enabled only while some allowance remains, and
    ''' a remove button only while something is counted.
    ''' </summary>
    Private Sub Reaffiche_laquais(ByVal laquais As laquais_blackcrusade)
        Dim max_carac As Integer = 0
        Dim max_carac_total As Integer = 0
        Dim max_comp As Integer = 0
        Dim max_talent As Integer = 0
        Dim max_trait As Integer = 0

        TextBox_cc_laquais.Enabled = True
        TextBox_ct_laquais.Enabled = True
        TextBox_f_laquais.Enabled = True
        TextBox_e_laquais.Enabled = True
        TextBox_ag_laquais.Enabled = True
        TextBox_int_laquais.Enabled = True
        TextBox_per_laquais.Enabled = True
        TextBox_fm_laquais.Enabled = True
        TextBox_soc_laquais.Enabled = True
        ' A rank outside these three leaves every maximum at 0, so the remaining counts show zero
        ' or negative and every add button is disabled.
        Select Case laquais.puissance
            Case "inférieur"
                max_carac = 30
                max_carac_total = 100
                max_comp = 4
                max_talent = 5
                max_trait = 3
            Case "normal"
                max_carac = 35
                max_carac_total = 175
                max_comp = 6
                max_talent = 7
                max_trait = 5
            Case "grand"
                max_carac = 40
                max_carac_total = 250
                max_comp = 9
                max_talent = 11
                max_trait = 7
        End Select

        Label_nom_laquais.Text = StrConv(laquais.nom, VbStrConv.ProperCase)
        bouton_modifier_nom_laquais.Enabled = True
        Label_puissance_laquais.Text = StrConv(laquais.puissance, VbStrConv.ProperCase)
        TextBox_cc_laquais.Text = laquais.total_cc
        TextBox_ct_laquais.Text = laquais.total_ct
        TextBox_f_laquais.Text = laquais.total_f
        TextBox_e_laquais.Text = laquais.total_e
        TextBox_ag_laquais.Text = laquais.total_ag
        TextBox_int_laquais.Text = laquais.total_int
        TextBox_per_laquais.Text = laquais.total_per
        TextBox_fm_laquais.Text = laquais.total_fm
        TextBox_soc_laquais.Text = laquais.total_soc

        ' Remaining characteristic points are the rank's total budget minus the sum of all nine
        ' characteristics. For example, "normal" with every characteristic at 15 gives 175 - 135 =
        ' 40.
        Label_carac_restant_laquais.Text = max_carac_total - (laquais.total_cc + laquais.total_ct + laquais.total_f + laquais.total_e + laquais.total_ag + laquais.total_int + laquais.total_per + laquais.total_fm + laquais.total_soc)
        Label_max_carac_laquais.Text = max_carac
        ' Loyalty comes from the player character's sheet, not from the henchman.
        Label_loyauté.Text = perso_bc.total_soc + perso_bc.bonus_loyauté_laquais


        Dim total_comp As Integer = 0
        ListBox_competences_laquais.Items.Clear()
        For Each c In laquais.competences
            ListBox_competences_laquais.Items.Add(Rendre_texte_lisible("comp;" & c.nom & ";" & c.rang))
            ' Skills use up the allowance by rank, so one skill at rank 2 counts as 2.
            total_comp += c.rang
        Next
        Label_compétence_laquais_restant.Text = max_comp - total_comp
        If max_comp - total_comp > 0 Then
            bouton_ajout_comp_laquais.Enabled = True
        Else
            bouton_ajout_comp_laquais.Enabled = False
        End If
        If total_comp > 0 Then
            bouton_supprimer_comp_laquais.Enabled = True
        Else
            bouton_supprimer_comp_laquais.Enabled = False
        End If


        Dim total_talent As Integer = 0
        ListBox_talents_laquais.Items.Clear()
        For Each t In laquais.talents
            ListBox_talents_laquais.Items.Add(Rendre_texte_lisible("talent;" & t.nom & ";" & t.rang))
            ' Talents count one each, whatever their rank.
            total_talent += 1
        Next
        Label_talents_laquais_restant.Text = max_talent - total_talent
        If max_talent - total_talent > 0 Then
            bouton_ajout_talent_laquais.Enabled = True
        Else
            bouton_ajout_talent_laquais.Enabled = False
        End If
        If total_talent > 0 Then
            bouton_supprimer_talent_laquais.Enabled = True
        Else
            bouton_supprimer_talent_laquais.Enabled = False
        End If


        Dim total_trait As Integer = 0
        ListBox_traits_laquais.Items.Clear()
        ' Only the three known ranks get a list. For any other rank, liste_prix stays Nothing and
        ' indexing it fails on the first counted trait.
        Dim liste_prix As Object = Nothing
        Select Case laquais.puissance
            Case "inférieur"
                liste_prix = liste_traits_laquais_inferieur
            Case "normal"
                liste_prix = liste_traits_laquais_normal
            Case "grand"
                liste_prix = liste_traits_laquais_grand
        End Select
        For Each t In laquais.traits
            ListBox_traits_laquais.Items.Add(Rendre_texte_lisible("trait;" & t.nom & ";" & t.rang))
            ' And binds tighter than Or, so 01-trait27 is left out of the count at any rank, while
            ' 01-trait47 is left out only at rank 4.
            If Not (t.id.Equals("01-trait27") Or t.id.Equals("01-trait47") And t.rang.Equals(4)) Then
                ' The listed value is the rank that one trait slot covers for this henchman's
                ' rank. Every counted trait takes one slot, plus one more per rank above that
                ' value: with a value of 1 and rank 3, the trait uses 1 + 2 = 3 slots.
                Dim prix As Integer = liste_prix(t.id)

                total_trait += 1
                If t.rang > prix Then
                    total_trait += t.rang - prix
                End If
            End If
        Next
        Label_traits_laquais_restant.Text = max_trait - total_trait
        If max_trait - total_trait > 0 Then
            bouton_ajout_trait_laquais.Enabled = True
        Else
            bouton_ajout_trait_laquais.Enabled = False
        End If
        If total_trait > 0 Then
            bouton_supprimer_trait_laquais.Enabled = True
        Else
            bouton_supprimer_trait_laquais.Enabled = False
        End If

        bouton_supprimer_laquais.Enabled = True
        bouton_réinitialiser_laquais.Enabled = True
    End Sub

End Class
