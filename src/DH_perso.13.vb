Option Compare Text
Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form


    Private Sub bouton_aleat_carriere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_carriere.Click
        Dim i As Integer
        Dim jet = aleat(100, "")
        'combien de carrières sont proposées pour le choix du joueur, la limite en pourcentage est donc égal à 100 divisé par le nombre de carrières
        Dim limite As Integer = 100 / (ComboBox_carriere.Items.Count)
        'boucle qui compare le résultat du jet parmi tous les choix proposés
        For i = 1 To (ComboBox_carriere.Items.Count)
            ' Example: with 4 careers each takes 25 points, and a roll of 30 selects the second
            ' item. The roll is multiplied by the number of careers and compared with steps of 100,
            ' so limite, which rounds 100 / Count, is not used and no roll falls between items.
            If jet * ComboBox_carriere.Items.Count > 100 * (i - 1) And jet * ComboBox_carriere.Items.Count <= 100 * i Then
                ComboBox_carriere.Text = StrConv(ComboBox_carriere.Items.Item(i - 1), VbStrConv.ProperCase)
                Label_carriere.Text = "(" & jet & ")"
                Exit For
            End If
        Next
    End Sub

    Private Sub bouton_aleat_origine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_origine.Click
        Dim jet = aleat(100, "")
        'boucle qui permet de comparer le jet aléatoire avec l'intervalle de réussite' de choix de monde d'origine
        'tout d'abbord, chaque monde d'origine est scindée(à chaque "/" trouvé)
        Dim tableau_clone() As String
        ' Each entry reads name;low-high;description. The string bounds become numbers when they
        ' are compared with the integer roll.
        tableau_clone = Split(W40KCG.tableau_monde(index_monde).liste_mondes_origine, "/")
        'ensuite pour chaque elt du tableau
        For i = 0 To tableau_clone.Count - 1
            Dim tableau_sous_info() = Split(tableau_clone(i), ";")
            Dim tableau_val() As String = Split(tableau_sous_info(1), "-")
            'une fois l'intervalle de réussite trouvé on l'applique
            If jet > tableau_val(0) And jet < tableau_val(1) Then
                ComboBox_origine.Text = tableau_sous_info(0)
                Label_origine.Text = "(" & jet & ")"
                desc_origine.Text = tableau_sous_info(2)
                Exit For
            End If
        Next i
    End Sub

    Private Sub ComboBox_sexe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_sexe.SelectedIndexChanged

        bouton_nom.Enabled = True
        'si le joueur a choisi tous ses attributs, la consernant le monde d'origine, ainsi que le sexe
        'alors il peut faire le reste de création de personnage
        If Not ComboBox_monde_origine.SelectedItem = "" Then
            Bouton_corpulence.Enabled = True
        End If
        If Not ComboBox_carriere.SelectedItem = "" Then
            If (ComboBox_carriere.SelectedItem.Equals("Sororitas")) Then
                If ComboBox_sexe.Text = ComboBox_sexe.Items(1) Then
                    MsgBox("La carrière de Sororitas n'est disponible que pour des personnages féminins !", MsgBoxStyle.Information)
                End If
                ' Items(0) is forced whenever Sororitas is the career, whether or not the message
                ' was shown.
                ComboBox_sexe.Text = ComboBox_sexe.Items.Item(0)
            End If
        End If


    End Sub

    Private Sub ComboBox_assermentation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_assermentation.SelectedIndexChanged
        Dim j As Integer
        ' The match uses String.Contains, which is case-sensitive despite Option Compare Text, so
        ' table lines must hold the oath in lowercase. The first line that contains it wins. If no
        ' line does, j leaves the loop equal to Count and the index below runs past the end.
        For j = 0 To tableau_assermentation.Count - 1
            If tableau_assermentation(j).Contains(StrConv(ComboBox_assermentation.SelectedItem, VbStrConv.Lowercase)) Then
                '[j] = index du champ assermentation
                Exit For
            End If

        Next j

        'on récupere la ligne ou se trouve toutes les informations de l'assermentation
        Dim tabcorp() As String = Split(tableau_assermentation(j), "=")
        'on récupere le gain de chaque assermentation 
        Dim tableau_gain() As String = Split(tabcorp(2), "/")

        'on dit qu'a chaque element de la tableau (donc chaque effet d'assermentation) on va le verifier pour ajouter l'effet aux valeurs actuelles du perso
        For j = 0 To tableau_gain.Count - 1


            ' Each oath line reads name=low-high=gains=description. Gains are separated by "/" and
            ' each one is kind;target;value.
            Dim tablcars() As String = Split(tableau_gain(j), ";")

            '-----AJOUT DES AMELIORATION----

            Select Case tablcars(0)
                Case "car"
                    'si c'est une amélioration de caracteristique
                    'alors....
                    Select Case tablcars(1)
                        Case "int"
                            ' divers_int, divers_fm and divers_e must hold integers, because CInt
                            ' fails on empty text.
                            divers_int.Text = CInt(divers_int.Text) + CInt(tablcars(2))
                            'on ajoute a la valeur actuelle le bonus de l'assermentation
                        Case "fm"
                            divers_fm.Text = CInt(divers_fm.Text) + CInt(tablcars(2))

                        Case "e"
                            divers_e.Text = CInt(divers_e.Text) + CInt(tablcars(2))

                        Case "folie"
                            'on récupère le nombre de dés à lancer (format XdY)
                            Dim posd = InStr(tablcars(2), "d")
                            ' Example for "2d10": posd is 3 and nbd is "2", so two aleat(10) rolls
                            ' are made. Their total is added to the existing score_folie rather
                            ' than replacing it.
                            Dim nbd = Mid(tablcars(2), 1, posd - 1)

                            'on dit que pour le nombre de dé a lancé :
                            For k As Integer = 1 To nbd
                                ' Puis on ajoute au score de folie le jet d'un dé
                                score_folie = score_folie + aleat(Mid(tablcars(2), (posd + 1)), "caractéristique folie : +" & tablcars(2))
                            Next

                            'puis on affiche le résultat 
                            TextBox_folie.Text = score_folie

                    End Select
                    recalcul_caracs()

                Case "physique" 'si l'ameliration n'est pas une caracteristique
                    'alors....

                    Select Case tablcars(1)
                        'on declare plusieurs cas afin d'améliorer les champs (eye traits, hair...)
                        Case "cheveux"
                            ' The oath fixes the hair, so the box and bouton_cheveux are locked to
                            ' stop a later roll from replacing it.
                            TextBox_cheveux.Text = StrConv(tablcars(2), VbStrConv.ProperCase)
                            TextBox_cheveux.ReadOnly = True
                            bouton_cheveux.Enabled = False
                    End Select


                Case "pecule" 'si l'amelioration appartient au pecule

                    argent("pecule", tablcars(1), 0)

                Case "talent"
                    ajout_talents_perso(tablcars(1), 0, 1)
                    ajout_talent(tablcars(1))

                Case "equipement"
                    ListBox_equipement.Items.Add(StrConv(tablcars(1), VbStrConv.ProperCase))

                Case "-"
                    Continue For

                ' An unknown kind only shows its name, and the remaining gains of the oath are
                ' still applied.
                Case Else
                    MsgBox(tablcars(0))


            End Select


        Next j


        TextBox_desc_assermentation.Text = tabcorp(3)

        'une fois l'assermentation choisie, elle ne peut plus être modifiée

        ComboBox_assermentation.Enabled = False
        ' Bonuses are added to the current values, so running this handler twice would stack them.
        ' Locking both controls keeps it to one application.
        Bouton_assermentation.Enabled = False

        recalcul_amélioration_élite()
    End Sub

    Private Sub bouton_choix_talents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bouton_cliqué = "talent"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()
    End Sub

    Private Sub bouton_choix_competences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bouton_cliqué = "competence"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()

    End Sub

    Private Sub caracs_aleat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caracs_aleat.Click
        ' Each characteristic is the sum of two aleat(10) rolls, and recalcul_caracs then runs
        ' once for all nine.
        texte_cc.Text = aleat(10, "") + aleat(10, "")
        texte_ct.Text = aleat(10, "") + aleat(10, "")
        texte_f.Text = aleat(10, "") + aleat(10, "")
        texte_e.Text = aleat(10, "") + aleat(10, "")
        texte_ag.Text = aleat(10, "") + aleat(10, "")
        texte_int.Text = aleat(10, "") + aleat(10, "")
        texte_per.Text = aleat(10, "") + aleat(10, "")
        texte_fm.Text = aleat(10, "") + aleat(10, "")
        texte_soc.Text = aleat(10, "") + aleat(10, "")
        recalcul_caracs()

    End Sub

    Private Sub Bouton_assermentation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_assermentation.Click
        Dim jet = aleat(100, "")
        'boucle qui permet de comparer le jet aléatoire avec l'intervalle de réussite' de choix d'assermentation
        'tout d'abbord, chaque ligne d'assermentation est scindée(à chaque "=" trouvé)
        Dim i As Integer = 0
        ' The loop runs over the combo items but reads tableau_assermentation(i), so both must
        ' list the oaths in the same order.
        For i = 0 To ComboBox_assermentation.Items.Count - 1
            'et chaque valeur de l'intervalle est scindée (à chaque "-" trouvé)
            Dim assermentation = Split(tableau_assermentation(i), "=")
            ' Field 1 of an oath line is its low-high roll range.
            Dim tab_jet() = Split(assermentation(1), "-")
            'une fois l'intervalle de réussite trouvé on l'applique
            If jet > tab_jet(0) And jet < tab_jet(1) Then
                ComboBox_assermentation.Text = StrConv(ComboBox_assermentation.Items.Item(i), VbStrConv.ProperCase)
                Label_assermentation.Text = "(" & jet & ")"

                Exit For
            End If
        Next i


    End Sub

    Private Sub texte_cc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_cc.LostFocus
        texte_cc.Text = verif_jet_carac(texte_cc.Text)
    End Sub

    Private Sub texte_ct_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_ct.LostFocus
        texte_ct.Text = verif_jet_carac(texte_ct.Text)
    End Sub

    Private Sub texte_f_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_f.LostFocus
        texte_f.Text = verif_jet_carac(texte_f.Text)
    End Sub

    Private Sub texte_e_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_e.LostFocus
        texte_e.Text = verif_jet_carac(texte_e.Text)
    End Sub

    Private Sub texte_ag_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_ag.LostFocus
        texte_ag.Text = verif_jet_carac(texte_ag.Text)
    End Sub

    Private Sub texte_int_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_int.LostFocus
        texte_int.Text = verif_jet_carac(texte_int.Text)
    End Sub

    Private Sub texte_per_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_per.LostFocus
        texte_per.Text = verif_jet_carac(texte_per.Text)
    End Sub

    Private Sub texte_fm_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_fm.LostFocus
        texte_fm.Text = verif_jet_carac(texte_fm.Text)
    End Sub

    Private Sub texte_soc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texte_soc.LostFocus
        texte_soc.Text = verif_jet_carac(texte_soc.Text)
    End Sub

    Private Sub Bouton_corpulence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_corpulence.Click
        Dim jet = aleat(100, "")
        ' Column 2 holds size-weight by default and column 3 for "Féminin". Under Option Compare
        ' Text the match ignores case, and an empty selection falls back to column 2.
        Dim indic As Integer = 2
        If ComboBox_sexe.SelectedItem = "Féminin" Then
            indic = 3
        End If
        ' Entries read name;low-high;size-weight;size-weight, and the bounds here are inclusive.
        Dim corps() = Split(W40KCG.tableau_monde(index_monde).corpulence, "/")
        Dim i As Integer
        For i = 0 To corps.Count - 1
            Dim tempo() = Split(corps(i), ";")
            Dim val() = Split(tempo(indic), "-")
            Dim interval() = Split(tempo(1), "-")
            If jet >= interval(0) And jet <= interval(1) Then
                Label_desc_corp.Text = StrConv(tempo(0), VbStrConv.ProperCase)
                TextBox_taille.Text = val(0)
                TextBox_poids.Text = val(1)
                Exit For
            End If
        Next i

    End Sub

    Private Sub TextBox_montant_xp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_montant_xp.TextChanged
        ' A lone "-" is let through so a negative amount can be typed. Any other non-numeric text,
        ' including an emptied box, is reset to 0. That raises this handler again, and 0 passes.
        If TextBox_montant_xp.Text <> "-" Then
            If Not IsNumeric(TextBox_montant_xp.Text) Then
                MsgBox("La valeur doit être un nombre !", MsgBoxStyle.Critical)
                TextBox_montant_xp.Text = 0
            End If
        End If
    End Sub

    Private Sub TextBox_montant_xp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_montant_xp.KeyPress
        ' Enter adds the amount without a click on the button.
        If e.KeyChar = Chr(13) Then
            bouton_ajout_xp.PerformClick()
        End If
    End Sub

    Private Sub ajout_xp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_xp.Click


        'on ajoute a l'xp deja existant l'xp entré par le joueur

        If TextBox_montant_xp.Text = "" Then
            TextBox_montant_xp.Text = 0
        End If
        ' Under Option Strict Off, label text plus an integer is numeric addition, not
        ' concatenation: "300" plus 200 gives "500".
        Label_xp_total.Text += CInt(TextBox_montant_xp.Text)

        'si a la suite de ce gain d'xp, le joueur a assez d'xp alors  il peut depenser de l'xp
        If CInt(Label_xp_total.Text) - CInt(Label_xp_actuel.Text) > 0 Then
            bouton_depense_xp.Enabled = True
        End If
        'si le joueur n'a pas depensé toute l'xp alors que c'est possible (une promotion), le joueur ne peut pas ajouter d'xp
        'tant qu'il n'as pas depensé cette derniere, sinon risque de confusion
        If bouton_choix_promotions.Enabled = True Then
            ' This check must stay after the one above, so that a pending promotion overrides the
            ' enabling.
            bouton_depense_xp.Enabled = False
        End If

        'reafichage eventuel des choix de promotions (utile lorsque d'autres options entrent en jeu)
        verif_promotions_alternatives()

        'si le joueur arrive a atteindre, par exemple, son nombre max de blessures alors il a le droit a de l'xp bonus
        verif_xp_vécues()


    End Sub
    Private Sub bouton_nom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_nom.Click

        Dim jetsexe, jettype As Integer, jetclan As Object

        If ComboBox_sexe.SelectedItem = "" Then
            jetsexe = aleat(100, "")
            If jetsexe > 50 Then
                ' Setting SelectedItem raises ComboBox_sexe_SelectedIndexChanged, so the Sororitas
                ' rule can replace the rolled sex before the name lookup.
                ComboBox_sexe.SelectedItem = ComboBox_sexe.Items(1)
            Else
                ComboBox_sexe.SelectedItem = ComboBox_sexe.Items(0)
            End If

        End If

        If ComboBox_type_nom.SelectedItem = "" Then
            jettype = aleat(100, "")
            ' The roll falls into five equal bands of 20: below 21, 41, 61 and 81, then the rest.
            ' ComboBox_type_nom needs at least five items.
            If jettype < 21 Then
                ComboBox_type_nom.SelectedItem = ComboBox_type_nom.Items(0)
            ElseIf jettype < 41 Then
                ComboBox_type_nom.SelectedItem = ComboBox_type_nom.Items(1)
            ElseIf jettype < 61 Then
                ComboBox_type_nom.SelectedItem = ComboBox_type_nom.Items(2)
            ElseIf jettype < 81 Then
                ComboBox_type_nom.SelectedItem = ComboBox_type_nom.Items(3)
            Else
                ComboBox_type_nom.SelectedItem = ComboBox_type_nom.Items(4)
            End If

        End If

        jetclan = aleat(100, "")

        'puis on compare d'abord le type de nom et le sexe
        'on avance car ce bon type de nom correspond a ce sexe
        'une fois dedans on scinde les sous elt du tableau afin de comparer encore(à chaque ";" trouvé)
        Dim tableau_type_nom() As String
        For i = 0 To W40KCG.tableau_noms.Count - 1
            ' Name lines read type=sex=ranges=names. Ranges and names are ";" lists matched up by
            ' position. Type and sex are compared as lowercase substrings with case-sensitive
            ' Contains.
            tableau_type_nom = Split(W40KCG.tableau_noms(i), "=")
            If (tableau_type_nom(0).Contains(StrConv(ComboBox_type_nom.SelectedItem, VbStrConv.Lowercase)) And tableau_type_nom(1).Contains(StrConv(ComboBox_sexe.SelectedItem, VbStrConv.Lowercase))) Then
                Dim tableau_clone1() As String = Split(tableau_type_nom(2), ";")
                Dim tableau_clone2() As String = Split(tableau_type_nom(3), ";")
                For j = 0 To tableau_clone1.Count - 1
                    Dim tableau_sous_nom() As String = Split(tableau_clone1(j), "-")
                    ' Bounds are inclusive and the loop does not stop at a match, so when ranges
                    ' overlap the last matching range sets the name.
                    If jetclan >= tableau_sous_nom(0) And jetclan <= tableau_sous_nom(1) Then
                        TextBox_nom.Text = tableau_clone2(j)
                    End If
                Next j

                ' The roll is shown only when a line matched both the type and the sex.
                Label_nom.Text = "(" & jetclan & ")"

                Exit For
            End If
        Next i


    End Sub


    Private Sub bouton_age_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_age.Click

        Dim jet = aleat(100, "")
        Dim tableau_clone() As String = Split(W40KCG.tableau_monde(index_monde).modif_age, "/")
        For i = 0 To tableau_clone.Count - 1
            Dim tableau_sous_info() As String = Split(tableau_clone(i), ";")
            Dim tableau_val() As String = Split(tableau_sous_info(0), "-")
            'une fois l'intervalle de réussite trouvé on l'applique


            If jet >= tableau_val(0) And jet <= tableau_val(1) Then

                jet = aleat(10, "")
                ' Entries read low-high;base. Example: base 20, an aleat(10) of 7 and
                ' age_supplémentaire 0 give 27.
                TextBox_age.Text = jet + CInt(tableau_sous_info(1)) + age_supplémentaire
                Exit For
            End If
        Next i

    End Sub

    Private Sub bouton_peau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_peau.Click


        Dim jet = aleat(100, "")

        'méthode similaire aux autres (boucle qui permet de comparer le jet aléatoire avec l'intervalle de réussite')

        'tout d'abbord, chaque description physique est scindée(à chaque "/" trouvé)

        Dim tableau_clone() As String = Split(W40KCG.tableau_monde(index_monde).physique, "/")
        ' Skin and hair read the same physique table (low-high;skin;hair) but from separate rolls,
        ' so they can come from different rows.
        For i = 0 To tableau_clone.Count - 1
            Dim tableau_sous_info() As String = Split(tableau_clone(i), ";")
            Dim tableau_val() As String = Split(tableau_sous_info(0), "-")
            'une fois l'intervalle de réussite trouvé on l'applique
            If jet >= tableau_val(0) And jet <= tableau_val(1) Then
                TextBox_peau.Text = StrConv(tableau_sous_info(1), VbStrConv.ProperCase)
                Exit For
            End If
        Next i

    End Sub

    Private Sub bouton_cheveux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_cheveux.Click

        Dim jet = aleat(100, "")

        'méthode similaire aux autres (boucle qui permet de comparer le jet aléatoire avec l'intervalle de réussite')

        'tout d'abbord, chaque description physique est scindée(à chaque "/" trouvé)

        Dim tableau_clone() As String = Split(W40KCG.tableau_monde(index_monde).physique, "/")
        For i = 0 To tableau_clone.Count - 1
            Dim tableau_sous_info() As String = Split(tableau_clone(i), ";")
            Dim tableau_val() As String = Split(tableau_sous_info(0), "-")
            'une fois l'intervalle de réussite trouvé on l'applique
            If jet >= tableau_val(0) And jet <= tableau_val(1) Then
                TextBox_cheveux.Text = StrConv(tableau_sous_info(2), VbStrConv.ProperCase)
                Exit For
            End If
        Next i

    End Sub

End Class
