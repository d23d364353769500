' Event handlers for a character form: weapon and armour grids, skill resolution, equipment and
' implant lists, the career list and printing. Most handlers use the shared picker Choix the same
' way: clear liste_choix, fill it with "kind;name[;quality]" entries, set effet_choisi to the
' "annuler" cancel sentinel, show it modally, then split the returned effet_choisi on ";" and use
' element 1. Grid clicks instead store the row in ligne_datagrid and an action tag in
' bouton_cliqué, then show DH_choix as an MDI child of W40KCG. Option Compare Text makes = and
' Select Case on strings case-insensitive, but Equals and Contains stay case-sensitive.
Option Compare Text
Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

#Region " GESTION DES ARMES "

    ''' <summary>
    ''' Acts on the clicked column's name. ligne_datagrid and bouton_cliqué are set before DH_choix
    ''' opens so that form knows which row and action to handle. Show is non-modal, so this handler
    ''' returns at once.
    ''' </summary>
    Private Sub DataGrid_armes_CellClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid_armes.CellClick
        ligne_datagrid = Me.DataGrid_armes.CurrentCell.RowIndex
        Dim nom_col As String
        nom_col = DataGrid_armes.Columns.Item(DataGrid_armes.CurrentCell.ColumnIndex).Name
        If nom_col = "ajout_attribut_arme" Then
            bouton_cliqué = "ajout_attribut_arme"
            DH_choix.MdiParent = W40KCG
            DH_choix.Show()
        ElseIf nom_col = "retirer_attribut_arme" Then
            ' The remove picker opens only when the row already has attributes, so there is
            ' something to remove.
            If DataGrid_armes.Rows(ligne_datagrid).Cells("attributs").Value IsNot Nothing Then
                bouton_cliqué = "retirer_attribut_arme"
                DH_choix.MdiParent = W40KCG
                DH_choix.Show()
            End If
        ElseIf nom_col = "ajout_accessoire" Then
            bouton_cliqué = "ajout_accessoire"
            DH_choix.MdiParent = W40KCG
            DH_choix.Show()
        ElseIf nom_col = "retirer_accessoire" Then
            If DataGrid_armes.Rows(ligne_datagrid).Cells("accessoires").Value IsNot Nothing Then
                bouton_cliqué = "retirer_accessoire"
                DH_choix.MdiParent = W40KCG
                DH_choix.Show()
            End If
        ElseIf nom_col = "supprimer_arme" Then
            ' The row is deleted at once, with no confirmation.
            Me.DataGrid_armes.Rows.RemoveAt(ligne_datagrid)
        End If
    End Sub

    ''' <summary>
    ''' When a qualité cell is validated, both the committed and the edited quality are mapped
    ''' through W40KCG.tableau_qualité and passed to change_qualité_arme. index_col holds the row
    ''' index. Any exception is caught and ignored, so validation always continues.
    ''' </summary>
    Private Sub DataGrid_armes_CellValidating(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid_armes.CellValidating
        Try
            Dim index_col As Integer = DataGrid_armes.CurrentCell.RowIndex
            Dim nom_col As String
            nom_col = DataGrid_armes.Columns.Item(DataGrid_armes.CurrentCell.ColumnIndex).Name
            If nom_col = "qualité" Then
                ' Value is still the committed quality, because the edit has not been pushed to
                ' the cell yet.
                Dim ancien_index_qualité As Integer = W40KCG.tableau_qualité(DataGrid_armes.Rows(index_col).Cells("qualité").Value)
                ' GetEditedFormattedValue reads the text being typed, which is the new quality.
                Dim nouvelle_qualité As Integer = W40KCG.tableau_qualité(DataGrid_armes.Rows(index_col).Cells("qualité").GetEditedFormattedValue(index_col, DataGridViewDataErrorContexts.Formatting))
                change_qualité_arme(DataGrid_armes, index_col, ancien_index_qualité, nouvelle_qualité)
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region

#Region " GESTION COMPETENCES "

    ''' <summary>
    ''' Turns a placeholder skill name into a concrete one. It returns the chosen name, or 0 when no
    ''' candidate exists, so callers must handle both results.
    ''' </summary>
    Function choix_comp(ByVal comp As String)
        ' Equals ignores Option Compare Text, so only this exact casing matches.
        If comp.Equals("langage secret (xenos - une race au choix)") Then
            Choix.liste_choix.Clear()
            For a As Integer = 0 To W40KCG.races_xenos.Count - 1
                ' Adds one entry per xenos race key, for example key "X" gives "comp;langage
                ' secret (X)".
                Choix.liste_choix.Add("comp;langage secret (" & W40KCG.races_xenos.Keys(a) & ")")
            Next
            If Choix.liste_choix.Count > 0 Then
                Choix.texte_choix = "Choisir la compétence"
                Choix.ShowDialog()
                Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
                comp = tabl_effet(1)
            End If
            ' Unknown skills are added to the end of competences_perso and indexed in
            ' reverse_competences_perso. With 10 entries, nb_comp is 10, ReDim Preserve makes
            ' indices 0 to 10, and index 10 is filled. This needs the array and the dictionary to
            ' have the same size.
            If Not reverse_competences_perso.ContainsKey(comp) Then
                Dim nb_comp As Integer = reverse_competences_perso.Count
                ReDim Preserve competences_perso(nb_comp)
                competences_perso(nb_comp).nom = comp
                competences_perso(nb_comp).base_avancee = "avancée"
                competences_perso(nb_comp).carac = "intelligence"
                competences_perso(nb_comp).rang = 0
                competences_perso(nb_comp).talentueux = False
                reverse_competences_perso.Add(comp, nb_comp)
            End If
        ElseIf comp.Contains("(une au choix)") Then
            ' Removes the 15-character suffix " (une au choix)", so "métier (une au choix)"
            ' becomes "métier", the prefix searched below.
            comp = Mid(comp, 1, comp.Length - 15)
            Choix.liste_choix.Clear()
            For a As Integer = 0 To competences_perso.Count - 1
                ' Only skills with this prefix and a rank below 1 (not yet learned) are offered.
                If competences_perso(a).nom.StartsWith(comp) AndAlso competences_perso(a).rang < 1 Then
                    Choix.liste_choix.Add("comp;" & competences_perso(a).nom)
                End If
            Next
            If Choix.liste_choix.Count > 0 Then
                Choix.texte_choix = "Choisir la compétence " & comp
                Choix.ShowDialog()
                Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
                comp = tabl_effet(1)
            Else
                MsgBox("Impossible de trouver une compétence de " & comp)
                ' Returns 0 instead of a name when no matching skill is left.
                Return 0
            End If
        Else
            ' For any other form, a message is shown and comp is returned unchanged.
            MessageBox.Show("Choix de compétence, choix manquant : " & comp)
        End If
        Return comp
    End Function

#End Region

#Region " DATAGRIDVIEW "

    Private Sub DataGrid_armures_CellClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid_armures.CellClick
        ligne_datagrid = Me.DataGrid_armures.CurrentCell.RowIndex
        Dim nom_col As String = DataGrid_armures.Columns.Item(DataGrid_armures.CurrentCell.ColumnIndex).Name
        Select Case nom_col
            Case "supprimer_armure"
                ' After a row is removed, modif_dessin_armure redraws the armour display from the
                ' remaining rows.
                Me.DataGrid_armures.Rows.RemoveAt(ligne_datagrid)
                modif_dessin_armure(DataGrid_armures)
        End Select
    End Sub

#End Region

#Region " ACTIONS DES BOUTONS "

    Private Sub bouton_ajout_arme_cac_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_ajout_arme_cac.Click
        Choix.liste_choix.Clear()
        For a As Integer = 0 To W40KCG.dico_armes.Count - 1
            ' Pairs dico_armes_genre and dico_armes by position, so both must list weapons in the
            ' same order. Only "cac" weapons are kept.
            If W40KCG.dico_armes_genre.Values(a).Equals("cac") Then
                Choix.liste_choix.Add("arme;" & W40KCG.dico_armes.Keys(a) & ";moyenne")
            End If
        Next
        ' Every entry starts with "arme;", so sorting orders the list by weapon name.
        Choix.liste_choix.Sort()
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
            ' Weapons are always added at "moyenne" quality, whatever the list entry holds.
            ajout_arme(DataGrid_armes, ListBox_talents, tabl_effet(1), "moyenne", total_f.Text, multipl_f)
        End If
    End Sub

    Private Sub bouton_ajout_arme_distance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_ajout_arme_distance.Click
        Choix.liste_choix.Clear()
        For a As Integer = 0 To W40KCG.dico_armes.Count - 1
            ' Same as the melee list, but keeps weapons of genre "distance".
            If W40KCG.dico_armes_genre.Values(a).Equals("distance") Then
                Choix.liste_choix.Add("arme;" & W40KCG.dico_armes.Keys(a) & ";moyenne")
            End If
        Next
        Choix.liste_choix.Sort()
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
            ajout_arme(DataGrid_armes, ListBox_talents, tabl_effet(1), "moyenne", total_f.Text, multipl_f)
        End If
    End Sub

    Private Sub bouton_ajout_armure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_ajout_armure.Click
        Choix.liste_choix.Clear()
        For a As Integer = 0 To W40KCG.dico_armures.Count - 1
            Choix.liste_choix.Add("armure;" & W40KCG.dico_armures.Keys(a) & ";moyenne")
        Next
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
            ' The armour is added at "moyenne" quality, with an empty last argument.
            ajout_armure(DataGrid_armures, tabl_effet(1), "moyenne", "")
        End If
    End Sub

    Private Sub Bouton_ajout_equipement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bouton_ajout_equipement.Click
        Choix.liste_choix.Clear()
        ' Goes through tableau_equipement by index up to the count of reverse_tableau_equipement.
        For a As Integer = 0 To W40KCG.reverse_tableau_equipement.Count - 1
            Choix.liste_choix.Add("équipement;" & W40KCG.tableau_equipement(a).nom)
        Next
        Choix.texte_choix = "Ajouter un équipement"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
            ' Names are stored in proper case, which the removal handler relies on.
            ListBox_equipement.Items.Add(StrConv(tabl_effet(1), VbStrConv.ProperCase))
        End If
    End Sub

    Private Sub Bouton_suppr_equipement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bouton_suppr_equipement.Click
        If ListBox_equipement.Items.Count > 0 Then
            Choix.liste_choix.Clear()
            For a As Integer = 0 To ListBox_equipement.Items.Count - 1
                Choix.liste_choix.Add("équipement;" & ListBox_equipement.Items(a))
            Next
            Choix.effet_choisi = "annuler"
            Choix.texte_choix = "Supprimer un équipement"
            Choix.ShowDialog()
            If Not Choix.effet_choisi.Equals("annuler") Then
                Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
                ' The chosen name is converted to proper case again so that Remove finds the
                ' stored item. Only the first equal item is removed.
                ListBox_equipement.Items.Remove(StrConv(tabl_effet(1), VbStrConv.ProperCase))
            End If
        End If
    End Sub

    Private Sub Bouton_ajout_equipement_libre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bouton_ajout_equipement_libre.Click
        ' "textbox" replaces the usual cancel sentinel, and the result is added with no cancel
        ' check.
        Choix.effet_choisi = "textbox"
        Choix.texte_choix = "Ajouter un équipement"
        Choix.ShowDialog()
        ListBox_equipement.Items.Add(StrConv(Choix.effet_choisi, VbStrConv.ProperCase))
    End Sub

#End Region

#Region " ARBRE DE CARRIERE "

    Private Sub CheckBox_respect_monde_origine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_respect_monde_origine.CheckedChanged
        carriere_disponibles()
    End Sub

    ''' <summary>
    ''' Clearing the selection before the items leaves no stale career selected.
    ''' </summary>
    Private Sub carriere_disponibles()
        ComboBox_carriere.SelectedItem = Nothing
        ComboBox_carriere.Items.Clear()
        If CheckBox_respect_monde_origine.Checked Then
            ' With the check box ticked, the careers come from the current world's
            ' carrières_autorisées, split on ";", and the career controls are enabled.
            Dim tabl_monde() As String = Split(W40KCG.tableau_monde(index_monde).carrières_autorisées, ";")
            For a As Integer = 0 To tabl_monde.Count - 1
                ComboBox_carriere.Items.Add(StrConv(tabl_monde(a), vbProperCase))
            Next
            ComboBox_carriere.Enabled = True
            bouton_aleat_carriere.Enabled = True
        Else
            For a As Integer = 0 To W40KCG.tableau_rang_des_promotions.Count - 1
                ' Otherwise every promotion entry supplies its career name, which is the text
                ' before "=".
                Dim tabl_carr() As String = Split(W40KCG.tableau_rang_des_promotions(a), "=")
                ComboBox_carriere.Items.Add(StrConv(tabl_carr(0), vbProperCase))
            Next
        End If
    End Sub

#End Region

#Region " IMPRESSION "

    Private Sub FeuilleOfficielleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeuilleOfficielleToolStripMenuItem.Click
        ' Each menu item passes a different sheet name to impression_pdf.
        impression_pdf("DH_feuille_officielle")
    End Sub

    Private Sub FeuilleParBridenorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeuilleParBridenorToolStripMenuItem.Click
        impression_pdf("DH_feuille_by_bridenor")
    End Sub

#End Region

#Region " AJOUT IMPLANTS CYBERNETIQUES "

    Private Sub bouton_ajouter_cyber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajouter_cyber.Click
        Choix.liste_choix.Clear()
        Choix.effet_choisi = "annuler"
        For a As Integer = 0 To W40KCG.reverse_cybernetique.Count - 1
            Choix.liste_choix.Add("texte;" & W40KCG.cybernetique(a).nom)
        Next
        Choix.texte_choix = "Choisir un élément cybernétique à ajouter"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tabl_effet() As String = Split(Choix.effet_choisi, ";")
            ' The chosen name is lowercased before the lookup in reverse_cybernetique, to give the
            ' index into W40KCG.cybernetique.
            Dim index_cyber As Integer = W40KCG.reverse_cybernetique(StrConv(tabl_effet(1), vbLowerCase))
            ' An effect containing "--" holds four quality variants, in the order médiocre,
            ' moyenne, bonne, excellente.
            If W40KCG.cybernetique(index_cyber).effet.Contains("--") Then
                Choix.liste_choix.Clear()
                Choix.liste_choix.Add("texte;médiocre")
                Choix.liste_choix.Add("texte;moyenne")
                Choix.liste_choix.Add("texte;bonne")
                Choix.liste_choix.Add("texte;excellente")
                Choix.texte_choix = "Choisir la qualité de l'élément"
                Choix.effet_choisi = "annuler"
                Choix.ShowDialog()
                If Not Choix.effet_choisi.Equals("annuler") Then
                    Dim tabl_qualité() As String = Split(Choix.effet_choisi, ";")
                    ' The list entry records the quality, for example "Bras De Qualité Bonne".
                    ListBox_implants_cyber.Items.Add(StrConv(tabl_effet(1) & " de qualité " & tabl_qualité(1), VbStrConv.ProperCase))
                    ' For the effect "a--b--c--d", choosing bonne gives index 2, so
                    ' ajout_effet("c") is called. Cancelling the quality choice adds nothing.
                    Dim tabl_effet_cyber() As String = Split(W40KCG.cybernetique(index_cyber).effet, "--")
                    Select Case tabl_qualité(1)
                        Case "médiocre"
                            ajout_effet(tabl_effet_cyber(0))
                        Case "moyenne"
                            ajout_effet(tabl_effet_cyber(1))
                        Case "bonne"
                            ajout_effet(tabl_effet_cyber(2))
                        Case "excellente"
                            ajout_effet(tabl_effet_cyber(3))
                    End Select
                End If
            Else
                ListBox_implants_cyber.Items.Add(StrConv(tabl_effet(1), VbStrConv.ProperCase))
                ' An implant without variants is listed and its whole effect string is applied.
                ajout_effet(W40KCG.cybernetique(index_cyber).effet)
            End If
        End If

    End Sub

#End Region

End Class
