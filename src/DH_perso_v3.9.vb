Option Compare Text

Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class DH_perso_v3
    Inherits System.Windows.Forms.Form

#Region "Dev Note"

#End Region

#Region "Déclaration des variables et objets"

#End Region

#Region "Formulaire"
#Region "Chargement & Affichage"
#End Region

#End Region

#Region "Interactions avec d'autres formulaires"

#End Region

#Region "Eléments / Sub / Function / AutoClose..."
#Region "Génération de l'historique"

    ''' <summary>
    ''' Shows a tooltip for the selected historique on hover; with no selection, or when the lookup
    ''' returns Nothing, no tooltip is shown.
    ''' </summary>
    Private Sub ComboBox_historique_MouseHover(sender As System.Object, e As System.EventArgs) Handles ComboBox_historique.MouseHover

        If ComboBox_historique.SelectedItem IsNot Nothing Then

            ' The combo text is lowercased before the lookup, so the key passed on "nom" is always
            ' in lowercase form.
            Dim h = Récupère_élément_par_param(W40KCG.liste_historiques_darkheresy, StrConv(ComboBox_historique.SelectedItem, VbStrConv.Lowercase), "nom")

            If h IsNot Nothing Then

                ' Placeholders: {0} is the name, {1} is a line break, {2} is the description and
                ' {3} is the readable effect, giving "Name : ⏎ Description ⏎ Effets : ⏎ effect".
                Affiche_tooltip(ToolTip1, String.Format("{0} : {1}{2}{1}Effets :{1}{3}", _
                    majuscule(h.nom, False), vbNewLine, majuscule(h.description, True), Rendre_texte_lisible(h.effet)), Nothing, ComboBox_historique)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the selected historique. The effect is parsed against perso_dh first, then applied.
    ''' The same parsed string is handed to Actions_annulables, so the undo entry holds exactly what
    ''' was applied. The redisplay runs last, after the name is stored.
    ''' </summary>
    Private Sub Bouton_valide_historique_Click(sender As System.Object, e As System.EventArgs) Handles bouton_valide_historique.Click

        Dim historique = Récupère_élément_par_param(W40KCG.liste_historiques_darkheresy, StrConv(ComboBox_historique.SelectedItem, VbStrConv.Lowercase), "nom")

        If historique IsNot Nothing Then

            ' effet_ajouté is a form-level field shared with the other click handlers; each one
            ' overwrites it before reading it.
            effet_ajouté = Analyse_effet(historique.effet, perso_dh)
            Ajout_effet(effet_ajouté, perso_dh)
            Actions_annulables("choix d'un historique", effet_ajouté, perso_dh.liste_des_actions_annulables)
            perso_dh.historique = historique.nom

            Traitement_de_réaffichage_et_de_recalcul()

        Else
            MsgBox("Impossible de récupérer l'historique selectionné !")
        End If


    End Sub

    ''' <summary>
    ''' Shows the cell's condition and enables validation only when the cost fits. The button is
    ''' disabled first, so a failed lookup or an unaffordable cost leaves it off.
    ''' </summary>
    Private Sub ComboBox_cellule_inquisitoriale_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_cellule_inquisitoriale.SelectedIndexChanged

        Dim cellule_inquisitoriale = Récupère_élément_par_param(W40KCG.liste_cellules_inquisitoriales_darkheresy, StrConv(ComboBox_cellule_inquisitoriale.SelectedItem, VbStrConv.Lowercase), "nom")

        bouton_valide_cellule_inquisitoriale.Enabled = False

        If cellule_inquisitoriale IsNot Nothing Then

            Label_conditions_cellule_inq.Text = majuscule(cellule_inquisitoriale.condition, False)

            Dim cout As Integer = 0

            ' cout is either a literal number or an expression. Analyse_effet resolves the
            ' expression into a "cout;N" string, whose prefix is removed so the rest converts to
            ' Integer. Example: "cout;250" becomes "250", then 250.
            If IsNumeric(cellule_inquisitoriale.cout) Then
                cout = cellule_inquisitoriale.cout
            Else
                cout = Replace(Analyse_effet(cellule_inquisitoriale.cout, perso_dh), "cout;", "")
            End If

            ' The difference xp_total - xp_actuel is treated as the XP still available. Example:
            ' 1000 - 800 - 200 = 0 enables the button, while a cost of 250 gives -50 and leaves it
            ' disabled.
            If perso_dh.xp_total - perso_dh.xp_actuel - cout >= 0 Then
                bouton_valide_cellule_inquisitoriale.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Recomputes the cost exactly as the selection handler does, so both places must stay in step.
    ''' The cost is then carried as an extra effect rather than deducted directly.
    ''' </summary>
    Private Sub Bouton_valide_cellule_inquisitoriale_Click(sender As System.Object, e As System.EventArgs) Handles bouton_valide_cellule_inquisitoriale.Click

        Dim cellule_inquisitoriale = Récupère_élément_par_param(W40KCG.liste_cellules_inquisitoriales_darkheresy, StrConv(ComboBox_cellule_inquisitoriale.SelectedItem, VbStrConv.Lowercase), "nom")

        If cellule_inquisitoriale IsNot Nothing Then


            Dim cout As Integer = 0

            If IsNumeric(cellule_inquisitoriale.cout) Then
                cout = cellule_inquisitoriale.cout
            Else
                cout = Replace(Analyse_effet(cellule_inquisitoriale.cout, perso_dh), "cout;", "")
            End If

            ' Appending "/cout;N" sends the cost through Analyse_effet and Ajout_effet with the
            ' cell's other effects and into the undo record. Example: effet "a;b" with cout 300
            ' gives "a;b/cout;300".
            effet_ajouté = Analyse_effet(cellule_inquisitoriale.effet & "/cout;" & cout, perso_dh)
            Ajout_effet(effet_ajouté, perso_dh)
            ' Also registers the cell as an amélioration of promotion 1 under the category
            ' "cellule inquisitoriale", named after the cell.
            Ajout_améliorations_promotion(perso_dh, 1, "cellule inquisitoriale", cellule_inquisitoriale.nom)
            Actions_annulables("choix d'une cellule inquisitoriale", effet_ajouté, perso_dh.liste_des_actions_annulables)
            perso_dh.cellule_inquisitoriale = cellule_inquisitoriale.nom

            Traitement_de_réaffichage_et_de_recalcul()

        Else
            MsgBox("Impossible de récupérer l'historique selectionné !")
        End If

    End Sub

    ''' <summary>
    ''' Offers the entries of liste_promo_alter_prenables in the Choix dialog. Each entry is
    ''' "texte;key;value", taking the key and value at the same index.
    ''' </summary>
    Private Sub Bouton_choix_promotion_alternative_Click(sender As System.Object, e As System.EventArgs) Handles bouton_choix_promotion_alternative.Click

        Choix.liste_choix.Clear()

        For i As Integer = 0 To liste_promo_alter_prenables.Count - 1
            Choix.liste_choix.Add("texte;" & liste_promo_alter_prenables.Keys(i) & ";" & liste_promo_alter_prenables.Values(i))
        Next

        Choix.texte_choix = "choisir la promotion alternative"
        ' "annuler" is preset as the sentinel, so unless the dialog replaces effet_choisi nothing
        ' below is applied.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()

        If Not Choix.effet_choisi.Equals("annuler") Then

            ' The chosen string is lowercased and split. params(2) is the dictionary value, used
            ' as the promotion id, and params(1) is the key, used only in the error message.
            ' Example: "texte;Name;12" gives id "12".
            Dim params As String() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

            Dim promo As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, params(2), "id")

            If promo IsNot Nothing Then
                ' Modif_cout_améliorations runs on the current promotion before the new
                ' promotion's améliorations are added.
                Modif_cout_améliorations(perso_dh, perso_dh.promotion, True)
                Ajout_améliorations_promotion(perso_dh, promo.promotion, "promotion", promo.nom)
                ' The switch effect reads plan_de_carrière at the current perso_dh.promotion,
                ' giving "switch;promo;<current plan entry>;<new id>".
                Dim avancement As String = "switch;promo;" & perso_dh.plan_de_carrière(perso_dh.promotion) & ";" & promo.id
                effet_ajouté = Analyse_effet(promo.effet & "/" & avancement, perso_dh)
                Ajout_effet(effet_ajouté, perso_dh)
                ' The undo data gets an extra "/dépense_xp_dans_promo;true" segment beyond what
                ' was applied, matching the flag set on the next line.
                Actions_annulables("choix d'une promotion alternative", effet_ajouté & "/dépense_xp_dans_promo;true", perso_dh.liste_des_actions_annulables)
                perso_dh.dépense_xp_dans_promo = True
                Traitement_de_réaffichage_et_de_recalcul()
            Else
                MsgBox("impossible de trouver la promotion alternative " & params(1))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Unlike the historique, which uses a hover, the tooltip is shown as soon as the selection
    ''' changes. The button is disabled first and re-enabled only when the lookup succeeds.
    ''' </summary>
    Private Sub ComboBox_xp_vecues_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_xp_vecues.SelectedIndexChanged
        Dim xp_vécue = Récupère_élément_par_param(W40KCG.liste_xp_vécues_darkheresy, StrConv(ComboBox_xp_vecues.SelectedItem, VbStrConv.Lowercase), "nom")

        bouton_valide_xp_vécues.Enabled = False

        If xp_vécue IsNot Nothing Then

            Affiche_tooltip(ToolTip1, String.Format("{0} : {1}{2}{1}Effets :{1}{3}", _
                majuscule(xp_vécue.nom, False), vbNewLine, majuscule(xp_vécue.description, True), Rendre_texte_lisible(xp_vécue.effet)), Nothing, ComboBox_xp_vecues)

            bouton_valide_xp_vécues.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Registers the expérience vécue as a promotion-1 amélioration, then applies its effect.
    ''' </summary>
    Private Sub Bouton_valide_xp_vécues_Click(sender As System.Object, e As System.EventArgs) Handles bouton_valide_xp_vécues.Click

        Dim xp_vécue = Récupère_élément_par_param(W40KCG.liste_xp_vécues_darkheresy, StrConv(ComboBox_xp_vecues.SelectedItem, VbStrConv.Lowercase), "nom")

        If xp_vécue IsNot Nothing Then

            Ajout_améliorations_promotion(perso_dh, 1, "expérience vécue", xp_vécue.nom)
            effet_ajouté = Analyse_effet(xp_vécue.effet, perso_dh)
            Ajout_effet(effet_ajouté, perso_dh)

            ' Verif_passage_niveau runs after the effect is applied and before the undo entry is
            ' recorded and the name is stored.
            Verif_passage_niveau()

            Actions_annulables("choix d'une expérience vécue : " & xp_vécue.nom, effet_ajouté, perso_dh.liste_des_actions_annulables)
            ' The name is added to liste_xp_vécues only after all effects and the undo record.
            perso_dh.liste_xp_vécues.Add(xp_vécue.nom)

            Traitement_de_réaffichage_et_de_recalcul()

        Else
            MsgBox("Impossible de récupérer l'expérience vécue selectionnée !")
        End If

    End Sub

#End Region

#Region "Onglet Bonus"

#Region "Bonus de création"

#Region "Choix des compétences"

    Private Sub ComboBox_competences_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_competences_bonus.SelectedIndexChanged

        If ComboBox_competences_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_competences_bonus.Enabled = True
        Else
            Bouton_valider_competences_bonus.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the allowed changes for the skill. A switch to type "base" is offered when it is not
    ''' already base, plus one entry per rank above the current one, up to 3. Example: rang 1 with a
    ''' non-base type offers "comp;name;base", "comp;name;2" and "comp;name;3".
    ''' </summary>
    Private Sub Bouton_valider_competences_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_competences_bonus.Click

        Dim competence As competences_personnage = Récupère_élément_par_param(perso_dh.competences, StrConv(ComboBox_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")

        If competence IsNot Nothing Then

            ' The old rank and type are captured before Ajout_effet so the undo string can restore
            ' them. The label reads competence.rang and competence.type afterwards, showing
            ' whatever the object holds then.
            Dim rang_actuel As Integer = competence.rang
            Dim type_actuel As String = competence.type

            Choix.liste_choix.Clear()

            If Not competence.type.Equals("base") Then
                Choix.liste_choix.Add("comp;" & competence.nom & ";base")
            End If
            If competence.rang < 1 Then
                Choix.liste_choix.Add("comp;" & competence.nom & ";1")
            End If
            If competence.rang < 2 Then
                Choix.liste_choix.Add("comp;" & competence.nom & ";2")
            End If
            If competence.rang < 3 Then
                Choix.liste_choix.Add("comp;" & competence.nom & ";3")
            End If


            Choix.texte_choix = "Choisir le nouveau rang de compétence"
            Choix.effet_choisi = "annuler"

            Choix.ShowDialog()

            If Not Choix.effet_choisi.Equals("annuler") Then

                ' Lowercased only for the test below; Ajout_effet receives the dialog string
                ' unchanged.
                Dim params As String() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

                'On ajoute le nouveau rang / type
                Ajout_effet(Choix.effet_choisi, perso_dh)

                'On ajoute l'action annulable
                If IsNumeric(params(2)) Then
                    ' A numeric third field means a rank change, and "base" means a type change.
                    ' Either way the undo data is "comp;name;<old value>".
                    Actions_annulables("Bonus : ajout de rangs à la compétence " & competence.nom & " (" & rang_actuel & " => " & competence.rang & ")", _
                                       "comp;" & competence.nom & ";" & rang_actuel, _
                                       perso_dh.liste_des_actions_annulables)
                Else
                    Actions_annulables("Bonus : modification du type de la compétence " & competence.nom & _
                                           " (" & type_actuel & " => " & competence.type & ")", _
                                           "comp;" & competence.nom & ";" & type_actuel, perso_dh.liste_des_actions_annulables)
                End If


                Traitement_de_réaffichage_et_de_recalcul()

            End If

        Else

            MsgBox("Impossible de trouver la compétence " & ComboBox_competences_bonus.SelectedItem)

        End If

    End Sub

    ''' <summary>
    ''' Loads the skill's current bonus_malus into the text box so the user edits the existing value
    ''' rather than a blank one.
    ''' </summary>
    Private Sub ComboBox_bonus_competences_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_bonus_competences_bonus.SelectedIndexChanged

        If ComboBox_bonus_competences_bonus.SelectedItem IsNot Nothing Then

            Bouton_valider_bonus_competences_bonus.Enabled = True

            Dim competence As competences_personnage = Récupère_élément_par_param(perso_dh.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")

            If competence IsNot Nothing Then

                TextBox_bonus_competences.Text = competence.bonus_malus

                'on réactive la saisie du bonus et le bouton de validation
                Bouton_valider_bonus_competences_bonus.Enabled = True
                TextBox_bonus_competences.Enabled = True

            Else

                MsgBox("Impossible de trouver la compétence " & ComboBox_bonus_competences_bonus.SelectedItem)

            End If

        Else

            Bouton_valider_bonus_competences_bonus.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Writes the typed bonus directly onto the skill, without Ajout_effet. The undo string carries
    ''' the signed difference old minus new.
    ''' </summary>
    Private Sub Bouton_valider_bonus_competences_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_bonus_competences_bonus.Click

        Dim competence As competences_personnage = Récupère_élément_par_param(perso_dh.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")

        If IsNumeric(TextBox_bonus_competences.Text) Then

            Dim bonus_precedent As Integer = competence.bonus_malus
            ' The Integer difference is stored in a String so that a sign can be prefixed.
            Dim bonus_a_retirer As String = competence.bonus_malus - CInt(TextBox_bonus_competences.Text)

            ' Zero and positive differences get an explicit "+". Example: old 10 and new 5 give
            ' "+5"; old 5 and new 10 give "-5"; equal values give "+0".
            If Not CInt(bonus_a_retirer) < 0 Then
                bonus_a_retirer = "+" & bonus_a_retirer
            End If

            competence.bonus_malus = CInt(TextBox_bonus_competences.Text)

            Actions_annulables("Bonus : ajout de score à la compétence " & competence.nom & " (" & bonus_precedent & " => " & competence.bonus_malus & ")", _
                                   "comp;" & competence.nom & ";" & bonus_a_retirer, _
                                   perso_dh.liste_des_actions_annulables)

            Traitement_de_réaffichage_et_de_recalcul()


        Else

            ' A non-numeric entry shows a tooltip and puts the current value back in the text box,
            ' leaving the skill unchanged.
            Affiche_tooltip(ToolTip1, "Cette valeur n'est pas un nombre", Nothing, Bouton_valider_bonus_competences_bonus)

            TextBox_bonus_competences.Text = competence.bonus_malus

        End If

    End Sub

#End Region

#Region "Choix des talents"

    Private Sub ComboBox_talent_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_talent_bonus.SelectedIndexChanged

        If ComboBox_talent_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_talent_bonus.Enabled = True
        Else
            Bouton_valider_talent_bonus.Enabled = False
        End If

    End Sub

    Private Sub Bouton_valider_talent_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_talent_bonus.Click

        ' A talent whose effect is "-" has no effect to apply. effet_ajouté is cleared first, so
        ' the undo string then ends with an empty tail, for example "talent;name/".
        Dim talent As Talents_personnage = Récupère_élément_par_param(perso_dh.talents, StrConv(ComboBox_talent_bonus.SelectedItem, VbStrConv.Lowercase), "nom")

        effet_ajouté = ""
        If Not talent.effet.Equals("-") Then

            effet_ajouté = Analyse_effet(talent.effet, perso_dh)
            'On ajoute les effets
            Ajout_effet(effet_ajouté, perso_dh)

        End If

        ' The rank is raised directly on the object, independently of any effect.
        talent.rang += 1

        Actions_annulables("Bonus : ajout du talent " & talent.nom, _
                                   "talent;" & talent.nom & "/" & effet_ajouté, _
                                   perso_dh.liste_des_actions_annulables)

        Traitement_de_réaffichage_et_de_recalcul()

    End Sub

#End Region

#Region "Choix des traits"

    Private Sub ComboBox_trait_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_trait_bonus.SelectedIndexChanged

        If ComboBox_trait_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_trait_bonus.Enabled = True
        Else
            Bouton_valider_trait_bonus.Enabled = False
        End If
    End Sub

    Private Sub Bouton_valider_trait_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_trait_bonus.Click

        ' Mirrors the talent handler: no effect when it is "-", the rank is incremented, and the
        ' undo data is "trait;name/<effect>".
        Dim trait As traits_personnage = Récupère_élément_par_param(perso_dh.traits, StrConv(ComboBox_trait_bonus.SelectedItem, VbStrConv.Lowercase), "nom")

        effet_ajouté = ""
        If Not trait.effet.Equals("-") Then

            effet_ajouté = Analyse_effet(trait.effet, perso_dh)
            'On ajoute les effets
            Ajout_effet(effet_ajouté, perso_dh)

        End If

        trait.rang += 1

        Actions_annulables("Bonus : ajout du trait " & trait.nom, _
                                   "trait;" & trait.nom & "/" & effet_ajouté, _
                                   perso_dh.liste_des_actions_annulables)

        Traitement_de_réaffichage_et_de_recalcul()

    End Sub

#End Region

#Region "Choix des mutations"

    Private Sub ComboBox_mutation_mineure_bonus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_mutation_mineure_bonus.SelectedIndexChanged

        If ComboBox_mutation_mineure_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_mutation_mineure_bonus.Enabled = True
        Else
            Bouton_valider_mutation_mineure_bonus.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' One handler serves three buttons. The late-bound sender.name selects the matching combo,
    ''' compared case-insensitively under Option Compare Text. All three kinds are then looked up in
    ''' the same liste_mutations_darkheresy.
    ''' </summary>
    Private Sub Bouton_valider_mutations_bonus_Click(sender As System.Object, e As System.EventArgs) Handles _
        Bouton_valider_malignités_bonus.Click, Bouton_valider_mutation_mineure_bonus.Click, _
        Bouton_valider_mutation_majeure_bonus.Click

        'On détermine quelle combo utiliser
        Dim combo_mutation As ComboBox = Nothing

        Select Case sender.name
            Case "Bouton_valider_malignités_bonus"
                combo_mutation = ComboBox_malignités_bonus
            Case "Bouton_valider_mutation_mineure_bonus"
                combo_mutation = ComboBox_mutation_mineure_bonus
            Case "Bouton_valider_mutation_majeure_bonus"
                combo_mutation = ComboBox_mutation_majeure_bonus
        End Select


        Dim mutation As mutations_darkheresy = Récupère_élément_par_param(W40KCG.liste_mutations_darkheresy, StrConv(combo_mutation.SelectedItem, VbStrConv.Lowercase), "nom")

        ' Cleared so a mutation whose effect is "-" stores and records an empty effect. The parsed
        ' effect is kept alongside the name in perso_dh.mutations.
        effet_ajouté = ""
        If Not mutation.effet.Equals("-") Then
            effet_ajouté = Analyse_effet(mutation.effet, perso_dh)
            'On ajoute les effets
            Ajout_effet(effet_ajouté, perso_dh)

        End If

        'on ajoute la mutation au personnage
        perso_dh.mutations.Add(mutation.nom, effet_ajouté)

        Actions_annulables("Bonus : ajout de la mutation " & mutation.nom, _
                                   "mutation;" & mutation.nom & "/" & effet_ajouté, _
                                   perso_dh.liste_des_actions_annulables)

        Traitement_de_réaffichage_et_de_recalcul()

    End Sub

    Private Sub ComboBox_mutation_majeure_bonus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_mutation_majeure_bonus.SelectedIndexChanged

        If ComboBox_mutation_majeure_bonus.SelectedItem IsNot Nothing Then
            Bouton_valider_mutation_majeure_bonus.Enabled = True
        Else
            Bouton_valider_mutation_majeure_bonus.Enabled = False
        End If

    End Sub

#End Region

#End Region

#End Region

#End Region

    'chaque liste déroulante de choix active son bouton de validation dès qu'un élément est choisi
    Private Sub ComboBox_choix_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_historique.SelectedIndexChanged, ComboBox_malignités_bonus.SelectedIndexChanged, ComboBox_maîtrises_comp_bonus.SelectedIndexChanged, ComboBox_talents_foi_bonus.SelectedIndexChanged, ComboBox_talents_virtuose_bonus.SelectedIndexChanged, ComboBox_troubles_mentaux_bonus.SelectedIndexChanged
        ' Maps each combo to its button. The map is rebuilt on every call, and controls are
        ' matched by reference. Since the Handles clause wires exactly these six combos, sender is
        ' always found.
        Dim boutons As New Dictionary(Of Object, Button) From {{ComboBox_historique, bouton_valide_historique}, {ComboBox_malignités_bonus, Bouton_valider_malignités_bonus}, {ComboBox_maîtrises_comp_bonus, Bouton_valider_maîtrises_comps_bonus}, {ComboBox_talents_foi_bonus, Bouton_valider_talents_foi_bonus}, {ComboBox_talents_virtuose_bonus, Bouton_valider_talents_virtuose_bonus}, {ComboBox_troubles_mentaux_bonus, Bouton_valider_troubles_mentaux_bonus}}
        ' The late-bound SelectedItem enables the button when an item is chosen and disables it
        ' when the selection is cleared.
        boutons(sender).Enabled = sender.SelectedItem IsNot Nothing
    End Sub

    ''' <summary>
    ''' The maîtrise's id is added directly to maîtrises_compétences, without Ajout_effet. The undo
    ''' data is "compétence de maître;&lt;id&gt;".
    ''' </summary>
    Private Sub Bouton_valider_maîtrises_comps_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_maîtrises_comps_bonus.Click
        Dim maîtrise = Récupère_élément_par_param(W40KCG.liste_maitrises_compétences_darkheresy, StrConv(ComboBox_maîtrises_comp_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        perso_dh.maîtrises_compétences.Add(maîtrise.id)
        Actions_annulables("Bonus : ajout de la maîtrise de compétence " & maîtrise.nom, "compétence de maître;" & maîtrise.id, perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_valider_talents_virtuose_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_talents_virtuose_bonus.Click
        Dim virtuose = Récupère_élément_par_param(W40KCG.liste_talents_virtuose_darkheresy, StrConv(ComboBox_talents_virtuose_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        ' The talent de virtuose is applied as the single effect "id talent virtuose;<id>".
        effet_ajouté = Analyse_effet("id talent virtuose;" & virtuose.id, perso_dh)
        Ajout_effet(effet_ajouté, perso_dh)
        Actions_annulables("Bonus : ajout du talent de virtuose " & virtuose.nom, effet_ajouté, perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_valider_talents_foi_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_talents_foi_bonus.Click
        Dim talent_foi = Récupère_élément_par_param(W40KCG.liste_talents_de_foi_darkheresy, StrConv(ComboBox_talents_foi_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        ' The talent de foi's id entry is prefixed to its own effect. Example: id 7 with effect
        ' "x;y" gives "talent de foi;7/x;y".
        effet_ajouté = Analyse_effet("talent de foi;" & talent_foi.id & "/" & talent_foi.effet, perso_dh)
        Ajout_effet(effet_ajouté, perso_dh)
        Actions_annulables("Bonus : ajout du talent de foi " & talent_foi.nom, effet_ajouté, perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'un trouble nouveau est mineur ; un trouble déjà pris passe au degré suivant (mineur, grave puis aigu)
    Private Sub Bouton_valider_troubles_mentaux_bonus_Click(sender As System.Object, e As System.EventArgs) Handles Bouton_valider_troubles_mentaux_bonus.Click
        Dim degrés() As String = {"mineur", "grave", "aigu"}
        Dim nom_trouble As String = StrConv(ComboBox_troubles_mentaux_bonus.SelectedItem, VbStrConv.Lowercase)
        Dim degré As String = "mineur"
        ' Troubles are keyed by their lowercased name. A stored degree missing from the array
        ' gives IndexOf -1, so -1 + 1 = 0 gives "mineur". "mineur" at index 0 becomes "grave".
        If perso_dh.troubles.ContainsKey(nom_trouble) Then degré = degrés(Array.IndexOf(degrés, perso_dh.troubles(nom_trouble)) + 1)
        Ajout_effet("trouble;" & nom_trouble & ";" & degré, perso_dh)
        Actions_annulables("Bonus : ajout du trouble " & nom_trouble & " (" & degré & ")", "trouble;" & nom_trouble & ";" & degré, perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'points de folie ou de corruption : le bouton porte "folie" ou "corruption" dans son Tag
    Private Sub Bouton_ajout_folie_ou_corruption_Click(sender As System.Object, e As System.EventArgs) Handles bouton_ajout_folie.Click, bouton_ajout_corruption.Click
        ' The late-bound Tag supplies both the characteristic and the prompt. Example: Tag "folie"
        ' with 3 chosen gives "car;folie;+3".
        Dim effet As String = "car;" & sender.Tag & ";+" & Choisir_un_nombre(0, False, False, "points de " & sender.Tag & " à ajouter")
        Ajout_effet(effet, perso_dh)
        Actions_annulables("Ajout de points de " & sender.Tag, effet, perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_diminuer_folie_ou_corruption_Click(sender As System.Object, e As System.EventArgs) Handles bouton_diminuer_folie.Click, bouton_diminuer_corruption.Click
        ' The characteristic is chosen by comparing sender by reference rather than by Tag.
        Dim carac As String = If(sender Is bouton_diminuer_folie, "folie", "corruption")
        ' The current folie or corruption points are passed as the first argument here instead of
        ' 0. Example: 2 chosen for corruption gives "car;corruption;-2".
        Dim effet As String = "car;" & carac & ";-" & Choisir_un_nombre(If(sender Is bouton_diminuer_folie, perso_dh.points_folie, perso_dh.points_corruption), False, False, "points de " & carac & " à supprimer")
        Ajout_effet(effet, perso_dh)
        Actions_annulables("Suppression de points de " & carac, effet, perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'ajout au plan de carrière, en tant qu'amélioration d'élite, d'une compétence, d'un talent ou d'un trait au coût choisi par le joueur
    Private Sub Bouton_ajout_plan_carrière_Click(sender As System.Object, e As System.EventArgs) Handles bouton_ajout_plan_carrière.Click
        Choix.liste_choix.Clear()
        ' The & operator binds looser than +, so rang + 1 is computed first. Example: rang 1 gives
        ' "comp;name;2". Skills already at rank 3 are not offered.
        For Each compétence In perso_dh.competences
            If compétence.rang < 3 Then Choix.liste_choix.Add("comp;" & compétence.nom & ";" & compétence.rang + 1)
        Next
        For Each talent In perso_dh.talents
            ' Talents and traits are offered when not yet taken (rang 0) or when marked multiple.
            If talent.rang.Equals(0) Or talent.multiple Then Choix.liste_choix.Add("talent;" & talent.nom)
        Next
        For Each trait In perso_dh.traits
            If trait.rang.Equals(0) Or trait.multiple Then Choix.liste_choix.Add("trait;" & trait.nom)
        Next
        Choix.texte_choix = "Choisir l'élément à ajouter au plan de carrière"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then Exit Sub
        ' The choice is not lowercased here, so names keep their displayed form.
        Dim élément() As String = Split(Choix.effet_choisi, ";")
        ' "comp" becomes type "compétence"; talents and traits keep their prefix. The rank comes
        ' from the last field when there are three fields, otherwise 1. Example: "comp;Name;2"
        ' gives rank 2, and "talent;Name" gives 1. The cost is asked during the initializer.
        perso_dh.améliorations.Add(New Améliorations_personnage With {.id = Nouvel_id("plan de carrière ", perso_dh.améliorations), .catégorie = "plan de carrière", .souscatégorie = "plan de carrière", .promotion = perso_dh.promotion, .élite = True,
            .type = If(élément(0).Equals("comp"), "compétence", élément(0)), .nom = élément(1), .nb_max_ou_rang = If(élément.Count > 2, CInt(élément.Last), 1), .cout = Choisir_un_nombre(0, False, False, "coût de l'amélioration")})
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

End Class
