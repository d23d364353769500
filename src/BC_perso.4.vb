' Handles part of a character sheet form: pricing and allegiance rules for improvements, the
' characteristic rolls, the archetype choice, undo, and pride selection. Relation_aux_dieux turns
' an improvement's alignment and an allegiance into the relation string that Détermine_cout_amel
' uses as its second key. Verif_allégeance derives an allegiance of the kind Relation_aux_dieux
' takes from the ranks in perso_bc.améliorations. The event handlers write into the shared
' perso_bc object and then call Traitement_de_réaffichage_et_de_recalcul. Archetype validation
' records an undoable action whose key text the undo button later matches. Option Compare Text
' makes the string Select Case tests here case-insensitive.
Option Compare Text

Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prices one rank of an improvement from a fixed table keyed by type, relation and rank. Any
    ''' unmatched relation or rank leaves the cost at 0, so an empty relation also costs nothing. An
    ''' unknown type shows a message box and returns 0. No return type is declared, so the result
    ''' comes back as Object.
    ''' </summary>
    Private Function Détermine_cout_amel(ByVal type_amélioration As String, ByVal rang As Integer, ByVal relation As String)
        Dim cout As Integer = 0
        Select Case type_amélioration
            Case "amélioration de caractéristique"
                Select Case relation
                    Case "fidèle"
                        Select Case rang
                            Case 1
                                cout = 100
                            Case 2
                                cout = 250
                            Case 3
                                cout = 500
                            Case 4
                                cout = 750
                        End Select
                    Case "allié"
                        Select Case rang
                            Case 1
                                cout = 250
                            Case 2
                                cout = 500
                            Case 3
                                cout = 750
                            Case 4
                                cout = 1000
                        End Select
                    Case "opposé"
                        Select Case rang
                            Case 1
                                cout = 500
                            Case 2
                                cout = 750
                            Case 3
                                cout = 1000
                            Case 4
                                cout = 2500
                        End Select
                End Select
            Case "compétence"
                Select Case relation
                    Case "fidèle"
                        Select Case rang
                            Case 1
                                cout = 100
                            Case 2
                                cout = 200
                            Case 3
                                cout = 400
                            Case 4
                                cout = 600
                        End Select
                    Case "allié"
                        Select Case rang
                            Case 1
                                cout = 200
                            Case 2
                                cout = 350
                            Case 3
                                cout = 500
                            Case 4
                                cout = 750
                        End Select
                    Case "opposé"
                        Select Case rang
                            Case 1
                                cout = 250
                            Case 2
                                cout = 500
                            Case 3
                                cout = 750
                            Case 4
                                cout = 1000
                        End Select
                End Select
            ' Talents have only three ranks, so rank 4 falls through every case and returns 0.
            Case "talent"
                Select Case relation
                    Case "fidèle"
                        Select Case rang
                            Case 1
                                cout = 200
                            Case 2
                                cout = 300
                            Case 3
                                cout = 400
                        End Select
                    Case "allié"
                        Select Case rang
                            Case 1
                                cout = 250
                            Case 2
                                cout = 500
                            Case 3
                                cout = 750
                        End Select
                    Case "opposé"
                        Select Case rang
                            Case 1
                                cout = 500
                            Case 2
                                cout = 750
                            Case 3
                                cout = 1000
                        End Select
                End Select
            ' The unrecognised type is shown to the user as is, and the cost stays 0.
            Case Else
                MsgBox(type_amélioration)
        End Select
        Return cout
    End Function

    ''' <summary>
    ''' Gives the character's standing toward an alignment. The same god is fidèle, and Khorne and
    ''' Nurgle are allied with each other, as are Slaanesh and Tzeentch. The two pairs are opposed,
    ''' and a universel allegiance is allié. Example: alignment khorne with allegiance tzeentch
    ''' gives opposé, which Détermine_cout_amel prices at 500 for a rank-2 compétence. An unlisted
    ''' alignment, or an unlisted allegiance for a god alignment, returns the empty string.
    ''' </summary>
    Private Function Relation_aux_dieux(ByVal alignement_cherché As String, ByVal allégeance_personnage As String)
        Dim relation As String = ""
        Select Case alignement_cherché
            Case "khorne"
                Select Case allégeance_personnage
                    Case "khorne"
                        relation = "fidèle"
                    Case "nurgle"
                        relation = "allié"
                    Case "slaanesh"
                        relation = "opposé"
                    Case "tzeentch"
                        relation = "opposé"
                    Case "universel"
                        relation = "allié"
                End Select
            Case "nurgle"
                Select Case allégeance_personnage
                    Case "khorne"
                        relation = "allié"
                    Case "nurgle"
                        relation = "fidèle"
                    Case "slaanesh"
                        relation = "opposé"
                    Case "tzeentch"
                        relation = "opposé"
                    Case "universel"
                        relation = "allié"
                End Select
            Case "slaanesh"
                Select Case allégeance_personnage
                    Case "khorne"
                        relation = "opposé"
                    Case "nurgle"
                        relation = "opposé"
                    Case "slaanesh"
                        relation = "fidèle"
                    Case "tzeentch"
                        relation = "allié"
                    Case "universel"
                        relation = "allié"
                End Select
            Case "tzeentch"
                Select Case allégeance_personnage
                    Case "khorne"
                        relation = "opposé"
                    Case "nurgle"
                        relation = "opposé"
                    Case "slaanesh"
                        relation = "allié"
                    Case "tzeentch"
                        relation = "fidèle"
                    Case "universel"
                        relation = "allié"
                End Select
            ' A universel improvement is allied to every allegiance, including one not listed in
            ' the god cases above.
            Case "universel"
                relation = "allié"
        End Select
        Return relation
    End Function

    ''' <summary>
    ''' Sums the ranks of the character's improvements per alignment. A god is named only when its
    ''' total leads each of the other three gods by at least 5; otherwise the result stays
    ''' universel. Example: khorne 7, nurgle 2, slaanesh 0, tzeentch 0 gives khorne, since 7 &gt;= 2
    ''' + 5. Khorne 6 with the same others gives universel.
    ''' </summary>
    Private Function Verif_allégeance()
        Dim allégeance As String = "universel"
        Dim rang_khorne As Integer = 0
        Dim rang_nurgle As Integer = 0
        Dim rang_slaanesh As Integer = 0
        Dim rang_tzeentch As Integer = 0
        Dim rang_universel As Integer = 0
        For Each am In perso_bc.améliorations
            ' Improvements with rank 0 or below add nothing to any total.
            If am.rang > 0 Then
                Select Case am.alignement
                    Case "khorne"
                        rang_khorne += am.rang
                    Case "nurgle"
                        rang_nurgle += am.rang
                    Case "slaanesh"
                        rang_slaanesh += am.rang
                    Case "tzeentch"
                        rang_tzeentch += am.rang
                    ' Universel ranks are summed but never enter the comparisons below.
                    Case "universel"
                        rang_universel += am.rang
                    ' Any other alignment is shown in a message box and left out of the totals.
                    Case Else
                        MsgBox(am.alignement)
                End Select
            End If
        Next
        ' A 5-point lead over every other god can hold for at most one god at a time, so the order
        ' of these tests does not change the result.
        If rang_khorne >= (rang_nurgle + 5) And rang_khorne >= (rang_slaanesh + 5) And rang_khorne >= (rang_tzeentch + 5) Then
            allégeance = "khorne"
        ElseIf rang_nurgle >= (rang_khorne + 5) And rang_nurgle >= (rang_slaanesh + 5) And rang_nurgle >= (rang_tzeentch + 5) Then
            allégeance = "nurgle"
        ElseIf rang_slaanesh >= (rang_khorne + 5) And rang_slaanesh >= (rang_nurgle + 5) And rang_slaanesh >= (rang_tzeentch + 5) Then
            allégeance = "slaanesh"
        ElseIf rang_tzeentch >= (rang_khorne + 5) And rang_tzeentch >= (rang_nurgle + 5) And rang_tzeentch >= (rang_slaanesh + 5) Then
            allégeance = "tzeentch"
        End If
        Return allégeance
    End Function
    ''' <summary>
    ''' Copies a typed roll from one of the ten characteristic boxes into the matching field of
    ''' perso_bc, chosen by the control's name, then triggers the shared recalculation. The sender
    ''' is used late bound, so each handled control must expose text, forecolor and name.
    ''' </summary>
    Private Sub Jet_carac_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_cc.TextChanged, texte_ct.TextChanged, texte_f.TextChanged, texte_e.TextChanged, texte_ag.TextChanged, texte_int.TextChanged, texte_per.TextChanged, texte_fm.TextChanged, texte_soc.TextChanged, texte_infamie.TextChanged
        'Je pense que tout sera réaffichage/recalcul controlé pour l'instant, par la sub controle de réaffichage. De ce fait, inutile de déclencher xtest avant de recalculer/réafficher.
        If Me.Created Then
            ' An emptied box is ignored and the previous roll stays in perso_bc, which lets the
            ' user clear the box before typing a new value.
            If Not sender.text.Equals("") Then
                sender.forecolor = Color.Black
                If Not IsNumeric(sender.text) Then 'normalement impossible, mais au cas ou
                    ' Assigning the text raises TextChanged again. This handler re-enters and
                    ' processes the value 0 fully before the outer call continues with the same
                    ' text.
                    sender.text = "0"
                End If
                'deuxieme selection : premet d'affecter le jet a la bonne carac du perso 
                Select Case sender.name
                    Case "texte_cc"
                        perso_bc.jet_cc = sender.text
                    Case "texte_ct"
                        perso_bc.jet_ct = sender.text
                    Case "texte_f"
                        perso_bc.jet_f = sender.text
                    Case "texte_e"
                        perso_bc.jet_e = sender.text
                    Case "texte_ag"
                        perso_bc.jet_ag = sender.text
                    Case "texte_int"
                        perso_bc.jet_int = sender.text
                    Case "texte_per"
                        perso_bc.jet_per = sender.text
                    Case "texte_fm"
                        perso_bc.jet_fm = sender.text
                    Case "texte_soc"
                        perso_bc.jet_soc = sender.text
                    Case "texte_infamie"
                        perso_bc.jet_infamie = sender.text
                End Select
                ' Any value outside 2 to 20, including the 0 substituted above, is drawn in red
                ' but is still stored.
                If CInt(sender.text) < 2 Or CInt(sender.text) > 20 Then 'permet de faire ressortir par la couleur la vacuité du jet, et la possiblité de le relancer
                    sender.forecolor = Color.Red
                End If
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rolls each of the nine characteristics as the sum of two aleat(10, "") draws and infamie as
    ''' a single aleat(5, ""). It then shows the results and offers one reroll. Whatever the answer,
    ''' the form is recalculated at the end.
    ''' </summary>
    Private Sub Caracs_aleat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caracs_aleat.Click
        perso_bc.jet_cc = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_ct = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_f = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_e = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_ag = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_int = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_per = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_fm = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_soc = fonctions.aleat(10, "") + fonctions.aleat(10, "")
        perso_bc.jet_infamie = fonctions.aleat(5, "") 'normalement, c est tout
        Dim titre = "L'un des jets de caractéristique peut être relancé, et le nouveau résultat conservé. Faut-il relancer un jet ? Voici les tirages effectués" & vbNewLine
        Dim valeurs As String = ""
        valeurs &= "capacité de combat : " & perso_bc.jet_cc & vbNewLine
        valeurs &= "capacité de tir : " & perso_bc.jet_ct & vbNewLine
        valeurs &= "force : " & perso_bc.jet_f & vbNewLine
        valeurs &= "endurance : " & perso_bc.jet_e & vbNewLine
        valeurs &= "agilité : " & perso_bc.jet_ag & vbNewLine
        valeurs &= "intelligence : " & perso_bc.jet_int & vbNewLine
        valeurs &= "perception : " & perso_bc.jet_per & vbNewLine
        valeurs &= "force mentale : " & perso_bc.jet_fm & vbNewLine
        valeurs &= "sociabilité : " & perso_bc.jet_soc & vbNewLine
        valeurs &= "infamie : " & perso_bc.jet_infamie
        ' ProperCase capitalises the first letter of each word in the listed results only; the
        ' question text before them keeps its case.
        titre &= StrConv(valeurs, VbStrConv.ProperCase)
        If CType(MessageBox.Show(titre, "Relance d'une caractéristique", MessageBoxButtons.YesNo), MsgBoxResult).Equals(MsgBoxResult.Yes) Then
            Choix.liste_choix.Clear()
            Choix.texte_choix = "Choisir la caractéristique à relancer"
            ' Each entry has three semicolon-separated fields, and the third is the code read back
            ' below to pick which roll to replace.
            Choix.liste_choix.Add("texte;capacité de combat : " & perso_bc.jet_cc & ";cc")
            Choix.liste_choix.Add("texte;capacité de tir : " & perso_bc.jet_ct & ";ct")
            Choix.liste_choix.Add("texte;force : " & perso_bc.jet_f & ";f")
            Choix.liste_choix.Add("texte;endurance : " & perso_bc.jet_e & ";e")
            Choix.liste_choix.Add("texte;agilité : " & perso_bc.jet_ag & ";ag")
            Choix.liste_choix.Add("texte;intelligence : " & perso_bc.jet_int & ";int")
            Choix.liste_choix.Add("texte;perception : " & perso_bc.jet_per & ";per")
            Choix.liste_choix.Add("texte;force mentale : " & perso_bc.jet_fm & ";fm")
            Choix.liste_choix.Add("texte;sociabilité : " & perso_bc.jet_soc & ";soc")
            Choix.liste_choix.Add("texte;infamie : " & perso_bc.jet_infamie & ";infamie")
            Choix.ShowDialog()
            ' divise(2) relies on the chosen entry keeping the three-field form built above, so
            ' its third field is the characteristic code.
            Dim divise As String() = Split(Choix.effet_choisi, ";")
            ' The reroll always replaces the old value, whether it is higher or lower.
            Dim jet_relance As Integer = fonctions.aleat(10, "") + fonctions.aleat(10, "")
            Select Case divise(2)
                Case "cc"
                    perso_bc.jet_cc = jet_relance
                Case "ct"
                    perso_bc.jet_ct = jet_relance
                Case "f"
                    perso_bc.jet_f = jet_relance
                Case "e"
                    perso_bc.jet_e = jet_relance
                Case "ag"
                    perso_bc.jet_ag = jet_relance
                Case "int"
                    perso_bc.jet_int = jet_relance
                Case "per"
                    perso_bc.jet_per = jet_relance
                Case "fm"
                    perso_bc.jet_fm = jet_relance
                Case "soc"
                    perso_bc.jet_soc = jet_relance
                Case "infamie"
                    ' Infamie gets its own single aleat(5, "") draw in place of the two-draw value
                    ' rolled above.
                    jet_relance = fonctions.aleat(5, "")
                    perso_bc.jet_infamie = jet_relance
            End Select
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub
    ''' <summary>
    ''' The validate button is enabled only while an archetype is selected.
    ''' </summary>
    Private Sub ComboBox_archétype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_archétype.SelectedIndexChanged
        bouton_valide_archétype.Enabled = False
        If ComboBox_archétype.SelectedItem IsNot Nothing Then
            bouton_valide_archétype.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Finds the selected archetype by id, turns its effect into a concrete effect for this
    ''' character, and applies it. It then stores the id and records the step as undoable. The
    ''' analysed effect is kept in the shared fonctions_v3.effet_ajouté, so Analyse_effet must run
    ''' before Ajout_effet and Actions_annulables read it. Nothing changes if no archetype has the
    ''' selected id.
    ''' </summary>
    Private Sub Bouton_valide_archétype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_archétype.Click
        Dim archétype_selected As base_avec_effet_et_condition = fonctions_v3.Récupère_élément_par_param(W40KCG.liste_archétypes_blackcrusade, ComboBox_archétype.SelectedItem.id.ToString, "id")
        If archétype_selected IsNot Nothing Then
            fonctions_v3.effet_ajouté = fonctions_v3.Analyse_effet(archétype_selected.effet, perso_bc)
            fonctions_v3.Ajout_effet(fonctions_v3.effet_ajouté, perso_bc)
            perso_bc.id_archetype = ComboBox_archétype.SelectedItem.id.ToString
            ' This key text is the one the undo handler matches to reset id_archetype and
            ' re-enable the archetype combo box.
            fonctions_v3.Actions_annulables("choix de l'archétype", fonctions_v3.effet_ajouté, perso_bc.liste_des_actions_annulables)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Undoes the most recent recorded action, which is the last entry of
    ''' liste_des_actions_annulables, so at least one entry must exist. The entry's value is the
    ''' effect to remove, and its key names the action.
    ''' </summary>
    Private Sub ToolStripButton_annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_annuler.Click
        'note : il est probable que tout ceci écrase les bases, en enlevant les effets. Le RAZ est donc très improbable
        If perso_bc.liste_des_actions_annulables.Values(perso_bc.liste_des_actions_annulables.Count - 1).Contains("||--||") Then 'si oui, l'action enregistrée est composée de plusieurs choix
            Dim divise As String() = Split(perso_bc.liste_des_actions_annulables.Values(perso_bc.liste_des_actions_annulables.Count - 1), "||--||")

            ' After this overwrite, the common path below reads and removes only the effect part
            ' of the value.
            perso_bc.liste_des_actions_annulables(perso_bc.liste_des_actions_annulables.Keys(perso_bc.liste_des_actions_annulables.Count - 1)) = divise(0) 'le retrait changeant le nombre de cles, on doit le faire avant. la premiere valeur reste donc

            Dim amel = fonctions_v3.Récupère_élément_par_param(perso_bc.améliorations, divise(1), "id")
            If amel IsNot Nothing Then
                ' Only one rank is taken back, matching the single id stored in the value.
                amel.rang -= 1
            Else
                MsgBox("Impossible de trouver l'amélioration ayant pour identifiant " & divise(1) & " dans l'annulation d'action")
            End If
        End If

        Dim effet_a_ote As String = perso_bc.liste_des_actions_annulables.Values(perso_bc.liste_des_actions_annulables.Count - 1)
        ' Value and key are read before the entry is removed, because afterwards the last position
        ' holds a different action.
        Dim action_annulée As String = StrConv(perso_bc.liste_des_actions_annulables.Keys(perso_bc.liste_des_actions_annulables.Count - 1), VbStrConv.Lowercase)
        fonctions_v3.Ote_effet(effet_a_ote, perso_bc)
        perso_bc.liste_des_actions_annulables.Remove(perso_bc.liste_des_actions_annulables.Keys(perso_bc.liste_des_actions_annulables.Count - 1))
        ' Actions tied to a stored choice also reset that id to "-"; any other action only loses
        ' its effect.
        Select Case action_annulée
            Case "choix de l'archétype"
                ComboBox_archétype.Enabled = True
                perso_bc.id_archetype = "-"
            Case "choix d'un orgueil"
                perso_bc.id_orgueil = "-"
            Case "choix d'une disgrâce"
                perso_bc.id_disgrâce = "-"
            Case "choix d'une motivation"
                perso_bc.id_motivation = "-"
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' The roll minus one is used as a zero-based item index, so a roll of 1 picks the first pride.
    ''' Setting SelectedItem fires the selection handler, which enables the validate button.
    ''' </summary>
    Private Sub Bouton_aleat_orgueil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_orgueil.Click
        ComboBox_orgueil.SelectedItem = ComboBox_orgueil.Items(fonctions.aleat(ComboBox_orgueil.Items.Count, "") - 1)
    End Sub

    ''' <summary>
    ''' Uses the same gating as the archetype: validation is possible only while a pride is
    ''' selected.
    ''' </summary>
    Private Sub ComboBox_orgueil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_orgueil.SelectedIndexChanged
        bouton_valide_orgueil.Enabled = False
        If ComboBox_orgueil.SelectedItem IsNot Nothing Then
            bouton_valide_orgueil.Enabled = True
        End If
    End Sub
End Class
