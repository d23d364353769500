' Applies a coded effect string to the character sheet held by this form, changing
' characteristics, skills, equipment, weapons, armour, talents, traits, disorders, malignities,
' powers, mutations, age and size. ajout_effet splits the string into entries and settles any
' player choice through the shared Choix dialog: it fills Choix.liste_choix and texte_choix, calls
' ShowDialog and reads effet_choisi. It then dispatches on the entry's first field. Traits,
' mutations, random talents, sizes and random powers call ajout_effet again, and each of those
' calls clears Choix.liste_choix and normally ends with remplir_onglet_bonus. Option Compare Text
' makes = and Select Case ignore case, while .Equals, .Contains and .StartsWith still compare
' case-sensitively.
Option Compare Text

Partial Public Class DH_perso
    Inherits Form

#Region "Gestion effets"

    ''' <summary>
    ''' Returns 0, as an Object since no As clause is given, after applying every entry; the only
    ''' other exit is the Return 0 in the major-mutation branch. Entries are separated by "/",
    ''' fields by ";" and alternatives by "||", so "car;cc;+5/note;text" first adds 5 to cc and then
    ''' adds a note.
    ''' </summary>
    Function ajout_effet(ByVal effet As String)

        ' Choix.liste_choix is shared by every dialog below and by nested calls, so it is emptied
        ' first to keep options from an earlier call out of the "||" lists built here.
        Choix.liste_choix.Clear()

        ' Each piece is one entry, handled in order, and later entries see the sheet as earlier
        ' ones left it. An empty effet still yields one empty entry, which the "" case ignores.
        Dim effet_net() As String = Split(effet, "/")

        ' Application des effets mécaniques
        For i = 0 To effet_net.Count - 1

            ' Si un effet propose un choix (type cc;2||ct;2), on le soumet au Form de choix pour que le joueur 
            ' tranche, et l'effet choisi remplace sans alterer l'effet avant soumission
            If effet_net(i).Contains("||") Then
                ' Each alternative is a full entry of its own. For example "comp;A;1||comp;B;1"
                ' gives two options, and the one kept replaces effet_net(i) before it is parsed
                ' below.
                Dim choix_possibles() As String = Split(effet_net(i), "||")

                ' Options without "connue" are offered as written; those with it are offered only
                ' when their check passes.
                For n = 0 To choix_possibles.Count - 1
                    ' Cas particulier, si un choix se compose de "connue", il faut vérifier que la condition est remplie pour que l'effet soit proposé
                    If choix_possibles(n).Contains("connue") Then
                        ' Field 0 names what must already be known. Only "comp" is checked; any
                        ' other kind is reported and that option is dropped.
                        Dim details_choix() As String = Split(choix_possibles(n), ";")
                        Select Case details_choix(0)
                            Case "comp"
                                Dim comp_test As Boolean = False

                                ' Drops the last nine characters of field 1, the suffix that holds
                                ' "connue" (" (connue)" is nine characters long), leaving the
                                ' skill text to look for.
                                Dim comp As String = Mid(details_choix(1), 1, details_choix(1).Length - 9)

                                ' The option survives only if some skill whose name contains that
                                ' text has a rank above 0. The name test is a case-sensitive
                                ' substring match, so a partial name also matches.
                                For n2 = 0 To competences_perso.Count - 1
                                    If competences_perso(n2).nom.Contains(comp) And competences_perso(n2).rang > 0 Then
                                        comp_test = True
                                        Exit For
                                    End If
                                Next

                                If comp_test = True Then
                                    ' The whole option is kept, suffix included, so the later
                                    ' lookup sees the entry exactly as it was written.
                                    Choix.liste_choix.Add(choix_possibles(n))
                                End If

                            Case Else
                                MsgBox("Vérification d'éléments connus, cas manquant : " & details_choix(0))
                        End Select
                        ' Sinon, on ajoute tel quel le choix présenté
                    Else
                        Choix.liste_choix.Add(choix_possibles(n))
                    End If
                Next

                ' proposition des possibilites s'il y'a lieu
                If Choix.liste_choix.Count > 1 Then
                    ' With two or more options the player picks one. Choix.effet_choisi then
                    ' stands in for the whole entry, so it must come back in the same
                    ' "kind;field;..." shape.
                    Choix.ShowDialog()
                    ' Ecrasement de l'effet générique permettant à la suite du choix à réaliser correctement
                    effet_net(i) = Choix.effet_choisi
                    ' Si le choix ne mène qu'à un seul effet, il est appliqué direactement sans nécessiter l'action du joueur
                ElseIf Choix.liste_choix.Count = 1 Then
                    ' A single surviving option is taken without showing the dialog, and the list
                    ' is emptied so it does not leak into the next prompt.
                    effet_net(i) = Choix.liste_choix(0)
                    Choix.liste_choix.Clear()
                Else
                    ' With no option left, the entry keeps its "||" text and is still parsed
                    ' below, so its first field decides which branch runs.
                    MsgBox("Liste_choix = 0")
                End If
            End If

            ' Lecture de l'effet
            Dim effet_detaille() As String = Split(effet_net(i), ";")
            ' Fields are 0 for the kind, 1 for the target, 2 for the value or mode and 3 for a
            ' number. Absent fields leave these variables at "" or 0, but several branches below
            ' read effet_detaille directly and need the field to exist.
            Dim decision_effet As String = effet_detaille(0)
            Dim élement_decision As String = ""
            Dim caractère_à_modifier As String = ""
            Dim nbr As Integer = 0

            ' Sélection de l'élement de décision à partir de l'effet_detaille
            If effet_detaille.Count > 1 Then élement_decision = effet_detaille(1)

            ' Sélection du caractère à modifier à partir de l"effet_detaillé
            If effet_detaille.Count > 2 Then caractère_à_modifier = effet_detaille(2)

            ' Sélection du nombre du modificateur à partir de l"effet_detaillé
            If effet_detaille.Count > 3 Then
                ' nbr stays 0 unless field 3 is numeric. It is read only as the purchase cost of a
                ' skill created in the "comp" branch.
                If IsNumeric(effet_detaille(3)) Then nbr = CInt(effet_detaille(3))
            End If

            ' Under Option Compare Text this match ignores case, so "Car" and "car" select the
            ' same branch.
            Select Case decision_effet
                ' Empty, "-" and "rien" entries change nothing, but the call still reaches
                ' remplir_onglet_bonus at its end.
                Case ""
                Case "-"
                Case "rien"

                ' Field 1 names the characteristic or counter and field 2 the change: "+N",
                ' "+XdY", "+XdY+N", "+XdY-N", the same forms with a leading "-", ":2", "bonus" or
                ' "*name". The numeric forms build jet_par_défaut, which is then applied to the
                ' matching target.
                Case "car"
                    Dim jet_par_défaut As Single = 0

                    ' Worked case: "+1d10+2" loses its leading "+", splits into "1d10" and "2",
                    ' starts the total at 2, then adds one value from aleat(10, ...); a 7 gives 9.
                    If Mid(caractère_à_modifier, 1, 1).Equals("+") Then
                        caractère_à_modifier = Mid(caractère_à_modifier, 2, caractère_à_modifier.Length)
                        If caractère_à_modifier.Contains("+") Then
                            Dim morceaux() As String = Split(caractère_à_modifier, "+")
                            caractère_à_modifier = morceaux(0)
                            ' The string piece converts implicitly to Single, so a non-numeric
                            ' remainder throws here.
                            jet_par_défaut += morceaux(1)
                        ElseIf caractère_à_modifier.Contains("-") Then
                            Dim morceaux() As String = Split(caractère_à_modifier, "-")
                            caractère_à_modifier = morceaux(0)
                            jet_par_défaut -= morceaux(1)
                        End If
                        ' For "XdY", X values returned by aleat with Y as its first argument are
                        ' summed; X is converted implicitly from des(0).
                        If caractère_à_modifier.Contains("d") Then
                            Dim des() As String = Split(caractère_à_modifier, "d")
                            For n As Integer = 0 To des(0) - 1
                                jet_par_défaut += aleat(des(1), "caractéristique " & W40KCG.dico_caractéristiques(élement_decision) & " +" & caractère_à_modifier)
                            Next
                            ' Only dice forms store their total, keyed by the whole entry text, in
                            ' jets_caractéristiques; flat amounts are not recorded there.
                            jets_caractéristiques(effet_net(i)) = jet_par_défaut
                        Else
                            ' Without dice the remaining text is the flat amount, so "+5" adds 5.
                            jet_par_défaut += caractère_à_modifier
                        End If

                    ElseIf Mid(caractère_à_modifier, 1, 1).Equals("-") Then
                        ' This mirrors the "+" form with every sign flipped, so the whole
                        ' expression is subtracted. With a roll of 4, "-1d5+2" gives -6 and
                        ' "-1d5-2" gives -2.
                        caractère_à_modifier = Mid(caractère_à_modifier, 2, caractère_à_modifier.Length)
                        If caractère_à_modifier.Contains("+") Then
                            Dim morceaux() As String = Split(caractère_à_modifier, "+")
                            caractère_à_modifier = morceaux(0)
                            jet_par_défaut -= morceaux(1)
                        ElseIf caractère_à_modifier.Contains("-") Then
                            Dim morceaux() As String = Split(caractère_à_modifier, "-")
                            caractère_à_modifier = morceaux(0)
                            jet_par_défaut += morceaux(1)
                        End If
                        If caractère_à_modifier.Contains("d") Then
                            Dim des() As String = Split(caractère_à_modifier, "d")
                            For n As Integer = 0 To des(0) - 1
                                jet_par_défaut -= aleat(des(1), "caractéristique " & W40KCG.dico_caractéristiques(élement_decision) & " -" & caractère_à_modifier)
                            Next
                            jets_caractéristiques(effet_net(i)) = jet_par_défaut
                        Else
                            jet_par_défaut -= caractère_à_modifier
                        End If

                    ElseIf caractère_à_modifier.Equals(":2") Then
                        ' ":2" and "bonus" keep the total at 0, so the nonzero test below routes
                        ' them to their own branches.
                        jet_par_défaut = 0
                    ElseIf caractère_à_modifier.Equals("bonus") Then
                        jet_par_défaut = 0
                    ElseIf caractère_à_modifier.StartsWith("*") Then
                        ' A "*" prefix takes the amount from localize applied to the rest of the
                        ' field.
                        jet_par_défaut = localize(Mid(caractère_à_modifier, 2))
                    Else
                        ' An unknown form leaves the total at 0, so this message is followed by
                        ' the "cas particulier" message at the bottom of the branch.
                        MessageBox.Show("Ajout d'effet, caractéristique " & élement_decision & ", cas manquant : " & caractère_à_modifier)
                    End If

                    ' A total of exactly 0 is not applied. "+1d10-5" with a roll of 5 leaves the
                    ' sheet unchanged, and a "*" amount of 0 ends in the bottom message.
                    If Not jet_par_défaut.Equals(0) Then
                        Select Case élement_decision
                            Case "cc"
                                ' The divers_ boxes hold the extra modifier. The box text is read
                                ' with CInt, so non-numeric text throws, and the sum is written
                                ' back as text.
                                divers_cc.Text = CInt(divers_cc.Text) + jet_par_défaut
                            Case "ct"
                                divers_ct.Text = CInt(divers_ct.Text) + jet_par_défaut
                            Case "f"
                                divers_f.Text = CInt(divers_f.Text) + jet_par_défaut
                            Case "e"
                                divers_e.Text = CInt(divers_e.Text) + jet_par_défaut
                            Case "ag"
                                divers_ag.Text = CInt(divers_ag.Text) + jet_par_défaut
                            Case "int"
                                divers_int.Text = CInt(divers_int.Text) + jet_par_défaut
                            Case "per"
                                divers_per.Text = CInt(divers_per.Text) + jet_par_défaut
                            Case "fm"
                                divers_fm.Text = CInt(divers_fm.Text) + jet_par_défaut
                            Case "soc"
                                divers_soc.Text = CInt(divers_soc.Text) + jet_par_défaut
                            Case "folie"
                                ' Here the box text and the Single are added directly. With Option
                                ' Strict off, + on a String and a number converts the string and
                                ' adds numerically, without the CInt step used for the
                                ' characteristics.
                                TextBox_folie.Text += jet_par_défaut
                            Case "corruption"
                                TextBox_corruption.Text += jet_par_défaut
                            Case "destin"
                                TextBox_destin.Text = CInt(TextBox_destin.Text) + jet_par_défaut
                            Case "initiative"
                                ' bonus_init is a field rather than a box, and CInt rounds the
                                ' Single sum before it is stored.
                                bonus_init = CInt(bonus_init + jet_par_défaut)
                            Case "blessure"
                                TextBox_blessures.Text = CInt(TextBox_blessures.Text) + jet_par_défaut
                            Case "adequat"
                                ' "adequat" ignores the amount and passes the selected career, in
                                ' lower case, to application_trait_adequat; nothing happens when
                                ' no career is selected.
                                If ComboBox_carriere.SelectedItem IsNot Nothing Then
                                    application_trait_adequat(StrConv(ComboBox_carriere.SelectedItem, vbLowerCase))
                                End If
                            Case "deplacement"
                                ' This multiplies instead of adding: "+2" doubles multi_vitesse
                                ' and "+1" leaves it as it is.
                                multi_vitesse *= jet_par_défaut
                            Case Else
                                ' Any other target is only reported; the amount is not stored
                                ' anywhere.
                                MsgBox("Ajout d'effet sur une caractéristique, cas manquant : " & élement_decision)
                        End Select

                    ElseIf caractère_à_modifier.Equals("bonus") Then
                        ' "bonus" adds 1 to the multipl_ counter of one of the nine
                        ' characteristics. Any other target is ignored without a message.
                        Select Case élement_decision
                            Case "cc"
                                multipl_cc += 1
                            Case "ct"
                                multipl_ct += 1
                            Case "f"
                                multipl_f += 1
                            Case "e"
                                multipl_e += 1
                            Case "ag"
                                multipl_ag += 1
                            Case "int"
                                multipl_int += 1
                            Case "per"
                                multipl_per += 1
                            Case "fm"
                                multipl_fm += 1
                            Case "soc"
                                multipl_soc += 1
                        End Select

                    ElseIf caractère_à_modifier.Equals(":2") Then
                        ' ":2" halves only multi_vitesse. cc, ct and ag are accepted without
                        ' changing anything, and other targets are reported.
                        Select Case élement_decision
                            Case "cc"
                            Case "ct"
                            Case "ag"
                            Case "vitesse"
                                multi_vitesse = multi_vitesse / 2
                            Case Else
                                MessageBox.Show("Cas particulier de division de caractéristique, cas manquant : " & élement_decision)
                        End Select

                    Else
                        MessageBox.Show("Cas particulier de caractéristique, cas manquant : " & caractère_à_modifier)
                    End If

                    ' Totals are recomputed after every "car" entry, even one that changed
                    ' nothing.
                    recalcul_caracs()

#Region "Effets modifiant les compétences"
                Case "comp"
                    ' Cas particulier où le joueur est amené à faire un choix
                    If élement_decision.Contains("(une au choix") Then
                        Choix.liste_choix.Clear()

                        ' Drops the fifteen characters of " (une au choix)", so "X (une au choix)"
                        ' leaves "X" as the text to match.
                        Dim comp_cible As String = Mid(élement_decision, 1, élement_decision.Length - 15)

                        ' Parcours toutes les compétences qui correspondent à la description et qui n'ont pas déjà été achetées
                        For n = 0 To competences_perso.Count - 1
                            ' Offers only unranked skills whose name contains the target, each as
                            ' "comp;name;1", so field 1 of the returned choice is an exact key for
                            ' reverse_competences_perso below.
                            If competences_perso(n).nom.Contains(comp_cible) And competences_perso(n).rang = 0 Then
                                Choix.liste_choix.Add("comp;" + competences_perso(n).nom + ";1")
                            End If
                        Next

                        If Choix.liste_choix.Count > 0 Then
                            Choix.texte_choix = "Choisir la compétence " + comp_cible
                            Choix.ShowDialog()
                            ' Only the picked name is kept. caractère_à_modifier is unchanged, so
                            ' field 2 of the original entry still decides the change applied.
                            Dim CiblePassée() As String = Split(Choix.effet_choisi, ";")
                            élement_decision = CiblePassée(1)
                        Else
                            ' With no candidate, Exit Select skips the rest of the comp branch,
                            ' including redessine_competences, and the loop moves to the next
                            ' entry.
                            Exit Select
                        End If

                    ElseIf élement_decision.Contains("(l'organisation de votre ancien maître)") Then
                        ' effet_choisi is preset before the dialog, and whatever text it holds
                        ' afterwards becomes the organisation name inside the skill name.
                        Choix.effet_choisi = "textbox"
                        Choix.texte_choix = "Indiquez le nom de l'organisation de votre ancien maître"
                        Choix.ShowDialog()
                        élement_decision = Replace(élement_decision, "l'organisation de votre ancien maître", Choix.effet_choisi)

                        ' Si la compétence entrée est du type connaissance personnalisée
                        ReDim Preserve competences_perso(reverse_competences_perso.Count)
                        ' The new skill goes at the index equal to the dictionary's count, which
                        ' lines up only while competences_perso and reverse_competences_perso grow
                        ' together. With 40 skills the array is resized to 0..40, and the new
                        ' skill lands at 40 and is mapped to 40.
                        competences_perso(reverse_competences_perso.Count).base_avancee = "avancée"
                        competences_perso(reverse_competences_perso.Count).bonus_malus = 0
                        competences_perso(reverse_competences_perso.Count).carac = "intelligence"
                        competences_perso(reverse_competences_perso.Count).nom = élement_decision
                        ' The rank comes from field 2 of the entry.
                        competences_perso(reverse_competences_perso.Count).rang = caractère_à_modifier
                        competences_perso(reverse_competences_perso.Count).talentueux = False
                        reverse_competences_perso.Add(élement_decision, reverse_competences_perso.Count)

                        ' The purchasable list follows the same append rule. Its key joins the
                        ' name, "-" and the rank, as in "Name-1", and its cost is nbr from field
                        ' 3.
                        ReDim Preserve comps_achetables_perso(reverse_comps_achetables_perso.Count)
                        comps_achetables_perso(reverse_comps_achetables_perso.Count).nom = élement_decision
                        comps_achetables_perso(reverse_comps_achetables_perso.Count).cout = nbr
                        comps_achetables_perso(reverse_comps_achetables_perso.Count).rang = caractère_à_modifier
                        reverse_comps_achetables_perso.Add(élement_decision & "-" & caractère_à_modifier, reverse_comps_achetables_perso.Count)
                    End If

                    ' Application de l'effet
                    If élement_decision.Contains("(toutes)") Then
                        élement_decision = Mid(élement_decision, 1, élement_decision.Length - 9)
                        ' For "(toutes)", nine characters (" (toutes)") are dropped first. Every
                        ' skill whose name contains the rest is changed: "base" makes it a base
                        ' skill, and any other value is added to bonus_malus through CInt.
                        For n = 0 To competences_perso.Count - 1
                            If competences_perso(n).nom.Contains(élement_decision) Then
                                Select Case caractère_à_modifier
                                    Case "base"
                                        competences_perso(n).base_avancee = "base"
                                    Case Else
                                        competences_perso(n).bonus_malus += CInt(caractère_à_modifier)
                                End Select
                            End If
                        Next
                    ElseIf reverse_competences_perso.ContainsKey(élement_decision) Then
                        ' This exact-name path is where the "une au choix" and organisation cases
                        ' end up. "1", "2" and "3" set the rank outright rather than adding to it,
                        ' "base" sets the type, and anything else, such as "+10", is added to
                        ' bonus_malus by implicit conversion.
                        Dim j = reverse_competences_perso(élement_decision)
                        Select Case caractère_à_modifier
                            Case "base"
                                competences_perso(j).base_avancee = "base"
                            Case "1"
                                competences_perso(j).rang = 1
                            Case "2"
                                competences_perso(j).rang = 2
                            Case "3"
                                competences_perso(j).rang = 3
                            Case Else
                                competences_perso(j).bonus_malus += caractère_à_modifier
                        End Select
                    Else
                        ' Reached when no skill has that exact name; apart from the message, the
                        ' entry has no effect.
                        MsgBox("Impossible de trouver la compétence " & élement_decision & ". Il y a probablement une erreur dans le fichier d'où a été initié l'effet")
                    End If

                    ' Redrawn after every comp entry that reaches here, so the skill grid shows
                    ' the new ranks and bonuses.
                    redessine_competences()

#End Region

#Region "Effets modifiant l'équipement"
                Case "equipement"

                    ' Field 1 is either "switch" or the name of an item to add.
                    Select Case effet_detaille(1)

                        ' Traitement du cas de désignation du type switch; On veut échanger le premier par le second.
                        Case "switch"

                            ' On commence par traiter le cas switch tout pour remplacer tout l'équipement
                            If effet_detaille(2) = "tout" Then
                                ' "switch;tout;A--B" empties the list and refills it with A and B
                                ' in proper case.
                                ListBox_equipement.Items.Clear()
                                Dim switch() As String = Split(effet_detaille(3), "--")
                                For n2 = 0 To switch.Count - 1
                                    ListBox_equipement.Items.Add(StrConv(switch(n2), vbProperCase))
                                Next

                                ' S'il s'agit d'un simple échange d'un équipement contre un autre (le seul cas de désignation différent est effet_detaille(2) 
                                ' qui contient lun nom d'équipement plutôt que tout
                            Else
                                ' For "switch;old;new", the first item whose lower-case text
                                ' equals field 2 is removed and the new one is added at the end.
                                ' If nothing matches, nothing is added. Field 2 must be lower case
                                ' because Equals is case-sensitive.
                                For r = 0 To ListBox_equipement.Items.Count - 1
                                    If effet_detaille(2).Equals(StrConv(ListBox_equipement.Items(r), vbLowerCase)) Then
                                        ' Exit For is needed because the removal shifts later
                                        ' items while the loop bound was fixed at the start.
                                        ListBox_equipement.Items.RemoveAt(r)
                                        ListBox_equipement.Items.Add(StrConv(effet_detaille(3), vbProperCase))
                                        Exit For
                                    End If
                                Next
                            End If

                        Case Else
                            ' Permet d'utiliser une fonction aléatoire
                            If effet_detaille(1).Contains("1d10") Then
                                ' The text before and after "1d10" is joined around the value from
                                ' aleat(10, ...), so "1d10 X" with a 7 becomes "7 X".
                                Dim morceaux() As String = Split(effet_detaille(1), "1d10")
                                effet_detaille(1) = morceaux(0) & aleat(10, "equipement : " & effet_detaille(1)) & morceaux(1)
                            End If
                            ListBox_equipement.Items.Add(StrConv(effet_detaille(1), vbProperCase))

                    End Select
#End Region

#Region "Note"
                Case "note"
                    ' Field 1 becomes one note line as written, with no case change.
                    ListBox_notes.Items.Add(élement_decision)
#End Region

#Region "Pécule"
                Case "pecule"
                    argent("pecule", élement_decision, 1)
#End Region

#Region "Revenus"
                Case "revenus"
                    argent("revenus", élement_decision, 1)
#End Region

#Region "Switch"
                Case "switch"
                    ' "switch;a;b" exchanges the base values of two characteristics. j1 and j2
                    ' start at 0, so an unknown first name writes 0 into the second box and leaves
                    ' the first box unchanged.
                    Dim j1 As Integer = 0
                    Dim j2 As Integer = 0

                    Select Case élement_decision
                        Case "cc"
                            ' Assigning Text to an Integer converts implicitly, so non-numeric
                            ' text throws.
                            j1 = base_cc.Text
                        Case "ct"
                            j1 = base_ct.Text
                        Case "f"
                            j1 = base_f.Text
                        Case "e"
                            j1 = base_e.Text
                        Case "ag"
                            j1 = base_ag.Text
                        Case "int"
                            j1 = base_int.Text
                        Case "per"
                            j1 = base_per.Text
                        Case "fm"
                            j1 = base_fm.Text
                        Case "soc"
                            j1 = base_soc.Text
                    End Select

                    ' The second value is read before it is overwritten with the first; reversing
                    ' that order would lose it.
                    Select Case caractère_à_modifier
                        Case "cc"
                            j2 = base_cc.Text
                            base_cc.Text = j1
                        Case "ct"
                            j2 = base_ct.Text
                            base_ct.Text = j1
                        Case "f"
                            j2 = base_f.Text
                            base_f.Text = j1
                        Case "e"
                            j2 = base_e.Text
                            base_e.Text = j1
                        Case "ag"
                            j2 = base_ag.Text
                            base_ag.Text = j1
                        Case "int"
                            j2 = base_int.Text
                            base_int.Text = j1
                        Case "per"
                            j2 = base_per.Text
                            base_per.Text = j1
                        Case "fm"
                            j2 = base_fm.Text
                            base_fm.Text = j1
                        Case "soc"
                            j2 = base_soc.Text
                            base_soc.Text = j1
                    End Select

                    ' The saved second value goes into the first box, so cc 30 and ag 40 end as cc
                    ' 40 and ag 30.
                    Select Case élement_decision
                        Case "cc"
                            base_cc.Text = j2
                        Case "ct"
                            base_ct.Text = j2
                        Case "f"
                            base_f.Text = j2
                        Case "e"
                            base_e.Text = j2
                        Case "ag"
                            base_ag.Text = j2
                        Case "int"
                            base_int.Text = j2
                        Case "per"
                            base_per.Text = j2
                        Case "fm"
                            base_fm.Text = j2
                        Case "soc"
                            base_soc.Text = j2
                    End Select

                    recalcul_caracs()
#End Region

#Region "Ajout talent (particulier)"
                Case "talent"
                    ' A bare "talentueux" becomes "talentueux (au choix)" and, when possible, the
                    ' player names the skill it applies to.
                    If élement_decision.Equals("talentueux") Then
                        élement_decision = "talentueux (au choix)"
                        Choix.liste_choix.Clear()
                        ' Only skills not yet flagged talentueux are offered, so each skill can
                        ' take this talent once.
                        For q = 0 To competences_perso.Count - 1
                            If competences_perso(q).talentueux = False Then
                                Choix.liste_choix.Add("texte;" + competences_perso(q).nom)
                            End If
                        Next
                        If Choix.liste_choix.Count > 0 Then
                            Choix.texte_choix = "Choisir la compétence à laquelle appliquer le talent Talentueux"
                            Choix.ShowDialog()
                            Dim choix_comp() As String = Split(Choix.effet_choisi, ";")
                            élement_decision = Replace(élement_decision, "au choix", choix_comp(1))
                        End If
                    End If
                    ' ajout_talents_perso runs before the skill is flagged, and ajout_talent runs
                    ' after the flag is set.
                    ajout_talents_perso(élement_decision, 0, 1)
                    If élement_decision.Contains("talentueux") Then
                        ' "talentueux (X)" splits to "X)", and the last character is dropped,
                        ' leaving the key "X". That key is looked up in reverse_competences_perso,
                        ' and the skill is flagged and redrawn.
                        Dim morceaux() As String = Split(élement_decision, "talentueux (")
                        Dim compétence_talentueux As String = Mid(morceaux(1), 1, (morceaux(1).Length - 1))
                        Dim n As Integer = reverse_competences_perso(compétence_talentueux)
                        competences_perso(n).talentueux = True
                        redessine_competences()
                    End If
                    ajout_talent(élement_decision)
#End Region

#Region "Ajout talent (aleatoire sans prerequis)"
                Case "talent aleat"
                    Select Case élement_decision
                        Case "esprit dégénéré"
                            ' The roll happens only when none of the three results is held yet.
                            ' Names are compared in proper case, as the talent list stores them.
                            If Not ListBox_talents.Items.Contains(StrConv("frénésie", vbProperCase)) And
                                Not ListBox_talents.Items.Contains(StrConv("sans peur", vbProperCase)) And
                                Not ListBox_talents.Items.Contains(StrConv("au-delà", vbProperCase)) Then
                                ' 1 to 3 gives frénésie, 4 to 7 sans peur and 8 to 10 au-delà; a
                                ' value outside 1 to 10 leaves talent_tiré empty.
                                Dim tirage = aleat(10, "effet aléatoire : 1-3 : talent frénésie, 4-7 : talent sans peur, 8-10 : trait au-delà")
                                Dim talent_tiré As String = ""
                                Select Case tirage
                                    Case 1 To 3
                                        talent_tiré = "frénésie"
                                    Case 4 To 7
                                        talent_tiré = "sans peur"
                                    Case 8 To 10
                                        talent_tiré = "au-delà"
                                End Select

                                If tirage < 8 Then
                                    If Not ListBox_talents.Items.Contains(StrConv(talent_tiré, vbProperCase)) Then
                                        ajout_talents_perso(talent_tiré, 0, 1)
                                        ajout_talent(talent_tiré)
                                    Else
                                        ' Ne rien faire eb cas de retirage du même talent
                                    End If
                                Else
                                    ' Values of 8 and above go through a nested call for the
                                    ' trait, which clears Choix.liste_choix and runs
                                    ' remplir_onglet_bonus on its own.
                                    ajout_effet("trait;au-delà")
                                End If
                            End If
                        Case Else
                            MsgBox("Ajout talent aléatoire : " & élement_decision)
                    End Select
#End Region

#Region "Ajout de trait"
                Case "trait"

                    Dim j As Integer = 0
                    Dim res As String = ""

                    ' The trait is looked up in tableau_traits first and then in the creature
                    ' table. Its effect is applied through a nested call, and its description is
                    ' kept for the list below.
                    If W40KCG.reverse_tableau_traits.ContainsKey(élement_decision) Then
                        j = W40KCG.reverse_tableau_traits(élement_decision)
                        ajout_effet(W40KCG.tableau_traits(j).effet)
                        res = W40KCG.tableau_traits(j).description
                    ElseIf W40KCG.reverse_tableau_traits_créatures.ContainsKey(élement_decision) Then
                        j = W40KCG.reverse_tableau_traits_créatures(élement_decision)
                        ajout_effet(W40KCG.tableau_traits_créatures(j).effet)
                        res = W40KCG.tableau_traits_créatures(j).description
                    Else
                        MessageBox.Show("Ajout d'effet, Impossible de trouver le trait : " & élement_decision, "Erreur")
                    End If

                    ' The trait is listed even when neither table has it, in which case its
                    ' description is empty.
                    ListBox_traits.Items.Add(StrConv(élement_decision, vbProperCase))
                    ' Choix d'ajouter le trait de façon décroissante quand on ajoute un à un les traits
                    Dim index_trait As Integer = ListBox_traits.Items.IndexOf(StrConv(élement_decision, vbProperCase))
                    ' The description goes at the same index as the trait, keeping both lists in
                    ' step. IndexOf returns the first match, so a trait listed twice puts its
                    ' second description at the first one's position.
                    ListBox_desc_traits.Items.Insert(index_trait, StrConv(élement_decision, vbProperCase) & " :" & res)

#End Region

#Region "Suppression de trait"
                Case "-trait"
                    ' The "trait;" form is rebuilt and handed to ote_effet.
                    ote_effet("trait;" & élement_decision)
#End Region

#Region "Troubles mentaux"
                Case "trouble"
                    ' Rows of tableau_troubles split on "=" into name, details and description,
                    ' and the first ";" field of details is the starting severity. The first row
                    ' whose name equals the lower-cased field 1 is used.
                    For m = 0 To W40KCG.tableau_troubles.Count - 1
                        Dim effet_trouble() As String = Split(W40KCG.tableau_troubles(m), "=")
                        If effet_trouble(0).Equals(StrConv(élement_decision, vbLowerCase)) Then
                            Dim details_trouble() As String = Split(effet_trouble(1), ";")
                            Dim liste_effets_trouble As String = details_trouble(0)
                            ' A disorder already held moves up one step, from mineur to grave to
                            ' aigu, and aigu stays aigu. gravité_trouble keeps the old severity so
                            ' the old list line can be found.
                            If dico_troubles_persos.ContainsKey(effet_trouble(0)) Then
                                Dim gravité_trouble As String = dico_troubles_persos(effet_trouble(0))
                                Select Case dico_troubles_persos(effet_trouble(0))
                                    Case "mineur"
                                        dico_troubles_persos.Item(effet_trouble(0)) = "grave"
                                    Case "grave"
                                        dico_troubles_persos.Item(effet_trouble(0)) = "aigu"
                                End Select
                                ' The old line "Name (old)" is replaced in place by "Name (new)";
                                ' the description list is not touched again.
                                Dim n3 As Integer = ListBox_troubles.Items.IndexOf(StrConv(effet_trouble(0), vbProperCase) & " (" & gravité_trouble & ")")
                                ListBox_troubles.Items.RemoveAt(n3)
                                ListBox_troubles.Items.Insert(n3, StrConv(effet_trouble(0), vbProperCase) & " (" & dico_troubles_persos(effet_trouble(0)) & ")")
                            Else
                                ' On first occurrence the disorder is listed with its starting
                                ' severity, its description is added, and the severity is recorded
                                ' in dico_troubles_persos.
                                ListBox_troubles.Items.Add(StrConv(effet_trouble(0), vbProperCase) & " (" & liste_effets_trouble & ")")
                                ListBox_effets_troubles.Items.Add(StrConv(effet_trouble(0), vbProperCase) & " : " & effet_trouble(2))
                                dico_troubles_persos.Add(effet_trouble(0), liste_effets_trouble)
                            End If
                            Exit For
                        End If
                    Next
#End Region

#Region "Ajout pouvoir aleatoire fille saturnal"
                Case "pouvoir aléatoire"
                    ' "pouvoir aléatoire;3" makes three nested calls, each drawing one random
                    ' minor power.
                    For s As Integer = 0 To effet_detaille(1) - 1
                        ajout_effet("pouvoir;mineur;aléatoire")
                    Next
#End Region

#Region "Ajout malignité"
                Case "malignité"
                    ' A numeric field 1 is a count of malignities for the player to pick; any
                    ' other value is the name of one to add directly.
                    If IsNumeric(effet_detaille(1)) Then
                        For n3 As Integer = 0 To effet_detaille(1) - 1
                            ' Pour chaque malignté à choisir
                            Choix.liste_choix.Clear()

                            Choix.texte_choix = "Choisir une malignité (les seuils sont entre paranthèses)"
                            For n2 = 0 To W40KCG.tableau_malignité.Count - 1
                                ' Rows split on "=": field 0 is the name, fields 1 and 2 go into
                                ' the option text, field 3 is an effect and field 4 the
                                ' description.
                                Dim liste_malignités() As String = Split(W40KCG.tableau_malignité(n2), "=")
                                ' Si la malignité n'est pas déjà possédée
                                If Not ListBox_malignités.Items.Contains(StrConv(liste_malignités(0), vbProperCase)) Then
                                    Choix.liste_choix.Add("malignité;" + liste_malignités(0) + ";" + liste_malignités(1) + ";" + liste_malignités(2))
                                End If
                            Next

                            If Choix.liste_choix.Count > 0 Then
                                ' Choix d la malignité
                                Choix.ShowDialog()
                                Dim resultat_choix() As String = Split(Choix.effet_choisi, ";")
                                Dim effet2 As String = ""
                                For n2 = 0 To W40KCG.tableau_malignité.Count - 1
                                    ' StartsWith is a prefix test on the whole row, so the first
                                    ' row that begins with the chosen name is used. Its field-3
                                    ' effect goes to ajout_effet_talent with "malignité" only when
                                    ' that field is not empty.
                                    If W40KCG.tableau_malignité(n2).StartsWith(resultat_choix(1)) Then
                                        Dim details_malignité() As String = Split(W40KCG.tableau_malignité(n2), "=")
                                        effet2 = details_malignité(4)
                                        ' Application de l'effet s'il y en a un
                                        If Not details_malignité(3) = "" Then ajout_effet_talent("malignité", details_malignité(3))
                                        Exit For
                                    End If
                                Next

                                ' Ajout à la liste des malignités possédées
                                ListBox_effets_malignités.Items.Add(StrConv(resultat_choix(1), vbProperCase) & " : " & effet2)
                                ListBox_malignités.Items.Add(StrConv(resultat_choix(1), vbProperCase))

                            Else
                                ' With nothing left, this round adds nothing, and the loop still
                                ' runs its remaining count.
                                MessageBox.Show("Il n'y a aucune malignité à choisir !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Next
                        ' S'il n'y a pas de choix à réaliser
                    Else
                        ' A named malignity is added even if it is already held or missing from
                        ' the table; in the latter case its description is empty.
                        Dim effet2 = ""

                        For n3 = 0 To W40KCG.tableau_malignité.Count - 1
                            If W40KCG.tableau_malignité(n3).StartsWith(effet_detaille(1)) Then
                                Dim details_malignité() As String = Split(W40KCG.tableau_malignité(n3), "=")
                                effet2 = details_malignité(4)
                                ' Application de l'effet s'il y en a un
                                If Not details_malignité(3) = "" Then ajout_effet_talent("malignité", details_malignité(3))
                                Exit For
                            End If
                        Next

                        ListBox_effets_malignités.Items.Add(StrConv(effet_detaille(1), vbProperCase) & " : " & effet2)
                        ListBox_malignités.Items.Add(StrConv(effet_detaille(1), vbProperCase))

                    End If

#End Region

#Region "Ajout talent interdit au créateur de personnage"
                Case "talent interdit"
                    ' Field 1 is appended as it stands to liste_talents_interdits.
                    liste_talents_interdits.Add(effet_detaille(1))
#End Region

#Region "Ajout assermentation au monastère"
                Case "assermentation"
                    ' "1" enables the oath controls; any other value, including an absent field,
                    ' disables them.
                    If élement_decision = "1" Then
                        ComboBox_assermentation.Enabled = True
                        Bouton_assermentation.Enabled = True
                    Else
                        ComboBox_assermentation.Enabled = False
                        Bouton_assermentation.Enabled = False
                    End If
#End Region

#Region "Ajout pouvoir"
                Case "pouvoir"
                    Select Case élement_decision
                        Case "arcane mineure", "arcane majeure"
                            ' Field 2 is the number of powers to pick; a non-numeric value skips
                            ' the whole discipline.
                            If IsNumeric(caractère_à_modifier) Then
                                For e = 0 To CInt(caractère_à_modifier) - 1
                                    Choix.liste_choix.Clear()
                                    ' The loop bound is the count of reverse_tableau_pouvoirs
                                    ' while tableau_pouvoirs is indexed, so both must hold the
                                    ' same number of powers.
                                    For n2 = 0 To W40KCG.reverse_tableau_pouvoirs.Count - 1
                                        If W40KCG.tableau_pouvoirs(n2).discipline.Equals(élement_decision) Then
                                            ' Vérif d'appartenance du pouvoir aux pouvoirs déjà possédés
                                            Dim appartenance_pouvoir As Boolean = False
                                            ' Powers already shown as second-level nodes of
                                            ' TreeView_pouvoirs_discipline, compared in proper
                                            ' case, are left out of the options.
                                            For n3 = 0 To TreeView_pouvoirs_discipline.Nodes.Count - 1
                                                For n4 = 0 To TreeView_pouvoirs_discipline.Nodes(n3).Nodes.Count - 1
                                                    If StrConv(W40KCG.tableau_pouvoirs(n2).nom, vbProperCase).Equals(TreeView_pouvoirs_discipline.Nodes(n3).Nodes(n4).Text) Then
                                                        appartenance_pouvoir = True
                                                        Exit For
                                                    End If
                                                    If appartenance_pouvoir.Equals(True) Then
                                                        Exit For
                                                    End If
                                                Next
                                            Next
                                            If appartenance_pouvoir.Equals(False) Then Choix.liste_choix.Add("texte;" + W40KCG.tableau_pouvoirs(n2).nom)
                                        End If
                                    Next
                                    If Choix.liste_choix.Count > 0 Then
                                        Choix.texte_choix = "Choisir un pouvoir pour la discipline " & élement_decision
                                        Choix.ShowDialog()
                                        Dim choix_pouvoir() As String = Split(Choix.effet_choisi, ";")
                                        ' The pick is added to the tree, so the next round's list
                                        ' excludes it.
                                        ajouter_dans_treeview_pouvoirs(choix_pouvoir(1), élement_decision)
                                    Else
                                        MessageBox.Show("Il ne reste aucun pouvoir de la discipline " & StrConv(élement_decision, vbProperCase) & " à choisir", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                Next
                            End If

                        Case "mineur"

                            If caractère_à_modifier.Equals("aléatoire") Then
                                Choix.liste_choix.Clear()
                                For n3 = 0 To W40KCG.tableau_pouvoirs.Count - 1
                                    If W40KCG.tableau_pouvoirs(n3).discipline = "mineur" Then
                                        Dim Pouvoir_selectionné As String = W40KCG.tableau_pouvoirs(n3).nom
                                        If Not ListBox_pouvoirs_mineurs.Items.Contains(StrConv(W40KCG.tableau_pouvoirs(n3).nom, vbProperCase)) Then
                                            Choix.liste_choix.Add("pouvoir;" & W40KCG.tableau_pouvoirs(n3).nom & ";" & élement_decision & ";-")
                                        End If
                                    End If
                                Next
                                ' n4 - 1 is used as a zero-based index, so the value from aleat
                                ' must lie between 1 and the number of options. The roll only
                                ' names a power in the prompt; the player's pick is what is kept.
                                Dim n4 = CInt(aleat(Choix.liste_choix.Count, ""))
                                Dim retiré() As String = Split(Choix.liste_choix(n4 - 1), ";")
                                Choix.texte_choix = "Choisissez le pouvoir mineur aléatoire. La fonction aléatoire a désigné " & retiré(1)
                                Choix.ShowDialog()
                                Dim pouvoir_choisi = Split(Choix.effet_choisi, ";")
                                caractère_à_modifier = pouvoir_choisi(1)
                            End If
                            ' For a fixed power, field 2 is its name. A power already listed is
                            ' not added twice.
                            If Not ListBox_pouvoirs_mineurs.Items.Contains(StrConv(caractère_à_modifier, vbProperCase)) Then ListBox_pouvoirs_mineurs.Items.Add(StrConv(caractère_à_modifier, vbProperCase))
                        Case Else
                            MsgBox("Ajout de pouvoir, cas manquant : " & élement_decision)
                    End Select
#End Region

#Region "Ajout arme"
                Case "arme"
                    ' Si on veut changer juste une arme au lieu de l'ajouter. switch;nom_arme_a_changer;nom_arme
                    Select Case effet_detaille(1)

                        ' Traitement du cas de désignation du type switch; On veut échanger le premier par le second.
                        Case "switch"


                            ' On commence par traiter le cas switch tout pour remplacer tout l'équipement
                            If effet_detaille(2) = "tout" Then

                                ' Rows are removed from the front until the grid is empty.
                                While DataGrid_armes.RowCount > 0
                                    DataGrid_armes.Rows.RemoveAt(0)
                                End While

                                Dim switch() As String = Split(effet_detaille(3), "--")
                                For n2 = 0 To switch.Count - 1
                                    ' Each weapon is added with "moyenne" as its rate, the current
                                    ' total_f as strength and the multipl_f counter.
                                    ajout_arme(DataGrid_armes, ListBox_talents, switch(n2), "moyenne", CInt(total_f.Text), multipl_f)
                                Next

                                ' S'il s'agit d'un simple échange d'un équipement contre un autre (le seul cas de désignation différent est effet_detaille(2) 
                                ' qui contient l'ancien nom de l'arme remplacée plutôt que tout
                            Else
                                For r = 0 To DataGrid_armes.RowCount - 1
                                    ' The name cell is lower-cased and compared case-sensitively
                                    ' to field 2; only the first match is removed.
                                    If StrConv(CStr(DataGrid_armes.Rows(r).Cells("nom").Value), vbLowerCase).Equals(effet_detaille(2)) Then
                                        DataGrid_armes.Rows.RemoveAt(r)
                                        Exit For
                                    End If
                                Next
                                ' Unlike equipment, the new weapon is added even when no old one
                                ' matched.
                                ajout_arme(DataGrid_armes, ListBox_talents, effet_detaille(3), "moyenne", CInt(total_f.Text), multipl_f)
                            End If

                        Case Else
                            Dim cadence_de_tir As String = "moyenne"
                            ' With exactly three fields, field 2 gives the rate of fire; otherwise
                            ' "moyenne" is used.
                            If effet_detaille.Count = 3 Then cadence_de_tir = effet_detaille(2)
                            ajout_arme(DataGrid_armes, ListBox_talents, effet_detaille(1), cadence_de_tir, CInt(total_f.Text), multipl_f)
                    End Select

#End Region

#Region "Ajout armure"
                Case "armure"
                    ' "naturelle" and "cuirasse" add the same amount to all four body locations,
                    ' and the armour grid is then redrawn.
                    If élement_decision.Equals("naturelle") Or élement_decision.Equals("cuirasse") Then

                        ' An empty value defaults to 1, so "armure;naturelle" adds 1 to each
                        ' location and "armure;naturelle;2" adds 2.
                        If caractère_à_modifier = "" Then caractère_à_modifier = 1
                        armure_naturelle_bras += caractère_à_modifier
                        armure_naturelle_corps += caractère_à_modifier
                        armure_naturelle_jambes += caractère_à_modifier
                        armure_naturelle_tête += caractère_à_modifier
                        modif_dessin_armure(Me.DataGrid_armures)
                    Else
                        Dim cadence_de_tir As String = "moyenne"
                        ' Any other name goes to ajout_armure with "moyenne" and an empty last
                        ' argument.
                        ajout_armure(DataGrid_armures, élement_decision, cadence_de_tir, "")
                    End If
#End Region

#Region "Remplacement de caracteristique"
                Case "remplace_car"

                    ' Field 2 is a roll such as "2d10+20", and the sign found decides how it is
                    ' split. When there is no sign, a space is used, which leaves "2d10" whole.
                    Dim soustraction As String = ""
                    If effet_detaille(2).Contains("+") Then
                        soustraction = "+"
                    ElseIf effet_detaille(2).Contains("-") Then
                        soustraction = "-"
                    Else
                        soustraction = " "
                    End If

                    Dim moins() As String = Split(effet_detaille(2), soustraction)

                    Dim résultat = 0

                    Dim jet_des() As String = Split(moins(0), "d")

                    For n = 0 To CInt(jet_des(0)) - 1
                        ' Worked case: "2d10+20" splits into "2d10" and "20". Two values such as 6
                        ' and 9 make 15, which becomes 35 after adding 20.
                        résultat += aleat(CInt(jet_des(1)), "Remplacement de caractéristique " & effet_detaille(1) & " par " & effet_detaille(2) & ", jet " & n + 1 & " sur " & jet_des(0))
                    Next

                    If soustraction.Equals("+") Then
                        résultat += CInt(moins(1))
                    ElseIf soustraction.Equals("-") Then
                        résultat -= CInt(moins(1))
                    End If

                    ' Application du résultat
                    Select Case effet_detaille(1)
                        Case "cc"
                            ' texte_ gets 2 and base_ the rest, so the two boxes add up to the
                            ' roll (35 gives 2 and 33), and divers_ is reset to 0.
                            texte_cc.Text = 2
                            base_cc.Text = résultat - 2
                            divers_cc.Text = 0
                        Case "ct"
                            texte_ct.Text = 2
                            base_ct.Text = résultat - 2
                            divers_ct.Text = 0
                        Case "f"
                            texte_f.Text = 2
                            base_f.Text = résultat - 2
                            divers_f.Text = 0
                        Case "e"
                            texte_e.Text = 2
                            base_e.Text = résultat - 2
                            divers_e.Text = 0
                        Case "ag"
                            texte_ag.Text = 2
                            base_ag.Text = résultat - 2
                            divers_ag.Text = 0
                        Case "int"
                            texte_int.Text = 2
                            base_int.Text = résultat - 2
                            divers_int.Text = 0
                        Case "per"
                            texte_per.Text = 2
                            base_per.Text = résultat - 2
                            divers_per.Text = 0
                        Case "fm"
                            texte_fm.Text = 2
                            base_fm.Text = résultat - 2
                            divers_fm.Text = 0
                        Case "soc"
                            texte_soc.Text = 2
                            base_soc.Text = résultat - 2
                            divers_soc.Text = 0
                    End Select
                    ' Totals are recomputed so the replaced characteristic shows at once; an
                    ' unknown field 1 changes no box.
                    recalcul_caracs()


#End Region

#Region "Suppression des avances caracteristiques"
                Case "suppr_achat_amélioration_carac"
                    Select Case effet_detaille(1)
                        Case "cc"
                            ' All four advance boxes of the named characteristic are unticked; an
                            ' unknown name changes nothing.
                            CheckBox_cc1.Checked = False
                            CheckBox_cc2.Checked = False
                            CheckBox_cc3.Checked = False
                            CheckBox_cc4.Checked = False
                        Case "ct"
                            CheckBox_ct1.Checked = False
                            CheckBox_ct2.Checked = False
                            CheckBox_ct3.Checked = False
                            CheckBox_ct4.Checked = False
                        Case "f"
                            CheckBox_f1.Checked = False
                            CheckBox_f2.Checked = False
                            CheckBox_f3.Checked = False
                            CheckBox_f4.Checked = False
                        Case "e"
                            CheckBox_e1.Checked = False
                            CheckBox_e2.Checked = False
                            CheckBox_e3.Checked = False
                            CheckBox_e4.Checked = False
                        Case "ag"
                            CheckBox_ag1.Checked = False
                            CheckBox_ag2.Checked = False
                            CheckBox_ag3.Checked = False
                            CheckBox_ag4.Checked = False
                        Case "int"
                            CheckBox_int1.Checked = False
                            CheckBox_int2.Checked = False
                            CheckBox_int3.Checked = False
                            CheckBox_int4.Checked = False
                        Case "per"
                            CheckBox_per1.Checked = False
                            CheckBox_per2.Checked = False
                            CheckBox_per3.Checked = False
                            CheckBox_per4.Checked = False
                        Case "fm"
                            CheckBox_fm1.Checked = False
                            CheckBox_fm2.Checked = False
                            CheckBox_fm3.Checked = False
                            CheckBox_fm4.Checked = False
                        Case "soc"
                            CheckBox_soc1.Checked = False
                            CheckBox_soc2.Checked = False
                            CheckBox_soc3.Checked = False
                            CheckBox_soc4.Checked = False
                    End Select
#End Region

#Region "Perte de l'avantage des talents non satisfaits et place dans le sac"
                Case "perte_talents_non_satisfaits"
                    perte_talents_non_satisfaits()
#End Region

#Region "Mutation"
                Case "mutation"
                    Select Case élement_decision
                        Case "mineure"
                            ' This finds the row of tableau_mutation_mineure whose name equals
                            ' field 2 exactly and case-sensitively. Rows split on "=" with the
                            ' effect in field 3 and the description in field 4, and the effect is
                            ' applied through a nested call. With no match, nothing is added.
                            For m = 0 To W40KCG.tableau_mutation_mineure.Count - 1
                                Dim details_mutation() As String = Split(W40KCG.tableau_mutation_mineure(m), "=")
                                If details_mutation(0).Equals(caractère_à_modifier) Then
                                    ListBox_mutations.Items.Add(StrConv(details_mutation(0), vbProperCase))
                                    ListBox_effets_mutations.Items.Add(majuscule(details_mutation(0) & " : " & details_mutation(4), False))
                                    ajout_effet(details_mutation(3))
                                    Exit For
                                End If
                            Next
                        Case "majeure"
                            ' Si la mutation est au choix, le joueur la choisit parmi les mutations majeures non possédées
                            If caractère_à_modifier.Equals("au choix") Then
                                Choix.liste_choix.Clear()
                                For m = 0 To W40KCG.tableau_mutation_majeure.Count - 1
                                    Dim mutations_maj() As String = Split(W40KCG.tableau_mutation_majeure(m), "=")
                                    If Not ListBox_mutations.Items.Contains(StrConv(mutations_maj(0), vbProperCase)) Then
                                        Choix.liste_choix.Add("mutation;" & mutations_maj(0))
                                    End If
                                Next

                                If Choix.liste_choix.Count > 0 Then
                                    Choix.texte_choix = "Choisir une mutation majeure"
                                    Choix.ShowDialog()
                                    Dim mutation_choisie() As String = Split(Choix.effet_choisi, ";")
                                    caractère_à_modifier = mutation_choisie(1)
                                Else
                                    MessageBox.Show("Impossible de choisir une mutation majeure", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    ' Return 0 leaves the whole call, so later entries of effet
                                    ' are not applied and remplir_onglet_bonus is not run.
                                    Return 0
                                End If
                            End If

                            ' This uses the same exact, case-sensitive lookup as the minor case,
                            ' with the picked or given name.
                            For m = 0 To W40KCG.tableau_mutation_majeure.Count - 1
                                Dim details_mutation() As String = Split(W40KCG.tableau_mutation_majeure(m), "=")
                                If details_mutation(0).Equals(caractère_à_modifier) Then
                                    ListBox_mutations.Items.Add(StrConv(details_mutation(0), vbProperCase))
                                    ListBox_effets_mutations.Items.Add(majuscule(details_mutation(0) & " : " & details_mutation(4), False))
                                    ajout_effet(details_mutation(3))
                                    Exit For
                                End If
                            Next
                    End Select
#End Region

#Region "Ajout d'implant cybernétique"
                Case "implant"
                    ' Field 1 is listed in proper case; no other effect is applied.
                    ListBox_implants_cyber.Items.Add(StrConv(effet_detaille(1), vbProperCase))
#End Region

#Region "Ajout d'age sup"
                Case "age"
                    ' Dice add to age_supplémentaire on top of what it already holds, while a
                    ' plain number replaces it. The age box then grows by the new roll or
                    ' number only. If it holds 3, a 1d5 roll of 2 makes it 5 and the box
                    ' gains 2.
                    Dim ajout_age As Integer = 0
                    If effet_detaille(1).Contains("d") Then
                        Dim des_age() As String = Split(effet_detaille(1), "d")
                        ' "XdY" sums X values from aleat with Y as its first argument, so "2d5"
                        ' giving 3 and 4 adds 7.
                        For n = 0 To CInt(des_age(0)) - 1
                            ajout_age += CInt(aleat(CInt(des_age(1)), effet_detaille(1) & " années supplémentaires"))
                        Next
                        age_supplémentaire += ajout_age
                    Else
                        age_supplémentaire = CInt(effet_detaille(1))
                        ajout_age = CInt(effet_detaille(1))
                    End If
                    TextBox_age.Text = CInt(TextBox_age.Text) + ajout_age
#End Region

#Region "Ajout de taille"
                Case "taille"
                    ' The dissimulation index is looked up before anything else, so that key must
                    ' exist even for "moyenne".
                    Dim n2 = reverse_competences_perso("dissimulation")
                    If élement_decision.Equals("variable") Then
                        Choix.liste_choix.Clear()
                        ' "variable" lets the player pick one of seven sizes, and the pick
                        ' replaces field 2.
                        Choix.liste_choix.Add("texte;minuscule")
                        Choix.liste_choix.Add("texte;très petite")
                        Choix.liste_choix.Add("texte;petite")
                        Choix.liste_choix.Add("texte;moyenne")
                        Choix.liste_choix.Add("texte;grande")
                        Choix.liste_choix.Add("texte;imposante")
                        Choix.liste_choix.Add("texte;impressionnante")
                        Choix.texte_choix = "Choisir une taille"
                        Choix.ShowDialog()
                        Dim taille_choisie() As String = Split(Choix.effet_choisi, ";")
                        caractère_à_modifier = taille_choisie(1)
                    End If

                    ' Smaller sizes raise dissimulation by 10, 20 or 30, and larger ones lower it
                    ' by the same steps. Every size except "moyenne" also sets mod_taille and adds
                    ' a note through a nested call, while "moyenne" changes nothing.
                    Select Case caractère_à_modifier
                        Case "minuscule"
                            mod_taille = "minuscule"
                            ajout_effet("note;taille minuscule : l'adversaire subit un malus de -30 pour toucher")
                            competences_perso(n2).bonus_malus += 30
                        Case "très petite"
                            mod_taille = "très petite"
                            ajout_effet("note;taille très petite : l'adversaire subit un malus de -20 pour toucher")
                            competences_perso(n2).bonus_malus += 20
                        Case "petite"
                            mod_taille = "petite"
                            ajout_effet("note;petite taille : l'adversaire subit un malus de -10 pour toucher")
                            competences_perso(n2).bonus_malus += 10
                        Case "moyenne"
                        Case "grande"
                            mod_taille = "grande"
                            ajout_effet("note;grande taille : l'adversaire reçoit un bonus de +10 pour toucher")
                            competences_perso(n2).bonus_malus -= 10
                        Case "imposante"
                            mod_taille = "imposante"
                            ajout_effet("note;taille imposante : l'adversaire reçoit un bonus de +20 pour toucher")
                            competences_perso(n2).bonus_malus -= 20
                        Case "impressionnante"
                            mod_taille = "impressionnante"
                            ajout_effet("note;taille impressionnante : l'adversaire reçoit un bonus de +30 pour toucher")
                            competences_perso(n2).bonus_malus -= 30
                        Case Else
                            MsgBox("Taille non trouvée : " & caractère_à_modifier)
                    End Select

                    ' Totals and skills are both refreshed because the size changes
                    ' dissimulation's bonus_malus.
                    recalcul_caracs()
                    redessine_competences()
#End Region

                Case Else
                    ' An unknown kind is only reported, and the loop moves on to the next entry.
                    MessageBox.Show("Ajout d'effet, cas manquant : " & decision_effet)
            End Select

        Next

        ' This runs once after all entries of this call. Nested calls run it too, before the outer
        ' call finishes.
        remplir_onglet_bonus()

        ' The value carries no information; every normal path returns 0.
        Return 0

    End Function

#End Region

End Class
