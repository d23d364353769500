' Rebuilds three choice lists on the character form (lived experiences, backgrounds and elite
' advances) by filtering rule tables on W40KCG against the character's current state. Each table
' row is a string split on "=" into a name, requirement fields and an XP cost. A row is offered
' only when its cost fits the unspent XP (Label_xp_total minus Label_xp_actuel) and its
' requirements pass, where a leading "-" turns a requirement into an exclusion. Option Compare
' Text makes = and Select Case ignore case, but String.Equals and Contains stay case-sensitive, so
' selected values are lowercased before those calls.
Option Compare Text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refills ComboBox_xp_vecues with every lived experience whose cost fits the free XP and whose
    ''' career filter and "/"-separated conditions all pass; it returns 0 as an untyped Object.
    ''' </summary>
    Function verif_xp_vécues()

        ComboBox_xp_vecues.Items.Clear()
        ' The blank first item lets the user choose nothing, and the Enabled test at the end
        ' counts it, so one item means no real choice.
        ComboBox_xp_vecues.Items.Add("")

        ' Free XP is total minus spent, e.g. total 500 and spent 350 give 150, so an experience
        ' costing 200 is skipped below.
        Dim xp_libre As Integer = CInt(Label_xp_total.Text) - CInt(Label_xp_actuel.Text)

        ' Xor is true only when exactly one side holds: the list is filled when a career is
        ' selected and the combo text is empty, or when no career is selected and the text is not
        ' empty; otherwise it stays with only the blank item.
        If Not ComboBox_carriere.SelectedItem = "" Xor Not ComboBox_xp_vecues.Text = "" Then
            For i = 0 To W40KCG.tableau_xp_vécues.Count - 1
                ' Row fields: 0 is the name, 1 the ";"-separated careers, 2 the "/"-separated
                ' conditions, 3 the XP cost.
                Dim tableau As String() = Split(W40KCG.tableau_xp_vécues.Item(i), "=")
                ' Comparing the cost string with an Integer converts it to a number, so "200" >
                ' 150 is true and the row is dropped.
                If tableau(3) > xp_libre Then
                Else
                    Dim tableau_condition As String() = Split(tableau(2), "/")
                    Dim bool_condition As Boolean = True
                    Dim tableau_carrieres As String() = Split(tableau(1), ";")
                    ' A careers field whose first entry is "-" puts no career restriction on the
                    ' row.
                    If Not tableau_carrieres(0) = "-" Then
                        For j = 0 To tableau_carrieres.Count - 1
                            ' Each career entry must have at least one character for Substring(0,
                            ' 1); a leading "-" marks a career that is excluded.
                            If tableau_carrieres(j).Substring(0, 1) = "-" Then
                                Dim valeur As String = Mid(tableau_carrieres(j), 2, tableau_carrieres(j).Length)
                                If StrConv(ComboBox_carriere.SelectedItem, VbStrConv.Lowercase).Equals(valeur) Then
                                    bool_condition = False
                                    Exit For
                                Else
                                    ' A non-matching exclusion moves on to the next entry, so a
                                    ' list of only exclusions passes unless one of them equals the
                                    ' career.
                                    Continue For
                                End If
                            Else
                                ' A positive entry tests the whole field by substring, not just
                                ' itself, so with field "a;b" the career "b" passes at both
                                ' entries while "c" fails at the first one.
                                If Not tableau(1).Contains(StrConv(ComboBox_carriere.SelectedItem, VbStrConv.Lowercase)) Then
                                    bool_condition = False
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    ' Conditions are only evaluated for rows that survived the career filter.
                    If bool_condition = False Then
                    Else
                        For n = 0 To tableau_condition.Count - 1
                            ' Condition forms: "car;stat;min", "car;folie|corruption;<|>;value",
                            ' "monde;nom|type;list", "histo;name", "comp;name", "talent;name",
                            ' "talent;text;count" and "promotion;rank|name"; kinds not listed here
                            ' are ignored and pass.
                            Dim condition As String() = Split(tableau_condition(n), ";")
                            Select Case condition(0)
                                Case "car"
                                    Select Case condition(1)
                                        Case "cc"
                                            ' Characteristic minimums are inclusive: a total of 30
                                            ' against "car;cc;30" passes, 29 fails.
                                            If CInt(total_cc.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "ct"
                                            If CInt(total_ct.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "f"
                                            If CInt(total_f.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "e"
                                            If CInt(total_e.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "ag"
                                            If CInt(total_ag.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "int"
                                            If CInt(total_int.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "per"
                                            If CInt(total_per.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "fm"
                                            If CInt(total_fm.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "soc"
                                            If CInt(total_soc.Text) >= condition(2) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Case "folie"
                                            ' For insanity and corruption "<" means at most and
                                            ' ">" means at least the given value, both inclusive;
                                            ' any other operator leaves the condition passed.
                                            Select Case condition(2)
                                                Case "<"
                                                    If CInt(TextBox_folie.Text) <= condition(3) Then
                                                    Else
                                                        bool_condition = False
                                                        Exit For
                                                    End If
                                                Case ">"
                                                    If CInt(TextBox_folie.Text) >= condition(3) Then
                                                    Else
                                                        bool_condition = False
                                                        Exit For
                                                    End If
                                            End Select
                                        Case "corruption"
                                            Select Case condition(2)
                                                Case "<"
                                                    If CInt(TextBox_corruption.Text) <= condition(3) Then
                                                    Else
                                                        bool_condition = False
                                                        Exit For
                                                    End If
                                                Case ">"
                                                    If CInt(TextBox_corruption.Text) >= condition(3) Then
                                                    Else
                                                        bool_condition = False
                                                        Exit For
                                                    End If
                                            End Select
                                    End Select
                                Case "monde"
                                    ' Finds the index of the selected home world in tableau_monde
                                    ' by its lowercased name, so that its nom and type_monde can
                                    ' be read.
                                    Dim monde As Integer = W40KCG.reverse_tableau_monde(StrConv(ComboBox_monde_origine.SelectedItem, VbStrConv.Lowercase))
                                    If condition(2).Substring(0, 1) = "-" Then
                                        ' Mid strips the "-"; changing condition(2) in place is
                                        ' harmless because condition is split anew for each pass
                                        ' of the loop.
                                        condition(2) = Mid(condition(2), 2, condition(2).Length)
                                        Select Case condition(1)
                                            Case "nom"
                                                ' Contains matches the world name as a substring of
                                                ' the listed text, so one condition can name several
                                                ' worlds, e.g. "a,b".
                                                If condition(2).Contains(W40KCG.tableau_monde.Item(monde).nom) Then
                                                    bool_condition = False
                                                    Exit For
                                                Else
                                                End If
                                            Case "type"
                                                If condition(2).Contains(W40KCG.tableau_monde.Item(monde).type_monde) Then
                                                    bool_condition = False
                                                    Exit For
                                                Else
                                                End If
                                        End Select
                                    Else
                                        ' Without "-", the world's name or type must appear in the
                                        ' listed text, otherwise the row is rejected.
                                        Select Case condition(1)
                                            Case "nom"
                                                If condition(2).Contains(W40KCG.tableau_monde.Item(monde).nom) Then
                                                Else
                                                    bool_condition = False
                                                    Exit For
                                                End If
                                            Case "type"
                                                If condition(2).Contains(W40KCG.tableau_monde.Item(monde).type_monde) Then
                                                Else
                                                    bool_condition = False
                                                    Exit For
                                                End If
                                        End Select
                                    End If
                                Case "histo"
                                    ' A background requirement is only checked once a background
                                    ' is selected; with none selected the condition passes.
                                    If Not ComboBox_historique.SelectedItem = "" Then
                                        If condition(1).Substring(0, 1) = "-" Then
                                            condition(1) = Mid(condition(1), 2, condition(1).Length)
                                            If Not condition(1).Equals(StrConv(ComboBox_historique.SelectedItem, VbStrConv.Lowercase)) Then
                                            Else
                                                bool_condition = False
                                                Exit For
                                            End If
                                        Else
                                            If Not condition(1).Equals(StrConv(ComboBox_historique.SelectedItem, VbStrConv.Lowercase)) Then
                                                bool_condition = False
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Case "comp"
                                    If condition(1).Substring(0, 1) = "-" Then
                                        condition(1) = Mid(condition(1), 2, condition(1).Length)
                                        ' Exclusion form: any skill whose name contains the text
                                        ' and whose rank is above 0 rejects the row.
                                        For compteur = 0 To competences_perso.Count - 1
                                            If competences_perso(compteur).nom.Contains(condition(1)) AndAlso competences_perso(compteur).rang > 0 Then
                                                bool_condition = False
                                                ' This Exit For leaves only the skill loop, so the
                                                ' remaining conditions still run, but nothing in the
                                                ' condition loop sets the flag back to True.
                                                Exit For
                                            End If
                                        Next
                                    Else
                                        ' Positive form: the skill index is looked up by its exact
                                        ' key and its rank must be above 0; without Exit For the
                                        ' later conditions run, but the row stays rejected.
                                        Dim comp As Integer = reverse_competences_perso.Item(condition(1))
                                        If competences_perso(comp).rang <= 0 Then
                                            bool_condition = False
                                        End If
                                    End If
                                Case "talent"
                                    Dim comp_talent As Integer = 0
                                    ' Two fields means the talent must be present by exact
                                    ' lowercased name; three fields means enough talents must
                                    ' contain the text.
                                    If condition.Count = 2 Then
                                        For k = 0 To ListBox_talents.Items.Count - 1
                                            ' The talent name is the part of the list item before
                                            ' its first ";".
                                            Dim tableau_talent As String() = Split(ListBox_talents.Items.Item(k), ";")
                                            If StrConv(tableau_talent(0), VbStrConv.Lowercase).Equals(condition(1)) Then
                                                comp_talent += 1
                                                Exit For
                                            End If
                                        Next
                                        If comp_talent <= 0 Then
                                            bool_condition = False
                                        End If
                                    ElseIf condition.Count = 3 Then
                                        ' Every talent whose name contains the text is counted,
                                        ' e.g. "talent;x;2" with one matching talent gives 1 < 2
                                        ' and fails.
                                        For k = 0 To ListBox_talents.Items.Count - 1
                                            Dim tableau_talent As String() = Split(ListBox_talents.Items.Item(k), ";")
                                            If StrConv(tableau_talent(0), VbStrConv.Lowercase).Contains(condition(1)) Then
                                                comp_talent += 1
                                            End If
                                        Next
                                        If comp_talent < condition(2) Then
                                            bool_condition = False
                                        End If
                                    Else
                                        ' Any other field count only shows that count in a message
                                        ' box and leaves the condition passed.
                                        MsgBox(condition.Count)
                                    End If
                                Case "promotion"
                                    ' A numeric value is a minimum promotion rank; any other value
                                    ' must appear as a substring of cheminement_professionnel.
                                    If IsNumeric(condition(1)) Then
                                        If rang >= CInt(condition(1)) Then
                                        Else
                                            bool_condition = False
                                            Exit For
                                        End If
                                    Else
                                        If Not cheminement_professionnel.Contains(condition(1)) Then
                                            bool_condition = False
                                            Exit For
                                        End If
                                    End If
                            End Select
                        Next
                        ' The flag is only ever set to False inside the condition loop, so True
                        ' here means the career filter and every condition passed.
                        If bool_condition = True Then
                            ComboBox_xp_vecues.Items.Add(StrConv(tableau(0), vbProperCase))
                        End If
                    End If
                End If
            Next
        End If

        ' More than one item means at least one real experience besides the blank entry.
        If ComboBox_xp_vecues.Items.Count > 1 Then
            ComboBox_xp_vecues.Enabled = True
        Else
            ComboBox_xp_vecues.Enabled = False
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Rebuilds the background list and its confirm button from tableau_historiques, filtering by
    ''' cost, career and home-world type; it returns 0 as an untyped Object.
    ''' </summary>
    Function recalcul_historique()


        ' The list is only rebuilt while no background is chosen; once one is, the list and button
        ' are left as they are.
        If ComboBox_historique.Text = "" Then
            ComboBox_historique.Items.Clear()
            ComboBox_historique.Items.Add("")
            Dim cond_histo As Boolean = True

            For i = 0 To W40KCG.tableau_historiques.Count - 1
                cond_histo = True
                ' Row fields: 0 is the name, 1 the careers, 2 the ";"-separated world types, 3 the
                ' XP cost.
                Dim tableau_elems As String() = Split(W40KCG.tableau_historiques.Item(i), "=")

                ' A cost above the free XP skips the row; Continue For jumps past the add at the
                ' end of the loop.
                If CInt(tableau_elems(3)) > CInt(Label_xp_total.Text) - CInt(Label_xp_actuel.Text) Then
                    cond_histo = False
                    Continue For
                Else

                    ' "toutes" accepts every career; a "-" anywhere turns the whole field into an
                    ' exclusion list, and both cases match valeur_carriere as a substring of the
                    ' field.
                    If tableau_elems(1).Equals("toutes") Then
                    ElseIf tableau_elems(1).Contains("-") Then
                        If tableau_elems(1).Contains(valeur_carriere) Then
                            cond_histo = False
                        End If
                    Else
                        If Not tableau_elems(1).Contains(valeur_carriere) Then
                            cond_histo = False
                            'pas la même carrière
                        End If
                    End If

                    If cond_histo = True Then
                        ' A world field of "-" places no restriction on the home world.
                        If tableau_elems(2).Equals("-") Then
                            'Affiche partout
                        Else
                            Dim monde As Integer = W40KCG.reverse_tableau_monde(StrConv(ComboBox_monde_origine.SelectedItem, VbStrConv.Lowercase))
                            Dim tableau As String() = Split(tableau_elems(2), ";")
                            ' Positive entries act as "any of": with "a;b" and world type "b", "a"
                            ' sets False and "b" resets it to True and exits; with type "c" the
                            ' row fails.
                            For ind = 0 To tableau.Count - 1
                                If Mid(tableau(ind), 1, 1).Equals("-") Then
                                    ' An exclusion that matches the world type rejects the row at
                                    ' once; one that does not match leaves the flag as it is.
                                    If Not Mid(tableau(ind), 2).Equals(W40KCG.tableau_monde.Item(monde).type_monde) Then
                                        'pas le même type

                                    Else
                                        cond_histo = False
                                        Exit For
                                    End If
                                Else
                                    ' A positive mismatch sets False but does not exit, so a later
                                    ' matching entry can still accept the row.
                                    If Not tableau(ind).Equals(W40KCG.tableau_monde.Item(monde).type_monde) Then
                                        cond_histo = False
                                    Else
                                        cond_histo = True
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If

                If cond_histo = True Then
                    ComboBox_historique.Items.Add(StrConv(tableau_elems(0), vbProperCase))
                End If


            Next

            ' The confirm button follows the list: both are enabled only when a real background is
            ' available beyond the blank.
            If ComboBox_historique.Items.Count > 1 Then
                ComboBox_historique.Enabled = True
                bouton_valide_historique.Enabled = True
            Else
                ComboBox_historique.Enabled = False
                bouton_valide_historique.Enabled = False
            End If
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Rebuilds the elite advance list and its confirm button from tableau_amélioration_élite,
    ''' testing cost, career and oath conditions; it returns 0 as an untyped Object.
    ''' </summary>
    Function recalcul_amélioration_élite()
        ComboBox_amélioration_élite.Items.Clear()
        ComboBox_amélioration_élite.Items.Add("")
        For h = 0 To W40KCG.tableau_amélioration_élite.Count - 1
            ' Field 0 is the name, field 1 the "/"-separated conditions and field 3 the XP cost.
            Dim tableau_1 As String() = Split(W40KCG.tableau_amélioration_élite.Item(h), "=")
            Dim tableau_2 As String() = Split(tableau_1(1), "/")
            ' cond_1 starts False, so a row is only added if at least one condition sets it to
            ' True.
            Dim cond_1 As Boolean = False

            For j = 0 To tableau_2.Count - 1
                ' The cost test is repeated for each condition; when the cost exceeds the free XP
                ' nothing sets cond_1 and the row is not added.
                If CInt(tableau_1(3)) > (CInt(Label_xp_total.Text) - CInt(Label_xp_actuel.Text)) Then
                Else
                    Dim tableau_3 As String() = Split(tableau_2(j), ";")

                    Select Case tableau_3(0)
                        Case "carriere"
                            ' "-name" excludes one career: any other career passes, while the
                            ' matching one fails and stops the checks.
                            If Mid(tableau_3(1), 1, 1) = "-" Then
                                tableau_3(1) = Mid(tableau_3(1), 2)
                                If Not tableau_3(1).Equals(StrConv(ComboBox_carriere.SelectedItem, VbStrConv.Lowercase)) Then
                                    cond_1 = True
                                Else
                                    cond_1 = False
                                    Exit For
                                End If
                            Else
                                ' Without "-" the selected career must equal the name exactly once
                                ' lowercased.
                                If tableau_3(1).Equals(StrConv(ComboBox_carriere.SelectedItem, VbStrConv.Lowercase)) Then
                                    cond_1 = True
                                Else
                                    cond_1 = False
                                    Exit For
                                End If
                            End If
                        Case "assermentation"
                            ' A value of 0 fails when an oath is selected and passes when none is;
                            ' And evaluates both sides, and any other value always passes.
                            If tableau_3(1) = 0 And Not ComboBox_assermentation.SelectedItem = "" Then
                                cond_1 = False
                                Exit For
                            Else
                                cond_1 = True
                            End If
                        ' An unknown condition kind only shows a message and leaves cond_1 as the
                        ' earlier conditions set it.
                        Case Else
                            MsgBox("Amélioration Elite : condition autre")
                    End Select
                End If
            Next
            ' Since every failure exits with False, True means at least one condition passed and
            ' none failed.
            If cond_1 = True Then
                ComboBox_amélioration_élite.Items.Add(StrConv(tableau_1(0), vbProperCase))
            End If
        Next

        ' As for backgrounds, the list and its confirm button are enabled only when something
        ' beyond the blank item was added.
        If ComboBox_amélioration_élite.Items.Count > 1 Then
            ComboBox_amélioration_élite.Enabled = True
            bouton_valide_amélioration_élite.Enabled = True
        Else
            ComboBox_amélioration_élite.Enabled = False
            bouton_valide_amélioration_élite.Enabled = False
        End If
        Return 0
    End Function
End Class
