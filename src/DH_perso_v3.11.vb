' Spends a Dark Heresy character's experience on raising an exalted power's rank, buying an
' improvement from one of three lists, or specialising a skill, and keeps the form's height
' bounded. Each purchase builds an effect string of the form "type;name;.../cout;N", applies it to
' perso_dh with Ajout_effet, records it with Actions_annulables so it can be undone, and then
' refreshes the display. The shared Choix dialog is cleared and filled before each use, and
' effet_choisi is preset to "annuler" so that closing it without picking anything cancels the
' purchase.
Option Compare Text
Imports System.IO.Path
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing
Partial Public Class DH_perso_v3
    Inherits Form

#Region "Dépenser des xp"

    Private Sub Bouton_rang_pouvoir_Click(sender As Object, e As EventArgs) Handles bouton_rang_pouvoir.Click
        Choix.liste_choix.Clear()
        Dim liste_pouv_potentiels As New Dictionary(Of String, Integer)
        ' For each owned power below rank 3, the next rank is a candidate unless the same
        ' discipline already holds that rank. The dictionary is keyed by discipline, so it keeps
        ' one target rank per discipline.
        For Each pouv In perso_dh.pouvoirs_exaltés
            If pouv.rang < 3 Then
                Dim dispo = True
                For Each pouv_perso In perso_dh.pouvoirs_exaltés
                    If pouv_perso.discipline.Equals(pouv.discipline) And pouv_perso.rang.Equals(pouv.rang + 1) Then dispo = False
                Next
                If dispo.Equals(True) Then liste_pouv_potentiels.Add(pouv.discipline, pouv.rang + 1)
            End If
        Next
        For Each pouv In W40KCG.liste_pouvoirs_exaltés_darkheresy
            If liste_pouv_potentiels.ContainsKey(pouv.discipline) Then
                Dim rang = liste_pouv_potentiels.Item(pouv.discipline)
                If liste_pouv_potentiels.Item(pouv.discipline).Equals(pouv.rang) Then
                    ' The full cost is checked here, before any discipline halving. For example,
                    ' with a total of 1000, a current value of 800 and a cost of 250, the result
                    ' is -50, so the power is not offered.
                    If perso_dh.xp_total - perso_dh.xp_actuel - pouv.cout >= 0 Then Choix.liste_choix.Add("pouvoir;" & pouv.nom & ";" & "rang " & pouv.rang & ", " & pouv.cout & " xp")
                End If
            End If
        Next
        If Not Choix.liste_choix.Count > 0 Then
            MsgBox("Il n'y a aucun pouvoir exalté améliorable")
            Exit Sub
        Else
            Choix.texte_choix = "Choisir un pouvoir exalté à améliorer"
            Choix.effet_choisi = "annuler"
            Choix.ShowDialog()
            If Not Choix.effet_choisi = "annuler" Then
                ' The chosen entry is lowercased and then split, so param(1) holds the power name.
                Dim param() As String = Split(StrConv(Choix.effet_choisi, 2), ";")
                Dim pouv As pouvoirs_exaltés_darkheresy = Récupère_élément_par_param(W40KCG.liste_pouvoirs_exaltés_darkheresy, param(1), "nom")

                ' Halves the cost when the character has the power's discipline.
                Dim cible = Reduc_cout_pouvoir_psy_exalté("pouvoir exalté;" & pouv.nom & "/" & "cout;" & pouv.cout)

                Ajout_effet(cible, perso_dh)
                Actions_annulables("dépense d'xp (amélioration de pouvoir exalté : " & pouv.nom & ", rang " & pouv.rang & ")", cible, perso_dh.liste_des_actions_annulables)
            Else : Exit Sub
            End If
        End If

        Traitement_de_réaffichage_et_de_recalcul()

    End Sub

    'achat de l'amélioration double-cliquée : son effet et son coût sont appliqués, son rang monte, et l'action est annulable
    Private Sub ListBox_améliorations_DoubleClick(sender As Object, e As EventArgs) Handles ListBox_améliorations.DoubleClick, ListBox_améliorations_élite.DoubleClick, ListBox_améliorations_ascension.DoubleClick
        ' sender is late-bound because one handler serves the normal, elite and ascension lists.
        If sender.SelectedItem Is Nothing Then Exit Sub
        Dim amélioration As Améliorations_personnage = Récupère_élément_par_param(perso_dh.améliorations, sender.SelectedItem.id.ToString, "id")
        ' Skills carry nb_max_ou_rang as their rank field, and every other type uses 1.
        Dim rang As String = If(amélioration.type.Equals("compétence"), CStr(amélioration.nb_max_ou_rang), "1")
        effet_ajouté = Analyse_effet(amélioration.type & ";" & amélioration.nom & ";" & rang & "/cout;" & amélioration.cout, perso_dh)
        Ajout_effet(effet_ajouté, perso_dh)
        amélioration.rang += 1
        Verif_passage_niveau()
        ' The improvement id is appended after "||--||" so that undoing the action can find which
        ' improvement's rank to restore.
        Actions_annulables("dépense d'xp : " & sender.Text, effet_ajouté & "||--||" & amélioration.id, perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_spé_compétence_Click(sender As Object, e As EventArgs) Handles bouton_spé_compétence.Click
        Choix.liste_choix.Clear()
        For Each comp In liste_comp_spécialisables
            ' Each entry uses the "texte;" prefix, which makes param(1) the skill name after the
            ' split.
            Dim cible As String = "texte;" & comp
            Choix.liste_choix.Add(cible)
        Next

        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir une compétence à spécialiser (coût 100 XPs, 1 degré de réussite supplémentaire lors d'un test réussi de cette compétence)"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim param() As String = Split(StrConv(Choix.effet_choisi, 2), ";")
            Dim comp As competences_personnage = Récupère_élément_par_param(perso_dh.competences, param(1), "nom")
            ' The skill is targeted by id rather than by name, at the fixed cost of 100 stated in
            ' the prompt.
            Dim cible = "spécialisation comp;" & comp.id & ";" & "true/cout;100"
            Ajout_effet(cible, perso_dh)
            Actions_annulables("dépense d'xp (spécialisation de compétence : " & comp.nom & ")", cible, perso_dh.liste_des_actions_annulables)
            Verif_passage_niveau()
            Traitement_de_réaffichage_et_de_recalcul()
        Else : Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Coût d'un rang de pouvoir exalté : il est divisé par deux (arrondi au supérieur) quand la
    ''' discipline du pouvoir fait partie des disciplines du personnage. Reçoit et rend l'effet
    ''' "pouvoir exalté;nom/cout;N".
    ''' </summary>
    Private Function Reduc_cout_pouvoir_psy_exalté(ByVal effet As String) As String
        ' parties(0) is "pouvoir exalté;name" and parties(1) is the cost.
        Dim parties() As String = Split(effet, "/cout;")
        Dim pouv As pouvoirs_exaltés_darkheresy = Récupère_élément_par_param(W40KCG.liste_pouvoirs_exaltés_darkheresy, Replace(parties(0), "pouvoir exalté;", ""), "nom")
        ' An unknown power, or a discipline the character lacks, leaves the effect unchanged.
        If pouv Is Nothing OrElse Not perso_dh.disciplines.Contains(pouv.discipline) Then Return effet
        ' The cost is rounded up: 250 becomes 125, and 175 gives 87.5, which becomes 88.
        Return parties(0) & "/cout;" & Math.Ceiling(CInt(parties(1)) / 2)
    End Function

#End Region

    Private Sub DH_perso_v3_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Height is capped at 920 and kept 50 below the maximum height. With a maximum of 800, it
        ' becomes 750.
        ' Maximisée, la fenêtre MDI reprend sa taille maximale à chaque changement (Mono) : la hauteur ne se règle qu'hors maximisation.
        If Me.WindowState = FormWindowState.Maximized Then Exit Sub
        Me.Height = Math.Min(W40KCG.hauteur_max - 50, 920)
        ' Recomputes the scroll bars for the new height so content below the window stays
        ' reachable.
        Me.AdjustFormScrollbars(Me.VScroll)
    End Sub

End Class
