' Builds the money, characteristic and skill parts of a character sheet on the form. argent rolls
' or scales the starting money through pecule_depart and modifier_revenus and sets income from a
' social class and rang. recalcul_caracs adds typed rolls, bases, misc values and advance check
' boxes into totals, then derives bonuses, movement, initiative and weapon damage changes.
' verif_jet_carac checks a typed roll before calling recalcul_caracs, and redessine_competences
' rebuilds the skill grid from competences_perso. Both recalcul_caracs and redessine_competences
' end by calling verif_promotions_alternatives and verif_xp_vécues. Option Compare Text makes =
' and Select Case string tests ignore case.
Option Compare Text

Imports iTextSharp.text.pdf



Partial Public Class DH_perso
    Inherits Form


    ''' <summary>
    ''' Handles two kinds of request, chosen by type: "pecule" rolls or scales the starting money,
    ''' and "revenus" sets the income label. Any other type is shown in a message box. surcharge is
    ''' read only by the "revenus" branch, and the function returns 0 in every case.
    ''' </summary>
    Function argent(ByVal type, ByVal effet, ByRef surcharge) As Object

        Select Case type
            Case "pecule"
                Dim calcul As String
                Dim malus As Integer
                ' A pecule_depart of 0 means no money has been rolled yet, so a dice roll here is
                ' stored in pecule_depart itself. Once it is nonzero, the other branch shows later
                ' rolls without storing them.
                If pecule_depart = 0 Then
                    Select Case effet


                        ' Before any roll, poverty or wealth is only stored; the first roll
                        ' applies it, once there is an amount to halve or double.
                        Case "pauvreté"
                            modifier_revenus = "pauvreté"
                        Case "richesse"
                            modifier_revenus = "richesse"
                        Case Else
                            '8d10+30
                            '10d10
                            'd10

                            'forcement il y a un "d"
                            'et 2 cas de figure, soit 2d10 + malus, soit malus + d10

                            Dim decompose As String() = Split(effet, "+")
                            ' A dice expression such as "8d10+30" splits on "+" into "8d10" and
                            ' "30". Whichever part holds a "d" is the dice, and the other part is
                            ' the flat amount added.
                            calcul = ""
                            malus = 0


                            If decompose(0).Contains("d") Then
                                calcul = decompose(0)
                                If decompose.Count > 1 Then
                                    malus = decompose(1)
                                End If


                            Else
                                ' Here the flat amount comes first, as in "30+d10": calcul becomes
                                ' "d10" and malus 30.
                                calcul = decompose(1)
                                If decompose.Count > 1 Then
                                    malus = decompose(0)
                                End If
                            End If

                            Dim decompose2 As String() = Split(calcul, "d")
                            ' An empty dice count, as in "d10", means a single die. Without this,
                            ' the loop bound below would be "" - 1.
                            If decompose2(0) = "" Then decompose2(0) = "1"

                            Dim i As Double
                            ' Rolls decompose2(0) dice, each with decompose2(1) sides. For
                            ' "8d10+30" that is eight calls to aleat with "10", and the 30 is
                            ' added after the loop.
                            For i = 0 To decompose2(0) - 1
                                pecule_depart = pecule_depart + aleat(decompose2(1), "argent de départ : +" & effet)
                            Next i

                            pecule_depart = pecule_depart + malus
                            ' A pending modifier is applied after the flat amount is added.
                            ' Poverty on 8d10+30 with rolls totalling 44 gives (44 + 30) / 2 = 37.
                            If modifier_revenus = "pauvreté" Then pecule_depart = pecule_depart / 2
                            If modifier_revenus = "richesse" Then pecule_depart = pecule_depart * 2
                            modifier_revenus = "-"

                            ' The box shows the stored amount, so it and pecule_depart agree after
                            ' a first roll.
                            Textbox_Trones.Text = pecule_depart
                    End Select

                Else
                    'si on a deja un pecule d'entré

                    'nettoyage des PM des talents precedents

                    If modifier_revenus <> "-" Then



                        ' Applies a halving or doubling still stored (the first roll applies
                        ' and resets it), then resets it to "-" so it is applied only once.
                        Select Case modifier_revenus
                            Case "pauvreté"
                                pecule_depart = pecule_depart / 2
                            Case "richesse"
                                pecule_depart = pecule_depart * 2
                            Case Else
                                MsgBox(modifier_revenus)
                        End Select

                        modifier_revenus = "-"
                    End If

                    ' With money already rolled, poverty or wealth halves or doubles pecule_depart
                    ' directly and updates the box.
                    Select Case effet
                        Case "pauvreté"
                            pecule_depart = pecule_depart / 2
                            Textbox_Trones.Text = pecule_depart
                        Case "richesse"
                            pecule_depart = pecule_depart * 2
                            Textbox_Trones.Text = pecule_depart
                        Case Else
                            '8d10+30
                            '10d10
                            'd10


                            'forcement il y a un "d"
                            'et 2 cas de figure, soit 2d10 + malus, soit malus + d10

                            Dim decompose As String() = Split(effet, "+")
                            calcul = ""
                            malus = 0


                            If decompose(0).Contains("d") Then
                                calcul = decompose(0)
                                If decompose.Count > 1 Then
                                    malus = decompose(1)
                                End If


                            Else
                                calcul = decompose(1)
                                If decompose.Count > 1 Then
                                    malus = decompose(0)
                                End If
                            End If

                            Dim decompose2 As String() = Split(calcul, "d")
                            If decompose2(0) = "" Then decompose2(0) = "1"
                            ' This roll is kept in recup and never added to pecule_depart. Each
                            ' new roll therefore replaces the last one in the box rather than
                            ' adding to it.
                            Dim recup As Integer = 0
                            Dim i As Double
                            For i = 0 To decompose2(0) - 1
                                recup = recup + aleat(decompose2(1), "argent de départ : +" & effet)
                            Next i

                            recup = recup + malus

                            ' The box shows the stored base plus this roll. A later halving or
                            ' doubling acts on pecule_depart alone and overwrites this display.
                            Textbox_Trones.Text = pecule_depart + recup

                    End Select
                End If

            Case "revenus"

                ' Income is set only when the caller forces it with surcharge 1, or when the label
                ' still reads "0". Otherwise a class set earlier is kept. Or evaluates both tests.
                If surcharge = 1 Or Label_revenus.Text = "0" Then
                    ' Each class adds a tenth of its base per rang above 1. For "militaire" at
                    ' rang 3, rangder is 2 and the label gets 50 + 5 * 2 = 60.
                    Dim rangder As Integer = rang - 1
                    Select Case effet
                        Case "exclus"
                            Label_revenus.Text = "20 + spécial"
                        Case "laborieuse"
                            Label_revenus.Text = 30 + 3 * rangder
                        Case "militaire" 'tech
                            Label_revenus.Text = 50 + 5 * rangder
                        Case "indolente"
                            Label_revenus.Text = 70 + 7 * rangder
                        Case "érudite"
                            Label_revenus.Text = 100 + 10 * rangder
                        Case "commerçante"
                            Label_revenus.Text = 120 + 12 * rangder
                        Case "mechanicus"
                            Label_revenus.Text = 150 + 15 * rangder
                        Case "ministorum"
                            Label_revenus.Text = 200 + 20 * rangder
                        Case "noblesse"
                            Label_revenus.Text = 500 + 50 * rangder
                        Case Else ' autre
                    End Select

                    ' classe_revenus is set even for a class not listed above, whose case leaves
                    ' the label unchanged.
                    classe_revenus = effet
                End If

            Case Else
                MsgBox(type)

        End Select

        argent = 0
    End Function

    ''' <summary>
    ''' Recomputes all nine characteristic totals and everything derived from them, in order: the
    ''' totals, the halving from implants, the bonuses, the social trait, movement, initiative, then
    ''' the weapon damage rows. Later steps read the totals back from the labels written by earlier
    ''' ones. The base_ and divers_ boxes must hold numbers, because they are read with CInt and no
    ''' IsNumeric check.
    ''' </summary>
    Function recalcul_caracs() As Object

        Dim bonus_avances_cc As Integer
        Dim bonus_avances_ct As Integer
        Dim bonus_avances_f As Integer
        Dim bonus_avances_e As Integer
        Dim bonus_avances_ag As Integer
        Dim bonus_avances_int As Integer
        Dim bonus_avances_per As Integer
        Dim bonus_avances_fm As Integer
        Dim bonus_avances_soc As Integer

        'recup des valeurs tapées
        Dim texte_cc_nb As Integer = 0
        Dim texte_ct_nb As Integer = 0
        Dim texte_e_nb As Integer = 0
        Dim texte_f_nb As Integer = 0
        Dim texte_ag_nb As Integer = 0
        Dim texte_int_nb As Integer = 0
        Dim texte_per_nb As Integer = 0
        Dim texte_fm_nb As Integer = 0
        Dim texte_soc_nb As Integer = 0

        ' A typed roll that is empty or not numeric counts as 0, so a total can be shown before
        ' every roll has been entered.
        If IsNumeric(texte_cc.Text) Then
            texte_cc_nb = CInt(texte_cc.Text)
        End If
        If IsNumeric(texte_ct.Text) Then
            texte_ct_nb = CInt(texte_ct.Text)
        End If
        If IsNumeric(texte_f.Text) Then
            texte_f_nb = CInt(texte_f.Text)
        End If
        If IsNumeric(texte_e.Text) Then
            texte_e_nb = CInt(texte_e.Text)
        End If
        If IsNumeric(texte_ag.Text) Then
            texte_ag_nb = CInt(texte_ag.Text)
        End If
        If IsNumeric(texte_int.Text) Then
            texte_int_nb = CInt(texte_int.Text)
        End If
        If IsNumeric(texte_per.Text) Then
            texte_per_nb = CInt(texte_per.Text)
        End If
        If IsNumeric(texte_fm.Text) Then
            texte_fm_nb = CInt(texte_fm.Text)
        End If
        If IsNumeric(texte_soc.Text) Then
            texte_soc_nb = CInt(texte_soc.Text)
        End If


        'recup des bonus

        If CheckBox_cc4.Checked = True Then
            ' Only the highest checked box counts, and the values do not add up. With boxes 1 and
            ' 3 checked, the advance bonus is 15, not 20.
            bonus_avances_cc = 20
        ElseIf CheckBox_cc3.Checked = True Then
            bonus_avances_cc = 15
        ElseIf CheckBox_cc2.Checked = True Then
            bonus_avances_cc = 10
        ElseIf CheckBox_cc1.Checked = True Then
            bonus_avances_cc = 5
        Else
            bonus_avances_cc = 0
        End If

        If CheckBox_ct4.Checked = True Then
            bonus_avances_ct = 20
        ElseIf CheckBox_ct3.Checked = True Then
            bonus_avances_ct = 15
        ElseIf CheckBox_ct2.Checked = True Then
            bonus_avances_ct = 10
        ElseIf CheckBox_ct1.Checked = True Then
            bonus_avances_ct = 5
        Else
            bonus_avances_ct = 0
        End If


        If CheckBox_f4.Checked = True Then
            bonus_avances_f = 20
        ElseIf CheckBox_f3.Checked = True Then
            bonus_avances_f = 15
        ElseIf CheckBox_f2.Checked = True Then
            bonus_avances_f = 10
        ElseIf CheckBox_f1.Checked = True Then
            bonus_avances_f = 5
        Else
            bonus_avances_f = 0
        End If

        If CheckBox_e4.Checked = True Then
            bonus_avances_e = 20
        ElseIf CheckBox_e3.Checked = True Then
            bonus_avances_e = 15
        ElseIf CheckBox_e2.Checked = True Then
            bonus_avances_e = 10
        ElseIf CheckBox_e1.Checked = True Then
            bonus_avances_e = 5
        Else
            bonus_avances_e = 0
        End If


        If CheckBox_ag4.Checked = True Then
            bonus_avances_ag = 20
        ElseIf CheckBox_ag3.Checked = True Then
            bonus_avances_ag = 15
        ElseIf CheckBox_ag2.Checked = True Then
            bonus_avances_ag = 10
        ElseIf CheckBox_ag1.Checked = True Then
            bonus_avances_ag = 5
        Else
            bonus_avances_ag = 0
        End If

        If CheckBox_int4.Checked = True Then
            bonus_avances_int = 20
        ElseIf CheckBox_int3.Checked = True Then
            bonus_avances_int = 15
        ElseIf CheckBox_int2.Checked = True Then
            bonus_avances_int = 10
        ElseIf CheckBox_int1.Checked = True Then
            bonus_avances_int = 5
        Else
            bonus_avances_int = 0
        End If

        If CheckBox_per4.Checked = True Then
            bonus_avances_per = 20
        ElseIf CheckBox_per3.Checked = True Then
            bonus_avances_per = 15
        ElseIf CheckBox_per2.Checked = True Then
            bonus_avances_per = 10
        ElseIf CheckBox_per1.Checked = True Then
            bonus_avances_per = 5
        Else
            bonus_avances_per = 0
        End If


        If CheckBox_fm4.Checked = True Then
            bonus_avances_fm = 20
        ElseIf CheckBox_fm3.Checked = True Then
            bonus_avances_fm = 15
        ElseIf CheckBox_fm2.Checked = True Then
            bonus_avances_fm = 10
        ElseIf CheckBox_fm1.Checked = True Then
            bonus_avances_fm = 5
        Else
            bonus_avances_fm = 0
        End If

        If CheckBox_soc4.Checked = True Then
            bonus_avances_soc = 20
        ElseIf CheckBox_soc3.Checked = True Then
            bonus_avances_soc = 15
        ElseIf CheckBox_soc2.Checked = True Then
            bonus_avances_soc = 10
        ElseIf CheckBox_soc1.Checked = True Then
            bonus_avances_soc = 5
        Else
            bonus_avances_soc = 0
        End If


        ' -1 marks a strength bonus not yet recorded. The first call records it from total_f
        ' before the totals are rewritten below. This function sets ancien_bf only in this case,
        ' and the weapon step compares the new bonus with it.
        If ancien_bf.Equals(-1) Then
            ancien_bf = Math.Floor(CInt(total_f.Text) / 10) * multipl_f
        End If

        'on additionne
        total_cc.Text = texte_cc_nb + CInt(base_cc.Text) + CInt(divers_cc.Text) + bonus_avances_cc
        total_ct.Text = texte_ct_nb + CInt(base_ct.Text) + CInt(divers_ct.Text) + bonus_avances_ct
        total_f.Text = texte_f_nb + CInt(base_f.Text) + CInt(divers_f.Text) + bonus_avances_f
        total_e.Text = texte_e_nb + CInt(base_e.Text) + CInt(divers_e.Text) + bonus_avances_e
        total_ag.Text = texte_ag_nb + CInt(base_ag.Text) + CInt(divers_ag.Text) + bonus_avances_ag
        total_int.Text = texte_int_nb + CInt(base_int.Text) + CInt(divers_int.Text) + bonus_avances_int
        total_per.Text = texte_per_nb + CInt(base_per.Text) + CInt(divers_per.Text) + bonus_avances_per
        total_fm.Text = texte_fm_nb + CInt(base_fm.Text) + CInt(divers_fm.Text) + bonus_avances_fm
        total_soc.Text = texte_soc_nb + CInt(base_soc.Text) + CInt(divers_soc.Text) + bonus_avances_soc


        Dim compteur_set As Integer
        Dim rites_de_setesh As Boolean = False
        ' Any implant whose lowercased text contains "rites de setesh" turns on the halving below.
        ' The scan stops at the first match.
        For compteur_set = 0 To ListBox_implants_cyber.Items.Count - 1
            If StrConv(ListBox_implants_cyber.Items.Item(compteur_set), VbStrConv.Lowercase).Contains("rites de setesh") Then
                rites_de_setesh = True
                Exit For
            End If
        Next

        If rites_de_setesh.Equals(True) Then
            ' CInt / 2 yields a Double, so an odd total leaves a half in the text: 35 becomes
            ' 17.5. The CInt reads below round it to the nearest even integer, which here is 18.
            total_cc.Text = CInt(total_cc.Text) / 2
            total_ct.Text = CInt(total_ct.Text) / 2
            total_ag.Text = CInt(total_ag.Text) / 2
        End If


        ' Each bonus is the tens digit of the total times its multiplier. A total of 43 with
        ' multiplier 2 gives Math.Floor(4.3) * 2 = 8.
        bonus_cc = Math.Floor(CInt(total_cc.Text) / 10) * multipl_cc
        bonus_ct = Math.Floor(CInt(total_ct.Text) / 10) * multipl_ct
        bonus_f = Math.Floor(CInt(total_f.Text) / 10) * multipl_f

        'gestion des multipliers
        bonus_e = Math.Floor(CInt(total_e.Text) / 10) * multipl_e
        bonus_ag = Math.Floor(CInt(total_ag.Text) / 10) * multipl_ag
        bonus_int = Math.Floor(CInt(total_int.Text) / 10) * multipl_int
        bonus_per = Math.Floor(CInt(total_per.Text) / 10) * multipl_per
        bonus_fm = Math.Floor(CInt(total_fm.Text) / 10) * multipl_fm
        bonus_soc = Math.Floor(CInt(total_soc.Text) / 10) * multipl_soc


        'traits spé

        If ListBox_traits.Items.Contains("Intouchable") Then
            ' The "Intouchable" trait halves the social total and recomputes its bonus from the
            ' halved value. Without the trait, the unhalved sum is written back.
            total_soc.Text = (texte_soc_nb + CInt(base_soc.Text) + CInt(divers_soc.Text) + bonus_avances_soc) / 2
            bonus_soc = Math.Floor(CInt(total_soc.Text) / 10) * multipl_soc
        Else

            total_soc.Text = texte_soc_nb + CInt(base_soc.Text) + CInt(divers_soc.Text) + bonus_avances_soc
        End If

        ' Size changes only the agility bonus used for movement; bonus_ag itself is left
        ' unchanged. A size missing from the list below leaves it unmodified.
        Dim bonus_agi_dent As Integer = bonus_ag

        'Traits de taille :
        Select Case mod_taille
            Case "minuscule"
                bonus_agi_dent = bonus_agi_dent - 3
            Case "très petite"
                bonus_agi_dent = bonus_agi_dent - 2
            Case "petite"
                bonus_agi_dent = bonus_agi_dent - 1
            Case "moyenne"
                'no modif
            Case "grande"
                bonus_agi_dent = bonus_agi_dent + 1
            Case "imposante"
                bonus_agi_dent = bonus_agi_dent + 2
            Case "impressionnante" 'gargantuesque
                bonus_agi_dent = bonus_agi_dent + 3
        End Select


        'vitesse
        Label_demi.Text = bonus_agi_dent * multi_vitesse
        ' The other speeds are multiples of the half move. An agility bonus of 3, "grande" size
        ' and multi_vitesse 1 give 4, 8, 12 and 24.
        Label_complet.Text = CInt(Label_demi.Text) * 2
        Label_charge.Text = CInt(Label_demi.Text) * 3
        Label_course.Text = CInt(Label_demi.Text) * 6

        'initiative

        Dim multi_init As Integer = 1
        ' Initiative uses the tens digit of total_ag, not bonus_ag, so multipl_ag does not apply
        ' to it. "Réflexes Éclair" doubles that digit before bonus_init is added: AG 35 gives 3,
        ' doubled to 6.
        If ListBox_talents.Items.Contains("Réflexes Éclair") Then
            multi_init = 2
        End If

        'plus les bonus crées par talents

        Label_initiative.Text = Int(CInt(total_ag.Text) / 10) * multi_init + bonus_init


        'dégats armes de bourrin
        Dim bonus_degats_memo As Integer
        ' The change in strength bonus since ancien_bf is what gets pushed into the weapon rows. A
        ' change of zero leaves every row untouched.
        bonus_degats_memo = bonus_f - ancien_bf

        If Not bonus_degats_memo.Equals(0) Then
            Dim compteur_armes_degats As Integer
            For compteur_armes_degats = 0 To DataGrid_armes.RowCount - 1
                ' Each weapon row's modif_bf cell decides the damage change. "-" takes the plain
                ' change, "0" takes none, and "+1" takes the scaled change below. Any other value
                ' is skipped.
                If DataGrid_armes.Rows(compteur_armes_degats).Cells("modif_bf").Value = "-" Then
                    modif_dégats_armes(compteur_armes_degats, bonus_degats_memo)
                ElseIf DataGrid_armes.Rows(compteur_armes_degats).Cells("modif_bf").Value = "0" Then
                    'rien
                ElseIf DataGrid_armes.Rows(compteur_armes_degats).Cells("modif_bf").Value = "+1" Then
                    'on reinitialise tout a la valeur precedente
                    Dim ancien_bf_plus As Integer = (ancien_bf / multipl_f) * (multipl_f + 1)
                    ' This scales ancien_bf and bonus_f by (multipl_f + 1) / multipl_f. With
                    ' multipl_f 1, an old value of 3 and a new value of 4 become 6 and 8, a change
                    ' of 2. The scaled values are used for this row only.
                    Dim bonus_f_plus As Integer = (bonus_f / multipl_f) * (multipl_f + 1)
                    modif_dégats_armes(compteur_armes_degats, bonus_f_plus - ancien_bf_plus)
                End If
            Next

        End If


        ' Promotions and experience are checked again after every change to the characteristics.
        verif_promotions_alternatives()
        verif_xp_vécues()
        Return 0
    End Function


    ''' <summary>
    ''' Checks one typed characteristic roll and returns the value to keep. An out-of-range number
    ''' is replaced by 2, a non-numeric entry by 2, and an empty entry is returned unchanged.
    ''' </summary>
    Function verif_jet_carac(ByVal jet_carac) As Object

        If IsNumeric(jet_carac) Then
            ' Two ten-sided dice give 2 to 20, so 1 and 21 are refused. A numeric entry such as
            ' 12.5 passes this test after CInt rounds it.
            If CInt(jet_carac) < 2 Or CInt(jet_carac) > 20 Then
                MsgBox("La caractéristique est une valeur obtenue par le lancement de 2 dés 10 et est par conséquent comprise entre 2 et 20", MsgBoxStyle.Critical)
                jet_carac = 2
            End If

            ' recalcul_caracs reads the text boxes, not this argument. A value replaced by 2 above
            ' reaches the totals only once the caller puts the return value back into its box.
            recalcul_caracs()


        Else
            ' Non-numeric input does not trigger a recalculation. The message depends on the
            ' value passed.
            If Not CStr(jet_carac) = "" Then
                MsgBox("La valeur doit être un nombre !", MsgBoxStyle.Critical)
                jet_carac = 2
            End If

        End If



        Return jet_carac
    End Function

    ''' <summary>
    ''' Rebuilds both skill panels from competences_perso. Each listed skill gets a name in a list
    ''' box and, on its row, labels for characteristic and bonus, a base check box and four rank
    ''' check boxes.
    ''' </summary>
    Function redessine_competences() As Object


        ListBox_competences.Items.Clear()
        ListBox_competences_2.Items.Clear()

        Dim compteur As Integer
        ' The loop walks backwards, so a removal does not shift the indexes still to visit. It
        ' stops at 2, keeping the first two controls of each group box. Dispose releases each
        ' removed control.
        For compteur = GroupBox_competences.Controls.Count - 1 To 2 Step -1
            Dim ancien_controle As Control = GroupBox_competences.Controls(compteur)
            GroupBox_competences.Controls.RemoveAt(compteur)
            ancien_controle.Dispose()
        Next

        For compteur = GroupBox_competences_2.Controls.Count - 1 To 2 Step -1
            Dim ancien_controle As Control = GroupBox_competences_2.Controls(compteur)
            GroupBox_competences_2.Controls.RemoveAt(compteur)
            ancien_controle.Dispose()
        Next


        Dim compteur_test2 As Integer = 0
        Dim compteur_test3 As Integer = 1
        Dim affectation_group As GroupBox = GroupBox_competences
        Dim affectation_listbox As ListBox = ListBox_competences

        Dim i As Integer
        For i = 0 To competences_perso.Count - 1
            ' A skill is shown if it has a rank, is a base skill, has a nonzero bonus or malus, or
            ' is talentueux. Other skills in competences_perso are skipped.
            If competences_perso(i).rang > 0 Or competences_perso(i).base_avancee = "base" Or Not competences_perso(i).bonus_malus = 0 Or competences_perso(i).talentueux Then

                'bascule des compétences vers le 2eme GroupBox d'affichage des competences
                If compteur_test2.Equals(54) Then
                    ' The first 54 shown skills fill the first panel. The 55th and later ones go
                    ' to the second panel, with the row counter restarting at 1 so they begin at
                    ' its top.
                    affectation_group = GroupBox_competences_2
                    affectation_listbox = ListBox_competences_2
                    compteur_test3 = 1
                    GroupBox_competences_2.Visible = True
                End If


                affectation_listbox.Items.Add(StrConv(competences_perso(i).nom, VbStrConv.ProperCase))

                Dim caract As New Label
                caract.BorderStyle = BorderStyle.FixedSingle
                caract.Size = New Size(42, 14)
                caract.TextAlign = ContentAlignment.MiddleCenter
                ' Shows the first three letters of the characteristic with a dot, in proper case.
                caract.Text = StrConv(Mid(competences_perso(i).carac, 1, 3) & ".", VbStrConv.ProperCase)
                caract.Top = 30 + compteur_test3 * 13
                caract.Left = 308
                affectation_group.Controls.Add(caract)

                Dim bonusmalus As New Label
                bonusmalus.BorderStyle = BorderStyle.FixedSingle
                bonusmalus.Size = New Size(42, 14)
                bonusmalus.TextAlign = ContentAlignment.MiddleCenter
                ' Positive bonuses get an explicit "+"; zero and negative values show as their
                ' number.
                If competences_perso(i).bonus_malus > 0 Then
                    bonusmalus.Text = "+" & competences_perso(i).bonus_malus
                Else
                    bonusmalus.Text = competences_perso(i).bonus_malus
                End If

                bonusmalus.Top = 30 + compteur_test3 * 13
                bonusmalus.Left = 572
                affectation_group.Controls.Add(bonusmalus)

                ' The row counter moves on before the check boxes are placed. The check boxes
                ' therefore use compteur_test3 - 1 to stay on the same row as the labels, 13
                ' pixels per row from top 30.
                compteur_test3 = compteur_test3 + 1

                Dim case_non As New CheckBox

                If competences_perso(i).base_avancee = "base" Then
                    case_non.Checked = True
                End If
                case_non.Size = New Size(42, 14)
                case_non.Top = 30 + (compteur_test3 - 1) * 13
                case_non.Left = 370
                case_non.AutoCheck = False
                affectation_group.Controls.Add(case_non)


                Dim compteur_case As Integer
                ' The four rank boxes sit 42 pixels apart, from left 412 to left 538. Box k is
                ' checked when rang is greater than k, so rang 2 checks the first two.
                For compteur_case = 0 To 3
                    Dim case_test As New CheckBox

                    If competences_perso(i).rang > compteur_case Then
                        case_test.Checked = True
                    End If

                    ' Talentueux always checks the fourth box, whatever the rank.
                    If compteur_case = 3 And competences_perso(i).talentueux Then
                        case_test.Checked = True
                    End If


                    case_test.Size = New Size(42, 14)
                    case_test.Top = 30 + (compteur_test3 - 1) * 13
                    case_test.Left = 412 + compteur_case * 42
                    ' With AutoCheck off, a click does not toggle the box, so the boxes only
                    ' display values from competences_perso.
                    case_test.AutoCheck = False
                    affectation_group.Controls.Add(case_test)
                Next


                compteur_test2 = compteur_test2 + 1
            End If
        Next

        ' As after a characteristic recalculation, promotions and experience are checked again
        ' once the skills are redrawn.
        verif_promotions_alternatives()
        verif_xp_vécues()

        Return 0
    End Function


End Class
