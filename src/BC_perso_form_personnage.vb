Option Compare Text

Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the character-sheet form's actions: choosing a pride, disgrace and motivation; adding
    ''' madness, corruption and infamy points; spending xp on upgrades; editing identity fields,
    ''' equipment, mental troubles and cybernetics; and editing henchmen. Most character changes
    ''' follow one path: an effect string is resolved against perso_bc by Analyse_effet, applied by
    ''' Ajout_effet, sometimes recorded with Actions_annulables, and then
    ''' Traitement_de_réaffichage_et_de_recalcul refreshes the sheet. Prompts go through the shared
    ''' Choix dialog: effet_choisi is preset (for example to "annuler" or "textbox") before
    ''' ShowDialog and read back afterwards, so a value left unchanged means nothing was chosen.
    ''' Henchman handlers find their target through Laquais_choisi and usually end in
    ''' Reaffiche_laquais, which recomputes the remaining allowances. The form-level field
    ''' effet_ajouté is shared by several handlers and is overwritten by each of them.
    ''' </summary>
    Private Sub Bouton_valide_orgueil_Click(sender As Object, e As EventArgs) Handles bouton_valide_orgueil.Click
        Dim orgueil As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_orgueils_blackcrusade, ComboBox_orgueil.SelectedItem.id.ToString, "id")

        ' If the selected id matches no entry in the catalogue list, nothing is stored and the
        ' sheet is not refreshed.
        If orgueil IsNot Nothing Then
            ' The id is stored as the same string used for the lookup, so the character keeps the
            ' catalogue id of its pride.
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
        ' The validate button starts disabled and is re-enabled only when an item is selected.
        ' With no selection it cannot be clicked, so its handler never reaches SelectedItem.id on
        ' Nothing.
        bouton_valide_disgrâce.Enabled = False

        If ComboBox_disgrâce.SelectedItem IsNot Nothing Then
            bouton_valide_disgrâce.Enabled = True
        End If
    End Sub

    Private Sub Bouton_valide_disgrâce_Click(sender As Object, e As EventArgs) Handles bouton_valide_disgrâce.Click
        ' This follows the pride handler step for step: look up the catalogue entry, store its id,
        ' resolve and apply the effect, then record the undo entry under its own label.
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
        ' Like the disgrace button, this draws a random index with aleat and only moves the
        ' selection. Applying the choice still requires clicking the validate button.
        ComboBox_motivation.SelectedItem = ComboBox_motivation.Items.Item(aleat(ComboBox_motivation.Items.Count, "") - 1)
    End Sub

    Private Sub ComboBox_motivation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_motivation.SelectedIndexChanged
        ' The same enable rule as for the disgrace button: validation is possible only while a
        ' motivation is selected.
        bouton_valide_motivation.Enabled = False

        If ComboBox_motivation.SelectedItem IsNot Nothing Then
            bouton_valide_motivation.Enabled = True
        End If
    End Sub

    Private Sub Bouton_valide_motivation_Click(sender As Object, e As EventArgs) Handles bouton_valide_motivation.Click
        Dim motivation As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_motivations_blackcrusade, ComboBox_motivation.SelectedItem.id.ToString, "id")

        If motivation IsNot Nothing Then
            ' The motivation id is stored before the effect is applied. The undo entry keeps only
            ' the resolved effect string, not this id.
            perso_bc.id_motivation = ComboBox_motivation.SelectedItem.id.ToString
            effet_ajouté = Analyse_effet(motivation.effet, perso_bc)
            Ajout_effet(effet_ajouté, perso_bc)
            Actions_annulables("choix d'une motivation", effet_ajouté, perso_bc.liste_des_actions_annulables)

            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_vérif_allégeance_Click(sender As Object, e As EventArgs) Handles bouton_vérif_allégeance.Click
        ' The allegiance is replaced by whatever Verif_allégeance returns, with no undo entry, and
        ' the sheet is then redrawn with it.
        perso_bc.allégeance = Verif_allégeance()

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajout_folie_ou_corruption_Click(sender As Object, e As EventArgs) Handles bouton_ajout_corruption.Click
        ' Seeding effet_choisi with the non-numeric "textbox" makes the loop condition true, so
        ' the dialog always opens at least once.
        Choix.effet_choisi = "textbox"
        ' The value is reset to "textbox" before each dialog, so a dialog that returns nothing
        ' usable leaves a non-numeric value and asks again. Only non-negative numbers end the
        ' loop.
        While Not IsNumeric(Choix.effet_choisi) OrElse Choix.effet_choisi.StartsWith("-") OrElse Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue
            Choix.effet_choisi = "textbox"
            Choix.texte_choix = String.Format("Choisir un nombre de points de {0} à ajouter", sender.tag)
            Choix.ShowDialog()
        End While

        ' The button's tag picks the kind of points.
        Select Case sender.tag
            ' Option Compare Text makes these Case matches case-insensitive. A tag matching
            ' neither case adds nothing, but the refresh below still runs.
            Case "folie"
                ' Madness points skip Analyse_effet and get no undo entry. Only corruption is
                ' recorded as undoable.
                Ajout_effet("car;folie;+" & CInt(Choix.effet_choisi), perso_bc)
            Case "corruption"
                ' The corruption effect has the form "car;corruption;+N". With 7 entered, the
                ' string passed to Analyse_effet is "car;corruption;+7".
                Dim effet As String = Analyse_effet("car;corruption;+" & CInt(Choix.effet_choisi), perso_bc)
                Ajout_effet(effet, perso_bc)
                Actions_annulables("ajout de points de corruption", effet, perso_bc.liste_des_actions_annulables)
        End Select

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_supprimer_corruption_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_corruption.Click
        Choix.effet_choisi = "textbox"
        ' The same numeric and overflow checks as in the add handler apply here. An entry of 0
        ' passes every check and yields a "-0" effect.
        While Not IsNumeric(Choix.effet_choisi) OrElse Choix.effet_choisi.StartsWith("-") OrElse Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue
            Choix.effet_choisi = "textbox"
            ' The maximum shown in the prompt is read again on every pass, but the character does
            ' not change while the loop runs.
            Choix.texte_choix = String.Format("Choisir un nombre de points de corruption à supprimer (maximum {0})", perso_bc.points_corruption)
            Choix.ShowDialog()
            If IsNumeric(Choix.effet_choisi) Then
                ' A number above the current corruption is replaced with the sentinel, so the loop
                ' repeats. Removal can therefore never take points below zero.
                If Math.Round(CDbl(Choix.effet_choisi)) > perso_bc.points_corruption Then
                    Choix.effet_choisi = "textbox"
                End If
            End If
        End While
        ' The removal is applied directly and adds no undo entry.
        Ajout_effet("car;corruption;-" & CInt(Choix.effet_choisi), perso_bc)

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' One handler serves all eight upgrade list boxes. The list that was double-clicked arrives as
    ''' sender and is used late-bound.
    ''' </summary>
    Private Sub ListBox_améliorations_DoubleClick(sender As Object, e As EventArgs) Handles ListBox_améliorations_khorne.DoubleClick, ListBox_améliorations_universel.DoubleClick, ListBox_améliorations_caracs.DoubleClick, ListBox_améliorations_tzeentch.DoubleClick, ListBox_améliorations_slaanesh.DoubleClick, ListBox_améliorations_nurgle.DoubleClick, listbox_améliorations_talents.DoubleClick, listbox_améliorations_compétences.DoubleClick
        If sender.selecteditem IsNot Nothing Then
            ' For a list box, Text is the selected item's text. It becomes the label of the undo
            ' entry.
            Dim nom As String = sender.Text
            ' The lookup goes to the character's own upgrade list, not to a catalogue, because the
            ' rank raised below belongs to the character.
            Dim amélioration As Object = Récupère_élément_par_param(perso_bc.améliorations, sender.Selecteditem.id.ToString, "id")
            If amélioration IsNot Nothing Then
                Dim effet As String = ""

                ' Skills pass their nb_max_ou_rang value in place of a flat 1.
                If amélioration.type.Equals("compétence") Then
                    ' For example, a skill named Y with nb_max_ou_rang 2 and cost 100 gives
                    ' "compétence;Y;2/cout;100".
                    effet = amélioration.type & ";" & amélioration.nom & ";" & amélioration.nb_max_ou_rang & "/cout;" & amélioration.cout
                Else
                    ' This upgrade's effect is built without a "/cout" part.
                    If amélioration.id.Equals("01-amel599") Then 'cas spécial à cause des "autres"
                        effet = amélioration.type & ";" & amélioration.nom & ";1"
                    Else
                        ' For example, a talent named X with cost 200 gives "talent;X;1/cout;200".
                        effet = amélioration.type & ";" & amélioration.nom & ";1" & "/cout;" & amélioration.cout
                    End If
                End If
                ' effet_ajouté is the form-level field. It holds the resolved string that is
                ' applied here and put into the undo entry below.
                effet_ajouté = Analyse_effet(effet, perso_bc)
                Ajout_effet(effet_ajouté, perso_bc)
                ' The rank is raised only after the effect is applied. Removing this line lets the
                ' same upgrade be bought again at its current rank.
                amélioration.rang += 1
                ' The upgrade id follows "||--||" in the undo record, so the entry names which
                ' upgrade had its rank raised.
                Actions_annulables("dépense d'xp : " & nom, effet_ajouté & "||--||" & amélioration.id.ToString, perso_bc.liste_des_actions_annulables)
            Else
                ' A missing upgrade only shows this message. No effect is applied, no rank changes
                ' and no undo entry is added.
                MsgBox("Impossible de trouver l'amélioration ayant pour identifiant " & sender.selecteditem.id.ToString & " depuis le choix d'une amélioration")
            End If

            ' The refresh runs whether or not the upgrade was found.
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_xp_Click(sender As Object, e As EventArgs) Handles bouton_ajout_xp.Click
        If IsNumeric(TextBox_montant_xp.Text) Then
            ' IsNumeric accepts negative and decimal text, so "-50" lowers the total and "12.5"
            ' adds 12 after CInt's rounding to even. Non-numeric text changes nothing, but the
            ' refresh below still runs.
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
            ' PerformClick runs the same handler as a mouse click, so the numeric check applies to
            ' both.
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
            ' With no henchman selected, the whole panel is reset to blank or zero values and
            ' every henchman action button is disabled.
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
            ' Setting these boxes raises TextBox_carac_laquais_TextChanged. That handler exits at
            ' once because Laquais_choisi returns Nothing while nothing is selected, so no
            ' henchman is written to.
            TextBox_cc_laquais.Text = 0
            TextBox_ct_laquais.Text = 0
            TextBox_f_laquais.Text = 0
            TextBox_e_laquais.Text = 0
            TextBox_ag_laquais.Text = 0
            TextBox_int_laquais.Text = 0
            TextBox_per_laquais.Text = 0
            TextBox_fm_laquais.Text = 0
            TextBox_soc_laquais.Text = 0
            ' Setting this label to 0 raises its TextChanged handler, which turns the text back to
            ' black.
            Label_carac_restant_laquais.Text = 0
            Label_max_carac_laquais.Text = 0

            Label_loyauté.Text = 0
            Label_compétence_laquais_restant.Text = 0
            ListBox_competences_laquais.Items.Clear()
            bouton_ajout_comp_laquais.Enabled = False
            bouton_supprimer_comp_laquais.Enabled = False
            Label_talents_laquais_restant.Text = 0
            ListBox_talents_laquais.Items.Clear()
            bouton_ajout_talent_laquais.Enabled = False
            bouton_supprimer_talent_laquais.Enabled = False
            Label_traits_laquais_restant.Text = 0
            ListBox_traits_laquais.Items.Clear()
            bouton_ajout_trait_laquais.Enabled = False
            bouton_supprimer_trait_laquais.Enabled = False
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
        ' All maxima start at 0 and are raised only by the Select Case below, which matches the
        ' rank by its exact text.
        Dim max_carac As Integer = 0
        Dim max_carac_total As Integer = 0
        Dim max_comp As Integer = 0
        Dim max_talent As Integer = 0
        Dim max_trait As Integer = 0

        ' Rank and name are shown as typed. Enabling the boxes first lets the values written below
        ' be edited at once.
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

        ' ProperCase changes only what is displayed. The stored name and rank keep their original
        ' case.
        Label_nom_laquais.Text = StrConv(laquais.nom, VbStrConv.ProperCase)
        bouton_modifier_nom_laquais.Enabled = True
        Label_puissance_laquais.Text = StrConv(laquais.puissance, VbStrConv.ProperCase)
        ' Each assignment raises TextBox_carac_laquais_TextChanged. It stops at its equality check
        ' because the text now equals the stored total, so there is no feedback loop between the
        ' two methods.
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
        ' The per-characteristic cap is only displayed. This method compares no characteristic
        ' against it.
        Label_max_carac_laquais.Text = max_carac
        ' Loyalty comes from the player character's sheet, not from the henchman.
        Label_loyauté.Text = perso_bc.total_soc + perso_bc.bonus_loyauté_laquais


        Dim total_comp As Integer = 0
        ListBox_competences_laquais.Items.Clear()
        For Each c In laquais.competences
            ' Each skill is shown through Rendre_texte_lisible from a "comp;name;rank" string.
            ListBox_competences_laquais.Items.Add(Rendre_texte_lisible("comp;" & c.nom & ";" & c.rang))
            ' Skills use up the allowance by rank, so one skill at rank 2 counts as 2.
            total_comp += c.rang
        Next
        ' For example, a "normal" henchman with skills at ranks 2 and 1 has 6 - 3 = 3 left, so
        ' adding stays enabled.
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
        ' For example, an "inférieur" henchman with 5 talents has 5 - 5 = 0 left, so the add
        ' button is disabled while removal stays enabled.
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
        ' For example, a "grand" henchman with one trait at rank 1 and price 1 and another at rank
        ' 3 and price 1 uses 1 + 3 = 4 slots, which leaves 7 - 4 = 3.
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

        ' Delete and reset are enabled for any henchman that was found, whatever its allowances.
        bouton_supprimer_laquais.Enabled = True
        bouton_réinitialiser_laquais.Enabled = True
    End Sub

#Region "Identité, sauvegarde, équipement"

    Private Sub ToolStripButton_sauvegarder_Click(sender As Object, e As EventArgs) Handles ToolStripButton_sauvegarder.Click
        ' Saving writes the current perso_bc object. Edits are already in it, because the handlers
        ' below write to it as the user types.
        Sauvegarder_perso(perso_bc)
    End Sub

    Private Sub TextBox_nom_TextChanged(sender As Object, e As EventArgs) Handles TextBox_nom.TextChanged
        ' The name is copied on every keystroke, with no check.
        perso_bc.nom = TextBox_nom.Text
    End Sub

    Private Sub TextBox_age_TextChanged(sender As Object, e As EventArgs) Handles TextBox_age.TextChanged
        ' Non-numeric text, including an empty box, leaves the previous age in place rather than
        ' clearing it.
        If IsNumeric(TextBox_age.Text) Then perso_bc.age = TextBox_age.Text
    End Sub

    Private Sub TextBox_cheveux_TextChanged(sender As Object, e As EventArgs) Handles TextBox_cheveux.TextChanged
        perso_bc.cheveux = TextBox_cheveux.Text
    End Sub

    Private Sub TextBox_yeux_TextChanged(sender As Object, e As EventArgs) Handles TextBox_yeux.TextChanged
        perso_bc.yeux = TextBox_yeux.Text
    End Sub

    Private Sub TextBox_peau_TextChanged(sender As Object, e As EventArgs) Handles TextBox_peau.TextChanged
        perso_bc.peau = TextBox_peau.Text
    End Sub

    Private Sub TextBox_score_taille_TextChanged(sender As Object, e As EventArgs) Handles TextBox_score_taille.TextChanged
        ' Unlike age and weight, the height score is stored without a numeric check.
        perso_bc.score_taille = TextBox_score_taille.Text
    End Sub

    Private Sub TextBox_poids_TextChanged(sender As Object, e As EventArgs) Handles TextBox_poids.TextChanged
        If IsNumeric(TextBox_poids.Text) Then perso_bc.poids = TextBox_poids.Text
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and the sign comes only from which button sent the click.
    ''' Infamy skips Analyse_effet, records no undo entry and, unlike corruption removal, is not
    ''' compared with the current total.
    ''' </summary>
    Private Sub Bouton_infamie_Click(sender As Object, e As EventArgs) Handles bouton_ajout_infamie.Click, bouton_suppr_infamie.Click
        Choix.effet_choisi = "textbox"
        While Not IsNumeric(Choix.effet_choisi) OrElse Choix.effet_choisi.StartsWith("-") OrElse Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue
            Choix.effet_choisi = "textbox"
            Choix.texte_choix = If(sender Is bouton_ajout_infamie, "Choisir un nombre de points d'infamie à ajouter", "Choisir un nombre de points d'infamie à supprimer")
            Choix.ShowDialog()
        End While
        Ajout_effet("car;infamie;" & If(sender Is bouton_ajout_infamie, "+", "-") & CInt(Choix.effet_choisi), perso_bc)

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajout_trouble_Click(sender As Object, e As EventArgs) Handles bouton_ajout_trouble.Click
        Choix.liste_choix.Clear()
        For Each trouble In W40KCG.liste_troubles_blackcrusade
            ' Only troubles the character does not already have are offered, so the same trouble
            ' cannot be added twice this way. Each choice has the form "texte;name;id".
            If Not perso_bc.id_troubles.Contains(trouble.id) Then Choix.liste_choix.Add("texte;" & trouble.nom & ";" & trouble.id)
        Next
        Choix.texte_choix = "Choisir le trouble mental à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        ' effet_choisi stays "annuler" if the dialog closes without a pick. Otherwise field 2 of
        ' the returned string is the trouble id.
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim trouble As base_avec_effet_et_seuils_et_allegeance = Récupère_élément_par_param(W40KCG.liste_troubles_blackcrusade, Split(Choix.effet_choisi, ";")(2), "id")
            perso_bc.id_troubles.Add(trouble.id)
            ' The trouble's effect is resolved and applied, but no undo entry is recorded.
            Ajout_effet(Analyse_effet(trouble.effet, perso_bc), perso_bc)
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajout_équipement_Click(sender As Object, e As EventArgs) Handles bouton_ajout_équipement.Click, bouton_ajout_équipement_libre.Click
        Choix.liste_choix.Clear()
        ' Catalogue choices have the form "texte;name", so field 1 is the name. A free entry
        ' returns the typed text itself.
        If sender Is bouton_ajout_équipement Then
            For Each équipement In W40KCG.liste_équipements_blackcrusade
                Choix.liste_choix.Add("texte;" & équipement.nom)
            Next
            Choix.effet_choisi = "annuler"
        Else
            ' équipement libre : le joueur écrit son nom
            Choix.effet_choisi = "textbox"
        End If
        Choix.texte_choix = "Ajouter un équipement"
        Choix.ShowDialog()
        ' A cancelled dialog and an empty free entry both leave the list unchanged.
        If Not Choix.effet_choisi.Equals("annuler") And Not Choix.effet_choisi.Equals("") Then
            If sender Is bouton_ajout_équipement Then
                perso_bc.équipements.Add(Split(Choix.effet_choisi, ";")(1))
            Else
                perso_bc.équipements.Add(Choix.effet_choisi)
            End If
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_suppr_équipement_Click(sender As Object, e As EventArgs) Handles bouton_suppr_équipement.Click
        ' la liste affichée est triée : l'équipement est retrouvé par son nom affiché
        If ListBox_équipements.SelectedItem IsNot Nothing Then
            For Each équipement In perso_bc.équipements
                ' Only the first item whose formatted name matches the displayed text is removed.
                ' Exit For ends the loop right after Remove, since enumerating a standard .NET
                ' list after changing it fails.
                If majuscule(équipement, False).Equals(ListBox_équipements.SelectedItem) Then
                    perso_bc.équipements.Remove(équipement)
                    Exit For
                End If
            Next
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajouter_cyber_Click(sender As Object, e As EventArgs) Handles bouton_ajouter_cyber.Click
        Choix.liste_choix.Clear()
        For Each cyber In W40KCG.liste_cybernétiques_v3
            Choix.liste_choix.Add("texte;" & cyber.nom)
        Next
        Choix.texte_choix = "Choisir un élément cybernétique à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' The chosen name is kept here because the choice list and effet_choisi are reused for
            ' the quality prompt.
            Dim nom_cyber As String = Split(Choix.effet_choisi, ";")(1)
            Choix.liste_choix.Clear()
            Choix.liste_choix.Add("texte;médiocre")
            Choix.liste_choix.Add("texte;moyenne")
            Choix.liste_choix.Add("texte;bonne")
            Choix.liste_choix.Add("texte;exceptionnelle")
            Choix.texte_choix = "Choisir la qualité de l'élément"
            Choix.effet_choisi = "annuler"
            Choix.ShowDialog()
            If Not Choix.effet_choisi.Equals("annuler") Then
                ' Cancelling the quality prompt drops the whole addition, even though a cybernetic
                ' was already picked.
                Ajout_cyber(perso_bc, nom_cyber, Split(Choix.effet_choisi, ";")(1))
            End If
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_supprimer_cyber_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_cyber.Click
        ' la liste montre d'abord les implants, puis les cybernétiques
        Dim index As Integer = ListBox_cyber.SelectedIndex
        ' For example, with 2 implants, index 1 removes the second implant and index 3 removes
        ' cybernétiques(1). With no selection the index is -1, which matches neither branch.
        If index >= 0 And index < perso_bc.implants.Count Then
            ' Implants are removed without calling Ote_effet. Only cybernetics have their effect
            ' reversed first.
            perso_bc.implants.RemoveAt(index)
        ElseIf index >= perso_bc.implants.Count Then
            Dim cyber As cyber_personnage_blackcrusade = perso_bc.cybernétiques(index - perso_bc.implants.Count)
            Ote_effet(cyber.effet, perso_bc)
            perso_bc.cybernétiques.Remove(cyber)
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region

#Region "Laquais"

    Private Function Laquais_choisi() As laquais_blackcrusade
        ' Every henchman handler below depends on this returning Nothing when nothing is selected,
        ' so they exit instead of failing.
        If ComboBox_laquais.SelectedItem Is Nothing Then Return Nothing
        Return Récupère_élément_par_param(perso_bc.laquais, StrConv(ComboBox_laquais.SelectedItem.id.ToString, VbStrConv.Lowercase), "id")
    End Function

    Private Sub Label_carac_restant_laquais_TextChanged(sender As Object, e As EventArgs) Handles Label_carac_restant_laquais.TextChanged
        ' des points de caractéristique dépensés en trop ressortent en rouge
        If IsNumeric(Label_carac_restant_laquais.Text) AndAlso CInt(Label_carac_restant_laquais.Text) < 0 Then
            Label_carac_restant_laquais.ForeColor = Color.Red
        Else
            Label_carac_restant_laquais.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox_carac_laquais_TextChanged(sender As Object, e As EventArgs) Handles TextBox_cc_laquais.TextChanged, TextBox_ct_laquais.TextChanged, TextBox_f_laquais.TextChanged, TextBox_e_laquais.TextChanged, TextBox_ag_laquais.TextChanged, TextBox_int_laquais.TextChanged, TextBox_per_laquais.TextChanged, TextBox_fm_laquais.TextChanged, TextBox_soc_laquais.TextChanged
        ' la valeur tapée devient le total du laquais (TextBox_cc_laquais -> total_cc) ; celle que
        ' Reaffiche_laquais vient d'afficher est déjà ce total
        Dim laquais As laquais_blackcrusade = Laquais_choisi()
        If laquais Is Nothing OrElse Not IsNumeric(sender.Text) Then Exit Sub
        ' The control name decides the property. "TextBox_cc_laquais" splits on "_" into
        ' "TextBox", "cc" and "laquais", which gives "total_cc".
        Dim carac As String = "total_" & Split(sender.Name, "_")(1)
        ' This equality check breaks the cycle with Reaffiche_laquais, which writes every box
        ' again and so raises this handler once more.
        If CallByName(laquais, carac, CallType.Get) = CInt(sender.Text) Then Exit Sub
        CallByName(laquais, carac, CallType.Let, CInt(sender.Text))
        ' Redrawing recomputes the remaining points, so a new value is reflected at once in the
        ' red or black remainder label.
        Reaffiche_laquais(laquais)
    End Sub

    Private Sub Bouton_modifier_nom_laquais_Click(sender As Object, e As EventArgs) Handles bouton_modifier_nom_laquais.Click
        Dim laquais As laquais_blackcrusade = Laquais_choisi()
        If laquais Is Nothing Then Exit Sub
        ' The current name follows "textbox||" in the preset value. An empty result keeps the old
        ' name.
        Choix.effet_choisi = "textbox||" & laquais.nom
        Choix.texte_choix = "Nom du laquais"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("") Then laquais.nom = Choix.effet_choisi
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_réinitialiser_laquais_Click(sender As Object, e As EventArgs) Handles bouton_réinitialiser_laquais.Click
        Dim laquais As laquais_blackcrusade = Laquais_choisi()
        If laquais Is Nothing Then Exit Sub
        ' le laquais garde son id, son nom et sa puissance, le reste revient aux valeurs de départ
        perso_bc.laquais(perso_bc.laquais.IndexOf(laquais)) = New laquais_blackcrusade With {.id = laquais.id, .nom = laquais.nom, .puissance = laquais.puissance}
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_supprimer_laquais_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_laquais.Click
        Dim laquais As laquais_blackcrusade = Laquais_choisi()
        ' The refresh rebuilds the display without the removed henchman.
        If laquais IsNot Nothing Then perso_bc.laquais.Remove(laquais)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Ajoute au laquais choisi une compétence (un rang de plus si elle y est déjà), un talent ou un
    ''' trait (pour les traits, seuls ceux qui ont un prix pour la puissance du laquais).
    ''' </summary>
    Private Sub Bouton_ajout_laquais_Click(sender As Object, e As EventArgs) Handles bouton_ajout_comp_laquais.Click, bouton_ajout_talent_laquais.Click, bouton_ajout_trait_laquais.Click
        Dim laquais As laquais_blackcrusade = Laquais_choisi()
        If laquais Is Nothing Then Exit Sub
        ' Skills are the default, and the sender replaces the catalogue and target list only for
        ' the talent and trait buttons.
        Dim source As Object = W40KCG.liste_compétences_blackcrusade
        Dim liste_laquais As Object = laquais.competences
        If sender Is bouton_ajout_talent_laquais Then
            source = W40KCG.liste_talents_blackcrusade
            liste_laquais = laquais.talents
        ElseIf sender Is bouton_ajout_trait_laquais Then
            source = W40KCG.liste_traits_blackcrusade
            liste_laquais = laquais.traits
        End If
        ' A rank other than "normal" or "grand" falls back to the "inférieur" prices here, whereas
        ' Reaffiche_laquais uses no price list for such a rank.
        Dim liste_prix As Dictionary(Of String, Integer) = liste_traits_laquais_inferieur
        If laquais.puissance.Equals("normal") Then liste_prix = liste_traits_laquais_normal
        If laquais.puissance.Equals("grand") Then liste_prix = liste_traits_laquais_grand

        Choix.liste_choix.Clear()
        For Each élément In source
            ' Only traits are filtered by the price list. Every catalogue skill and talent is
            ' offered.
            If Not (sender Is bouton_ajout_trait_laquais) OrElse liste_prix.ContainsKey(élément.id) Then Choix.liste_choix.Add("texte;" & élément.nom & ";" & élément.id)
        Next
        Choix.texte_choix = "Choisir l'élément à ajouter au laquais"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' Field 2 of the returned "texte;name;id" string is the id.
            Dim id As String = Split(Choix.effet_choisi, ";")(2)
            Dim existant = Récupère_élément_par_param(liste_laquais, id, "id")
            If existant Is Nothing Then
                ' The new entry is created from the list's generic element type, so liste_laquais
                ' must be a generic collection with one type argument.
                existant = Activator.CreateInstance(liste_laquais.GetType.GetGenericArguments(0))
                Dim modèle = Récupère_élément_par_param(source, id, "id")
                existant.id = modèle.id
                existant.nom = modèle.nom
                liste_laquais.Add(existant)
            End If
            ' New and existing entries alike go up one rank here, so choosing an existing skill
            ' raises its rank instead of duplicating it.
            existant.rang += 1
        End If
        ' Only the henchman panel is redrawn. The global refresh is not called.
        Reaffiche_laquais(laquais)
    End Sub

    Private Sub Bouton_supprimer_laquais_élément_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_comp_laquais.Click, bouton_supprimer_talent_laquais.Click, bouton_supprimer_trait_laquais.Click
        Dim laquais As laquais_blackcrusade = Laquais_choisi()
        If laquais Is Nothing Then Exit Sub
        Dim liste_laquais As Object = laquais.competences
        If sender Is bouton_supprimer_talent_laquais Then liste_laquais = laquais.talents
        If sender Is bouton_supprimer_trait_laquais Then liste_laquais = laquais.traits
        Choix.liste_choix.Clear()
        ' Every element of the chosen list is offered, with its id as field 2, in the same format
        ' used by the add handler.
        For Each élément In liste_laquais
            Choix.liste_choix.Add("texte;" & élément.nom & ";" & élément.id)
        Next
        Choix.texte_choix = "Choisir l'élément à retirer au laquais"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' un rang de moins, l'élément disparaît à zéro
            Dim élément = Récupère_élément_par_param(liste_laquais, Split(Choix.effet_choisi, ";")(2), "id")
            élément.rang -= 1
            ' At rank zero or below the element is taken out of the list, so it no longer counts
            ' toward the allowances.
            If élément.rang <= 0 Then liste_laquais.Remove(élément)
        End If
        Reaffiche_laquais(laquais)
    End Sub

#End Region

End Class
