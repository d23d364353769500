' Reverses character-sheet effects and adjusts weapon damage on the DH_perso form. ote_effet
' splits an effect string into "/"-separated entries of the form "categorie;cible;bonus" and
' undoes each one. It removes traits and replays the inverse of the "effet" lines in the trait's
' file, subtracts characteristic modifiers, resets skill levels, decrements talent counts and
' removes notes. To do this it reads the shared W40KCG.extensions, params.jeu and
' jets_caractéristiques, and it calls itself again to undo an oath. modif_dégats_armes rewrites
' the numeric modifier of a damage expression in the weapons grid. Option Compare Text makes "="
' and Select Case string tests case-insensitive, but String.Equals stays case-sensitive.
Option Compare Text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always returns 0. "rien" and "-" mean there is nothing to undo. A typical input is
    ''' "car;ag;+5/comp;esquive;base", which gives two independent entries processed in order.
    ''' </summary>
    Public Function ote_effet(ByVal effet As String)
        If effet.Equals("rien") = False And effet.Equals("-") = False Then
            Dim T_effet() As String = Split(effet, "/")
            Dim i As Integer
            For i = 0 To T_effet.Count - 1
                ' Each entry must hold at least a categorie and a cible, since index 1 is read
                ' unconditionally. The third field is optional and leaves bonus empty when absent.
                Dim T_lecture_effet() As String = Split(T_effet(i), ";")
                Dim categorie As String = T_lecture_effet(0)
                Dim cible As String = T_lecture_effet(1)
                Dim bonus As String = ""
                If T_lecture_effet.Count > 2 Then
                    bonus = T_lecture_effet(2)
                End If
                Select Case categorie
                    Case "trait"
                        Dim j As Integer
                        ' Only the first trait whose lowercased name equals cible is removed.
                        ' ListBox_desc_traits is removed at the same index, so both lists must
                        ' stay parallel. The Equals test is case-sensitive, so cible must already
                        ' be lowercase.
                        For j = 0 To ListBox_traits.Items.Count - 1
                            If StrConv(ListBox_traits.Items(j), VbStrConv.Lowercase).Equals(cible) Then
                                ListBox_traits.Items.RemoveAt(j)
                                ListBox_desc_traits.Items.RemoveAt(j)
                                Exit For
                            End If
                        Next
                        Dim direct As String = ""
                        Dim num As Boolean = False
                        Dim boucle As Integer
                        ' Searches only active extensions of the current game, and the first
                        ' extension holding the file wins. The path is relative to the working
                        ' directory, for example "Data\<jeu>\<répertoire>\traits\<cible>.trait".
                        For boucle = 0 To W40KCG.extensions.Count - 1
                            If W40KCG.extensions(boucle).actif = True And W40KCG.extensions(boucle).jeu.Equals(StrConv(params.jeu, vbLowerCase)) Then
                                direct = "Data\" & params.jeu & "\" & W40KCG.extensions(boucle).répertoire & "\traits\" & cible & ".trait"
                                If IO.File.Exists(direct) = True Then
                                    num = True
                                    Exit For
                                End If
                            End If
                        Next
                        If num = False Then 'regarde dans ext traits créatures
                            ' Same search repeated in the traits_créatures folder of each
                            ' extension.
                            For boucle = 0 To W40KCG.extensions.Count - 1
                                If W40KCG.extensions(boucle).actif = True And W40KCG.extensions(boucle).jeu.Equals(StrConv(params.jeu, vbLowerCase)) Then
                                    direct = "Data\" & params.jeu & "\" & W40KCG.extensions(boucle).répertoire & "\traits_créatures\" & cible & ".trait"
                                    If IO.File.Exists(direct) = True Then
                                        num = True
                                        Exit For
                                    End If
                                End If
                            Next
                            If num = False Then
                                MsgBox("Impossible de trouver le fichier " & cible & " !")
                                ' Returning here also abandons every later entry of the effect
                                ' string, not just this trait.
                                Return 0
                            End If
                        End If
                        Dim p As Integer = 0
                        ' File number 1 is fixed, so it must be free when this branch runs and is
                        ' released at FileClose below.
                        FileOpen(1, direct, OpenMode.Input)
                        Do Until EOF(1)
                            ' Each line is "key=value". Only lines with the key "effet" matter,
                            ' and their value is parsed as "type;target;mode".
                            Dim T_lecture_trait() As String = Split(LineInput(1), "=")
                            If T_lecture_trait(0) = "effet" Then
                                Dim T_lecture_effet2() As String = Split(T_lecture_trait(1), ";")
                                Select Case T_lecture_effet2(0)
                                    Case "comp"
                                        Dim cible_comp As String = T_lecture_effet2(1)
                                        Select Case T_lecture_effet2(2)
                                            Case "base"
                                                ' reverse_competences_perso maps a skill name to its
                                                ' index in competences_perso. A "base" skill granted
                                                ' by the trait goes back to "avancée".
                                                Dim rang_comp As Integer = reverse_competences_perso(cible_comp)
                                                competences_perso(rang_comp).base_avancee = "avancée"
                                                redessine_competences()
                                            Case Else
                                                MsgBox("ote_effet : trait : comp bonus ou acquise")
                                        End Select
                                    Case "age"
                                        Dim vieillissement As TextBox = TextBox_age
                                        ' age_supplémentaire holds the years the trait added.
                                        ' Zeroing it after subtracting keeps a repeated removal
                                        ' from taking the years off twice.
                                        vieillissement.Text = vieillissement.Text - age_supplémentaire
                                        age_supplémentaire = 0
                                    Case "assermentation"
                                        ' Finds the selected oath among tableau_assermentation
                                        ' rows "name=categorie;cible;..." and undoes its effect
                                        ' recursively. Only the first two fields are passed, so
                                        ' the recursive call sees an empty bonus. The combo box is
                                        ' then cleared and disabled even if nothing was selected.
                                        If ComboBox_assermentation.SelectedItem Is Nothing = False Then
                                            Dim assermentation_prise As String = StrConv(ComboBox_assermentation.SelectedItem, vbLowerCase)
                                            Dim k As Integer
                                            For k = 0 To W40KCG.tableau_assermentation.Count - 1
                                                Dim tableau_assermentation_lecture() As String = Split(W40KCG.tableau_assermentation.Item(k), "=")
                                                If tableau_assermentation_lecture(0).Equals(assermentation_prise) Then
                                                    Dim tableau_assermentation_effet() As String = Split(tableau_assermentation_lecture(1), ";")
                                                    ote_effet(tableau_assermentation_effet(0) & ";" & tableau_assermentation_effet(1))
                                                End If
                                            Next
                                            ComboBox_assermentation.SelectedItem = Nothing
                                        End If
                                        ComboBox_assermentation.Enabled = False
                                End Select
                            End If
                        Loop
                        FileClose(1)
                    Case "car"
                        ' mod_car accumulates what the effect had added. The total is subtracted
                        ' from the sheet further down, so a negative value gives points back.
                        Dim mod_car As Single = 0

                        ' on modifie mod_car
                        If Mid(bonus, 1, 1).Equals("+") = True Then
                            bonus = Mid(bonus, 2, bonus.Length)
                            If bonus.Contains("+") = True Then
                                Dim T_bonus() As String = Split(bonus, "+")
                                bonus = T_bonus(0) '+d10
                                ' The string part is converted implicitly to a number.
                                mod_car = mod_car + T_bonus(1)
                            ElseIf bonus.Contains("-") = True Then
                                Dim T_bonus() As String = Split(bonus, "-")
                                bonus = T_bonus(0) '+d10
                                mod_car = mod_car - T_bonus(1)
                            End If
                            If bonus.Contains("d") = True Then      ' si c'est un jet en dés
                                Dim T_bonus() As String = Split(bonus, "d")
                                Dim k As Integer
                                ' The count before "d" sets how many aleat rolls are summed. The
                                ' amount the effect added, when ajout_effet recorded it, replaces
                                ' this fresh roll, and the text passed to aleat names the
                                ' characteristic.
                                For k = 0 To T_bonus(0) - 1
                                    mod_car = mod_car + aleat(T_bonus(1), "caractéristique " + W40KCG.dico_caractéristiques(cible) + " +" + bonus)
                                Next
                                ' When a roll was recorded under this exact entry text, it
                                ' overwrites all of mod_car, including any fixed part added above.
                                If jets_caractéristiques.ContainsKey(T_effet(i)) Then mod_car = jets_caractéristiques(T_effet(i))
                            Else
                                ' A plain number, for example "+5", gives mod_car 5.
                                mod_car = mod_car + bonus        ' si c'est juste +numéro
                            End If
                        ElseIf Mid(bonus, 1, 1).Equals("-") = True Then
                            bonus = Mid(bonus, 2, bonus.Length)
                            If bonus.Contains("+") = True Then
                                Dim T_bonus() As String = Split(bonus, "+")
                                bonus = T_bonus(0) '+d10
                                mod_car = mod_car - T_bonus(1)
                            ElseIf bonus.Contains("-") = True Then
                                Dim T_bonus() As String = Split(bonus, "-")
                                bonus = T_bonus(0) '+d10
                                mod_car = mod_car + T_bonus(1)
                            End If
                            If bonus.Contains("d") = True Then      ' si c'est un jet en dés
                                Dim T_bonus() As String = Split(bonus, "d")
                                Dim k As Integer
                                For k = 0 To T_bonus(0) - 1
                                    mod_car = mod_car - aleat(T_bonus(1), "caractéristique " + W40KCG.dico_caractéristiques(cible) + " -" + bonus)
                                Next
                                If jets_caractéristiques.ContainsKey(T_effet(i)) Then mod_car = jets_caractéristiques(T_effet(i))
                            Else
                                mod_car = mod_car - bonus        ' si c'est juste -numéro
                            End If
                        ElseIf bonus.Equals(":2") Then      ' équivalent à une baisse
                            mod_car = 0
                        ElseIf bonus.Equals("bonus") Then   ' équivalent à augmente le bonus
                            mod_car = 0
                        Else
                            MessageBox.Show("Suppression d'effet, caractéristique " & cible & ", cas manquant : " & bonus)
                        End If

                        ' on applique la modification si avait une modif de caracs
                        ' inverse la modif
                        If mod_car.Equals(0) = False Then
                            Select Case cible
                                Case "cc" : divers_cc.Text = CInt(divers_cc.Text) - mod_car
                                Case "ct" : divers_ct.Text = CInt(divers_ct.Text) - mod_car
                                Case "f" : divers_f.Text = CInt(divers_f.Text) - mod_car
                                Case "e" : divers_e.Text = CInt(divers_e.Text) - mod_car
                                Case "ag" : divers_ag.Text = CInt(divers_ag.Text) - mod_car
                                Case "int" : divers_int.Text = CInt(divers_int.Text) - mod_car
                                Case "per" : divers_per.Text = CInt(divers_per.Text) - mod_car
                                Case "fm" : divers_fm.Text = CInt(divers_fm.Text) - mod_car
                                Case "soc" : divers_soc.Text = CInt(divers_soc.Text) - mod_car
                                Case "folie" : TextBox_folie.Text = TextBox_folie.Text - mod_car
                                Case "corruption" : TextBox_corruption.Text = TextBox_corruption.Text - mod_car
                                Case "destin" : TextBox_destin.Text = CInt(TextBox_destin.Text) - mod_car
                                Case "initiative" : bonus_init = bonus_init - mod_car
                                ' "adequat" is accepted and intentionally changes nothing.
                                Case "adequat"
                                Case Else
                                    MsgBox("Ajout d'effet sur une caractéristique, cas manquant : " & cible)
                            End Select
                        Else
                            ' A zero modifier needs no arithmetic. cc, ct and ag are accepted as
                            ' no-ops, and ":2" on vitesse is reversed by multiplying multi_vitesse
                            ' by 2.
                            Select Case cible
                                Case "cc"
                                Case "ct"
                                Case "ag"
                                Case "vitesse"
                                    If bonus.Equals(":2") Then ' c'est un doublement de la vitesse
                                        multi_vitesse = multi_vitesse * 2
                                    Else
                                        MessageBox.Show("Modification de la vitesse, cas non trouvé")
                                    End If
                                Case Else
                                    MessageBox.Show("Suppression d'effet de caractéristique, cas non trouvé : " & cible)
                            End Select
                        End If

                        ' Runs after every characteristic entry so derived values reflect the
                        ' restored modifiers.
                        recalcul_caracs()
                    Case "comp"
                        ' Skills the character does not have are skipped silently.
                        If reverse_competences_perso.ContainsKey(cible) = True Then
                            Dim rang_comp As Integer = reverse_competences_perso(cible)
                            Select Case bonus
                                Case "base"
                                    competences_perso(rang_comp).base_avancee = "avancée"
                                Case "1"
                                    competences_perso(rang_comp).rang = 1
                                Case "2"
                                    competences_perso(rang_comp).rang = 2
                                Case "3"
                                    competences_perso(rang_comp).rang = 3
                                ' Any other bonus is read as a number. For example,
                                ' "comp;esquive;10" lowers bonus_malus by 10.
                                Case Else
                                    competences_perso(rang_comp).bonus_malus = competences_perso(rang_comp).bonus_malus - bonus
                            End Select
                        End If
                        redessine_competences()
                    Case "talent"
                        If reverse_talents_perso.ContainsKey(cible) = True Then
                            Dim rang_talent As Integer = reverse_talents_perso(cible)
                            ' A talent taken several times keeps its list entry until nb_pris
                            ' reaches 0. A talent taken twice therefore needs two removals.
                            talents_perso(rang_talent).nb_pris = talents_perso(rang_talent).nb_pris - 1
                            If talents_perso(rang_talent).nb_pris.Equals(0) Then
                                ' Talent list entries are stored in proper case, so cible is
                                ' converted before the lookup.
                                If ListBox_talents.Items.Contains(StrConv(cible, VbStrConv.ProperCase)) = True Then
                                    ListBox_talents.Items.Remove(StrConv(cible, VbStrConv.ProperCase))
                                End If
                            End If
                        Else
                            MessageBox.Show("Le talent ne semble pas être possedé par le personnage et ne peut donc être retiré. C'est sans doute une erreur")
                        End If
                    Case "note"
                        ' The note must match the list text exactly. ListBox Remove does nothing
                        ' when the item is absent.
                        ListBox_notes.Items.Remove(cible)
                    Case Else
                        MessageBox.Show("Suppression d'effet, cas non trouvé : " & categorie)
                End Select
            Next
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Both parameters are untyped. ligne_arme is a row index in DataGrid_armes, and modif_dégat is
    ''' a signed change to the damage modifier. Always returns 0.
    ''' </summary>
    Public Function modif_dégats_armes(ByVal ligne_arme, ByVal modif_dégat)
        If DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value.ToString.Contains("+") = True Then
            Dim T_dégat() As String = Split(DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value, "+")
            ' Example: "1d10+2" with modif_dégat -2 sums to 0 and becomes "1d10". With +1 it
            ' becomes "1d10+3".
            If modif_dégat + CInt(T_dégat(1)) > 0 Then
                DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = T_dégat(0) & "+" & modif_dégat + CInt(T_dégat(1))
            ElseIf modif_dégat + CInt(T_dégat(1)) < 0 Then
                ' A negative sum carries its own minus sign when concatenated, so no separator is
                ' added.
                DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = T_dégat(0) & modif_dégat + CInt(T_dégat(1))
            Else
                DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = T_dégat(0)
            End If
        ElseIf DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value.ToString.Contains("-") = True Then
            ' The existing modifier is negative here. For example, "1d10-3" with modif_dégat 5
            ' gives 5-3=2 and becomes "1d10+2".
            Dim T_dégat() As String = Split(DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value, "-")
            If modif_dégat - CInt(T_dégat(1)) > 0 Then
                DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = T_dégat(0) & "+" & modif_dégat - CInt(T_dégat(1))
            ElseIf modif_dégat - CInt(T_dégat(1)) < 0 Then
                ' Example: "1d10-3" with modif_dégat 1 gives -2 and becomes "1d10-2".
                DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = T_dégat(0) & modif_dégat - CInt(T_dégat(1))
            Else
                DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = T_dégat(0)
            End If
        ElseIf modif_dégat > 0 Then
            DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value & "+" & modif_dégat
        ElseIf modif_dégat < 0 Then
            DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value = DataGrid_armes.Rows(ligne_arme).Cells("dégats").Value & modif_dégat
        End If
        Return 0
    End Function

End Class
