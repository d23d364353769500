' Event handlers for two tabs of the character form. The equipment tab saves or deletes a maker's
' mark, and a saved mark's name, quality and cost are pushed onto the linked weapon or armour. The
' bonus tab raises skills, adds talents, traits and war traumas, or edits a skill's flat bonus on
' the shared perso_dw character. Each bonus handler records an undo entry through
' Actions_annulables, holding the value or effect needed to reverse it. Each change ends with
' Traitement_de_réaffichage_et_de_recalcul. Option Compare Text makes the Select Case matches
' case-insensitive, but the String.Equals calls stay case-sensitive.
Option Compare Text

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form

    'Déclaration des éléments générauxs

#Region "Onglet Equipement"


    ''' <summary>
    ''' Writes the edited label values into the selected mark, found by its id. For any type other
    ''' than "équipement", it then updates the linked item found by index_objet: a weapon when the
    ''' type is "arme", otherwise an armour. The item's old quality is compared with the mark's new
    ''' quality before the item's own quality is overwritten at the end.
    ''' </summary>
    Private Sub Bouton_enregistrer_marque_de_fabrique_Click(sender As Object, e As EventArgs) Handles bouton_enregistrer_marque_de_fabrique.Click
        ' The selected item is read late-bound for its id, which is lowercased before the lookup
        ' on the "id" field.
        Dim index_île As String = ComboBox_marques_de_fabrique.SelectedItem.id.ToString
        Dim marque_de_fabrique As marque_de_fabrique_deathwatch = Récupère_élément_par_param(perso_dw.marques_de_fabrique, StrConv(index_île, VbStrConv.Lowercase), "id")
        marque_de_fabrique.nom = Label_nom_marque.Text
        marque_de_fabrique.qualité = Label_qualité_marque.Text
        marque_de_fabrique.cout_actuel = Label_cout_actuel_marque.Text
        Dim score As Integer = 0
        Dim objet_modifie As Object = Nothing
        If Not marque_de_fabrique.type_objet.Equals("équipement") Then
            If marque_de_fabrique.type_objet.Equals("arme") Then
                objet_modifie = Récupère_élément_par_param(perso_dw.armes, marque_de_fabrique.index_objet, "index")
                ' The weapon's accessories are replaced outright by the lowercased improvements
                ' text, even when the quality is unchanged.
                objet_modifie.accessoires = StrConv(Label_améliorations_marque.Text, VbStrConv.Lowercase)
                If Not objet_modifie.qualité.Equals(marque_de_fabrique.qualité) Then
                    ' Damage bonus is new quality rank minus old, with "exceptionnelle" worth 1,
                    ' "de maître" worth 2 and any other quality 0. Example: old "exceptionnelle"
                    ' (-1) to new "de maître" (+2) gives 1, passed to Texte_dégâts; the reverse
                    ' gives -1.
                    Dim bonus As Integer = 0
                    Select Case objet_modifie.qualité
                        Case "exceptionnelle"
                            bonus -= 1
                        Case "de maître"
                            bonus -= 2
                    End Select
                    Select Case marque_de_fabrique.qualité
                        Case "exceptionnelle"
                            bonus += 1
                        Case "de maître"
                            bonus += 2
                    End Select
                    objet_modifie.dégâts = Texte_dégâts(objet_modifie.dégâts, bonus)
                End If
                ' A non-empty list has its ", " separators turned into "/". The resulting string
                ' is also stored back on the mark, so mark and weapon stay identical.
                If Not Label_améliorations_marque.Text.Equals("") Then objet_modifie.accessoires = Replace(objet_modifie.accessoires, ", ", "/")
                marque_de_fabrique.améliorations = objet_modifie.accessoires
            Else
                objet_modifie = Récupère_élément_par_param(perso_dw.armures, marque_de_fabrique.index_objet, "index")
                ' Armour points and weight change only when "de maître" is left or entered.
                ' Leaving it removes 1 point on each location and doubles a numeric weight;
                ' entering it adds 1 and halves it, e.g. 10 becomes 5. Moving between "moyenne"
                ' and "exceptionnelle" changes neither.
                If Not objet_modifie.qualité.Equals(marque_de_fabrique.qualité) Then
                    If objet_modifie.qualité.Equals("de maître") Then
                        objet_modifie.pa_tête -= 1
                        objet_modifie.pa_bras -= 1
                        objet_modifie.pa_corps -= 1
                        objet_modifie.pa_jambes -= 1
                        If IsNumeric(objet_modifie.poids) Then objet_modifie.poids *= 2
                    ElseIf marque_de_fabrique.qualité.Equals("de maître") Then
                        objet_modifie.pa_tête += 1
                        objet_modifie.pa_bras += 1
                        objet_modifie.pa_corps += 1
                        objet_modifie.pa_jambes += 1
                        If IsNumeric(objet_modifie.poids) Then objet_modifie.poids /= 2
                    End If
                    ' When the effect text mentions an overload threshold, the threshold for the
                    ' old quality is swapped for the one of the new quality. Example: "moyenne" to
                    ' "exceptionnelle" rewrites "seuil de surcharge 01-10" as "seuil de surcharge
                    ' 01-05".
                    If objet_modifie.effet.ToString.Contains("seuil de surcharge") Then
                        Dim seuil_initial As String = ""
                        Dim seuil_actuel As String = ""
                        Select Case objet_modifie.qualité
                            Case "moyenne"
                                seuil_initial = "01-10"
                            Case "exceptionnelle"
                                seuil_initial = "01-05"
                            Case "de maître"
                                seuil_initial = "01"
                        End Select
                        Select Case marque_de_fabrique.qualité
                            Case "moyenne"
                                seuil_actuel = "01-10"
                            Case "exceptionnelle"
                                seuil_actuel = "01-05"
                            Case "de maître"
                                seuil_actuel = "01"
                        End Select
                        objet_modifie.effet = Replace(objet_modifie.effet, "seuil de surcharge " & seuil_initial, "seuil de surcharge " & seuil_actuel)
                    End If
                End If
            End If
            ' These assignments must stay after the quality comparisons above, which read the
            ' item's previous quality.
            objet_modifie.nom = marque_de_fabrique.nom
            objet_modifie.qualité = marque_de_fabrique.qualité
            objet_modifie.réquisition = marque_de_fabrique.cout_actuel
        End If
        ' The editing flag is cleared before the recalculation, then the combo box is reselected
        ' by the mark's name in proper case.
        edition_de_marque = False
        Traitement_de_réaffichage_et_de_recalcul()
        ComboBox_marques_de_fabrique.SelectedItem = StrConv(marque_de_fabrique.nom, VbStrConv.ProperCase)
    End Sub
    ''' <summary>
    ''' Discards the edit: nothing is written to perso_dw, the selection is cleared and the mark
    ''' list can be used again.
    ''' </summary>
    Private Sub Bouton_annuler_modifications_marque_de_fabrique_Click(sender As Object, e As EventArgs) Handles bouton_annuler_modifications_marque_de_fabrique.Click
        ComboBox_marques_de_fabrique.SelectedItem = Nothing
        ComboBox_marques_de_fabrique.Enabled = True
        edition_de_marque = False
    End Sub

    Private Sub Bouton_supprimer_marque_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_marque.Click
        ' The DialogResult is cast to MsgBoxResult; both enumerations give Yes the value 6, so the
        ' comparison holds.
        If CType(MessageBox.Show("Supprimer une Marque de Fabrique est définitive et l'amélioration est alors perdue." & vbCrLf & "Voulez-vous vraiment la supprimer ?", "Suppression de la marque de fabrique", MessageBoxButtons.YesNo, MessageBoxIcon.Warning), MsgBoxResult).Equals(MsgBoxResult.Yes) Then
            Dim index_île As String = ComboBox_marques_de_fabrique.SelectedItem.id.ToString
            Dim marque_de_fabrique As marque_de_fabrique_deathwatch = Récupère_élément_par_param(perso_dw.marques_de_fabrique, StrConv(index_île, VbStrConv.Lowercase), "id")
            ' Only the weapon whose id equals the mark's id_modèle is removed, then the mark
            ' itself.
            Dim anc_arme As armes_deathwatch = Récupère_élément_par_param(perso_dw.armes, marque_de_fabrique.id_modèle, "id")
            perso_dw.armes.Remove(anc_arme)
            perso_dw.marques_de_fabrique.Remove(marque_de_fabrique)
            edition_de_marque = False
            Traitement_de_réaffichage_et_de_recalcul()
        End If

    End Sub

#End Region

#Region "Onglet bonus"
    ''' <summary>
    ''' The validate button is usable only while a skill is selected; the talent, trait and trauma
    ''' combo boxes below follow the same pattern.
    ''' </summary>
    Private Sub ComboBox_competences_bonus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_competences_bonus.SelectedIndexChanged
        If Not ComboBox_competences_bonus.SelectedItem Is Nothing Then
            Bouton_valider_competences_bonus.Enabled = True
        Else
            Bouton_valider_competences_bonus.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Offers each step still open to the skill as "comp;&lt;name&gt;;&lt;target&gt;" entries.
    ''' Example: a "base" skill at rank 1 gets only "2" and "3"; a non-base skill at rank 0 also
    ''' gets "base" and "1". effet_choisi is preset to "annuler", so closing the dialog without a
    ''' choice counts as cancel.
    ''' </summary>
    Private Sub Bouton_valider_competences_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_competences_bonus.Click
        Dim competence As competences_personnage = Récupère_élément_par_param(perso_dw.competences, StrConv(ComboBox_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If Not competence Is Nothing Then
            Choix.liste_choix.Clear()
            Dim rang_initial As Integer = competence.rang
            Dim type_initial As String = competence.type
            If Not competence.type.Equals("base") Then Choix.liste_choix.Add("comp;" & competence.nom & ";base")
            If competence.rang < 1 Then Choix.liste_choix.Add("comp;" & competence.nom & ";1")
            If competence.rang < 2 Then Choix.liste_choix.Add("comp;" & competence.nom & ";2")
            If competence.rang < 3 Then Choix.liste_choix.Add("comp;" & competence.nom & ";3")
            Choix.texte_choix = "Choisir le nouveau rang de compétence"
            Choix.effet_choisi = "annuler"
            Choix.ShowDialog()
            If Not Choix.effet_choisi.Equals("annuler") Then
                ' The third field tells the two cases apart: a number means a rank change,
                ' anything else a type change. The undo entry stores the initial rank or type,
                ' read before Ajout_effet mutated the skill.
                Dim decomposition() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                Ajout_effet(Choix.effet_choisi, perso_dw)
                If IsNumeric(decomposition(2)) Then
                    Actions_annulables("Bonus : ajout de rangs à la compétence " & competence.nom & " (" & rang_initial & " => " & competence.rang & ")", "comp;" & competence.nom & ";" & rang_initial, perso_dw.liste_des_actions_annulables)
                Else
                    Actions_annulables("Bonus : modification du type de la compétence " & competence.nom & " (" & type_initial & " => " & competence.type & ")", "comp;" & competence.nom & ";" & type_initial, perso_dw.liste_des_actions_annulables)
                End If
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        Else
            MsgBox("Impossible de trouver la compétence " & ComboBox_competences_bonus.SelectedItem)
        End If

    End Sub

    ''' <summary>
    ''' Loads the skill's current bonus into the text box and unlocks editing; the validation button
    ''' stays enabled afterwards.
    ''' </summary>
    Private Sub ComboBox_bonus_competences_bonus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_bonus_competences_bonus.SelectedIndexChanged
        Dim compétence As competences_personnage = Récupère_élément_par_param(perso_dw.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If Not compétence Is Nothing Then
            TextBox_bonus_competences.Text = compétence.bonus_malus
            Bouton_valider_bonus_competences_bonus.Enabled = True
            TextBox_bonus_competences.Enabled = True
        Else
            MsgBox("Impossible de trouver la compétence " & ComboBox_bonus_competences_bonus.SelectedItem)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the skill's bonus with the typed number. A non-numeric entry shows a tooltip and
    ''' puts the current value back in the text box.
    ''' </summary>
    Private Sub Bouton_valider_bonus_competences_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_bonus_competences_bonus.Click
        Dim competence As competences_personnage = Récupère_élément_par_param(perso_dw.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If IsNumeric(TextBox_bonus_competences.Text) Then
            Dim bonus_intial As Integer = competence.bonus_malus
            ' The undo entry carries old minus new with an explicit sign. Example: bonus 5 set to
            ' 8 gives "-3"; set to 2 gives "+3"; no change gives "+0".
            Dim nouveau_bonus As String = (competence.bonus_malus - CInt(TextBox_bonus_competences.Text)).ToString
            If Not CInt(nouveau_bonus) < 0 Then nouveau_bonus = "+" & nouveau_bonus
            competence.bonus_malus = TextBox_bonus_competences.Text
            Actions_annulables("Bonus : ajout de score à la compétence " & competence.nom & " (" & bonus_intial & " => " & competence.bonus_malus & ")", "comp;" & competence.nom & ";" & nouveau_bonus, perso_dw.liste_des_actions_annulables)
            Traitement_de_réaffichage_et_de_recalcul()
        Else
            Affiche_tooltip(ToolTip1, "Cette valeur n'est pas un nombre", Nothing, Bouton_valider_bonus_competences_bonus)
            TextBox_bonus_competences.Text = competence.bonus_malus
        End If
    End Sub

    Private Sub ComboBox_talent_bonus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_talent_bonus.SelectedIndexChanged
        If Not ComboBox_talent_bonus.SelectedItem Is Nothing Then
            Bouton_valider_talent_bonus.Enabled = True
        Else
            Bouton_valider_talent_bonus.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' A talent whose effect is not "-" has it resolved by Analyse_effet and applied. The resolved
    ''' text is kept in the form-level effet_ajouté, so the undo entry
    ''' "talent;&lt;name&gt;/&lt;effect&gt;" can reverse exactly what was applied. The rank rises by
    ''' one on each click.
    ''' </summary>
    Private Sub Bouton_valider_talent_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_talent_bonus.Click
        Dim talent As Talents_personnage = Récupère_élément_par_param(perso_dw.talents, StrConv(ComboBox_talent_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If Not talent.effet.Equals("-") Then
            effet_ajouté = Analyse_effet(talent.effet, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
        Else
            effet_ajouté = "-"
        End If
        talent.rang += 1
        Actions_annulables("Bonus : ajout du talent " & talent.nom, "talent;" & talent.nom & "/" & effet_ajouté, perso_dw.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub ComboBox_trait_bonus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_trait_bonus.SelectedIndexChanged
        If Not ComboBox_trait_bonus.SelectedItem Is Nothing Then
            Bouton_valider_trait_bonus.Enabled = True
        Else
            Bouton_valider_trait_bonus.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the talent handler for traits: the same effect resolution, rank increment and undo
    ''' entry format, with the prefix "trait;".
    ''' </summary>
    Private Sub Bouton_valider_trait_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_trait_bonus.Click
        Dim trait As traits_personnage = Récupère_élément_par_param(perso_dw.traits, StrConv(ComboBox_trait_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If Not trait.effet.Equals("-") Then
            effet_ajouté = Analyse_effet(trait.effet, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
        Else
            effet_ajouté = "-"
        End If
        trait.rang += 1
        Actions_annulables("Bonus : ajout du trait " & trait.nom, "trait;" & trait.nom & "/" & effet_ajouté, perso_dw.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub ComboBox_traumatismes_de_guerre_bonus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_traumatismes_de_guerre_bonus.SelectedIndexChanged
        If Not ComboBox_traumatismes_de_guerre_bonus.SelectedItem Is Nothing Then
            Bouton_valider_traumatismes_de_guerre_bonus.Enabled = True
        Else
            Bouton_valider_traumatismes_de_guerre_bonus.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The trauma is looked up in the global trauma list rather than the character's own lists.
    ''' Only its name is appended to perso_dw.traumatismes, while its resolved effect is applied and
    ''' logged for undo.
    ''' </summary>
    Private Sub Bouton_valider_traumatismes_de_guerre_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_traumatismes_de_guerre_bonus.Click
        Dim trauma As Object = Récupère_élément_par_param(W40KCG.liste_traumatismes_de_guerre_deathwatch, StrConv(ComboBox_traumatismes_de_guerre_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If Not trauma.effet.Equals("-") Then
            effet_ajouté = Analyse_effet(trauma.effet, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
        Else
            effet_ajouté = "-"
        End If
        perso_dw.traumatismes.Add(trauma.nom)
        Actions_annulables("Bonus : ajout du traumatisme " & trauma.nom, "traumatisme de guerre;" & trauma.nom & "/" & effet_ajouté, perso_dw.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region

End Class
