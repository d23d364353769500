' Applies a trait or background file to the character sheet on this form, and handles nested
' traits by calling itself. It first finds the file in the active extensions of the current game,
' then opens it under a VB file number. It reads key=value lines: description lines fill the trait
' description list, and effet lines are dispatched by kind to change skills, characteristics,
' talents, lists, equipment and counters on the form. Option Compare Text makes = and Select Case
' string tests case-insensitive here, but Equals, Contains and Split stay case-sensitive.
Option Compare Text

Partial Public Class DH_perso
    Inherits Form

    ''' <summary>
    ''' effet is "trait" or "historique" and nom_effet is the file name without its extension. The
    ''' return type is undeclared, so it is Object, and every path returns 0. The real result is the
    ''' change made to the form's controls and fields.
    ''' </summary>
    Public Function ajout_effet_old_version(effet As String, nom_effet As String)

        Dim test As Integer = 0
        Dim num_fichier, index As Integer
        Dim fich As String = ""
        ' For a background, index stays 0 and is never used.
        index = 0
        ' regarde si c'est un ajout d'effet ou un ajout de trait
        For e = 0 To W40KCG.extensions.Count - 1
            ' Equals is not covered by Option Compare Text, so the game name is lowercased and
            ' extensions(e).jeu has to be stored in lowercase to match.
            If W40KCG.extensions(e).actif = True And W40KCG.extensions(e).jeu.Equals(StrConv(params.jeu, VbStrConv.Lowercase)) Then
                If effet = "trait" Then
                    ' An example path is Data\<game>\<extension folder>\traits\<name>.trait. It is
                    ' relative, so it resolves against the process's current directory.
                    fich = "Data\" & params.jeu & "\" & W40KCG.extensions(e).répertoire & "\traits\" & nom_effet & ".trait"
                ElseIf effet = "historique" Then
                    fich = "Data\" & params.jeu & "\" & W40KCG.extensions(e).répertoire & "\historiques\" & nom_effet & ".histo"
                End If

                ' Active extensions are tried in list order, and the first one holding the file
                ' wins.
                If System.IO.File.Exists(fich) Then
                    test = 1
                    Exit For
                End If
            End If
        Next

        ' Only traits get a second search, in the traits_créatures folder. A missing background
        ' goes straight to the error below.
        If test = 0 Then
            If effet = "trait" Then
                ' cherche dans le sous répertoire traits créatures
                For f = 0 To W40KCG.extensions.Count - 1
                    If W40KCG.extensions(f).actif = True And W40KCG.extensions(f).jeu.Equals(StrConv(params.jeu, VbStrConv.Lowercase)) Then
                        fich = "Data\" & params.jeu & "\" & W40KCG.extensions(f).répertoire & "\traits_créatures\" & nom_effet & ".trait"
                        ' je teste si j'ai déjà le fichier
                        If System.IO.File.Exists(fich) Then
                            test = 1
                            Exit For
                        End If
                    End If
                Next
            End If

            If test = 0 Then
                MsgBox("Impossible de trouver le fichier " & nom_effet & " !")
                ' Leaving here happens before the name is added to ListBox_traits, so a missing
                ' file leaves the form unchanged.
                Return 0
            End If
        End If

        num_fichier = 0
        Select Case effet
            Case "trait"
                ' Traits use file number 2 and backgrounds use 3.
                num_fichier = 2
                ' Add returns the position of the new entry, even if this trait name was
                ' already listed.
                index = Me.ListBox_traits.Items.Add(StrConv(nom_effet, VbStrConv.ProperCase))
            Case "historique"
                num_fichier = 3
        End Select

        Try
            ' FileOpen throws if the file number is already open. That happens when a trait effect
            ' calls this method again while the outer trait still holds number 2, so the inner
            ' call falls back to 3. A trait nested in a background opens 2 directly. Any other
            ' open failure also causes a retry on the next number.
            FileOpen(num_fichier, fich, OpenMode.Input)
        Catch
            num_fichier = num_fichier + 1
            FileOpen(num_fichier, fich, OpenMode.Input)
        Finally
        End Try

        Dim chaine(), chaine2(), chaine3(), chaine4(), chaine_effet(), effet_choix() As String
        Dim sauv_effet, t As String
        Dim i, j, k, k2, switch_num, sauv_switch As Integer

        ' The Finally below frees the file number even when a line fails to parse. The recursive
        ' calls depend on 2 and 3 being released.
        Try
        Do Until EOF(num_fichier)
            ' "effet=car;f;+5" gives {"effet", "car;f;+5"}. Any text after a second "=" is
            ' dropped, because only chaine(1) is read. Keys other than description and effet are
            ' ignored.
            chaine = Split(LineInput(num_fichier), "=")

            Select Case chaine(0)
                Case "description"
                    If effet = "trait" Then
                        ' Inserted at the name's index, or at the end when nested trait
                        ' descriptions came first, so both trait lists stay aligned.
                        Me.ListBox_desc_traits.Items.Insert(Math.Min(index, Me.ListBox_desc_traits.Items.Count), StrConv(nom_effet, VbStrConv.ProperCase) & " : " & chaine(1))
                    End If

                Case "effet"
                    ' A value of "-" means the line carries no effect.
                    If chaine(1) <> "-" Then
                        ' Effects are kind;argument;value, for example "car;ag;5" gives kind
                        ' "car", argument "ag" and value "5".
                        chaine_effet = Split(chaine(1), ";")

                        Select Case chaine_effet(0)
                            Case "-trait"
                                ote_effet("trait;" & chaine_effet(1))
                            Case "assermentation"
                                If chaine_effet(1) = "1" Then
                                    ComboBox_assermentation.Enabled = True
                                    Bouton_assermentation.Enabled = True
                                Else
                                    ComboBox_assermentation.Enabled = False
                                    Bouton_assermentation.Enabled = False
                                End If

                            Case "note"
                                ListBox_notes.Items.Add(chaine_effet(1).ToString)

                            Case "comp"
                                If chaine_effet(1).Contains("une au choix") Then
                                    ' Skill choices are passed on to ajout_effet with the same
                                    ' fields.
                                    ajout_effet("comp;" & chaine_effet(1) & ";" & chaine_effet(2))
                                Else

                                ' sauv_effet keeps the raw number, because chaine_effet(2) is
                                ' about to be replaced by a category word.
                                sauv_effet = chaine_effet(2)
                                ' A signed number such as "+10" or "-5" becomes a bonus added to
                                ' bonus_malus. An unsigned "20" becomes the skill's rang.
                                ' Non-numeric values are used as the category word itself, so
                                ' "base" marks the skill as base, and an unknown word changes
                                ' nothing before the redraw.
                                If IsNumeric(chaine_effet(2)) Then
                                    If Mid(chaine_effet(2), 1, 1) = "+" Or Mid(chaine_effet(2), 1, 1) = "-" Then
                                        chaine_effet(2) = "bonus"
                                    Else
                                        chaine_effet(2) = "acquise"
                                    End If
                                End If

                                ' The index returned by reverse_competences_perso selects the
                                ' skill entry that is changed below.
                                i = reverse_competences_perso(chaine_effet(1))
                                Select Case chaine_effet(2)
                                    Case "base"
                                        competences_perso(i).base_avancee = "base"
                                    Case "bonus"
                                        competences_perso(i).bonus_malus += sauv_effet
                                    Case "acquise"
                                        competences_perso(i).rang = sauv_effet
                                End Select
                                redessine_competences()
                                End If

                            Case "car"
                                If chaine_effet(1).Contains(";") Then
                                    chaine = Split(chaine_effet(1), ";")
                                    For k = 0 To chaine.Count - 1
                                        Choix.liste_choix.Add("car;" & chaine(k) & ";" & chaine_effet(2))
                                    Next
                                    If Choix.liste_choix.Count > 0 Then
                                        Choix.texte_choix = "Choisir une caractéristique"
                                        Choix.ShowDialog()
                                        effet_choix = Split(Choix.effet_choisi, ";")
                                        chaine_effet(1) = effet_choix(1)
                                    End If
                                End If
                                ' When the value is "bonus", the characteristic's multiplier is
                                ' raised by one instead of adding points.
                                If chaine_effet(2) = "bonus" Then
                                    Select Case chaine_effet(1)
                                        Case "cc"
                                            multipl_cc = multipl_cc + 1
                                        Case "ct"
                                            multipl_ct = multipl_ct + 1
                                        Case "f"
                                            multipl_f = multipl_f + 1
                                        Case "e"
                                            multipl_e = multipl_e + 1
                                        Case "ag"
                                            multipl_ag = multipl_ag + 1
                                        Case "int"
                                            multipl_int = multipl_int + 1
                                        Case "per"
                                            multipl_per = multipl_per + 1
                                        Case "fm"
                                            multipl_fm = multipl_fm + 1
                                        Case "soc"
                                            multipl_soc = multipl_soc + 1
                                    End Select
                                Else
                                    Select Case chaine_effet(1)
                                        Case "cc"
                                            ' With a String on one side and an Integer on the
                                            ' other, + adds numerically. A box holding "5" plus
                                            ' CInt("-3") becomes "2". An empty box cannot be
                                            ' converted and throws.
                                            Me.divers_cc.Text = Me.divers_cc.Text + CInt(chaine_effet(2))
                                        Case "ct"
                                            Me.divers_ct.Text = Me.divers_ct.Text + CInt(chaine_effet(2))
                                        Case "f"
                                            Me.divers_f.Text = Me.divers_f.Text + CInt(chaine_effet(2))
                                        Case "e"
                                            Me.divers_e.Text = Me.divers_e.Text + CInt(chaine_effet(2))
                                        Case "ag"
                                            Me.divers_ag.Text = Me.divers_ag.Text + CInt(chaine_effet(2))
                                        Case "int"
                                            Me.divers_int.Text = Me.divers_int.Text + CInt(chaine_effet(2))
                                        Case "per"
                                            Me.divers_per.Text = Me.divers_per.Text + CInt(chaine_effet(2))
                                        Case "fm"
                                            Me.divers_fm.Text = Me.divers_fm.Text + CInt(chaine_effet(2))
                                        Case "soc"
                                            Me.divers_soc.Text = Me.divers_soc.Text + CInt(chaine_effet(2))
                                        Case "folie"
                                            ' Dice values count the characters before "d" as the
                                            ' number of dice, and Mid(…, 3) skips two characters,
                                            ' so the count must be a single digit. "2d10" calls
                                            ' aleat twice with 10. A value without "d" adds
                                            ' nothing.
                                            If chaine_effet(2).Contains("d") Then
                                                chaine3 = Split(chaine_effet(2), "d")
                                                For k2 = 0 To CInt(chaine3(0)) - 1
                                                    chaine4 = Split(Mid(chaine_effet(2), 3), "+")
                                                    If chaine4.Count = 1 Then
                                                        score_folie = score_folie + aleat(CInt(chaine4(0)), "caractéristique folie : +" & chaine_effet(2))
                                                    Else
                                                        ' With "1d5+2", chaine4 is {"5", "2"}. The "2" is
                                                        ' added numerically to every aleat result, so it is
                                                        ' added once per die, not once in total.
                                                        score_folie = score_folie + CInt(aleat(CInt(chaine4(0)), "caractéristique folie : +" & chaine_effet(2)) + chaine4(1))
                                                    End If
                                                    TextBox_folie.Text = score_folie.ToString
                                                Next
                                            End If
                                        Case "corruption"
                                            If chaine_effet(2).Contains("d") Then
                                                chaine3 = Split(chaine_effet(2), "d")
                                                For k2 = 0 To CInt(chaine3(0)) - 1
                                                    chaine4 = Split(Mid(chaine_effet(2), 3), "+")
                                                    If chaine4.Count = 1 Then
                                                        score_corruption = score_corruption + CInt(aleat(CInt(chaine4(0)), "caractéristique corruption : +" & chaine_effet(2)))
                                                    Else
                                                        score_corruption = score_corruption + CInt(aleat(CInt(chaine4(0)), "caractéristique corruption : +" & chaine_effet(2)) + chaine4(1))
                                                    End If
                                                    TextBox_corruption.Text = score_corruption.ToString
                                                Next
                                            End If
                                        Case "destin"
                                            ' An empty destiny box is set to 0 first, so the
                                            ' numeric addition below can convert it.
                                            If TextBox_destin.Text = "" Then TextBox_destin.Text = 0
                                            Me.TextBox_destin.Text = Me.TextBox_destin.Text + CInt(chaine_effet(2))
                                        Case "init"
                                            bonus_init = bonus_init + CInt(chaine_effet(2))

                                    End Select

                                End If

                                ' This runs after every characteristic effect, whether it was a
                                ' multiplier bonus or a flat change.
                                recalcul_caracs()

                            Case "talent"
                                t = ""
                                ajout_talents_perso(chaine_effet(1), 0, 1)
                                ' recherche dans le talent s'il y a talentueux
                                If chaine_effet(1).Contains("talentueux") Then
                                    ' "talentueux (Perception)" splits to "Perception)". The last
                                    ' character is cut to get "Perception", and that skill is
                                    ' flagged talentueux.
                                    chaine2 = Split(chaine_effet(1), "talentueux (")
                                    t = Mid(chaine2(1), 1, chaine2(1).Length - 1)
                                    j = reverse_competences_perso(t)
                                    competences_perso(j).talentueux = True
                                End If

                                ' The talent is passed to both ajout_talents_perso and
                                ' ajout_talent, and the talentueux flag is set in between.
                                ajout_talent(chaine_effet(1))

                            Case "implant"
                                ListBox_implants_cyber.Items.Add(StrConv(chaine_effet(1), VbStrConv.ProperCase))

                            Case "switch"
                                ' The effect swaps two base characteristics. With "switch;f;e",
                                ' base_f 30 and base_e 25, base_e becomes 30 and base_f becomes
                                ' 25.
                                switch_num = 0
                                sauv_switch = 0
                                Select Case chaine_effet(1)
                                    Case "cc"
                                        switch_num = CInt(base_cc.Text)
                                    Case "ct"
                                        switch_num = CInt(base_ct.Text)
                                    Case "f"
                                        switch_num = CInt(base_f.Text)
                                    Case "e"
                                        switch_num = CInt(base_e.Text)
                                    Case "ag"
                                        switch_num = CInt(base_ag.Text)
                                    Case "int"
                                        switch_num = CInt(base_int.Text)
                                    Case "per"
                                        switch_num = CInt(base_per.Text)
                                    Case "fm"
                                        switch_num = CInt(base_fm.Text)
                                    Case "soc"
                                        switch_num = CInt(base_soc.Text)
                                End Select
                                ' If the second name is not recognised, sauv_switch stays 0 and
                                ' the first characteristic is set to 0 below. If the first name is
                                ' not recognised, the second characteristic gets 0 and the first
                                ' is left as it was.
                                Select Case chaine_effet(2)
                                    Case "cc"
                                        sauv_switch = CInt(base_cc.Text)
                                        Me.base_cc.Text = switch_num
                                    Case "ct"
                                        sauv_switch = CInt(base_ct.Text)
                                        Me.base_ct.Text = switch_num
                                    Case "f"
                                        sauv_switch = CInt(base_f.Text)
                                        Me.base_f.Text = switch_num
                                    Case "e"
                                        sauv_switch = CInt(base_e.Text)
                                        Me.base_e.Text = switch_num
                                    Case "ag"
                                        sauv_switch = CInt(base_ag.Text)
                                        Me.base_ag.Text = switch_num
                                    Case "int"
                                        sauv_switch = CInt(base_int.Text)
                                        Me.base_int.Text = switch_num
                                    Case "per"
                                        sauv_switch = CInt(base_per.Text)
                                        Me.base_per.Text = switch_num
                                    Case "fm"
                                        sauv_switch = CInt(base_fm.Text)
                                        Me.base_fm.Text = switch_num
                                    Case "soc"
                                        sauv_switch = CInt(base_soc.Text)
                                        Me.base_soc.Text = switch_num
                                End Select
                                Select Case chaine_effet(1)
                                    Case "cc"
                                        base_cc.Text = sauv_switch
                                    Case "ct"
                                        base_ct.Text = sauv_switch
                                    Case "f"
                                        base_f.Text = sauv_switch
                                    Case "e"
                                        base_e.Text = sauv_switch
                                    Case "ag"
                                        base_ag.Text = sauv_switch
                                    Case "int"
                                        base_int.Text = sauv_switch
                                    Case "per"
                                        base_per.Text = sauv_switch
                                    Case "fm"
                                        base_fm.Text = sauv_switch
                                    Case "soc"
                                        base_soc.Text = sauv_switch
                                End Select
                                recalcul_caracs()

                            Case "trait"
                                ' A nested trait reuses this whole method. It adds its own name
                                ' and description to the trait lists and opens its file under the
                                ' fallback number, because the outer file is still open.
                                ajout_effet_old_version("trait", chaine_effet(1))

                            Case "age"
                                ' age_avant holds the running total before this effect, so only
                                ' the newly added years reach TextBox_age. For example, a total of
                                ' 3 plus an aleat result of 4 makes 7, and the box gains 7 - 3 =
                                ' 4.
                                Dim age_avant As Integer = age_supplémentaire
                                If chaine_effet(1).Contains("d") Then
                                    chaine3 = Split(chaine_effet(1), "d")
                                    For k2 = 0 To CInt(chaine3(0)) - 1
                                        ' The value after "d" is passed to aleat unchanged. Unlike
                                        ' folie and corruption, no "+" modifier is split off here.
                                        age_supplémentaire = age_supplémentaire + aleat(CInt(chaine3(1)), chaine_effet(1) & " années supplémentaires")
                                    Next
                                Else
                                    ' A fixed number replaces any earlier total instead of adding
                                    ' to it. age_avant is set to 0 so the whole number is added to
                                    ' the box.
                                    age_supplémentaire = CInt(chaine_effet(1))
                                    age_avant = 0
                                End If

                                TextBox_age.Text = CInt(TextBox_age.Text) + age_supplémentaire - age_avant

                            Case "pecule"
                                Me.argent("pecule", chaine_effet(1), 1)

                            Case "revenus"
                                Me.argent("revenus", chaine_effet(1), 1)

                            Case "arme"
                                Select Case chaine_effet(1)
                                    Case "switch"
                                        chaine2 = Split(chaine_effet(2), ";")
                                        If chaine2(0) = "tout" Then
                                            Me.DataGrid_armes.Rows.Clear()
                                            chaine3 = Split(chaine2(1), "/")
                                            For k = 0 To chaine3.Count - 1
                                                ajout_arme(Me.DataGrid_armes, Me.ListBox_talents, chaine3(k), "moyenne", total_f.Text, multipl_f)
                                            Next
                                        Else
                                            For k = 0 To DataGrid_armes.RowCount - 1
                                                ' Equals is case-sensitive, so the weapon name in
                                                ' the effect must be lowercase to match the
                                                ' lowercased grid name.
                                                If chaine2(0).Equals(StrConv(DataGrid_armes.Rows(k).Cells("nom").Value, VbStrConv.Lowercase)) Then
                                                    DataGrid_armes.Rows.RemoveAt(k)
                                                    ajout_arme(Me.DataGrid_armes, Me.ListBox_talents, chaine2(1), "moyenne", total_f.Text, multipl_f)
                                                    ' Leaving right after RemoveAt stops the loop from
                                                    ' reading past the reduced row count.
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                End Select

                            Case "choix mutation"
                                ' Chr(10) & Chr(13) break the message into separate lines for the
                                ' two options.
                                Select Case MsgBox("Vous avez un choix à faire." & Chr(10) & Chr(13) & "_Cliquez sur OUI pour choisir 2 mutations mineures (à l'exception de Mutation Majeure)" & Chr(10) & Chr(13) & "_ Cliquez sur NON pour recevoir aléatoirement 1 mutation mineure et 1 mutation majeure, perdant aussi un point de destin" & Chr(10) & Chr(13) & "(Voir Inquisiteurs et Radicaux p.30)", MsgBoxStyle.YesNo)
                                    Case MsgBoxResult.Yes
                                        liste_mutation_à_choisir.Add("mineure")
                                        liste_mutation_à_choisir.Add("mineure")
                                        bouton_choix_mutation.Enabled = True
                                        ' The button label shows the total length of
                                        ' liste_mutation_à_choisir, including any entries already
                                        ' queued before this effect.
                                        bouton_choix_mutation.Text = "Choisir la mutation (" & liste_mutation_à_choisir.Count & ")"

                                    Case MsgBoxResult.No
                                        liste_mutation_à_choisir.Add("mineure")
                                        liste_mutation_à_choisir.Add("majeure")
                                        ' Both entries are added to liste_mutation_à_choisir
                                        ' before the handler is invoked twice, once for each.
                                        bouton_aleat_mutation_Click(Me, New System.EventArgs)
                                        bouton_aleat_mutation_Click(Me, New System.EventArgs)
                                        ' Unlike the destin effect, this step does not default an
                                        ' empty box to 0, so TextBox_destin must already hold a
                                        ' number.
                                        TextBox_destin.Text = CInt(TextBox_destin.Text) - 1
                                End Select

                            Case "talent interdit"
                                liste_talents_interdits.Add(chaine_effet(1))

                            Case "armure"
                                Select Case chaine_effet(1)
                                    Case "tout"
                                        ' "tout" raises natural armour by one on all four
                                        ' locations, then redraws the armour grid. Other values do
                                        ' nothing.
                                        armure_naturelle_tête = armure_naturelle_tête + 1
                                        armure_naturelle_bras = armure_naturelle_bras + 1
                                        armure_naturelle_corps = armure_naturelle_corps + 1
                                        armure_naturelle_jambes = armure_naturelle_jambes + 1
                                        modif_dessin_armure(Me.DataGrid_armures)
                                End Select

                            Case Else
                                ' An unrecognised kind only shows a message, and reading continues
                                ' with the next line.
                                MsgBox("Ajout effet inconnu :  " & chaine_effet(0) & " (" & chaine_effet(1) & ")")
                        End Select

                    End If

            End Select

        Loop
        Finally
        ' Closing the number here makes it free for the next call, including the outer call when
        ' this one was nested.
        FileClose(num_fichier)
        End Try

        ' The bonus tab is refreshed at the end of every call, so a trait with nested traits
        ' refreshes it once per file processed.
        remplir_onglet_bonus()
        Return 0
    End Function

End Class
