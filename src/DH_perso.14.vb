' Event handlers for the character form that draw from and apply delimited-string tables held on
' W40KCG: percentile-style rolls pick eye text, a particularité or a divination by matching
' "low-high" ranges, and chosen divinations and backgrounds push their effects onto the sheet.
' Option Compare Text makes every = and Select Case string test here case-insensitive, though
' String.Equals and Contains stay case-sensitive. Selection events fill description and cost
' labels and enable the validate buttons, and the validate handlers then read those labels and
' lock the controls. The other buttons set bouton_cliqué and open DH_choix or DH_depense_xp as MDI
' children of W40KCG.
Option Compare Text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each "/"-separated entry of the world's physique string is "range;...;...;text". The first
    ''' entry whose range holds the roll fills TextBox_yeux with field 3 in proper case. For
    ''' example, a roll of 45 with entry "41-60;a;b;grey" gives "Grey". If no range matches, the box
    ''' keeps its old text.
    ''' </summary>
    Private Sub bouton_yeux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_yeux.Click
        Dim split_monde As String()
        Dim aleat As Object = fonctions.aleat(100, "")
        split_monde = Split(W40KCG.tableau_monde(index_monde).physique, "/")
        For index As Integer = 0 To split_monde.Count - 1
            Dim split_physique As String() = Split(split_monde(index), ";")
            ' Every entry must contain "low-high", or split_range(1) is out of range.
            Dim split_range As String() = Split(split_physique(0), "-")
            ' aleat is an Object, so these comparisons are late-bound and convert the range
            ' strings to numbers, not compared as text. And evaluates both sides.
            If aleat >= split_range(0) And aleat <= split_range(1) Then
                TextBox_yeux.Text = StrConv(split_physique(3), VbStrConv.ProperCase)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same range scan over the world's particularités entries, but the name is in field 1 and is
    ''' selected in the combo box rather than typed into a text box.
    ''' </summary>
    Private Sub bouton_particularité_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_particularité.Click
        Dim split_monde As String()
        Dim aleat As Object = fonctions.aleat(100, "")
        split_monde = Split(W40KCG.tableau_monde(index_monde).particularités, "/")
        For index As Integer = 0 To split_monde.Count - 1
            Dim split_particularité As String() = Split(split_monde(index), ";")
            Dim split_range As String() = Split(split_particularité(0), "-")
            If aleat >= split_range(0) And aleat <= split_range(1) Then
                ComboBox_particularité.SelectedItem = StrConv(split_particularité(1), VbStrConv.ProperCase)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The name button stays disabled until a name type has been picked.
    ''' </summary>
    Private Sub ComboBox_type_nom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_type_nom.SelectedIndexChanged
        bouton_nom.Enabled = True
    End Sub

    ''' <summary>
    ''' tableau_divinations entries are "range=effects=name=description". The roll picks the first
    ''' entry whose range holds it, and the roll itself is shown beside the combo.
    ''' </summary>
    Private Sub bouton_divination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_divination.Click
        Dim aleat As Object = fonctions.aleat(100, "")
        For index As Integer = 0 To W40KCG.tableau_divinations.Count - 1
            Dim split_divination As String() = Split(W40KCG.tableau_divinations(index), "=")
            Dim split_range As String() = Split(split_divination(0), "-")
            If aleat >= split_range(0) And aleat <= split_range(1) Then
                ' Changing the selection raises ComboBox_divination_SelectedIndexChanged, which
                ' shows the description and enables the validate button.
                ComboBox_divination.SelectedItem = split_divination(2)
                Label_score_divination.Text = "(" & aleat & ")"
                Exit For
            End If
        Next
    End Sub

    Private Sub bouton_valide_divination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_divination.Click
        For index As Integer = 0 To W40KCG.tableau_divinations.Count - 1
            ' String.Equals is a case-sensitive test on the name field, and Option Compare Text
            ' does not change it. The first entry whose name equals the selection is the one
            ' used.
            If Split(W40KCG.tableau_divinations(index), "=")(2).Equals(ComboBox_divination.SelectedItem) Then
                Dim split_divination As String() = Split(W40KCG.tableau_divinations(index), "=")
                Label_divination_description.Text = split_divination(3)
                ' Effects are "/"-separated and each one is "kind;target;value", for example
                ' "car;ag;5" or "talent;name" or "mutation;name".
                Dim split_effet As String() = Split(split_divination(1), "/")
                For index2 As Integer = 0 To split_effet.Count - 1
                    Dim split_type_effet As String() = Split(split_effet(index2), ";")
                    ' Kinds other than car, talent and mutation, and unknown car targets, are
                    ' silently skipped.
                    Select Case split_type_effet(0)
                        Case "car"
                            Select Case split_type_effet(1)
                                Case "cc"
                                    ' String += Integer adds numerically, so "3" plus effect value
                                    ' 5 becomes "8". The text must already hold a number, or the
                                    ' conversion throws. recalcul_caracs runs after each
                                    ' characteristic change.
                                    divers_cc.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "ct"
                                    divers_ct.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "f"
                                    divers_f.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "e"
                                    divers_e.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "ag"
                                    divers_ag.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "int"
                                    divers_int.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "per"
                                    divers_per.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "fm"
                                    divers_fm.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                Case "soc"
                                    divers_soc.Text += CInt(split_type_effet(2))
                                    recalcul_caracs()
                                ' These four counters change without a call to recalcul_caracs.
                                Case "blessures"
                                    TextBox_blessures.Text += CInt(split_type_effet(2))
                                Case "destin"
                                    TextBox_destin.Text += CInt(split_type_effet(2))
                                Case "folie"
                                    TextBox_folie.Text += CInt(split_type_effet(2))
                                Case "corruption"
                                    TextBox_corruption.Text += CInt(split_type_effet(2))
                            End Select
                        Case "talent"
                            ' The talent goes through ajout_talents_perso and then ajout_talent,
                            ' in that order.
                            ajout_talents_perso(split_type_effet(1), 0, 1)
                            ajout_talent(split_type_effet(1))
                        Case "mutation"
                            ' Mutations are queued, not applied. The caption shows how many are
                            ' waiting, and both mutation buttons are enabled to resolve them.
                            liste_mutation_à_choisir.Add(split_type_effet(1))
                            bouton_choix_mutation.Text = "Choisir la mutation (" & liste_mutation_à_choisir.Count & ")"
                            bouton_choix_mutation.Enabled = True
                            bouton_aleat_mutation.Enabled = True
                    End Select
                Next
                ' Locking all three controls lets a divination be applied only once.
                ComboBox_divination.Enabled = False
                bouton_valide_divination.Enabled = False
                bouton_aleat_divination.Enabled = False
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Contains looks for the selected text anywhere in the entry, not only in the name field. With
    ''' no Exit For, the last matching entry sets the description.
    ''' </summary>
    Private Sub ComboBox_divination_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_divination.SelectedIndexChanged
        For index As Integer = 0 To W40KCG.tableau_divinations.Count - 1
            If W40KCG.tableau_divinations(index).Contains(ComboBox_divination.SelectedItem) Then
                Dim split_divination As String() = Split(W40KCG.tableau_divinations(index), "=")
                Label_divination_description.Text = split_divination(3)
                bouton_valide_divination.Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the chosen background's .histo file to preview its description and cost. Clearing the
    ''' selection resets both.
    ''' </summary>
    Private Sub ComboBox_historique_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_historique.SelectedIndexChanged
        If Not ComboBox_historique.SelectedItem = "" Then
            Dim fichier As String = StrConv(ComboBox_historique.SelectedItem, VbStrConv.Lowercase)
            Dim adresse As String = ""
            Dim test As Integer = 0
            For index As Integer = 0 To W40KCG.extensions.Count - 1
                ' jeu is compared to the lowercased game name with case-sensitive Equals.
                ' Extensions are tried in list order, and the first active one that has the file
                ' wins.
                If W40KCG.extensions(index).actif = True And W40KCG.extensions(index).jeu.Equals(StrConv(params.jeu, VbStrConv.Lowercase)) Then
                    ' With jeu "X", répertoire "base" and selection "Noble", this gives the
                    ' relative path "Data\X\base\historiques\noble.histo".
                    adresse = "Data\" & params.jeu & "\" & W40KCG.extensions(index).répertoire & "\historiques\" & fichier & ".histo"
                    If System.IO.File.Exists(adresse) Then
                        test = 1
                        Exit For
                    End If
                End If
            Next
            ' With no file found, the previous description and cost stay on screen.
            If test = 0 Then
                MsgBox("Impossible de trouver le fichier " & fichier & ".histo !")
                Exit Sub
            End If
            ' Lines are "key=value" and only description and cout are used. A repeated key keeps
            ' its last value, and file number 1 must be free.
            FileOpen(1, adresse, OpenMode.Input)
            Do While Not EOF(1)
                Dim split_ligne As String() = Split(LineInput(1), "=")
                Select Case split_ligne(0)
                    Case "description"
                        TextBox_desc_historique.Text = split_ligne(1)
                    Case "cout"
                        Label_cout_historique.Text = split_ligne(1)
                End Select
            Loop
            FileClose(1)
        Else
            TextBox_desc_historique.ResetText()
            Label_cout_historique.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Applies field 4 of the first tableau_historiques entry whose field 0 equals the lowercased
    ''' name, then adds the cost label read earlier from the .histo file.
    ''' </summary>
    Private Sub bouton_valide_historique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_historique.Click
        If Not ComboBox_historique.SelectedItem = "" Then
            Dim fichier As String = StrConv(ComboBox_historique.SelectedItem, VbStrConv.Lowercase)
            Dim split_historique As String()
            For count As Integer = 0 To W40KCG.tableau_historiques.Count - 1
                split_historique = Split(W40KCG.tableau_historiques(count), "=")
                If split_historique(0).Equals(fichier) Then
                    ajout_effet(split_historique(4))
                    Exit For
                End If
            Next
            ' Numeric addition on label text: "500" plus cost "100" gives "600".
            Label_xp_actuel.Text += CInt(Label_cout_historique.Text)
        End If
        ' This runs even with an empty selection, so validating nothing still locks the choice and
        ' sets prise_historique before the three follow-up checks run.
        ComboBox_historique.Enabled = False
        bouton_valide_historique.Enabled = False
        prise_historique = True
        verif_promotions_alternatives()
        verif_xp_vécues()
        recalcul_amélioration_élite()
    End Sub

    ''' <summary>
    ''' bouton_cliqué is set before Show, so DH_choix can read which list was requested. These four
    ''' handlers differ only in that string.
    ''' </summary>
    Private Sub bouton_choix_car_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bouton_cliqué = "car"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub bouton_choix_equipement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bouton_cliqué = "equipement"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub bouton_choix_armes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bouton_cliqué = "arme"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub bouton_choix_armure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bouton_cliqué = "armure"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub bouton_depense_xp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_depense_xp.Click
        DH_depense_xp.MdiParent = W40KCG
        DH_depense_xp.Show()
    End Sub

    Private Sub bouton_choix_promotion_alternative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_choix_promotion_alternative.Click
        bouton_cliqué = "promotion_alternative"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub bouton_choix_promotions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_choix_promotions.Click
        bouton_cliqué = "promotions"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    ''' <summary>
    ''' tableau_xp_vécues entries are "=" separated. Field 0 is the lowercase name, field 3 the cost
    ''' and field 5 the description text.
    ''' </summary>
    Private Sub ComboBox_xp_vécues_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xp_vecues.SelectedIndexChanged
        If Not ComboBox_xp_vecues.SelectedItem = "" Then
            For index As Integer = 0 To W40KCG.tableau_xp_vécues.Count - 1
                Dim split_xp_vécues As String() = Split(W40KCG.tableau_xp_vécues(index), "=")
                If split_xp_vécues(0) = StrConv(ComboBox_xp_vecues.SelectedItem, VbStrConv.Lowercase) Then
                    Label_cout_xp_vécues.Text = split_xp_vécues(3)
                    TextBox_xp_vécues.Text = split_xp_vécues(5)
                    Exit For
                End If
            Next
            ' The validate button is enabled even when no entry matched, and the labels then keep
            ' their previous values.
            bouton_valide_xp_vécues.Enabled = True
        Else
            Label_cout_xp_vécues.Text = "0"
            bouton_valide_xp_vécues.Enabled = False
            TextBox_xp_vécues.Text = ""
        End If
    End Sub

End Class
