' Applies a chosen lived experience to the character sheet, and routes the power and discipline
' buttons to a shared picker form. The validation handler finds the selected entry in
' W40KCG.tableau_xp_vécues and reads its .xp file line by line. Each key=value line becomes a
' trait, talent, skill rank, characteristic change, note, forbidden talent or queued effect. The
' handler then adds the entry's XP and calls the recalculation routines. Skill gains that name a
' faction are held until the whole file is read, so one faction typed once fills them all. The
' picker buttons set a mode string in bouton_cliqué before showing DH_choix as an MDI child of
' W40KCG; Option Compare Text makes = and Select Case string tests case-insensitive, but
' String.Equals and Contains stay case-sensitive.
Option Compare Text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' At the end this disables the combo box and this button whether or not an entry matched, so
    ''' only one experience can be applied.
    ''' </summary>
    Private Sub bouton_valide_xp_vécues_Click(sender As Object, e As EventArgs) Handles bouton_valide_xp_vécues.Click

        ' Stays 0 when no table entry matches, leaving the XP label unchanged.
        Dim xp_ajout As Integer
        Dim action_ As String
        ' Lowercased because the match below uses String.Equals, which is case-sensitive and
        ' ignores Option Compare Text, so table names are compared in lowercase.
        action_ = StrConv(ComboBox_xp_vecues.SelectedItem, VbStrConv.Lowercase)


        For i = 0 To W40KCG.tableau_xp_vécues.Count - 1
            ' Each table entry is '='-separated: field 0 is the name compared with the selection,
            ' field 3 the XP granted, and field 4 either a source folder under the game's data
            ' directory or the word contributions.
            Dim tampon() As String = Split(W40KCG.tableau_xp_vécues(i), "=")
            If action_.Equals(tampon(0)) Then
                Dim dossier As String = ""
                ' Contributed experiences sit in a folder named after the lowercased game plus the
                ' experience name, so game X with experience y reads Data\contributions\x -
                ' y\y.xp.
                If tampon(4).Equals("contributions") = False Then
                    dossier = "Data\" & params.jeu & "\" & tampon(4) & "\expériences vécues\" & tampon(0) & ".xp"
                Else
                    dossier = "Data\contributions\" & StrConv(params.jeu, VbStrConv.Lowercase) & " - " & tampon(0) & "\" & tampon(0) & ".xp"
                End If
                ' Skill gains that name a faction are queued here as 'kind;name;rank' and applied
                ' after reading, once faction_comp may have been set by a top-level comp line.
                Dim gains_comp As New List(Of String)
                Dim faction_comp As String = ""
                ' File number 1 is fixed. It is closed once reading ends, even after an error.
                FileOpen(1, dossier, OpenMode.Input)
                Try
                Do While Not EOF(1)
                    Dim file_line As String = FileSystem.LineInput(1)
                    ' Field 0 selects the line type; effet lines carry a subtype in field 1 and
                    ' their arguments in fields 2 and 3.
                    Dim tampon_2() As String = Split(file_line, "=")

                    Select Case tampon_2(0)
                        Case "effet"
                            Select Case tampon_2(1)
                                Case "trait"
                                    ajout_effet("trait;" & tampon_2(2))
                                Case "talent"
                                    ' Talent effects add the talent with 0 and 1 as extra
                                    ' arguments and also register it through ajout_talent; the
                                    ' demonic talent subtype is handled identically.
                                    ajout_talents_perso(tampon_2(2), 0, 1)
                                    ajout_talent(tampon_2(2))
                                Case "talent démoniaque"
                                    ajout_talents_perso(tampon_2(2), 0, 1)
                                    ajout_talent(tampon_2(2))
                                Case "comp"
                                    Dim index_comp As Integer = -1
                                    ' A skill the character already has gets its rank overwritten
                                    ' directly and the skill list redrawn; an unknown skill is
                                    ' queued for later.
                                    If reverse_competences_perso.ContainsKey(tampon_2(2)) = True Then
                                        index_comp = reverse_competences_perso(tampon_2(2))
                                        competences_perso(index_comp).rang = tampon_2(3)
                                        Call redessine_competences()
                                    Else
                                        Dim algo_ As String = ""
                                        ' Only faction-dependent names have a handler; any other
                                        ' name still gets queued, with an empty kind, after a
                                        ' warning.
                                        If tampon_2(2).Contains("faction") Then
                                            algo_ = "faction"
                                        Else
                                            MsgBox("Expériences vécues, compétences à ajouter, cas manquant : " & tampon_2(2))
                                        End If
                                        gains_comp.Add(algo_ & ";" & tampon_2(2) & ";" & tampon_2(3))
                                    End If
                                Case "car"
                                    Dim valeur_car As Integer = 0

                                    Dim negatif As Boolean = False

                                    ' The first character is always dropped below, so the value is
                                    ' expected to begin with its sign, as in +3 or -1d5.
                                    If Mid(tampon_2(3), 1, 1) = "-" Then
                                        negatif = True
                                    End If

                                    tampon_2(3) = Mid(tampon_2(3), 2, tampon_2(3).Count)

                                    ' Dice notation NdS with an optional +B: +2d10+3 becomes
                                    ' 2d10+3, the bonus 3 is added first, then fonctions.aleat is
                                    ' called twice with 10, and the total replaces the text.
                                    If tampon_2(3).Contains("d") Then
                                        If tampon_2(3).Contains("+") Then
                                            Dim tampon_temp() As String = Split(tampon_2(3), "+")
                                            tampon_2(3) = tampon_temp(0)
                                            valeur_car += CInt(tampon_temp(1))
                                        End If

                                        Dim tampon_aleat() As String = Split(tampon_2(3), "d")
                                        For j = 0 To CInt(tampon_aleat(0)) - 1
                                            valeur_car += fonctions.aleat(tampon_aleat(1), "caractéristique " & tampon_2(2) & " : +" & tampon_2(3))
                                        Next

                                        tampon_2(3) = CStr(valeur_car)
                                    End If

                                    If negatif = True Then
                                        ' Unary minus converts the text to a number, and the
                                        ' result is stored back as a string.
                                        tampon_2(3) = -tampon_2(3)
                                    End If

                                    ' Each box holds a number as text; += with an Integer converts
                                    ' the text to a number and adds. An empty box would fail that
                                    ' conversion, which is why destin and blessures are seeded
                                    ' with 0 first.
                                    Select Case tampon_2(2)
                                        Case "cc"
                                            divers_cc.Text += CInt(tampon_2(3))
                                        Case "ct"
                                            divers_ct.Text += CInt(tampon_2(3))
                                        Case "f"
                                            divers_f.Text += CInt(tampon_2(3))
                                        Case "e"
                                            divers_e.Text += CInt(tampon_2(3))
                                        Case "ag"
                                            divers_ag.Text += CInt(tampon_2(3))
                                        Case "int"
                                            divers_int.Text += CInt(tampon_2(3))
                                        Case "per"
                                            divers_per.Text += CInt(tampon_2(3))
                                        Case "fm"
                                            divers_fm.Text += CInt(tampon_2(3))
                                        Case "soc"
                                            divers_soc.Text += CInt(tampon_2(3))
                                        Case "folie"
                                            TextBox_folie.Text += CInt(tampon_2(3))
                                        Case "corruption"
                                            TextBox_corruption.Text += CInt(tampon_2(3))
                                        Case "destin"
                                            If TextBox_destin.Text = "" Then
                                                TextBox_destin.Text = 0
                                            End If

                                            TextBox_destin.Text += CInt(tampon_2(3))
                                        Case "blessures"
                                            If TextBox_blessures.Text = "" Then
                                                TextBox_blessures.Text = 0
                                            End If

                                            TextBox_blessures.Text += CInt(tampon_2(3))
                                    End Select
                                    ' Recomputed after every characteristic line so derived values
                                    ' follow each change.
                                    Call recalcul_caracs()
                                Case "note"
                                    ListBox_notes.Items.Add(tampon_2(2))
                                Case "talent interdit"
                                    Select Case tampon_2(2)
                                        ' Every faith talent is added once to
                                        ' liste_talents_interdits and removed from
                                        ' ListBox_talents, which lists names in proper case.
                                        Case "talent de foi"

                                            For j = 0 To W40KCG.tableau_talents_de_foi.Count - 1
                                                Dim tampon_talents_interdits() As String = Split(W40KCG.tableau_talents_de_foi(j), "=")
                                                If liste_talents_interdits.Contains(tampon_talents_interdits(0)) = False Then
                                                    liste_talents_interdits.Add(tampon_talents_interdits(0))
                                                End If
                                                If ListBox_talents.Items.Contains(StrConv(tampon_talents_interdits(0), VbStrConv.ProperCase)) = True Then
                                                    Dim index_talent_interdit As Integer = ListBox_talents.Items.IndexOf(StrConv(tampon_talents_interdits(0), VbStrConv.ProperCase))
                                                    ListBox_talents.Items.RemoveAt(index_talent_interdit)
                                                End If
                                            Next


                                        ' The demonic talent table gets the same treatment:
                                        ' recorded as forbidden once, and removed from the
                                        ' displayed list.
                                        Case "talent démoniaque"
                                            For j = 0 To W40KCG.tableau_talents_démoniaques.Count - 1
                                                Dim tampon_talents_interdits() As String = Split(W40KCG.tableau_talents_démoniaques(j), "=")
                                                If liste_talents_interdits.Contains(tampon_talents_interdits(0)) = False Then
                                                    liste_talents_interdits.Add(tampon_talents_interdits(0))
                                                End If
                                                If ListBox_talents.Items.Contains(StrConv(tampon_talents_interdits(0), VbStrConv.ProperCase)) = True Then
                                                    Dim index_talent_interdit As Integer = ListBox_talents.Items.IndexOf(StrConv(tampon_talents_interdits(0), VbStrConv.ProperCase))
                                                    ListBox_talents.Items.RemoveAt(index_talent_interdit)
                                                End If
                                            Next
                                        Case Else
                                            MsgBox("Experience vécue : talent interdit : autre cas : " & tampon_2(2))
                                    End Select


                                ' These subtypes are passed on to ajout_effet as ';'-joined
                                ' strings carrying their arguments.
                                Case "remplace_car"
                                    ajout_effet("remplace_car;" & tampon_2(2) & ";" & tampon_2(3))


                                Case "suppr_achat_amélioration_carac"
                                    ajout_effet("suppr_achat_amélioration_carac;" & tampon_2(2))
                                Case "perte_talents_non_satisfaits"
                                    ajout_effet("perte_talents_non_satisfaits")
                                Case "equipement"
                                    ajout_effet("equipement;" & tampon_2(2))
                                Case "armure"
                                    ajout_effet("armure;" & tampon_2(2) & ";" & tampon_2(3))
                                Case Else
                                    MessageBox.Show("Ajout d'effet, cas non trouvé : " & tampon_2(1))
                            End Select

                        Case "comp"
                            ' A line offering a choice is first narrowed to one skill name by
                            ' choix_comp.
                            If tampon_2(1).Contains("au choix") Then
                                tampon_2(1) = choix_comp(tampon_2(1))
                            End If

                            If tampon_2(1).Contains("faction") Then

                                ' The faction is asked for only once per file through the Choix
                                ' dialog in textbox mode; the modal dialog leaves the typed text
                                ' in Choix.effet_choisi.
                                If faction_comp = "" Then
                                    Choix.effet_choisi = "textbox"
                                    Choix.texte_choix = "Veuillez définir la faction concernée. Elle s'appliquera à toutes les compétences nécessaires"
                                    Choix.ShowDialog()
                                    faction_comp = Choix.effet_choisi
                                End If

                                ' Only the first occurrence of faction is replaced, ignoring case.
                                tampon_2(1) = Replace(tampon_2(1), "faction", faction_comp, 1, , CompareMethod.Text)
                            End If


                            ' Purchasable skills are keyed by name and rank joined with a dash, so
                            ' the same skill at rank 1 and at rank 2 are separate entries.
                            Dim comp_rang As String = tampon_2(1) & "-" & CStr(tampon_2(2))

                            If reverse_comps_achetables_perso.ContainsKey(comp_rang) = False Then
                                ' index_comps is the next free slot: the array grows to hold it
                                ' and the key maps to it, so index_comps has to stay equal to the
                                ' number of entries.
                                ReDim Preserve comps_achetables_perso(index_comps)


                                comps_achetables_perso(index_comps).nom = tampon_2(1)
                                comps_achetables_perso(index_comps).rang = tampon_2(2)
                                comps_achetables_perso(index_comps).cout = tampon_2(3)

                                reverse_comps_achetables_perso.Add(comp_rang, index_comps)

                                index_comps += 1

                            Else
                                ' An existing key only has its rank and cost rewritten, so the
                                ' last line for a given skill and rank sets the cost.
                                Dim index_ As Integer = reverse_comps_achetables_perso(comp_rang)

                                comps_achetables_perso(index_).rang = tampon_2(2)
                                comps_achetables_perso(index_).cout = tampon_2(3)

                            End If

                            ' A skill new to the character is appended with default values at rank
                            ' 0; its index is the dictionary count, which relies on the dictionary
                            ' and competences_perso having the same length.
                            If reverse_competences_perso.ContainsKey(tampon_2(1)) = False Then
                                Dim carac As String = "intelligence"

                                Dim y_ As Integer = reverse_competences_perso.Count
                                ReDim Preserve competences_perso(y_)
                                competences_perso(y_).nom = tampon_2(1)
                                competences_perso(y_).base_avancee = "avancée"
                                competences_perso(y_).bonus_malus = 0
                                competences_perso(y_).carac = carac
                                competences_perso(y_).rang = 0
                                competences_perso(y_).talentueux = False

                                reverse_competences_perso.Add(tampon_2(1), y_)
                            End If

                        Case "equipement"
                            ajout_effet(tampon_2(1))

                        Case "arme"
                            MsgBox(tampon_2(1))
                        Case "talent"
                            ajout_talents_perso(tampon_2(1), CInt(tampon_2(2)), CInt(tampon_2(3)))

                        Case Else
                            ' Header fields of the .xp file are skipped silently; Equals is
                            ' case-sensitive, so only these exact spellings avoid the warning.
                            If Not (tampon_2(0).Equals("") Or tampon_2(0).Equals("nom") Or tampon_2(0).Equals("carriere") Or tampon_2(0).Equals("conditions") Or tampon_2(0).Equals("cout") Or tampon_2(0).Equals("desc") Or tampon_2(0).Equals("description") Or tampon_2(0).Equals("Nom")) Then
                                MsgBox("Ajout d'expérience vécue, cas manquant : " & tampon_2(0))
                            End If

                    End Select
                Loop
                Finally
                    FileClose(1)
                End Try


                ' Field 3 of the table entry is converted implicitly; a non-numeric value throws
                ' here.
                xp_ajout = tampon(3)


                ' Queued faction skills take whatever faction_comp holds after reading, which is
                ' empty unless a top-level comp line prompted for it, then go through ajout_effet
                ' as comp effects.
                For j = 0 To gains_comp.Count - 1
                    Dim tampon_2() As String = Split(gains_comp(j), ";")

                    Select Case tampon_2(0)
                        Case "faction"
                            tampon_2(1) = Replace(tampon_2(1), "faction", faction_comp, 1, , CompareMethod.Text)
                        Case Else
                            MsgBox("Expériences vécues, gains de compétences, cas manquant : " & tampon_2(0))

                    End Select

                    ajout_effet("comp;" & tampon_2(1) & ";" & tampon_2(2))

                Next

                ' Only the first matching table entry is applied.
                Exit For
            End If
        Next

        ComboBox_xp_vecues.Enabled = False
        bouton_valide_xp_vécues.Enabled = False


        ' The label text and the XP are added as numbers; promotions, history and elite advances
        ' are then recomputed in this order.
        Label_xp_actuel.Text = CInt(Label_xp_actuel.Text) + xp_ajout

        Call verif_promotions_alternatives()
        Call recalcul_historique()
        Call recalcul_amélioration_élite()

    End Sub
    Private Sub bouton_choix_pouvoirs_Click(sender As System.Object, e As System.EventArgs) Handles bouton_choix_pouvoirs_mineurs.Click

        ' bouton_cliqué is the shared field that tells DH_choix which list to offer, so it is set
        ' before the form is shown.
        bouton_cliqué = "pouvoirs mineurs"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()

    End Sub
    Private Sub bouton_choix_discipline_Click(sender As System.Object, e As System.EventArgs) Handles bouton_choix_discipline.Click

        bouton_cliqué = "discipline"
        DH_choix.MdiParent = W40KCG
        DH_choix.Show()

    End Sub
    Private Sub bouton_choix_pouvoirs_de_discipline_Click(sender As System.Object, e As System.EventArgs) Handles bouton_choix_pouvoirs_de_discipline.Click

        ' Discipline powers need at least one discipline in ListBox_disciplines; otherwise only a
        ' message is shown.
        If ListBox_disciplines.Items.Count > 0 Then
            bouton_cliqué = "pouvoirs de discipline"
            DH_choix.MdiParent = W40KCG
            DH_choix.Show()
        Else
            MessageBox.Show("Il n'y a aucune discipline actuellement possédée, un pouvoir de discipline ne peut donc être choisi")
        End If

    End Sub
    Private Sub TreeView_pouvoirs_discipline_DoubleClick(sender As System.Object, e As System.EventArgs) Handles TreeView_pouvoirs_discipline.DoubleClick
        ' A double-click opens every node of the tree at once.
        TreeView_pouvoirs_discipline.ExpandAll()
    End Sub
End Class
