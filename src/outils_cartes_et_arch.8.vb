' Handles the buttons that remove entries from an archetype's lists (traits, skills, talents,
' powers, armour, weapons, equipment) and the button that adds a dice-based money line to its
' equipment. Each handler fills the shared Choix dialog with entries of the form "tag;value",
' presets effet_choisi to "annuler" and shows the dialog modally. It then parses the returned
' string to rebuild the exact stored entry, removes it from the list, and calls
' rempli_textbox_arch so the matching text box shows the new list. Removing some traits also
' updates the shared armure values or calls recalcul_deplacement_arch. With Option Compare Text,
' the "=" and "<>" tests and the Select Case on strings ignore case, but List.Remove and
' String.Contains still need an exact match.
Option Compare Text

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

#Region "Gestion des listes"
    ''' <summary>
    ''' A single handler serves the seven removal buttons and branches on the sender's control name.
    ''' Choix.liste_choix is cleared first so entries from an earlier dialog never appear in this
    ''' one.
    ''' </summary>
    Private Sub bouton_supprimer_clicked(sender As System.Object, e As System.EventArgs) Handles supprimer_trait.Click, supprimer_competence.Click, supprimer_talent.Click, supprimer_pouvoir.Click, supprimer_armure.Click, supprimer_arme.Click, supprimer_equipement.Click
        Dim i As Integer
        Dim donnees() As String
        Dim donnees2() As String
        Dim donnees_armure() As String
        Dim donnees_talent() As String
        Dim donnees_pouvoir() As String
        Dim donnees_equipement() As String

        ' The dialog only opens when the list has at least one entry. With an empty list nothing
        ' is shown and nothing changes.
        Choix.liste_choix.Clear()
        Select Case sender.name
            Case "supprimer_trait"
                i = 0
                Do Until i > liste_traits_arch.Count - 1
                    Choix.liste_choix.Add("trait;" & liste_traits_arch.Item(i))
                    i += 1
                Loop
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir le trait à supprimer"
                    ' effet_choisi is preset to "annuler" so that closing the dialog without a
                    ' selection leaves that value, and the branch below is skipped.
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        ' The selection comes back as "trait;name". The name is lowercased so that
                        ' List.Remove, which compares exactly, can match the stored entry.
                        donnees = Split(Choix.effet_choisi, ";")
                        liste_traits_arch.Remove(StrConv(donnees(1), VbStrConv.Lowercase))

                        rempli_textbox_arch("trait")

                        'retire le bonus d'armure si c"est une machine ou une cuirasse
                        If donnees(1).Contains("machine") Then
                            ' The second space-separated word of the trait name is the armour
                            ' bonus to take back. For example, "machine 3" splits into "machine"
                            ' and "3", and armure drops by 3 through implicit conversion.
                            donnees2 = Split(donnees(1), " ")
                            i = 0
                            Do Until i > liste_armure_arch.Count - 1
                                ' Only the first entry containing "aucune" is rewritten, and Exit
                                ' Do then stops the loop.
                                If liste_armure_arch.Item(i).Contains("aucune") Then
                                    donnees_armure = Split(liste_armure_arch.Item(i), ";")
                                    armure -= donnees2(1)

                                    ' The entry is removed and then appended, so it moves to the
                                    ' end of the list with the same value in all four armour
                                    ' fields. For example, armure = 4 gives "aucune;4;4;4;4".
                                    liste_armure_arch.RemoveAt(i)
                                    liste_armure_arch.Add("aucune;" & armure & ";" & armure & ";" & armure & ";" & armure)

                                    rempli_textbox_arch("armure")
                                    Exit Do
                                End If

                                i += 1
                            Loop
                        ElseIf donnees(1).Contains("cuirasse") Then
                            i = 0
                            Do Until i > liste_armure_arch.Count - 1
                                If liste_armure_arch.Item(i).Contains("aucune") Then
                                    ' The cuirasse bonus is a fixed 2 points, unlike the machine
                                    ' case where the amount is read from the trait name.
                                    armure -= 2

                                    liste_armure_arch.RemoveAt(i)
                                    liste_armure_arch.Add("aucune;" & armure & ";" & armure & ";" & armure & ";" & armure)

                                    rempli_textbox_arch("armure")
                                    Exit Do
                                End If

                                i += 1
                            Loop
                        ElseIf donnees(1).Contains("armure naturelle") Then
                            i = 0
                            Do Until i > liste_armure_arch.Count - 1
                                If liste_armure_arch.Item(i).Contains("aucune") Then
                                    ' The entry is rebuilt from armure as it stands, without
                                    ' subtracting anything. The four per-location armour values
                                    ' are then set to zero.
                                    donnees_armure = Split(liste_armure_arch.Item(i), ";")

                                    liste_armure_arch.RemoveAt(i)
                                    liste_armure_arch.Add("aucune;" & armure & ";" & armure & ";" & armure & ";" & armure)

                                    armure_tête = 0
                                    armure_bras = 0
                                    armure_corps = 0
                                    armure_jambes = 0

                                    rempli_textbox_arch("armure")
                                    Exit Do
                                End If

                                i += 1
                            Loop

                        ElseIf donnees(1).Contains("taille") Or donnees(1).Contains("quadrupède") Or donnees(1).Contains("actions limitées") Then
                            recalcul_deplacement_arch()
                        End If
                    End If
                End If
            Case "supprimer_competence"
                i = 0
                Do Until i > liste_comp_arch.Count - 1
                    Choix.liste_choix.Add("comp_archetype;" & liste_comp_arch.Item(i))
                    i += 1
                Loop
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir la compétence à supprimer"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        ' Entries containing "||" are treated as one whole string. Only the tag is
                        ' stripped and the rest is lowercased as a whole, because splitting on ";"
                        ' would not rebuild them.
                        If Choix.effet_choisi.Contains("||") Then
                            Choix.effet_choisi = Replace(Choix.effet_choisi, "comp_archetype;", "")
                            liste_comp_arch.Remove(StrConv(Choix.effet_choisi, VbStrConv.Lowercase))
                        Else
                            donnees = Split(Choix.effet_choisi, ";")
                            ' Two fields mean the skill has only a name. Three fields mean it has
                            ' a name and one extra value, and only the name is lowercased. For
                            ' example, "comp_archetype;dissimulation;+10" removes
                            ' "dissimulation;+10". Any other field count removes nothing.
                            Select Case donnees.Count
                                Case 2
                                    liste_comp_arch.Remove(StrConv(donnees(1), VbStrConv.Lowercase))
                                Case 3
                                    liste_comp_arch.Remove(StrConv(donnees(1), VbStrConv.Lowercase) & ";" & donnees(2))
                            End Select
                        End If
                        rempli_textbox_arch("comp")
                    End If
                End If
            Case "supprimer_talent"
                i = 0
                Do Until i > liste_tal_arch.Count - 1
                    ' liste_tal_arch is indexed through Keys, so the dialog lists talent keys and
                    ' the removal below is done by key.
                    Choix.liste_choix.Add("talent;" & liste_tal_arch.Keys(i))
                    i += 1
                Loop
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir le talent à supprimer"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        donnees_talent = Split(Choix.effet_choisi, ";")
                        liste_tal_arch.Remove(StrConv(donnees_talent(1), VbStrConv.Lowercase))

                        rempli_textbox_arch("talent")
                    End If
                End If

            Case "supprimer_pouvoir"
                i = 0
                Do Until i > liste_pouvoir_arch.Count - 1
                    Choix.liste_choix.Add("pouvoir_archetype;" & liste_pouvoir_arch.Item(i))
                    i += 1
                Loop
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir le pouvoir à supprimer"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        donnees_pouvoir = Split(Choix.effet_choisi, ";")
                        ' Only the first field after the tag is used as the power to remove.
                        liste_pouvoir_arch.Remove(StrConv(donnees_pouvoir(1), VbStrConv.Lowercase))

                        rempli_textbox_arch("pouvoir")
                    End If
                End If

            Case "supprimer_armure"
                i = 0
                Do Until i > liste_armure_arch.Count - 1
                    Choix.liste_choix.Add("armure_archetype;" & liste_armure_arch.Item(i))
                    i += 1
                Loop
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir l'armure à supprimer"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        donnees_armure = Split(Choix.effet_choisi, ";")
                        ' An armour entry is rebuilt from five fields: the lowercased name plus
                        ' four values left exactly as stored. The selected entry must therefore
                        ' have at least five ";"-separated parts after the tag, or the index goes
                        ' out of range.
                        liste_armure_arch.Remove(StrConv(donnees_armure(1), VbStrConv.Lowercase) & ";" & donnees_armure(2) & ";" & donnees_armure(3) & ";" & donnees_armure(4) & ";" & donnees_armure(5))

                        rempli_textbox_arch("armure")
                    End If
                End If

            Case "supprimer_arme"
                i = 0
                Do Until i > liste_arme_arch.Count - 1
                    Choix.liste_choix.Add("arme_archetype;" & liste_arme_arch.Item(i))
                    i += 1
                Loop
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir l'arme à supprimer"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        ' Replace strips the tag, and the whole remainder, including any further
                        ' ";" fields, is lowercased and removed as a single entry.
                        Choix.effet_choisi = Replace(Choix.effet_choisi, "arme_archetype;", "")
                        liste_arme_arch.Remove(StrConv(Choix.effet_choisi, VbStrConv.Lowercase))

                        rempli_textbox_arch("arme")
                    End If
                End If

            Case "supprimer_equipement"
                i = 0
                Do Until i > liste_equip_arch.Count - 1
                    Choix.liste_choix.Add("equipement;" & liste_equip_arch.Item(i))
                    i += 1
                Loop
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir l'equipement à supprimer"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        donnees_equipement = Split(Choix.effet_choisi, ";")
                        ' Only the first field after the tag is used to find the equipment entry.
                        liste_equip_arch.Remove(StrConv(donnees_equipement(1), VbStrConv.Lowercase))

                        rempli_textbox_arch("equipement")
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Builds a money entry such as "3d10-5 trônes" from up to three successive choices, then
    ''' stores it lowercased in the equipment list. For example, choosing 3 dice, type 10, then -5
    ''' gives "3d10-5 trônes".
    ''' </summary>
    Private Sub argent_clicked(sender As System.Object, e As System.EventArgs) Handles argent.Click
        Dim i As Integer
        Dim donnees() As String
        Dim ligne As String = ""

        Choix.liste_choix.Clear()
        i = 1
        ' The dice count is offered from 1 to 10. Cancelling at this first step adds nothing.
        Do Until i > 10
            Choix.liste_choix.Add("nb_au_choix;" & i)
            i += 1
        Loop
        Choix.texte_choix = "Choisir le nombre de dés"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi <> "annuler" Then
            donnees = Split(Choix.effet_choisi, ";")
            ligne &= donnees(1) & "d"

            Choix.liste_choix.Clear()
            Choix.liste_choix.Add("nb_au_choix;5")
            Choix.liste_choix.Add("nb_au_choix;10")
            Choix.liste_choix.Add("nb_au_choix;100")
            Choix.texte_choix = "Choisir le type de dé"
            ' For the second and third dialogs effet_choisi is not preset to "annuler", so there
            ' is no cancel check and the returned value is appended directly.
            Choix.ShowDialog()
            donnees = Split(Choix.effet_choisi, ";")
            ligne &= donnees(1)

            Dim bouton As MsgBoxResult
            ' The fixed amount is optional. Answering No skips straight to the currency suffix.
            bouton = MessageBox.Show("Faut-il ajouter un montant fixe ?", "Ajout d'argent", MessageBoxButtons.YesNo)
            Select Case bouton
                Case MsgBoxResult.Yes
                    Choix.liste_choix.Clear()
                    Choix.liste_choix.Add("nb_au_choix;-100")
                    Choix.liste_choix.Add("nb_au_choix;-50")
                    Choix.liste_choix.Add("nb_au_choix;-40")
                    Choix.liste_choix.Add("nb_au_choix;-30")
                    Choix.liste_choix.Add("nb_au_choix;-20")
                    Choix.liste_choix.Add("nb_au_choix;-10")
                    Choix.liste_choix.Add("nb_au_choix;-9")
                    Choix.liste_choix.Add("nb_au_choix;-8")
                    Choix.liste_choix.Add("nb_au_choix;-7")
                    Choix.liste_choix.Add("nb_au_choix;-6")
                    Choix.liste_choix.Add("nb_au_choix;-5")
                    Choix.liste_choix.Add("nb_au_choix;-4")
                    Choix.liste_choix.Add("nb_au_choix;-3")
                    Choix.liste_choix.Add("nb_au_choix;-2")
                    Choix.liste_choix.Add("nb_au_choix;-1")
                    Choix.liste_choix.Add("nb_au_choix;1")
                    Choix.liste_choix.Add("nb_au_choix;2")
                    Choix.liste_choix.Add("nb_au_choix;3")
                    Choix.liste_choix.Add("nb_au_choix;4")
                    Choix.liste_choix.Add("nb_au_choix;5")
                    Choix.liste_choix.Add("nb_au_choix;6")
                    Choix.liste_choix.Add("nb_au_choix;7")
                    Choix.liste_choix.Add("nb_au_choix;8")
                    Choix.liste_choix.Add("nb_au_choix;9")
                    Choix.liste_choix.Add("nb_au_choix;10")
                    Choix.liste_choix.Add("nb_au_choix;20")
                    Choix.liste_choix.Add("nb_au_choix;30")
                    Choix.liste_choix.Add("nb_au_choix;40")
                    Choix.liste_choix.Add("nb_au_choix;50")
                    Choix.liste_choix.Add("nb_au_choix;100")
                    Choix.texte_choix = "Choisir le montant"
                    Choix.ShowDialog()
                    donnees = Split(Choix.effet_choisi, ";")
                    ' Only positive amounts need an explicit "+", because negative values already
                    ' carry their "-" sign. The list contains no zero.
                    If CInt(donnees(1)) > 0 Then
                        ligne &= "+" & donnees(1)
                    Else
                        ligne &= donnees(1)
                    End If

            End Select

            ligne &= " trônes"

            ' The line is lowercased like the other stored entries, so supprimer_equipement can
            ' later rebuild it and remove it exactly.
            liste_equip_arch.Add(StrConv(ligne, VbStrConv.Lowercase))
            rempli_textbox_arch("equipement")
        End If
    End Sub

#End Region

End Class
