' Event handlers for a form that builds a demon step by step, with every edit going into the
' shared nouveau_démon object. Each picker clears the shared Choix.liste_choix, fills it with
' "texte;label;id" entries, sets the prompt, presets effet_choisi to "annuler" and opens Choix
' modally. The result is split on ";", field 2 is taken as the id, and Afficher_démon redraws the
' form. Validating handlers advance nouveau_démon.étape and record an entry keyed "étape N" in
' liste_des_actions_annulables. The undo button reads that record back, taking the entry at the
' last position of Keys.
Option Compare Text

Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    '                 Saisie du démon                '
    ''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub Bouton_faiblesse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bouton_faiblesse.Click
        ' Choix is shared by every picker here, so leftovers from the previous dialog must be
        ' cleared first.
        Choix.liste_choix.Clear()
        ' This entry lets the user choose no weakness; its id field "aucune" is what the branch
        ' below tests for.
        Choix.liste_choix.Add("texte;Aucune;aucune")
        For Each faiblesse In W40KCG.liste_effets_démoniaques
            If Not faiblesse.type.Equals("faiblesse") Then Continue For
            ' The label shows the threshold before the name; only the third field, the id, is used
            ' afterwards.
            Choix.liste_choix.Add("texte;" & faiblesse.seuil & " : " & faiblesse.nom & ";" & faiblesse.id)
        Next
        Choix.texte_choix = "Déterminez la faiblesse"
        ' Presetting "annuler" makes closing the dialog without a pick read as a cancel, so
        ' nothing changes.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim action As String = ""
            ' The whole result is lowercased before splitting, so both the "aucune" test and the
            ' stored id use lowercase.
            Dim réception() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            If Not réception(2).Equals("aucune") Then
                ' If no effect matches the id, action stays empty and the stored entry becomes
                ' "effet démoniaque;id++".
                Dim faiblesse As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, réception(2), "id")
                If Not faiblesse Is Nothing Then
                    action = Ajouter_effet_démon(faiblesse.effet)
                    ' "/" separates several actions under one undo key, so any "/" inside the
                    ' effect's action is stored as "++". For example, "a/b" becomes "a++b" and is
                    ' saved as "effet démoniaque;id++a++b". Undo turns every "++" back into "/"
                    ' before calling Oter_effet_démon.
                    action = Replace(action, "/", "++")
                End If
                action = "effet démoniaque;" & réception(2) & "++" & action
                nouveau_démon.effets_démoniaques.Add(réception(2), action)
                ' Choosing a weakness again appends to the existing "étape 8" entry, so one undo
                ' removes every weakness effect recorded there.
                If nouveau_démon.liste_des_actions_annulables.ContainsKey("étape 8") Then
                    nouveau_démon.liste_des_actions_annulables("étape 8") &= "/" & action
                Else
                    nouveau_démon.liste_des_actions_annulables.Add("étape 8", action)
                End If
            Else
                If Not nouveau_démon.liste_des_actions_annulables.ContainsKey("étape 8") Then
                    nouveau_démon.liste_des_actions_annulables.Add("étape 8", "-")
                End If
            End If
            ' The step advances even when "aucune" is picked, and "étape 8" is then recorded
            ' with "-" so that undo steps back without removing any effect.
            nouveau_démon.étape += 1
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' Validating the manifestations advances one step and records "étape 5", whose stored value is
    ''' the key itself.
    ''' </summary>
    Private Sub Bouton_valide_manifestations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_valide_manifestations.Click
        nouveau_démon.étape += 1
        nouveau_démon.liste_des_actions_annulables.Add("étape 5", "étape 5")
        ' A demon "sans allégeance" skips the next step, so étape advances a second time and a "-"
        ' entry for "étape 7" is recorded. Undoing "étape 7" and then "étape 5" subtracts 1 each
        ' time, which brings étape back to its value before this click.
        If nouveau_démon.allégeance.Equals("sans allégeance") Then
            nouveau_démon.étape += 1
            nouveau_démon.liste_des_actions_annulables.Add("étape 7", "-")
        End If
        Afficher_démon()
    End Sub
    ''' <summary>
    ''' Validating the gifts records "étape 7" with "-" because it adds no effect to remove; undo
    ''' only steps étape back.
    ''' </summary>
    Private Sub Bouton_valide_dons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_valide_dons.Click
        nouveau_démon.étape += 1
        nouveau_démon.liste_des_actions_annulables.Add("étape 7", "-")
        Afficher_démon()
    End Sub
    Private Sub Bouton_ajout_pouvoir_mineur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_ajout_pouvoir_mineur.Click
        Choix.liste_choix.Clear()
        ' Only "mineur" powers the demon does not already have are offered, so the same power
        ' cannot be added twice from here.
        For Each pouvoir In W40KCG.liste_pouvoirs_darkheresy
            If nouveau_démon.pouvoirs_psychiques.Contains(pouvoir.id) Then Continue For
            If Not pouvoir.discipline.Equals("mineur") Then Continue For
            Choix.liste_choix.Add("texte;" & pouvoir.nom & ";" & pouvoir.id)
        Next
        Choix.texte_choix = "Déterminez le pouvoir mineur à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim réception() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            ' The id is stored lowercased, as in the other power and discipline handlers.
            nouveau_démon.pouvoirs_psychiques.Add(réception(2))
            Afficher_démon()
        End If
    End Sub
    Private Sub Bouton_suppr_pouvoir_mineur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_suppr_pouvoir_mineur.Click
        Choix.liste_choix.Clear()
        ' Every power the demon has is listed here, minor or major; ids that no longer resolve to
        ' a power are not offered.
        For Each id In nouveau_démon.pouvoirs_psychiques
            Dim pouvoir_tempo As pouvoirs_darkheresy = Récupère_élément_par_param(W40KCG.liste_pouvoirs_darkheresy, id, "id")
            If Not pouvoir_tempo Is Nothing Then
                Choix.liste_choix.Add("texte;" & pouvoir_tempo.nom & ";" & pouvoir_tempo.id)
            End If
        Next
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir le pouvoir mineur à supprimer"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim réception() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            nouveau_démon.pouvoirs_psychiques.Remove(réception(2))
            Afficher_démon()
        End If
    End Sub
    Private Sub Bouton_ajout_pouvoir_majeur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_ajout_pouvoir_majeur.Click
        Choix.liste_choix.Clear()
        For Each pouvoir In W40KCG.liste_pouvoirs_darkheresy
            If nouveau_démon.pouvoirs_psychiques.Contains(pouvoir.id) Then Continue For
            ' A major power is offered only if its discipline name is found in
            ' liste_disciplines_darkheresy by "nom".
            If pouvoir.discipline.Equals("mineur") Then Continue For
            Dim discipline_test As base = Récupère_élément_par_param(W40KCG.liste_disciplines_darkheresy, pouvoir.discipline, "nom")
            If discipline_test Is Nothing Then Continue For
            Choix.liste_choix.Add("texte;" & pouvoir.nom & " (" & majuscule(pouvoir.discipline, False) & ");" & pouvoir.id)
        Next
        Choix.texte_choix = "Déterminez le pouvoir majeur à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim réception() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            nouveau_démon.pouvoirs_psychiques.Add(réception(2))
            Afficher_démon()
        End If
    End Sub
    Private Sub Bouton_suppr_pouvoir_majeur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_suppr_pouvoir_majeur.Click
        Choix.liste_choix.Clear()
        ' The loop matches the minor removal, so any owned power can be removed through this
        ' dialog too.
        For Each id In nouveau_démon.pouvoirs_psychiques
            Dim pouvoir_tempo As pouvoirs_darkheresy = Récupère_élément_par_param(W40KCG.liste_pouvoirs_darkheresy, id, "id")
            If Not pouvoir_tempo Is Nothing Then
                Choix.liste_choix.Add("texte;" & pouvoir_tempo.nom & ";" & pouvoir_tempo.id)
            End If
        Next
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir le pouvoir majeur à supprimer"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim réception() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            nouveau_démon.pouvoirs_psychiques.Remove(réception(2))
            Afficher_démon()
        End If
    End Sub
    Private Sub Bouton_ajout_discipline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_ajout_discipline.Click
        Choix.liste_choix.Clear()
        For Each discipline In W40KCG.liste_disciplines_darkheresy
            If nouveau_démon.id_disciplines.Contains(discipline.id) Then Continue For
            ' The discipline named "mineur" is left out, since minor powers are chosen without a
            ' discipline.
            If discipline.nom.Equals("mineur") Then Continue For
            Choix.liste_choix.Add("texte;" & discipline.nom & ";" & discipline.id)
        Next
        Choix.texte_choix = "Déterminez la discipline à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim réception() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            nouveau_démon.id_disciplines.Add(réception(2))
            Afficher_démon()
        End If
    End Sub
    Private Sub Bouton_suppr_discipline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_suppr_discipline.Click
        Choix.liste_choix.Clear()
        ' Only disciplines that resolve by id are listed; the choice removes the matching id from
        ' id_disciplines.
        For Each id In nouveau_démon.id_disciplines
            Dim discipline_tempo As base = Récupère_élément_par_param(W40KCG.liste_disciplines_darkheresy, id, "id")
            If Not discipline_tempo Is Nothing Then
                Choix.liste_choix.Add("texte;" & discipline_tempo.nom & ";" & discipline_tempo.id)
            End If
        Next
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir la discipline à supprimer"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim réception() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            nouveau_démon.id_disciplines.Remove(réception(2))
            Afficher_démon()
        End If
    End Sub
    Private Sub Bouton_annuler_étape_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_annuler_étape.Click
        ' The key at the last position of Keys is taken as the step to undo, so at least one entry
        ' must have been recorded.
        Dim key As String = nouveau_démon.liste_des_actions_annulables.Keys(nouveau_démon.liste_des_actions_annulables.Count - 1)
        Select Case key
            Case "étape 1"
                ' Undoing the first step hands over to the cancel button and exits early, so the
                ' entry is neither removed nor redisplayed here.
                bouton_cancel_démon.PerformClick()
                Exit Sub
            Case "étape 4"
                ' Undoing the allegiance clears it, removes the effects stored with it and moves
                ' étape back three steps.
                nouveau_démon.allégeance = ""
                Dim action As String = nouveau_démon.liste_des_actions_annulables(key)
                Oter_effet_démon(Replace(action, "++", "/"))
                nouveau_démon.étape -= 3
            Case "étape 5"
                Dim action As String = nouveau_démon.liste_des_actions_annulables(key)
                Oter_effet_démon(Replace(action, "++", "/"))
                nouveau_démon.étape -= 1
            Case "étape 7"
                nouveau_démon.étape -= 1
            Case "étape 8"
                Dim action As String = nouveau_démon.liste_des_actions_annulables(key)
                ' A "-" value means nothing was added, so no effect is removed; weapons are
                ' cleared together with the weakness.
                If Not action.Equals("-") Then Oter_effet_démon(Replace(action, "++", "/"))
                nouveau_démon.armes.Clear()
                nouveau_démon.étape -= 1
            Case Else
                ' Any other key is only shown in a message box, but it is still removed below.
                MsgBox(key)
        End Select
        ' Removing the key exposes the previous step as the next one to undo.
        nouveau_démon.liste_des_actions_annulables.Remove(key)
        Afficher_démon()
    End Sub

    'types d'armes à inclure
    Private Sub Bouton_ajout_arme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_ajout_arme_cac.Click, bouton_ajout_arme_distance.Click
        ' One handler serves both weapon buttons; the Tag of the clicked button selects the weapon
        ' genre and names it in the prompt.
        Choix.liste_choix.Clear()
        For Each arme In W40KCG.liste_armes_darkheresy
            If Not arme.genre.Equals(sender.tag) Then Continue For
            Choix.liste_choix.Add("texte;" & arme.nom & ";" & arme.id)
        Next
        Choix.texte_choix = "Choisir une arme de " & sender.tag & " à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' Unlike the power and discipline handlers, this result is not lowercased, so the id
            ' is stored as it appears in the choice list.
            Dim réception() As String = Split(Choix.effet_choisi, ";")
            nouveau_démon.armes.Add(réception(2))
            Afficher_démon()
        End If
    End Sub
    Private Sub Bouton_supprimer_arme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bouton_supprimer_arme.Click
        Choix.liste_choix.Clear()
        ' Only the demon's own weapons that still resolve by id are offered for removal.
        For Each arme_id In nouveau_démon.armes
            Dim arme As armes_darkheresy = Récupère_élément_par_param(W40KCG.liste_armes_darkheresy, arme_id, "id")
            If Not arme Is Nothing Then Choix.liste_choix.Add("texte;" & arme.nom & ";" & arme.id)
        Next
        Choix.texte_choix = "Choisir l'arme à supprimer"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim réception() As String = Split(Choix.effet_choisi, ";")
            nouveau_démon.armes.Remove(réception(2))
            Afficher_démon()
        End If
    End Sub

    'uniques
    Private Sub TextBox_nom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_nom.LostFocus
        ' The name is copied only when the text box loses focus, not on every keystroke.
        nouveau_démon.nom = TextBox_nom.Text
    End Sub

End Class
