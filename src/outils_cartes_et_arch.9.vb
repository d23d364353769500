' Lets the archetype editor offer "pick one of" alternatives and formats archetype data for
' display. The click handler asks through the shared Choix dialog how many alternatives to offer,
' lets the user pick each one from the matching catalogue, joins the picks with "||" and stores
' them as one entry in the archetype list. The helper functions turn those stored strings ("/"
' between entries, ";" between fields, "||" between alternatives) into readable text.
' recalcul_degats_arch adjusts a weapon's damage string using the strength textbox, accessories
' and traits. With Option Compare Text, the = comparisons on strings, such as the "annuler"
' checks, ignore case.
Option Compare Text
Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all six "ou" buttons, and sender.name picks the category. Choix is used
    ''' as a shared modal picker. The caller fills liste_choix with "tag;value..." strings and sets
    ''' texte_choix, then the picked string is read back from effet_choisi after ShowDialog. Each
    ''' category follows the same sequence: build the options, sort them, ask, then append the pick.
    ''' </summary>
    Private Sub bouton_ou_clicked(sender As Object, e As EventArgs) Handles ou_trait.Click, ou_competence.Click, ou_talent.Click, ou_pouvoir.Click, ou_arme.Click, ou_equipement.Click

        ' The list is shared across every Choix use, so stale options from an earlier dialog must
        ' be cleared before the count prompt is built.
        Choix.liste_choix.Clear()
        Dim resultat As String = ""

        ' The options are 2 to 6 alternatives. The number is read back from field 1 after
        ' splitting on ";", so "nb_au_choix;3" gives three rounds.
        Choix.liste_choix.Add("nb_au_choix;2")
        Choix.liste_choix.Add("nb_au_choix;3")
        Choix.liste_choix.Add("nb_au_choix;4")
        Choix.liste_choix.Add("nb_au_choix;5")
        Choix.liste_choix.Add("nb_au_choix;6")
        Choix.texte_choix = "Sélectionner le nombre de choix"
        ' Presetting the "annuler" sentinel before each ShowDialog lets the code tell a real pick
        ' from a dialog closed without one.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()

        If Not Choix.effet_choisi = "annuler" Then
            Dim message() As String = Split(Choix.effet_choisi, ";")
            ' Each round asks for one alternative. A cancelled round adds nothing, so choosing 3
            ' can still yield only one or two alternatives.
            For i = 1 To CInt(message(1))
                Choix.liste_choix.Clear()
                If sender.name = "ou_trait" Then
                    For ii = 0 To W40KCG.liste_traits_darkheresy.Count - 1
                        ' Traits already in the archetype are left out by exact name. An existing
                        ' combined "a||b" entry does not hide a or b here.
                        If Not liste_traits_arch.Contains(W40KCG.liste_traits_darkheresy.Item(ii).nom) Then Choix.liste_choix.Add("trait;" + W40KCG.liste_traits_darkheresy.Item(ii).nom)
                    Next
                    ' Supplementary entries are added without the duplicate filter applied to the
                    ' catalogue entries.
                    For ii = 0 To liste_trait_arch_suppl.Count - 1
                        Choix.liste_choix.Add("trait;" + liste_trait_arch_suppl.Item(ii))
                    Next
                    ' Every option shares the same tag prefix, so sorting the full strings orders
                    ' them by name.
                    Choix.liste_choix.Sort()
                    If Choix.liste_choix.Count > 0 Then
                        Choix.texte_choix = ("Choisir le trait " & i & " à ajouter au choix")
                        Choix.effet_choisi = "annuler"
                        Choix.ShowDialog()
                        If Not Choix.effet_choisi = "annuler" Then
                            Dim texte() As String = Split(Choix.effet_choisi, ";")
                            ' The "||" separator goes only between alternatives, so two picks give
                            ' "a||b" with no leading separator.
                            If resultat <> "" Then resultat += "||"
                            resultat += StrConv(texte(1), VbStrConv.Lowercase)
                        End If
                    End If
                ElseIf sender.name = "ou_competence" Then
                    For ii = 0 To W40KCG.liste_compétences_darkheresy.Count - 1
                        ' Catalogue names may carry an "=" suffix, and only the part before it is
                        ' used as the skill name.
                        Dim texte() As String = Split(W40KCG.liste_compétences_darkheresy.Item(ii).nom, "=")
                        ' Archetype skills are stored as "name;level" with levels 1 to 4, so a
                        ' skill already present at any level is not offered.
                        If Not (liste_comp_arch.Contains(texte(0) & ";1") Or liste_comp_arch.Contains(texte(0) & ";2") Or liste_comp_arch.Contains(texte(0) & ";3") Or liste_comp_arch.Contains(texte(0) & ";4")) Then Choix.liste_choix.Add("comp_archetype;" & texte(0) & ";1")
                    Next
                    For ii = 0 To liste_comp_arch_suppl.Count - 1
                        Choix.liste_choix.Add("comp_archetype;" & liste_comp_arch_suppl.Item(ii) & ";1")
                    Next
                    Choix.liste_choix.Sort()
                    If Choix.liste_choix.Count > 0 Then
                        Choix.texte_choix = ("Choisir la compétence " & i & " à ajouter au choix")
                        Choix.effet_choisi = "annuler"
                        Choix.ShowDialog()
                        ' A second dialog asks for the level of the picked skill. The stored
                        ' alternative becomes "name;level", which affichage_comp later shows as,
                        ' for example, " +10" for level 2.
                        If Not Choix.effet_choisi = "annuler" Then
                            Dim texte() As String = Split(Choix.effet_choisi, ";")
                            Choix.liste_choix.Clear()
                            Choix.liste_choix.Add("comp_archetype;" & texte(1) & ";1")
                            Choix.liste_choix.Add("comp_archetype;" & texte(1) & ";2")
                            Choix.liste_choix.Add("comp_archetype;" & texte(1) & ";3")
                            Choix.liste_choix.Add("comp_archetype;" & texte(1) & ";4")
                            Choix.texte_choix = ("Choisir le niveau de la compétence " & StrConv(texte(1), VbStrConv.ProperCase))
                            Choix.ShowDialog()
                            Dim message2() As String = Split(Choix.effet_choisi, ";")
                            If resultat <> "" Then resultat += "||"
                            resultat += StrConv(message2(1), VbStrConv.Lowercase) + ";" + message2(2)
                        End If
                    End If
                ElseIf sender.name = "ou_talent" Then
                    For ii = 0 To W40KCG.liste_talents_darkheresy.Count - 1
                        Dim texte() As String = Split(W40KCG.liste_talents_darkheresy.Item(ii).nom, "=")
                        ' liste_tal_arch is keyed by talent text, so the check uses ContainsKey on
                        ' the name before any "=".
                        If Not liste_tal_arch.ContainsKey(texte(0)) Then Choix.liste_choix.Add("talent;" & texte(0))
                    Next
                    For ii = 0 To liste_tal_arch_suppl.Count - 1
                        Choix.liste_choix.Add("talent;" & liste_tal_arch_suppl.Item(ii))
                    Next
                    Choix.liste_choix.Sort()
                    If Choix.liste_choix.Count > 0 Then
                        Choix.texte_choix = ("Choisir le talent " & i & " à ajouter au choix")
                        Choix.effet_choisi = "annuler"
                        Choix.ShowDialog()
                        If Not Choix.effet_choisi = "annuler" Then
                            Dim texte() As String = Split(Choix.effet_choisi, ";")
                            If resultat <> "" Then resultat += "||"
                            resultat += StrConv(texte(1), VbStrConv.Lowercase)
                        End If
                    End If
                ElseIf sender.name = "ou_pouvoir" Then
                    For ii = 0 To W40KCG.liste_pouvoirs_darkheresy.Count - 1
                        ' The discipline rides along in field 2 so it shows in the picker. Only
                        ' the power name in field 1 is kept in the result.
                        If Not liste_pouvoir_arch.Contains(W40KCG.liste_pouvoirs_darkheresy(ii).nom) Then Choix.liste_choix.Add("pouvoir_archetype;" + W40KCG.liste_pouvoirs_darkheresy(ii).nom + ";" + W40KCG.liste_pouvoirs_darkheresy(ii).discipline)
                    Next
                    For ii = 0 To liste_pouvoirs_arch_suppl.Count - 1
                        Choix.liste_choix.Add("pouvoir_archetype;" + liste_pouvoirs_arch_suppl.Item(ii))
                    Next
                    Choix.liste_choix.Sort()
                    If Choix.liste_choix.Count > 0 Then
                        Choix.texte_choix = ("Choisir le pouvoir " & i & " à ajouter au choix")
                        Choix.effet_choisi = "annuler"
                        Choix.ShowDialog()
                        If Not Choix.effet_choisi = "annuler" Then
                            Dim texte() As String = Split(Choix.effet_choisi, ";")
                            If resultat <> "" Then resultat += "||"
                            resultat += StrConv(texte(1), VbStrConv.Lowercase)
                        End If
                    End If
                ElseIf sender.name = "ou_arme" Then
                    For ii = 0 To W40KCG.liste_armes_darkheresy.Count - 1
                        ' Weapon options carry "name;damage;genre". All three fields are copied
                        ' into the result, followed by an accessory field.
                        If Not liste_arme_arch.Contains(W40KCG.liste_armes_darkheresy(ii).nom) Then Choix.liste_choix.Add("arme_archetype;" & W40KCG.liste_armes_darkheresy(ii).nom & ";" & W40KCG.liste_armes_darkheresy(ii).dégâts & ";" & W40KCG.liste_armes_darkheresy(ii).genre)
                    Next
                    For ii = 0 To liste_arme_arch_suppl.Count - 1
                        Choix.liste_choix.Add("arme_archetype;" & liste_arme_arch_suppl.Item(ii))
                    Next
                    Choix.liste_choix.Sort()
                    If Choix.liste_choix.Count > 0 Then
                        Choix.texte_choix = ("Choisir l'arme " & i & " à ajouter au choix")
                        Choix.effet_choisi = "annuler"
                        Choix.ShowDialog()
                        If Not Choix.effet_choisi = "annuler" Then
                            Dim texte() As String = Split(Choix.effet_choisi, ";")
                            ' MessageBox.Show returns a DialogResult, and its Yes value equals
                            ' MsgBoxResult.Yes, so the comparison below matches a Yes click.
                            Dim reponse As MsgBoxResult = MessageBox.Show("Faut-il ajouter des accessoires ?", "Ajout d'accessoire", MessageBoxButtons.YesNo)
                            Dim liste_accessoires As String = ""
                            If reponse = MsgBoxResult.Yes Then
                                Choix.liste_choix.Clear()
                                ' The count offered runs from 1 to the number of known
                                ' accessories.
                                For ii = 1 To W40KCG.liste_accessoires_armes_v3.Count
                                    Choix.liste_choix.Add("nb_au_choix;" & ii)
                                Next
                                Choix.texte_choix = ("Choisir le nombre d'accessoires")
                                Choix.ShowDialog()
                                Dim texte2() As String = Split(Choix.effet_choisi, ";")
                                Choix.liste_choix.Clear()
                                ' Each accessory is picked in its own dialog from the full list,
                                ' unfiltered, so the same accessory can be picked twice. Picks are
                                ' joined with "*", for example "a*b".
                                For i2 = 1 To CInt(texte2(1))
                                    Choix.liste_choix.Clear()
                                    ' The "nb_au_choix" tag is reused here only as a prefix, and
                                    ' the accessory name is read back from field 1.
                                    For i3 = 0 To W40KCG.liste_accessoires_armes_v3.Count - 1
                                        Choix.liste_choix.Add("nb_au_choix;" & W40KCG.liste_accessoires_armes_v3(i3).nom)
                                    Next
                                    Choix.texte_choix = ("Choisir l'accessoire " & i2)
                                    Choix.ShowDialog()
                                    Dim texte3() As String = Split(Choix.effet_choisi, ";")
                                    If i2 > 1 Then liste_accessoires += "*"
                                    liste_accessoires += texte3(1)
                                Next
                            End If
                            If resultat <> "" Then resultat += "||"
                            ' Lowercase only touches the name. A weapon without accessories still
                            ' ends with ";", for example "name;1d10+2;cac;".
                            resultat += StrConv(texte(1), VbStrConv.Lowercase) + ";" + texte(2) + ";" + texte(3) + ";" + liste_accessoires
                        End If
                    End If
                ElseIf sender.name = "ou_equipement" Then
                    For ii = 0 To W40KCG.liste_équipements_darkheresy.Count - 1
                        If Not liste_equip_arch.Contains(W40KCG.liste_équipements_darkheresy.Item(ii).nom) Then Choix.liste_choix.Add("equipement;" & W40KCG.liste_équipements_darkheresy.Item(ii).nom)
                    Next
                    For ii = 0 To liste_equip_arch_suppl.Count - 1
                        Choix.liste_choix.Add("equipement;" & liste_equip_arch_suppl.Item(ii))
                    Next
                    Choix.liste_choix.Sort()
                    If Choix.liste_choix.Count > 0 Then
                        Choix.texte_choix = ("Choisir l'équipement " & i & " à ajouter au choix")
                        Choix.effet_choisi = "annuler"
                        Choix.ShowDialog()
                        If Not Choix.effet_choisi = "annuler" Then
                            Dim texte() As String = Split(Choix.effet_choisi, ";")
                            If resultat <> "" Then resultat += "||"
                            resultat += StrConv(texte(1), VbStrConv.Lowercase)
                        End If
                    End If
                End If
            Next
            ' If every round was cancelled, the empty branch leaves all archetype lists unchanged.
            If resultat = "" Then
            ElseIf sender.name = "ou_trait" Then
                ' The whole combined string goes in as a single list entry, then the textbox for
                ' that category is rebuilt from the list.
                liste_traits_arch.Add(StrConv(resultat, VbStrConv.Lowercase))
                rempli_textbox_arch("trait")
            ElseIf sender.name = "ou_competence" Then
                liste_comp_arch.Add(StrConv(resultat, VbStrConv.Lowercase))
                rempli_textbox_arch("comp")
            ElseIf sender.name = "ou_talent" Then
                ' The value stored with each talent key is the dictionary size before insertion,
                ' which records its insertion position.
                liste_tal_arch.Add(StrConv(resultat, VbStrConv.Lowercase), liste_tal_arch.Count)
                rempli_textbox_arch("talent")
            ElseIf sender.name = "ou_pouvoir" Then
                liste_pouvoir_arch.Add(StrConv(resultat, VbStrConv.Lowercase))
                rempli_textbox_arch("pouvoir")
            ElseIf sender.name = "ou_arme" Then
                liste_arme_arch.Add(StrConv(resultat, VbStrConv.Lowercase))
                rempli_textbox_arch("arme")
            ElseIf sender.name = "ou_equipement" Then
                liste_equip_arch.Add(StrConv(resultat, VbStrConv.Lowercase))
                rempli_textbox_arch("equipement")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Pads one-digit characteristics to two digits, so "7" becomes "07" and "12" is unchanged. And
    ''' does not short-circuit, so CInt always runs and raises an exception on non-numeric text such
    ''' as "".
    ''' </summary>
    Function affichage_carac(ByVal carac As String)
        If CInt(carac) < 10 And carac.Length = 1 Then carac = "0" + carac
        Return carac
    End Function

    ''' <summary>
    ''' Renders a stored skill string. For "dodge;2/awareness;1||scrutiny;3", "/" becomes ", ", ";1"
    ''' is dropped, ";2" and ";3" become " +10" and " +20", "||" becomes " ou ", and proper case
    ''' gives "Dodge +10, Awareness Ou Scrutiny +20".
    ''' </summary>
    Function affichage_comp(ByVal texte As String)
        texte = Replace(texte, "/", ", ")
        texte = Replace(texte, ";1", "")
        texte = Replace(texte, ";2", " +10")
        texte = Replace(texte, ";3", " +20")
        texte = Replace(texte, ";4", " +30")
        texte = Replace(texte, "||", " ou ")
        texte = StrConv(texte, VbStrConv.ProperCase)
        Return texte
    End Function

    ''' <summary>
    ''' Each "/"-separated armour entry must have five ";" fields: name, head, arms, body, legs. For
    ''' example "flak;2;2;3;2" becomes "Flak (Tête : 2 Pa Bras : 2 Pa Corps : 3 Pa Jambes : 2 Pa)",
    ''' because proper case also lowers "PA". An empty string is returned unchanged.
    ''' </summary>
    Function affichage_armure(ByVal texte As String)
        If texte.Equals("") = False Then
            Dim message() As String = Split(texte, "/")
            texte = ""
            For ii = 0 To message.Count - 1
                If ii > 0 Then
                    texte += ", "
                End If
                Dim message2() As String = Split(message(ii), ";")
                texte = texte & message2(0) & " (tête : " & message2(1) & " PA bras : " & message2(2) & " PA corps : " & message2(3) & " PA jambes : " & message2(4) & " PA)"
                texte = StrConv(texte, VbStrConv.ProperCase)
            Next
        End If
        Return texte
    End Function

    ''' <summary>
    ''' Only "armure naturelle;head;arms;body;legs" segments are rewritten into a labelled form, and
    ''' the other "/" segments are copied as they are. String.Contains is case-sensitive, so this
    ''' relies on the lowercase storage used by the handler.
    ''' </summary>
    Function affichage_trait(ByVal texte As String)
        If texte.Contains("armure naturelle") Then
            Dim texte_modifié As String = ""
            Dim texte_traits() As String = Split(texte, "/")
            For i = 0 To texte_traits.Count - 1
                If i > 0 Then texte_modifié += "/"
                If Not texte_traits(i).Contains("armure naturelle") Then
                    texte_modifié += texte_traits(i)
                Else
                    Dim armure_naturelle() As String = Split(texte_traits(i), ";")
                    texte_modifié += "armure naturelle (tête " & armure_naturelle(1) & " bras " & armure_naturelle(2) & " corps " & armure_naturelle(3) & " jambes " & armure_naturelle(4) & ")"
                End If
            Next
            texte = texte_modifié
        End If
        ' Separators become readable only after the armour rewrite, because that step still needs
        ' to split on "/".
        texte = Replace(texte, "/", ", ")
        texte = Replace(texte, "||", " ou ")
        texte = StrConv(texte, VbStrConv.ProperCase)
        Return texte
    End Function

    ''' <summary>
    ''' Damage strings look like "1d10+3", "1d5-2", "1d10" or "-". The total bonus is the weapon's
    ''' own modifier plus the strength bonus and the accessory bonus, and it is written back with
    ''' the right sign. The "-" case always returns "0", with no bonus applied.
    ''' </summary>
    Function recalcul_degats_arch(ByVal degats As String, ByVal type_arme As String, ByVal accessoires As String)
        ' A missing accessory field is treated as empty, which keeps the Contains calls below from
        ' failing.
        If accessoires Is Nothing Then accessoires = ""
        Dim bonus_accessoires As Integer = 0
        If accessoires.Contains("cellule à surcharge") Then bonus_accessoires += 1
        If accessoires.Contains("compacte") Then bonus_accessoires -= 1
        Dim bonus_f As Integer = 0
        If type_arme.Equals("cac") Then
            ' For melee ("cac"), an empty strength box is first set to 0, which changes the
            ' textbox. The bonus is the tens digit, so a strength of 34 gives Floor(3.4) = 3.
            If textbox_f.Text.Equals("") Then textbox_f.Text = CInt(0)
            bonus_f = Math.Floor(CInt(textbox_f.Text) / 10)
        End If
        For i = 0 To liste_traits_arch.Count - 1
            ' The multiplier is the third space-separated word of the trait, so "force
            ' surnaturelle 2" doubles the strength bonus. For non-melee weapons bonus_f is still
            ' 0, so the multiplier has no effect.
            If liste_traits_arch.Item(i).Contains("force surnaturelle") Then
                Dim trait() As String = Split(liste_traits_arch.Item(i), " ")
                bonus_f = bonus_f * CInt(trait(2))
            ElseIf liste_traits_arch.Item(i).Contains("mâchoires colossales") AndAlso type_arme.Equals("cac") Then
                bonus_accessoires += 2
            End If
        Next
        If degats.Contains("+") Then
            Dim degats_separés() As String = Split(degats, "+")
            ' For example, "1d10+3" with a strength bonus of 3 and "cellule à surcharge" gives
            ' 3+3+1 = 7, so the result is "1d10+7". A total of 0 drops the suffix.
            Dim bonus_arme As Integer = CInt(degats_separés(1)) + bonus_f + bonus_accessoires
            If bonus_arme > 0 Then
                degats = degats_separés(0) + "+" + CStr(bonus_arme)
            ElseIf bonus_arme = 0 Then
                degats = degats_separés(0)
            Else
                degats = degats_separés(0) + CStr(bonus_arme)
            End If
        ElseIf degats.Equals("-") Then
            degats = "0"
        ElseIf degats.Contains("-") Then
            Dim degats_separés() As String = Split(degats, "-")
            ' The written malus is subtracted. For example, "1d5-2" with a total bonus of 1 gives
            ' -1, so the result is "1d5-1". CStr of a negative number already carries its "-"
            ' sign.
            Dim bonus_arme As Integer = bonus_f - CInt(degats_separés(1)) + bonus_accessoires
            If bonus_arme > 0 Then
                degats = degats_separés(0) + "+" + CStr(bonus_arme)
            ElseIf bonus_arme < 0 Then
                degats = degats_separés(0) + CStr(bonus_arme)
            Else
                degats = degats_separés(0)
            End If
        Else
            ' With no modifier written, only the bonuses apply. For example, "1d10" with a
            ' compacte accessory and no strength bonus gives "1d10-1".
            Dim bonus_arme As Integer = (bonus_f + bonus_accessoires)
            If bonus_arme > 0 Then
                degats = degats + "+" + CStr(bonus_arme)
            ElseIf bonus_arme < 0 Then
                degats += CStr(bonus_arme)
            Else
                degats = degats
            End If
        End If
        Return degats
    End Function

End Class
