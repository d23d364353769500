' Event handlers for the character sheet form, covering elite advances, mutations, corruption,
' insanity and experience. They share state: the main window W40KCG's lookup tables and menu
' items, the pending-choice lists, the last recorded corruption and insanity values, and the
' bouton_cliqué string, which is set before the choice window DH_choix is shown. Option Compare
' Text makes the = string comparisons here case-insensitive, but the String.Equals lookups stay
' case-sensitive, so selected names are lowercased before matching. The corruption and insanity
' handlers compare the new value with the stored previous one, so each threshold is acted on only
' when it is crossed upward.
Option Compare Text

Partial Class DH_perso
    Inherits System.Windows.Forms.Form

#Region "Sauvegarder soi même en cas de fermeture de la feuille"
    ''' <summary>
    ''' Yes runs the save button's click handler before the form closes, and Cancel keeps the form
    ''' open. The main window's menu is reset only for Yes or No, because only then does the form
    ''' really close.
    ''' </summary>
    Private Sub me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim reponse As MsgBoxResult = MsgBox("Voulez-vous sauvegarder ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel)
        If reponse = MsgBoxResult.Yes Then
            ToolStrip_bouton_sauvegarder.PerformClick()
        ElseIf reponse = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If

        If reponse = MsgBoxResult.Yes Or reponse = MsgBoxResult.No Then
            W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
            W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
            W40KCG.OuvrirFichierToolStripMenuItem.Enabled = True
            W40KCG.FermerPersoToolStripMenuItem.Enabled = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Table rows are "="-separated: field 0 is the lowercased name, field 3 the experience cost
    ''' and field 4 the description, and the first matching row wins. An empty selection clears the
    ''' description and shows a cost of 0.
    ''' </summary>
    Private Sub ComboBox_amélioration_élite_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_amélioration_élite.SelectedIndexChanged
        If Not (ComboBox_amélioration_élite.SelectedItem = "") Then
            For i = 0 To W40KCG.tableau_amélioration_élite.Count - 1
                Dim tempo() As String = Split(W40KCG.tableau_amélioration_élite.Item(i), "=")
                If tempo(0).Equals(StrConv(ComboBox_amélioration_élite.SelectedItem, VbStrConv.Lowercase)) Then
                    Label_cout_amélioration_élite.Text = tempo(3)
                    TextBox_desc_amélioration_élite.Text = tempo(4)
                    Exit For
                End If
            Next
        Else
            TextBox_desc_amélioration_élite.ResetText()
            Label_cout_amélioration_élite.Text = "0"
        End If
    End Sub

    Private Sub bouton_valide_amélioration_élite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_valide_amélioration_élite.Click
        If Not (ComboBox_amélioration_élite.SelectedItem = "") Then
            Dim qui As String = "", [type] As String = ""

            For i = 0 To W40KCG.tableau_amélioration_élite.Count - 1
                Dim tempo() As String = Split(W40KCG.tableau_amélioration_élite.Item(i), "=")
                If tempo(0).Equals(StrConv(ComboBox_amélioration_élite.SelectedItem, VbStrConv.Lowercase)) Then
                    qui = tempo(2)
                    [type] = tempo(5)

                    ' A String plus an Integer adds numerically here, so "200" with a cost of 100
                    ' becomes "300". The assignment also raises Label_xp_actuel_TextChanged, which
                    ' re-evaluates the spend button.
                    Label_xp_actuel.Text += CInt(tempo(3))

                    ' When spent experience reaches the total, spending is disabled. When it goes
                    ' past the total, only an error is shown and the cost stays added.
                    If CInt(Label_xp_actuel.Text) = CInt(Label_xp_total.Text) Then
                        bouton_depense_xp.Enabled = False
                    ElseIf CInt(Label_xp_actuel.Text) > CInt(Label_xp_total.Text) Then
                        MsgBox("Erreur dans l'ajout des améliorations d'élite")
                    End If

                    Exit For
                End If
            Next

            ' A field 2 value of "-" means the advance carries no direct effect.
            If Not qui = "-" Then
                ajout_effet(qui)
            End If

            ' The path is built from the game folder jeu, the entry's type (field 5) and the
            ' lowercased name. File number 2 stays in use until FileClose.
            FileOpen(2, "Data\" & jeu & "\" & [type] & "\améliorations élite\" & StrConv(ComboBox_amélioration_élite.SelectedItem, VbStrConv.Lowercase) & ".elite", OpenMode.Input)
            Do Until EOF(2)
                Dim ligne() As String = Split(LineInput(2), "=")
                ' Lines whose first field is neither talent nor comp are ignored.
                Select Case ligne(0)
                    Case "talent"
                        ajout_talents_perso(ligne(1), ligne(2), ligne(3))
                    Case "comp"
                        ' An "au choix" entry is replaced by the skill the user picks in
                        ' choix_comp, so the key below uses the actual skill name.
                        If ligne(1).Contains("au choix") Then
                            ligne(1) = choix_comp(ligne(1))
                        End If
                        ' The reverse dictionary maps name-rank keys to array slots, and
                        ' index_comps is the next free slot, so each new key grows the array by
                        ' exactly one element.
                        Dim key As String = ligne(1) & "-" & ligne(2)
                        If Not reverse_comps_achetables_perso.ContainsKey(key) Then
                            ReDim Preserve comps_achetables_perso(index_comps)
                            comps_achetables_perso(index_comps).nom = ligne(1)
                            comps_achetables_perso(index_comps).rang = ligne(2)
                            comps_achetables_perso(index_comps).cout = ligne(3)
                            reverse_comps_achetables_perso.Add(key, index_comps)
                            index_comps += 1
                        Else
                            ' A key already present updates its existing slot in place instead of
                            ' adding a duplicate skill.
                            Dim i As Integer = reverse_comps_achetables_perso(key)
                            comps_achetables_perso(i).rang = ligne(2)
                            comps_achetables_perso(i).cout = ligne(3)
                        End If

                End Select
            Loop
            FileClose(2)
        End If

        ' Both controls are disabled after every click, whether or not an advance was selected.
        ComboBox_amélioration_élite.Enabled = False
        bouton_valide_amélioration_élite.Enabled = False

        recalcul_caracs()

        ' The background is recomputed only while none is chosen and its combo box is still
        ' active.
        If ComboBox_historique.SelectedItem = "" And ComboBox_historique.Enabled = True Then
            recalcul_historique()
        End If
    End Sub

    Private Sub bouton_aleat_mutation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_aleat_mutation.Click

        Dim traits_mutation As String = ""
        Dim effet_mutation As String = ""
        Dim quoi As String = ""
        Dim reroll As Boolean = False

        ' The first pending entry decides which table is rolled on, minor or major.
        Select Case liste_mutation_à_choisir.Item(0)
            Case "mineure"
                ' The loop ends only once a roll yields a mutation not already listed, so
                ' duplicates are rerolled. For example, a roll of 7 picks the row whose fields 1
                ' and 2 are 1 and 10. Field 3 is the effect key and field 4 the description.
                Do Until reroll = True
                    Dim d100 = aleat(100, "")

                    For i = 0 To W40KCG.tableau_mutation_mineure.Count - 1
                        Dim temp() As String = Split(W40KCG.tableau_mutation_mineure.Item(i), "=")
                        If d100 >= temp(1) And d100 <= temp(2) Then
                            traits_mutation = temp(0)
                            effet_mutation = temp(4)
                            quoi = temp(3)
                            Exit For
                        End If
                    Next
                    If Not ListBox_mutations.Items.Contains(StrConv(traits_mutation, VbStrConv.ProperCase)) Then
                        reroll = True
                    End If
                Loop
                ajout_effet_talent("mutation", quoi)
                ListBox_effets_mutations.Items.Add(StrConv(traits_mutation, VbStrConv.ProperCase) & " (mutation mineure) : " & effet_mutation)

            Case "majeure"
                Do Until reroll = True
                    Dim d100 = aleat(100, "")

                    For i = 0 To W40KCG.tableau_mutation_majeure.Count - 1
                        Dim temp() As String = Split(W40KCG.tableau_mutation_majeure.Item(i), "=")
                        If d100 >= temp(1) And d100 <= temp(2) Then
                            traits_mutation = temp(0)
                            effet_mutation = temp(4)
                            quoi = temp(3)
                            Exit For
                        End If
                    Next
                    If Not ListBox_mutations.Items.Contains(StrConv(traits_mutation, VbStrConv.ProperCase)) Then
                        reroll = True
                    End If
                Loop

                ajout_effet_talent("mutation", quoi)
                ListBox_effets_mutations.Items.Add(StrConv(traits_mutation, VbStrConv.ProperCase) & " (mutation majeure) : " & effet_mutation)
        End Select

        ' The name is stored in ProperCase, the same form the duplicate check looks for.
        ListBox_mutations.Items.Add(StrConv(traits_mutation, VbStrConv.ProperCase))
        ' The consumed entry is removed, and the buttons stay enabled while others remain. For
        ' example, going from 2 pending to 1 keeps them enabled, with the label showing "(1)".
        liste_mutation_à_choisir.RemoveAt(0)
        bouton_choix_mutation.Text = "Choisir la mutation (" & liste_mutation_à_choisir.Count & ")"

        If liste_mutation_à_choisir.Count > 0 Then
            bouton_choix_mutation.Enabled = True
            bouton_aleat_mutation.Enabled = True
        Else
            bouton_choix_mutation.Enabled = False
            bouton_aleat_mutation.Enabled = False
        End If

    End Sub

    Private Sub bouton_choix_mutation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_choix_mutation.Click
        ' The requested kind of choice is recorded in bouton_cliqué before the default DH_choix
        ' instance is shown inside the main window.
        bouton_cliqué = "mutation"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub TextBox_corruption_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_corruption.LostFocus
        ' A non-numeric entry leaves actuel_corruption untouched, so the next valid entry is
        ' compared with the last valid one.
        If Not IsNumeric(TextBox_corruption.Text) Then Exit Sub
        ' Each tens bracket crossed gives one malignancy prompt. For example, going from 18 to 42
        ' gives 4 − 1 = 3 prompts, and a lower value gives a negative count that skips the loop.
        If Not Math.Floor(CInt(TextBox_corruption.Text) / 10) = Math.Floor(actuel_corruption / 10) Then
            Dim nb_seuils As Integer = Math.Floor(CInt(TextBox_corruption.Text) / 10) - Math.Floor(actuel_corruption / 10)
            For i = 0 To nb_seuils - 1
                Dim test As MsgBoxResult = MsgBox("Vous avez atteint un nouveau seuil de corruption, faut-il ajouter une malignité pour le seuil " & (i + 1) & " (voir DARK HERESY p.236) ?", MsgBoxStyle.YesNo)
                If test = MsgBoxResult.Yes Then
                    ajout_effet("malignité;1")
                End If
            Next
        End If

        ' Thresholds fire only on an upward crossing. The comparison with "Hôte Démoniaque"
        ' ignores case because of Option Compare Text.
        If CInt(TextBox_corruption.Text) >= 31 And actuel_corruption < 31 Then
            If ComboBox_xp_vecues.Text = "Hôte Démoniaque" Then
                bouton_cliqué = "talent démoniaque"
            Else
                bouton_cliqué = "corruption"
            End If

            DH_choix.MdiParent = W40KCG
            DH_choix.Show()
        End If

        If CInt(TextBox_corruption.Text) >= 61 And actuel_corruption < 61 Then
            If ComboBox_xp_vecues.Text = "Hôte Démoniaque" Then
                bouton_cliqué = "talent démoniaque"
            Else
                bouton_cliqué = "corruption"
            End If

            ' A window of its own, since the default one may already be open for 31.
            Dim choix_seuil_61 As New DH_choix With {.MdiParent = W40KCG}
            choix_seuil_61.Show()
        End If

        If CInt(TextBox_corruption.Text) >= 91 And actuel_corruption < 91 Then
            If ComboBox_xp_vecues.Text = "Hôte Démoniaque" Then
                ' At 91, a demonic host receives the talent directly without any choice window.
                ajout_talents_perso("incarnation de la ruine", 0, 1)
                ajout_talent("incarnation de la ruine")
            Else
                bouton_cliqué = "corruption"
                Dim choix_seuil_91 As New DH_choix With {.MdiParent = W40KCG}
                choix_seuil_91.Show()
            End If
        End If

        ' This check is not tied to the previous value, so the message repeats each time focus
        ' leaves a value of 100 or more.
        If CInt(TextBox_corruption.Text) >= 100 Then
            If ComboBox_xp_vecues.Text = "Hôte Démoniaque" Then
                MsgBox("Le Démon se matérialise dans le monde physique tandis que le personnage meurt !")
            Else
                MsgBox("Le personnage est damné ! Il doit être retiré du jeu !")
            End If
        End If

        ' The value is stored last, so every check above compares against the previous value.
        actuel_corruption = CInt(TextBox_corruption.Text)
    End Sub

    Private Sub bouton_aleat_malignité_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub bouton_choix_malignité_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        bouton_cliqué = "malignité"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub TextBox_folie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_folie.LostFocus
        If Not IsNumeric(TextBox_folie.Text) Then Exit Sub
        ' The thresholds 40, 60 and 80 each queue one pending disorder. For example, going from 35
        ' to 65 queues two, and the button shows "(2)". Lowering the value never removes pending
        ' entries.
        If CInt(TextBox_folie.Text) >= 40 And actuel_folie < 40 Then
            liste_trouble_à_choisir.Add("trouble")
            bouton_choix_trouble.Text = "Choisir le trouble mental (" & liste_trouble_à_choisir.Count & ")"
            bouton_choix_trouble.Enabled = True

            MsgBox("Un nouveau trouble mental doit être ajouté !")
        End If

        If CInt(TextBox_folie.Text) >= 60 And actuel_folie < 60 Then
            liste_trouble_à_choisir.Add("trouble")
            bouton_choix_trouble.Text = "Choisir le trouble mental (" & liste_trouble_à_choisir.Count & ")"
            bouton_choix_trouble.Enabled = True

            MsgBox("Un nouveau trouble mental doit être ajouté !")
        End If

        If CInt(TextBox_folie.Text) >= 80 And actuel_folie < 80 Then
            liste_trouble_à_choisir.Add("trouble")
            bouton_choix_trouble.Text = "Choisir le trouble mental (" & liste_trouble_à_choisir.Count & ")"
            bouton_choix_trouble.Enabled = True

            MsgBox("Un nouveau trouble mental doit être ajouté !")
        End If

        If CInt(TextBox_folie.Text) >= 100 Then
            MsgBox("Le personnage est complètement fou ! Il doit être retiré du jeu !")
        End If
        ' The value is stored after the checks, so each threshold is queued once per upward
        ' crossing.
        actuel_folie = CInt(TextBox_folie.Text)
    End Sub

    Private Sub bouton_choix_trouble_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_choix_trouble.Click
        ' The pending disorders listed in liste_trouble_à_choisir are chosen through the same
        ' shared DH_choix window.
        bouton_cliqué = "trouble"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()

    End Sub

    Private Sub bouton_aleat_pouvoir_mineur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_aleat_pouvoir_mineur.Click

    End Sub

    ''' <summary>
    ''' Spending is enabled only while the total exceeds the spent amount. For example, a total of
    ''' 500 with 450 spent enables it, and 500 spent disables it. Non-numeric text leaves the button
    ''' as it is.
    ''' </summary>
    Private Sub Label_xp_actuel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_xp_actuel.TextChanged
        If IsNumeric(Label_xp_total.Text) And IsNumeric(Label_xp_actuel.Text) Then
            If CInt(Label_xp_total.Text) - CInt(Label_xp_actuel.Text) > 0 Then
                bouton_depense_xp.Enabled = True
            Else
                bouton_depense_xp.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same rule runs when the total changes, so the button stays consistent whichever label is
    ''' updated.
    ''' </summary>
    Private Sub Label_xp_total_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_xp_total.TextChanged
        If IsNumeric(Label_xp_total.Text) And IsNumeric(Label_xp_actuel.Text) Then
            If CInt(Label_xp_total.Text) - CInt(Label_xp_actuel.Text) > 0 Then
                bouton_depense_xp.Enabled = True
            Else
                bouton_depense_xp.Enabled = False
            End If
        End If
    End Sub
End Class
