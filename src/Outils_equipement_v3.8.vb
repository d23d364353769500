' Builds a demon weapon in this form from a copy of an existing weapon: the checkbox handler runs
' a series of Choix prompts, writes the demon's values to labels, adjusts damage, penetration and
' range, and applies three fixed demon attributes. Ajout_attribut_démon and Ote_attribut_démon
' read the same effect-string format and apply or undo its changes on the weapon controls, so a
' maintainer changing one should change the other. The random button rolls further attributes and
' reads Label_fm_démon and Label_force_liaison_démon, so it depends on the checkbox having filled
' them first. Option Compare Text makes VB's own string comparisons case-insensitive, but .Equals,
' StartsWith and Contains ignore it, which is why the code lowercases text before comparing.
Option Compare Text

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checking runs the whole creation sequence in a fixed order: the Force Mentale must be set
    ''' before damage, penetration, range and attribute values are computed from it. Unchecking
    ''' removes every applied attribute effect and resets the demon labels.
    ''' </summary>
    Private Sub CheckBox_arme_démon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_arme_démon.CheckedChanged
        Dim attributs() As String

        If CheckBox_arme_démon.Checked Then
            Choix.liste_choix.Clear()
            For Each arme As armes_blackcrusade In W40KCG.liste_armes_blackcrusade
                ' Weapons that are already demon weapons are left out of the list, so a demon
                ' weapon cannot be picked as the base. Entries use "texte;name;id", and the id
                ' comes back as the third field.
                If arme.arme_démon.Equals(False) Then Choix.liste_choix.Add("texte;" & arme.nom & ";" & arme.id)
            Next
            Choix.texte_choix = "choisir l'arme qui servira de référence à l'arme démon"
            Choix.ShowDialog()
            ' The chosen entry is lowercased and split on ";", so attributs(2) is the lowercased
            ' id of the base weapon.
            attributs = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";")
            Try
                Affiche_arme(attributs(2))
            Catch ex As Exception
                MsgBox("Erreur dans l'affichage de l'arme choisie")
                ' Setting Checked to False raises CheckedChanged again, so this handler re-enters
                ' and runs the reset branch before Exit Sub returns.
                CheckBox_arme_démon.Checked = False
                Exit Sub
            End Try

            TextBox_nom_arme.Text += " - copie"

            GroupBox_attributs_armes_démons.Enabled = True

            'force mentale du démon
            Choix.effet_choisi = "textbox"
            ' The non-numeric sentinel "textbox" keeps the loop running until a value passes every
            ' check. Here that means a number that rounds into the Integer range and lies between
            ' 0 and 100.
            While IsNumeric(Choix.effet_choisi) = False
                Choix.texte_choix = "déterminer la Force Mentale du démon contenu dans l'arme"
                Choix.ShowDialog()
                If IsNumeric(Choix.effet_choisi) = False Then
                    Choix.effet_choisi = "textbox"
                ElseIf Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue Or Math.Round(CDbl(Choix.effet_choisi)) < Integer.MinValue Then
                    Choix.effet_choisi = "textbox"
                Else
                    If CInt(Choix.effet_choisi) < 0 Then Choix.effet_choisi = "textbox"
                    If CInt(Choix.effet_choisi) > 100 Then Choix.effet_choisi = "textbox"
                End If
            End While
            Label_fm_démon.Text = Choix.effet_choisi
            ' The demon's bonus, Math.Floor(FM / 10), is added to the signed damage modifier. With
            ' FM 47 the bonus is 4, and an empty sign becomes "+4".
            If ComboBox_signe_degats_arme.SelectedItem Is Nothing Then
                ComboBox_signe_degats_arme.SelectedItem = "+"
                TextBox_score_degats_arme.Text = Math.Floor(CInt(Label_fm_démon.Text) / 10)
            ElseIf ComboBox_signe_degats_arme.SelectedItem.Equals("+") Then
                TextBox_score_degats_arme.Text = CInt(TextBox_score_degats_arme.Text) + Math.Floor(CInt(Label_fm_démon.Text) / 10)
            ElseIf ComboBox_signe_degats_arme.SelectedItem.Equals("-") Then
                ' With a "-" sign the modifier is negated, the bonus is added, and the sign is
                ' rebuilt. With FM 47: -2 gives +2, -4 gives an empty modifier, and -6 gives -2,
                ' which keeps "-" and shows 2.
                Dim score_degats As Integer = -1 * CInt(TextBox_score_degats_arme.Text) + Math.Floor(CInt(Label_fm_démon.Text) / 10)
                If score_degats > 0 Then
                    ComboBox_signe_degats_arme.SelectedItem = "+"
                    TextBox_score_degats_arme.Text = score_degats
                ElseIf score_degats = 0 Then
                    ComboBox_signe_degats_arme.SelectedItem = Nothing
                    TextBox_score_degats_arme.Text = ""
                Else
                    TextBox_score_degats_arme.Text = -score_degats
                End If
            End If

            ' Penetration receives the same Math.Floor(FM / 10) bonus, so its text box must
            ' already hold a number.
            TextBox_penetration_arme.Text = CInt(TextBox_penetration_arme.Text) + Math.Floor(CInt(Label_fm_démon.Text) / 10)

            Choix.liste_choix.Clear()
            Choix.liste_choix.Add("texte;Universel")
            Choix.liste_choix.Add("texte;Khorne")
            Choix.liste_choix.Add("texte;Nurgle")
            Choix.liste_choix.Add("texte;Slaanesh")
            Choix.liste_choix.Add("texte;Tzeentch")
            Choix.texte_choix = "choisir un alignement pour l'arme démon"
            Choix.ShowDialog()
            ' attributs(1) is the chosen alignment name, shown proper-cased. The random button
            ' later matches on it in lowercase.
            attributs = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";")
            Label_alignement_démon.Text = StrConv(attributs(1), vbProperCase)

            Choix.effet_choisi = "textbox"
            ' The binding strength loop accepts any non-negative Integer, with no upper bound.
            While IsNumeric(Choix.effet_choisi) = False
                Choix.texte_choix = "Déterminez la force de liaison du démon, qui est le nombre de degrés de réussite au test concluant le rituel (voir Black Crusade p.202)"
                Choix.ShowDialog()
                If IsNumeric(Choix.effet_choisi) = False Then
                    Choix.effet_choisi = "textbox"
                ElseIf Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue Or Math.Round(CDbl(Choix.effet_choisi)) < Integer.MinValue Then
                    Choix.effet_choisi = "textbox"
                Else
                    If CInt(Choix.effet_choisi) < 0 Then Choix.effet_choisi = "textbox"
                End If
            End While
            Label_force_liaison_démon.Text = Choix.effet_choisi
            ' The attribute count is max(1, Math.Floor(FM / 10) - binding strength). With FM 47
            ' and binding 2 the count is 2, and with binding 5 it is still 1.
            Label_nb_attributs_démons.Text = Math.Max(1, Math.Floor(CInt(Label_fm_démon.Text) / 10) - CInt(Choix.effet_choisi))

            'ajout des 3 premiers attributs
            Ajout_attribut_démon("01-attribut_démon01")
            ' These three fixed ids are applied on every check, and the Else branch removes the
            ' same three ids.
            Ajout_attribut_démon("01-attribut_démon02")
            Ajout_attribut_démon("01-attribut_démon03")

            'ajout de la qualité du démon - exceptionnel par défaut
            ComboBox_qualité_arme.SelectedItem = "Exceptionnelle"
            'ajout de la disponibilité par défaut
            ComboBox_disponibilité_arme.SelectedItem = "Unique"
        Else
            'suppression des 3 premiers attributs
            Ote_attribut_démon("01-attribut_démon01")
            Ote_attribut_démon("01-attribut_démon02")
            Ote_attribut_démon("01-attribut_démon03")

            ' Each name in the demon attribute list is lowercased and looked up by name, and its
            ' effect is undone through its id before the list is cleared.
            For Each attribut_démon As Object In ListBox_attributs_armes_demons.Items
                Dim attribut_démon_complet As Object = Récupère_élément_par_param(W40KCG.liste_attributs_armes_démons_blackcrusade, StrConv(attribut_démon, vbLowerCase), "nom")
                If attribut_démon_complet IsNot Nothing Then Ote_attribut_démon(attribut_démon_complet.id)
            Next
            ListBox_attributs_armes_demons.Items.Clear()
            GroupBox_attributs_armes_démons.Enabled = False
            Label_fm_démon.Text = "0"
            Label_alignement_démon.Text = StrConv("universel", vbProperCase)
            Label_force_liaison_démon.Text = "0"
            Label_nb_attributs_démons.Text = "0"
            ' Re-enabling the random button allows a new roll after it was disabled at the end of
            ' its click handler.
            Bouton_aléatoire_attribut_démon.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Looks up the attribute by id and does nothing if none is found. The effect text is
    ''' lowercased and passed through Verif_condition_attributs_arme_démon. The result is split on
    ''' "/" into entries and each entry on ";", where the first field names the kind of change.
    ''' </summary>
    Private Sub Ajout_attribut_démon(ByVal id_attribut As String)
        Dim attribut_démon As attributs_armes_démons_blackcrusade = Récupère_élément_par_param(W40KCG.liste_attributs_armes_démons_blackcrusade, id_attribut, "id")
        If attribut_démon IsNot Nothing Then
            Dim attributs As String
            Dim carac, carac2 As String()
            attributs = Verif_condition_attributs_arme_démon(StrConv(attribut_démon.effet, vbLowerCase))
            carac = Split(attributs, "/")
            For carac_itr As Integer = 0 To carac.Count - 1
                carac2 = Split(carac(carac_itr), ";")
                ' "-" and "note" entries change nothing. "dégâts" only acts on the exact value
                ' "+1d10", which adds one die.
                Select Case carac2(0)
                    Case "-", "note"
                    Case "dégâts"
                        ' An empty dice count is treated as 0 so that CInt can add to it.
                        If TextBox_nb_des_degats_arme.Text.Equals("") Then TextBox_nb_des_degats_arme.Text = 0
                        If carac2(1).Equals("+1d10") Then TextBox_nb_des_degats_arme.Text = CInt(TextBox_nb_des_degats_arme.Text) + 1
                    Case "attribut"
                        'cette partie ne sert que pour indiquer clairement aux joueurs les éventuels attributs qui augmente leur valeur par un multiple de la BFM du démon
                        Dim attribut_existant As Boolean = False
                        Dim valeur_initiale As Integer = 0
                        ' The third field gives the amount: "[bfm du démon:2]" is half the bonus
                        ' rounded down, "[bfm du démonx2]" is double, "[bfm du démon]" is the
                        ' bonus, and any other text must be an integer. With FM 47 these give 2, 8
                        ' and 4. With no third field the attribute is added once without a number.
                        If carac2.Count > 2 Then
                            If carac2(2).Equals("[bfm du démon:2]") Then
                                valeur_initiale = Math.Floor(Math.Floor(CInt(Label_fm_démon.Text) / 10) / 2)
                            ElseIf carac2(2).Equals("[bfm du démonx2]") Then
                                valeur_initiale = Math.Floor(CInt(Label_fm_démon.Text) / 10) * 2
                            ElseIf carac2(2).Equals("[bfm du démon]") Then
                                valeur_initiale = CInt(Math.Floor(CInt(Label_fm_démon.Text) / 10))
                            Else
                                valeur_initiale = CInt(carac2(2))
                            End If
                        Else
                            valeur_initiale = 1
                        End If

                        For Each attribut2 As Object In ListBox_attributs_arme.Items
                            Dim attribut2_minuscule As String = StrConv(attribut2, vbLowerCase)
                            ' Matching is by prefix on the lowercased list text, and only the
                            ' first match is used. carac2(1) is already lowercase because the
                            ' whole effect was lowercased.
                            If attribut2_minuscule.StartsWith(carac2(1)) Then
                                'cas ou l'attribut existe déjà
                                If attribut2_minuscule.Contains(" (") Then
                                    'cas ou l'attribut a une valeur chiffrée
                                    Dim valeurs() As String = Split(attribut2_minuscule, " (")
                                    Dim valeur_existante As String = Replace(valeurs(1), ")", "")
                                    ' A valued entry is replaced by the summed value and moves to
                                    ' the end of the list. For example, "X (2)" plus a bonus of 4
                                    ' becomes "X (6)". A match without a value is left as it is.
                                    ListBox_attributs_arme.Items.Remove(attribut2)
                                    ListBox_attributs_arme.Items.Add(StrConv(carac2(1) & " (" & CInt(valeur_existante) + valeur_initiale & ")", vbProperCase))
                                Else
                                    attribut_existant = True
                                End If
                                attribut_existant = True
                                Exit For
                            End If
                        Next
                        If attribut_existant.Equals(False) Then
                            If carac2.Count > 2 Then
                                ListBox_attributs_arme.Items.Add(StrConv(carac2(1) & " (" & valeur_initiale & ")", vbProperCase))
                            Else
                                ListBox_attributs_arme.Items.Add(StrConv(carac2(1), vbProperCase))
                            End If
                        End If
                    Case "portée"
                        ' A range of "-" counts as 0 so that the range can be added numerically.
                        If TextBox_portée_arme.Text.Equals("-") Then TextBox_portée_arme.Text = 0
                        If Not IsNumeric(carac2(1)) Then
                            ' The bonus is substituted into the range text. If it is still not
                            ' numeric, a warning is shown and 0 is added.
                            carac2(1) = Replace(carac2(1), "[bfm du démon]", Math.Floor(CInt(Label_fm_démon.Text) / 10))
                            If Not IsNumeric(carac2(1)) Then
                                MsgBox("La portée n'est pas numérique !")
                                carac2(1) = 0
                            End If
                        End If
                        TextBox_portée_arme.Text = CInt(TextBox_portée_arme.Text) + CInt(carac2(1))
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Ajout_attribut_démon entry by entry but subtracts. The effect is sent to
    ''' Verif_condition_attributs_arme_démon with a leading "-". Unlike the add path, the dice and
    ''' range handlers here do not reset empty or "-" text before converting it.
    ''' </summary>
    Private Sub Ote_attribut_démon(ByVal id_attribut As String)
        Dim attribut_démon As attributs_armes_démons_blackcrusade = Récupère_élément_par_param(W40KCG.liste_attributs_armes_démons_blackcrusade, id_attribut, "id")
        Dim attributs As String
        Dim carac, carac2 As String()
        If attribut_démon IsNot Nothing Then
            attributs = Verif_condition_attributs_arme_démon("-" & StrConv(attribut_démon.effet, vbLowerCase))
            carac = Split(attributs, "/")
            For carac_itr As Integer = 0 To carac.Count - 1
                carac2 = Split(carac(carac_itr), ";")
                Select Case carac2(0)
                    Case "-", "note"
                    Case "dégâts"
                        If TextBox_nb_des_degats_arme.Text.Equals("") Then TextBox_nb_des_degats_arme.Text = 0
                        If carac2(1).Equals("+1d10") Then TextBox_nb_des_degats_arme.Text = CInt(TextBox_nb_des_degats_arme.Text) - 1
                    Case "attribut"
                        'cette partie ne sert que pour indiquer clairement aux joueurs les éventuels attributs qui augmente leur valeur par un multiple de la BFM du démon
                        Dim valeur_initiale As Integer = 0
                        ' The same "[bfm du démon]" forms and plain numbers as the add path are read
                        ' here. With no third field nothing is subtracted.
                        If carac2.Count > 2 Then
                            ' The same amounts are computed from the current Label_fm_démon, so
                            ' undoing matches the addition only if the Force Mentale has not
                            ' changed in between.
                            If carac2(2).Equals("[bfm du démon:2]") Then
                                valeur_initiale = Math.Floor(Math.Floor(CInt(Label_fm_démon.Text) / 10) / 2)
                            ElseIf carac2(2).Equals("[bfm du démonx2]") Then
                                valeur_initiale = Math.Floor(CInt(Label_fm_démon.Text) / 10) * 2
                            ElseIf carac2(2).Equals("[bfm du démon]") Then
                                valeur_initiale = CInt(Math.Floor(CInt(Label_fm_démon.Text) / 10))
                            Else
                                valeur_initiale = CInt(carac2(2))
                            End If
                        End If
                        ' The attribute list is rebuilt in its original order. Only the first
                        ' matching entry is changed, and every other entry is copied across.
                        Dim attributs_restants As New List(Of String)
                        Dim attribut_trouvé As Boolean = False
                        For Each attribut2 As Object In ListBox_attributs_arme.Items
                            Dim attribut2_minuscule As String = StrConv(attribut2, vbLowerCase)
                            ' With no value field, attribut_trouvé is never set, so each entry
                            ' that starts with the name is left out of the rebuilt list.
                            If Not attribut_trouvé AndAlso attribut2_minuscule.StartsWith(carac2(1)) Then
                                If carac2.Count > 2 Then
                                    Dim valeurs() As String = Split(attribut2_minuscule, " (")
                                    Dim valeur_existante As Integer = CInt(Replace(valeurs(1), ")", "")) - valeur_initiale
                                    ' The amount is subtracted, and the entry is dropped once the
                                    ' result reaches zero or below. For example, "X (6)" minus 4
                                    ' becomes "X (2)", while minus 6 removes it.
                                    If valeur_existante > 0 Then
                                        attributs_restants.Add(StrConv(carac2(1) & " (" & valeur_existante & ")", vbProperCase))
                                    End If
                                    attribut_trouvé = True
                                End If
                            Else
                                attributs_restants.Add(attribut2)
                            End If
                        Next
                        ListBox_attributs_arme.Items.Clear()
                        For compteur As Integer = 0 To attributs_restants.Count - 1
                            ListBox_attributs_arme.Items.Add(attributs_restants.Item(compteur))
                        Next
                    Case "portée"
                        If Not IsNumeric(carac2(1)) Then
                            carac2(1) = Replace(carac2(1), "[bfm du démon]", Math.Floor(CInt(Label_fm_démon.Text) / 10))
                            If Not IsNumeric(carac2(1)) Then
                                MsgBox("La portée n'est pas numérique !")
                                carac2(1) = 0
                            End If
                        End If
                        TextBox_portée_arme.Text = CInt(TextBox_portée_arme.Text) - CInt(carac2(1))
                        ' A range that returns to 0 is shown as "-" again, matching the "-" that
                        ' the add path converts to 0.
                        If TextBox_portée_arme.Text.Equals("0") Then TextBox_portée_arme.Text = "-"

                End Select
            Next
        End If
    End Sub

    Private Sub Bouton_aléatoire_attribut_démon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_aléatoire_attribut_démon.Click
        ' The count is recomputed from the labels with the same formula as the checkbox handler,
        ' so it needs the Force Mentale and binding strength set beforehand.
        Dim nb_attributs_démon As Integer = Math.Max(1, Math.Floor(CInt(Label_fm_démon.Text) / 10) - CInt(Label_force_liaison_démon.Text))
        Dim score_infamie_utilisé As Boolean = False
        Dim attributs_non_retirés As New List(Of String)
        ' For each attribute the user picks the universal list or the demon's own alignment list.
        ' The loop then rolls, optionally adds the infamy score, and applies the first attribute
        ' whose range covers the roll.
        For compteur As Integer = 0 To nb_attributs_démon - 1
            Choix.liste_choix.Clear()
            Choix.liste_choix.Add("texte;universel")
            Select Case StrConv(Label_alignement_démon.Text, vbLowerCase)
                Case "khorne"
                    Choix.liste_choix.Add("texte;khorne")
                Case "nurgle"
                    Choix.liste_choix.Add("texte;nurgle")
                Case "slaanesh"
                    Choix.liste_choix.Add("texte;slaanesh")
                Case "tzeentch"
                    Choix.liste_choix.Add("texte;tzeentch")
            End Select
            Choix.texte_choix = "Choisir la liste dans laquelle déterminer l'attribut " & compteur + 1 & "/" & nb_attributs_démon
            Choix.ShowDialog()
            ' attributs(1) is the lowercased list name, compared below with .Equals, so the
            ' alignments in the attribute data must be lowercase to match.
            Dim attributs As String() = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";")
            Dim alignement As String = attributs(1)

            Dim jet_attribut As Integer = aleat(100, "détermination aléatoire des attributs d'une arme démon")
            Dim score_infamie_ajouté As Boolean = False
            If score_infamie_utilisé.Equals(False) Then
                ' The DialogResult is cast to MsgBoxResult, and the Yes members of both enums
                ' share the same value. The prompt appears only while the infamy score is still
                ' unused.
                If CType(MessageBox.Show("Faut-il ajouter le score d'infamie du démon au jet '" & jet_attribut & "' ? Ceci ne peut être fait qu'une seule fois pour l'ensemble des attributs", "Score d'infamie", MessageBoxButtons.YesNo), MsgBoxResult).Equals(MsgBoxResult.Yes) Then
                    'score d'infamie du démon
                    Choix.effet_choisi = "textbox"
                    While IsNumeric(Choix.effet_choisi) = False
                        Choix.texte_choix = "Déterminer le score d'infamie du démon"
                        Choix.ShowDialog()
                        If IsNumeric(Choix.effet_choisi) = False Then
                            Choix.effet_choisi = "textbox"
                        ElseIf Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue Or Math.Round(CDbl(Choix.effet_choisi)) < Integer.MinValue Then
                            Choix.effet_choisi = "textbox"
                        Else
                            If CInt(Choix.effet_choisi) < 0 Then Choix.effet_choisi = "textbox"
                        End If
                    End While
                    ' The infamy score can push the roll past 100. If no threshold then covers it,
                    ' no attribute is added for this pass.
                    jet_attribut += CInt(Choix.effet_choisi)
                    score_infamie_ajouté = True
                End If
            End If

            For Each attribut_démon As attributs_armes_démons_blackcrusade In W40KCG.liste_attributs_armes_démons_blackcrusade
                If attribut_démon.alignement.Equals(alignement) Then
                    Dim seuil As String() = Split(attribut_démon.seuil, "-")
                    ' A threshold "a-b" matches rolls strictly above a and up to b, so "40-55"
                    ' covers 41 to 55.
                    If CInt(seuil(0)) < jet_attribut And CInt(seuil(1)) >= jet_attribut Then
                        'l'attribut a le bon seuil
                        If attributs_non_retirés.Contains(attribut_démon.id) Then
                            MsgBox("L'attribut '" & attribut_démon.nom & "' a déjà été attribué par le processus, un nouveau jet va donc avoir lieu. Si le score d'infamie venait d'être utilisé, il sera de nouveau disponible")
                            ' Decrementing the loop counter makes the For loop repeat this pass.
                            ' Because score_infamie_utilisé is only set on success, a rerolled
                            ' pass can offer the infamy score again.
                            compteur -= 1
                        Else
                            Ajout_attribut_démon(attribut_démon.id)
                            ListBox_attributs_armes_demons.Items.Add(StrConv(attribut_démon.nom, vbProperCase))
                            attributs_non_retirés.Add(attribut_démon.id)
                            ' attributs_non_retirés only tracks ids added during this click, so
                            ' the three fixed attributes from the checkbox are not part of the
                            ' duplicate check.
                            If score_infamie_ajouté.Equals(True) Then score_infamie_utilisé = True
                        End If
                        Exit For
                    End If
                End If
            Next
        Next
        ' The button stays disabled until the checkbox is cleared, which turns it back on.
        Bouton_aléatoire_attribut_démon.Enabled = False
    End Sub

End Class
