' Lays out a five-row grid of bordered labels inside groupbox_voie_origines, one row per W40KCG
' list (mondes, héritages, appels_espace, épreuves, motivations) and one label per column index
' that those entries declare. It then paints IndianRed the labels used by every character whose
' checkbox is ticked. initialise_voie_origines must run first: it fills
' liste_des_labels_voie_origine and names each label after its key, and redessine_voie_origines
' later finds labels through exactly those keys. Checkbox_CheckStateChanged turns a checkbox name
' into a character position and triggers the redraw, while dico_persos_gardés keeps the ticked
' states between calls. verif_coordonnées separately reserves start points in dico_coordonnées,
' moving x by décalage until the point is free.
Option Compare Text

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the group box to the form and merges the five lists into liste_des_labels_voie_origine,
    ''' keyed "category;column", with names that share a column joined by "/". It then creates one
    ''' sized and positioned label per key. Returns 0, typed as Object because no return type is
    ''' declared.
    ''' </summary>
    Function initialise_voie_origines()
        Me.Controls.Add(groupbox_voie_origines)
        With groupbox_voie_origines
            .Location = New Point(49, 15)
            .Name = "GroupBox_voie_origines"
            .Size = New System.Drawing.Size(987, 480)
            .TabIndex = 19
            .TabStop = False
            .Text = "Voie des Origines"
        End With

        ' A world's whole index becomes the column part of its key. When two worlds share an
        ' index, their names are chained, so "A" then "B" give "A/B".
        For i = 0 To W40KCG.liste_mondes_roguetrader.Count - 1
            If liste_des_labels_voie_origine.ContainsKey("monde-origine;" & W40KCG.liste_mondes_roguetrader(i).index) Then
                liste_des_labels_voie_origine("monde-origine;" & W40KCG.liste_mondes_roguetrader(i).index) += "/" & W40KCG.liste_mondes_roguetrader(i).nom
            Else
                liste_des_labels_voie_origine.Add("monde-origine;" & W40KCG.liste_mondes_roguetrader(i).index, W40KCG.liste_mondes_roguetrader(i).nom)
            End If
        Next

        For i = 0 To W40KCG.liste_héritages_roguetrader.Count - 1
            ' Unlike worlds, heritage indexes are split on ";". A heritage with index "2;3" is
            ' therefore added to both "héritage;2" and "héritage;3".
            Dim tableau_héritage_2() As String = Split(W40KCG.liste_héritages_roguetrader(i).index, ";")
            For j = 0 To tableau_héritage_2.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("héritage;" & tableau_héritage_2(j)) Then
                    liste_des_labels_voie_origine("héritage;" & tableau_héritage_2(j)) += "/" & W40KCG.liste_héritages_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("héritage;" & tableau_héritage_2(j), W40KCG.liste_héritages_roguetrader(i).nom)
                End If
            Next
        Next

        ' Same merge as for heritages, under the "appel_espace;" prefix. Each prefix must match
        ' the one tested in the layout loop below and in redessine_voie_origines.
        For i = 0 To W40KCG.liste_appels_espace_roguetrader.Count - 1
            Dim tableau_appels_espace_2() As String = Split(W40KCG.liste_appels_espace_roguetrader(i).index, ";")
            For j = 0 To tableau_appels_espace_2.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("appel_espace;" & tableau_appels_espace_2(j)) Then
                    liste_des_labels_voie_origine("appel_espace;" & tableau_appels_espace_2(j)) += "/" & W40KCG.liste_appels_espace_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("appel_espace;" & tableau_appels_espace_2(j), W40KCG.liste_appels_espace_roguetrader(i).nom)
                End If
            Next
        Next

        ' The prefix is the plural "épreuves;", and the same spelling is tested when placing and
        ' colouring labels.
        For i = 0 To W40KCG.liste_épreuves_roguetrader.Count - 1
            Dim tableau_épreuve_2() As String = Split(W40KCG.liste_épreuves_roguetrader(i).index, ";")
            For j = 0 To tableau_épreuve_2.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("épreuves;" & tableau_épreuve_2(j)) Then
                    liste_des_labels_voie_origine("épreuves;" & tableau_épreuve_2(j)) += "/" & W40KCG.liste_épreuves_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("épreuves;" & tableau_épreuve_2(j), W40KCG.liste_épreuves_roguetrader(i).nom)
                End If
            Next
        Next

        For i = 0 To W40KCG.liste_motivations_roguetrader.Count - 1
            Dim tableau_motivations_2() As String = Split(W40KCG.liste_motivations_roguetrader(i).index, ";")
            For j = 0 To tableau_motivations_2.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("motivations;" & tableau_motivations_2(j)) Then
                    liste_des_labels_voie_origine("motivations;" & tableau_motivations_2(j)) += "/" & W40KCG.liste_motivations_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("motivations;" & tableau_motivations_2(j), W40KCG.liste_motivations_roguetrader(i).nom)
                End If
            Next
        Next

        For i = 0 To liste_des_labels_voie_origine.Count - 1
            ' The key becomes the label's name, which is how redessine_voie_origines later fetches
            ' the label from groupbox_voie_origines.Controls.
            Dim label_voie As New Label
            label_voie.Name = liste_des_labels_voie_origine.Keys(i)
            label_voie.Size = New Size(80, 30)
            label_voie.BorderStyle = BorderStyle.FixedSingle
            label_voie.TextAlign = ContentAlignment.MiddleCenter
            ' Capping the width at 80 before AutoSize is switched on makes long text wrap onto new
            ' lines instead of widening the label. The height cap allows up to ten times 30 px.
            label_voie.MaximumSize = New Size(label_voie.Width, label_voie.Height * 10)
            label_voie.AutoSize = True
            label_voie.BackColor = Color.Transparent

            ' Each category maps to a fixed row: y is 15 plus 75 per row (worlds 15, heritages 90,
            ' calls 165, trials 240, motivations 315). x advances 90 px per column from x_départ,
            ' so column 3 sits at 90*2+20 = 200 px right of x_départ.
            If liste_des_labels_voie_origine.Keys(i).StartsWith("monde-origine;") Then
                Dim tableau_origine_monde_2() As String = Split(liste_des_labels_voie_origine.Keys(i), ";")
                label_voie.Location = New Point(90 * (CInt(tableau_origine_monde_2(1)) - 1) + 20 + x_départ, 15)
                ' Slash-joined names are shown as alternatives. For example, "a/b" becomes "A Ou
                ' B", because ProperCase capitalises every word.
                label_voie.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), VbStrConv.ProperCase)
                ' Shrinks the font by 0.1 point at a time until the wrapped text fits one 30 px
                ' line height, so no label reaches into the next row 75 px below.
                Do While label_voie.PreferredHeight > 30
                    label_voie.Font = New Font(label_voie.Font.FontFamily, label_voie.Font.Size - 0.1)
                Loop
                ' Setting the minimum and maximum to the current size pins the label at the
                ' dimensions AutoSize just gave it.
                label_voie.MaximumSize = New Size(label_voie.Width, label_voie.Height)
                label_voie.MinimumSize = New Size(label_voie.Width, label_voie.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("héritage;") Then
                Dim tableau_origine_héritage_2() As String = Split(liste_des_labels_voie_origine.Keys(i), ";")
                label_voie.Location = New Point(90 * (CInt(tableau_origine_héritage_2(1)) - 1) + 20 + x_départ, 15 + 75)
                label_voie.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), VbStrConv.ProperCase)
                Do While label_voie.PreferredHeight > 30
                    label_voie.Font = New Font(label_voie.Font.FontFamily, label_voie.Font.Size - 0.1)
                Loop
                label_voie.MaximumSize = New Size(label_voie.Width, label_voie.Height)
                label_voie.MinimumSize = New Size(label_voie.Width, label_voie.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("appel_espace;") Then
                Dim tableau_origine_appel_espace_2() As String = Split(liste_des_labels_voie_origine.Keys(i), ";")
                label_voie.Location = New Point(90 * (CInt(tableau_origine_appel_espace_2(1)) - 1) + 20 + x_départ, 15 + 150)
                label_voie.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), VbStrConv.ProperCase)
                Do While label_voie.PreferredHeight > 30
                    label_voie.Font = New Font(label_voie.Font.FontFamily, label_voie.Font.Size - 0.1)
                Loop
                label_voie.MaximumSize = New Size(label_voie.Width, label_voie.Height)
                label_voie.MinimumSize = New Size(label_voie.Width, label_voie.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("épreuves;") Then
                Dim tableau_origine_épreuves_2() As String = Split(liste_des_labels_voie_origine.Keys(i), ";")
                label_voie.Location = New Point(90 * (CInt(tableau_origine_épreuves_2(1)) - 1) + 20 + x_départ, 15 + 225)
                label_voie.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), VbStrConv.ProperCase)
                Do While label_voie.PreferredHeight > 30
                    label_voie.Font = New Font(label_voie.Font.FontFamily, label_voie.Font.Size - 0.1)
                Loop
                label_voie.MaximumSize = New Size(label_voie.Width, label_voie.Height)
                label_voie.MinimumSize = New Size(label_voie.Width, label_voie.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("motivations;") Then
                Dim tableau_origine_motivations_2() As String = Split(liste_des_labels_voie_origine.Keys(i), ";")
                label_voie.Location = New Point(90 * (CInt(tableau_origine_motivations_2(1)) - 1) + 20 + x_départ, 15 + 300)
                label_voie.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), VbStrConv.ProperCase)
                Do While label_voie.PreferredHeight > 30
                    label_voie.Font = New Font(label_voie.Font.FontFamily, label_voie.Font.Size - 0.1)
                Loop
                label_voie.MaximumSize = New Size(label_voie.Width, label_voie.Height)
                label_voie.MinimumSize = New Size(label_voie.Width, label_voie.Height)
            End If

            groupbox_voie_origines.Controls.Add(label_voie)
            ' Every label gets the same hover handler.
            AddHandler label_voie.MouseHover, AddressOf label_voie_MouseHover
        Next
        Return 0
    End Function


    ''' <summary>
    ''' Clears every highlight, records whether the character at position index is kept, then
    ''' recolours from scratch for all kept characters. Unticking one box therefore removes only its
    ''' own colours, and a label stays red while any other kept character still uses it. Returns 0.
    ''' </summary>
    Function redessine_voie_origines(ByVal index As Integer, ByVal [checked] As Boolean)
        For i = 0 To liste_des_labels_voie_origine.Count - 1
            ' Labels are fetched by name, so this relies on initialise_voie_origines having
            ' created one per key.
            Dim label_voie As Label = groupbox_voie_origines.Controls(liste_des_labels_voie_origine.Keys(i))
            label_voie.BackColor = Color.Transparent
        Next
        ' dico_persos_gardés holds the tick state of each character between calls. Its keys are
        ' positions in liste_persos.
        dico_persos_gardés.Item(index) = [checked]

        For i = 0 To dico_persos_gardés.Count - 1
            If dico_persos_gardés.Values(i).Equals(True) Then
                Dim case_à_colorer As Integer = dico_persos_gardés.Keys(i)
                ' "?" marks an unset field, which is skipped rather than looked up.
                If Not liste_persos(case_à_colorer).monde.Equals("?") Then
                    ' The world is found by its name in the W40KCG list, and its index is split on
                    ' ";". A world whose index is "1;2" thus lights both "monde-origine;1" and
                    ' "monde-origine;2".
                    Dim tableau_origine_monde_2() As String = Split(Récupère_élément_par_param(W40KCG.liste_mondes_roguetrader, liste_persos(case_à_colorer).monde, "nom").index, ";")
                    For j = 0 To tableau_origine_monde_2.Count - 1
                        Dim k As Integer = 0
                        ' Linear scan for the position k of the matching key. k is then used to
                        ' read that key back and fetch the label of the same name.
                        For k = 0 To liste_des_labels_voie_origine.Count - 1
                            If liste_des_labels_voie_origine.Keys(k).Equals("monde-origine;" & tableau_origine_monde_2(j)) Then
                                Exit For
                            End If
                        Next
                        Dim label_voie As Label = groupbox_voie_origines.Controls(liste_des_labels_voie_origine.Keys(k))
                        label_voie.BackColor = Color.IndianRed
                    Next
                End If
                If Not liste_persos(case_à_colorer).héritage.Equals("?") Then
                    ' Same lookup-and-colour steps as for the world, on the heritage row.
                    Dim tableau_héritage_2() As String = Split(Récupère_élément_par_param(W40KCG.liste_héritages_roguetrader, liste_persos(case_à_colorer).héritage, "nom").index, ";")
                    For j = 0 To tableau_héritage_2.Count - 1
                        Dim k As Integer = 0
                        For k = 0 To liste_des_labels_voie_origine.Count - 1
                            If liste_des_labels_voie_origine.Keys(k).Equals("héritage;" & tableau_héritage_2(j)) Then
                                Exit For
                            End If
                        Next
                        Dim label_voie As Label = groupbox_voie_origines.Controls(liste_des_labels_voie_origine.Keys(k))
                        label_voie.BackColor = Color.IndianRed
                    Next
                End If
                If Not liste_persos(case_à_colorer).appel_espace.Equals("?") Then
                    ' Same steps on the space-call row, with the "appel_espace;" prefix.
                    Dim tableau_appel_espace_2() As String = Split(Récupère_élément_par_param(W40KCG.liste_appels_espace_roguetrader, liste_persos(case_à_colorer).appel_espace, "nom").index, ";")
                    For j = 0 To tableau_appel_espace_2.Count - 1
                        Dim k As Integer = 0
                        For k = 0 To liste_des_labels_voie_origine.Count - 1
                            If liste_des_labels_voie_origine.Keys(k).Equals("appel_espace;" & tableau_appel_espace_2(j)) Then
                                Exit For
                            End If
                        Next
                        Dim label_voie As Label = groupbox_voie_origines.Controls(liste_des_labels_voie_origine.Keys(k))
                        label_voie.BackColor = Color.IndianRed
                    Next
                End If
                If Not liste_persos(case_à_colorer).épreuve.Equals("?") Then
                    ' The character field is épreuve, singular, but the label prefix is
                    ' "épreuves;", which must stay equal to the prefix used when the labels were
                    ' built.
                    Dim tableau_épreuves_2() As String = Split(Récupère_élément_par_param(W40KCG.liste_épreuves_roguetrader, liste_persos(case_à_colorer).épreuve, "nom").index, ";")
                    For j = 0 To tableau_épreuves_2.Count - 1
                        Dim k As Integer = 0
                        For k = 0 To liste_des_labels_voie_origine.Count - 1
                            If liste_des_labels_voie_origine.Keys(k).Equals("épreuves;" & tableau_épreuves_2(j)) Then
                                Exit For
                            End If
                        Next
                        Dim label_voie As Label = groupbox_voie_origines.Controls(liste_des_labels_voie_origine.Keys(k))
                        label_voie.BackColor = Color.IndianRed
                    Next
                End If
                If Not liste_persos(case_à_colorer).motivation.Equals("?") Then
                    ' Same steps on the last row, with the "motivations;" prefix matched against
                    ' the character's motivation field.
                    Dim tableau_motivations_2() As String = Split(Récupère_élément_par_param(W40KCG.liste_motivations_roguetrader, liste_persos(case_à_colorer).motivation, "nom").index, ";")
                    For j = 0 To tableau_motivations_2.Count - 1
                        Dim k As Integer = 0
                        For k = 0 To liste_des_labels_voie_origine.Count - 1
                            If liste_des_labels_voie_origine.Keys(k).Equals("motivations;" & tableau_motivations_2(j)) Then
                                Exit For
                            End If
                        Next
                        Dim label_voie As Label = groupbox_voie_origines.Controls(liste_des_labels_voie_origine.Keys(k))
                        label_voie.BackColor = Color.IndianRed
                    Next
                End If
            End If
        Next
        Return 0
    End Function


    ''' <summary>
    ''' Reserves the start point (x1, y1) in dico_coordonnées, with "x2,y2" as its value. If that
    ''' start is already taken, both x values move by décalage and the check repeats recursively,
    ''' while y stays fixed. For example, with décalage 10 and "100,50" present, a call with x1 =
    ''' 100 stores "110,50" and returns 110.
    ''' </summary>
    Function verif_coordonnées(ByVal x1 As Integer, ByVal x2 As Integer, ByVal y1 As Integer, ByVal y2 As Integer)
        Dim key As String = CStr(x1) & "," & CStr(y1)
        Dim value As String = CStr(x2) & "," & CStr(y2)

        If dico_coordonnées.ContainsKey(key) Then
            x1 += décalage
            x2 += décalage
            ' The recursive call returns the x1 it finally stored. The shifted x2 reaches the
            ' caller only through the value kept in dico_coordonnées.
            x1 = verif_coordonnées(x1, x2, y1, y2)
        Else
            dico_coordonnées.Add(key, value)
        End If

        Return x1
    End Function


    ''' <summary>
    ''' Checkboxes are named "checkbox_" followed by the character's position in liste_persos. The
    ''' leftover text is converted to Integer implicitly, so "checkbox_4" gives 4.
    ''' </summary>
    Private Sub Checkbox_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox.CheckStateChanged
        Dim index As Integer = Replace(sender.name, "checkbox_", "")
        ' sender is used late bound, so Checked is read at run time from whichever control raised
        ' the event.
        redessine_voie_origines(index, sender.Checked)
    End Sub

End Class
