' Handles the add buttons of the archetype editor through one shared click handler, which picks
' the kind of entry to add from the sender's name: trait, skill, talent, power, armour, weapon or
' equipment. For each kind it fills the shared Choix dialog's liste_choix with W40KCG catalogue
' entries not yet taken, plus the form's extra lists, then sorts the list and shows the dialog.
' The picked line comes back in Choix.effet_choisi as semicolon-separated fields. Some kinds open
' further Choix dialogs to ask for a level, a per-location value or accessories. The result is
' stored lowercased in the matching archetype list, and rempli_textbox_arch redraws the related
' box; armour and movement are also refreshed when a trait affects them. Option Compare Text makes
' the = and <> string tests, such as the "annuler" check and Select Case, ignore case.
Option Compare Text

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form


#Region "Ajouter"

    ''' <summary>
    ''' Uses Choix as a shared channel: liste_choix holds the offered lines, texte_choix the prompt,
    ''' and effet_choisi both the preset default and the returned line. Offered lines put a kind tag
    ''' in field 0 and the item in field 1, so Split on ";" then index 1 gives the picked name, and
    ''' index 2 a level or value where there is one.
    ''' </summary>
    Private Sub bouton_ajouter_Click(sender As Object, e As System.EventArgs) _
        Handles ajouter_talent.MouseClick, ajouter_competence.MouseClick, _
        ajouter_trait.Click, ajouter_pouvoir.MouseClick, ajouter_armure.MouseClick, ajouter_arme.MouseClick, _
        ajouter_equipement.MouseClick

        ' Cleared once so that whichever branch runs starts from an empty list; the follow-up
        ' dialogs clear it again before offering levels or values.
        Choix.liste_choix.Clear()
        ' sender.name is late-bound, so the dispatch uses the clicked control's Name; under Option
        ' Compare Text the case labels match whatever the letter case.
        Select Case sender.name
            Case "ajouter_trait"
                'Ici on ajoute un trait à choisir
                For i = 0 To W40KCG.liste_traits_darkheresy.Count - 1
                    'On rajoute des traits spécifiques
                    If liste_traits_arch.Contains(W40KCG.liste_traits_darkheresy(i).nom) = False Then 'ce trait n'a pas été déjà rajouté, on le met dans le choix
                        ' A catalogue trait is offered only when liste_traits_arch holds no string
                        ' equal to its name; the check is List.Contains, which compares exactly
                        ' and ignores Option Compare.
                        Choix.liste_choix.Add("trait;" + W40KCG.liste_traits_darkheresy(i).nom)
                    End If
                Next
                ' Extra traits are appended as they are, with no test against traits already
                ' taken.
                For i = 0 To liste_trait_arch_suppl.Count - 1
                    Choix.liste_choix.Add("trait;" + liste_trait_arch_suppl(i))
                Next
                ' All lines share the "trait;" prefix, so sorting the whole strings orders them by
                ' trait name.
                Choix.liste_choix.Sort()
                ' When nothing is left to offer, no dialog opens and nothing changes.
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir le trait à ajouter"
                    ' Presetting "annuler" means that a dialog closed without a pick leaves this
                    ' value, and the test below then treats it as a cancel.
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        ' For example "trait;cuirasse" gives choix_Trait(1) = "cuirasse".
                        ' String.Equals is ordinal and case-sensitive, so the branch names below
                        ' must match the stored spelling exactly.
                        Dim choix_Trait() As String = Split(Choix.effet_choisi, ";")

                        If choix_Trait(1).Equals("force surnaturelle") Then
                            Choix.liste_choix.Clear()
                            For i = 2 To 4
                                ' Levels 2 to 4 are offered. A pick such as "trait_arch;force
                                ' surnaturelle;3" is rebuilt from fields 1 and 2 as "force
                                ' surnaturelle 3", which replaces the plain name.
                                Choix.liste_choix.Add("trait_arch" + ";" + "force surnaturelle" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le niveau du trait force surnaturelle"
                            Choix.ShowDialog()
                            Dim choix_niveau_trait() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_niveau_trait(1) + " " + choix_niveau_trait(2)
                        ElseIf choix_Trait(1).Equals("machine") Then 'Il s'agit d'un trait Machine
                            Choix.liste_choix.Clear()
                            For i = 1 To 4
                                ' Machine levels 1 to 4 are offered. The level is both kept in the
                                ' name and added to armure, so picking 3 stores "machine 3" and
                                ' raises armure by 3.
                                Choix.liste_choix.Add("trait_arch" + ";" + "machine" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le niveau du trait machine"
                            Choix.ShowDialog()
                            Dim choix_niveau_trait() As String = Split(Choix.effet_choisi, ";")
                            ' The cuirasse branch that follows asks nothing further and adds a
                            ' flat 2 to armure.
                            choix_Trait(1) = choix_niveau_trait(1) + " " + choix_niveau_trait(2)
                            'On rajoute le niveau du trait machine en armure
                            armure += CInt(choix_niveau_trait(2))
                        ElseIf choix_Trait(1).Equals("cuirasse") Then 'Il s'agit d'un trait cuirasse donc +2 en armure
                            'On rajoute 2 en armure
                            armure += 2
                        ElseIf choix_Trait(1).Equals("armure naturelle") Then
                            'On vient de rajouter le trait armure naturelle
                            'Il faut maintenant donner une valeur d'armure à la tête, bras, corps et aux jambes
                            Choix.liste_choix.Clear()
                            ' Natural armour takes a value from 0 to 6 for each location, asked in
                            ' four successive dialogs for head, arms, body and legs. Each dialog's
                            ' field 2 is added to the matching per-location total.
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(0))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(1))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(2))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(3))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(4))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(5))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(6))
                            Choix.texte_choix = "Choisir la valeur du trait armure naturelle pour la tête"
                            Choix.ShowDialog()
                            Dim choix_armure_naturelle_tête() As String = Split(Choix.effet_choisi, ";")
                            ' Field 2 is a string that is added to the numeric total through
                            ' implicit conversion, so a pick ending in ";3" adds 3 to armure_tête.
                            armure_tête += choix_armure_naturelle_tête(2)

                            Choix.liste_choix.Clear()
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(0))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(1))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(2))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(3))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(4))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(5))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(6))
                            Choix.texte_choix = "Choisir la valeur du trait armure naturelle pour les bras"
                            Choix.ShowDialog()
                            Dim choix_armure_naturelle_bras() As String = Split(Choix.effet_choisi, ";")
                            ' Same pattern for the arms; the list is rebuilt because liste_choix
                            ' was cleared before this dialog.
                            armure_bras += choix_armure_naturelle_bras(2)

                            Choix.liste_choix.Clear()
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(0))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(1))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(2))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(3))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(4))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(5))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(6))
                            Choix.texte_choix = "Choisir la valeur du trait armure naturelle pour le corps"
                            Choix.ShowDialog()
                            Dim choix_armure_naturelle_corps() As String = Split(Choix.effet_choisi, ";")
                            ' Same pattern for the body total.
                            armure_corps += choix_armure_naturelle_corps(2)

                            Choix.liste_choix.Clear()
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(0))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(1))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(2))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(3))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(4))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(5))
                            Choix.liste_choix.Add("trait_arch" + ";" + "armure naturelle" + ";" + CStr(6))
                            Choix.texte_choix = "Choisir la valeur du trait armure naturelle pour les jambes"
                            Choix.ShowDialog()
                            Dim choix_armure_naturelle_jambes() As String = Split(Choix.effet_choisi, ";")
                            ' Same pattern for the legs total, and the last of the four dialogs.
                            armure_jambes += choix_armure_naturelle_jambes(2)

                            'Le trait choisi est stocké ici pour penser l'affichage
                            choix_Trait(1) = choix_armure_naturelle_tête(1) + ";" + choix_armure_naturelle_tête(2) + ";" + _
                            choix_armure_naturelle_bras(2) + ";" + choix_armure_naturelle_corps(2) + ";" + choix_armure_naturelle_jambes(2)

                            ' choix_Trait(1) now packs all four values: head 2, arms 2, body 3 and
                            ' legs 1 give "armure naturelle;2;2;3;1", so this stored trait itself
                            ' contains semicolons. The armour box is redrawn for the new
                            ' per-location totals.
                            rempli_textbox_arch("armure")
                        ElseIf choix_Trait(1).Equals("endurance surnaturelle") Then
                            ' Same 2 to 4 level pattern as force surnaturelle, producing names
                            ' such as "endurance surnaturelle 2".
                            Choix.liste_choix.Clear()
                            For i = 2 To 4
                                Choix.liste_choix.Add("trait_arch" + ";" + "endurance surnaturelle" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le niveau du trait endurance surnaturelle"
                            Choix.ShowDialog()
                            Dim choix_niveau_trait() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_niveau_trait(1) + " " + choix_niveau_trait(2)
                        ElseIf choix_Trait(1).Equals("agilité surnaturelle") Then
                            ' Same level pattern, giving for example "agilité surnaturelle 4".
                            Choix.liste_choix.Clear()
                            For i = 2 To 4
                                Choix.liste_choix.Add("trait_arch" + ";" + "agilité surnaturelle" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le niveau du trait agilité surnaturelle"
                            Choix.ShowDialog()
                            Dim choix_niveau_trait() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_niveau_trait(1) + " " + choix_niveau_trait(2)
                        ElseIf choix_Trait(1).Equals("perception surnaturelle") Then
                            ' Same level pattern, giving for example "perception surnaturelle 3".
                            Choix.liste_choix.Clear()
                            For i = 2 To 4
                                Choix.liste_choix.Add("trait_arch" + ";" + "perception surnaturelle" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le niveau du trait perception surnaturelle"
                            Choix.ShowDialog()
                            Dim choix_niveau_trait() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_niveau_trait(1) + " " + choix_niveau_trait(2)
                        ElseIf choix_Trait(1).Equals("intelligence surnaturelle") Then
                            ' Same level pattern, giving for example "intelligence surnaturelle
                            ' 2".
                            Choix.liste_choix.Clear()
                            For i = 2 To 4
                                Choix.liste_choix.Add("trait_arch" + ";" + "intelligence surnaturelle" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le niveau du trait intelligence surnaturelle"
                            Choix.ShowDialog()
                            Dim choix_niveau_trait() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_niveau_trait(1) + " " + choix_niveau_trait(2)
                        ElseIf choix_Trait(1).Equals("vitesse surnaturelle") Then
                            ' The level stays in the name, and the movement test further down
                            ' matches any name containing "vitesse surnaturelle", so every level
                            ' of this trait triggers a movement recalculation.
                            Choix.liste_choix.Clear()
                            For i = 2 To 4
                                Choix.liste_choix.Add("trait_arch" + ";" + "vitesse surnaturelle" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le niveau du trait vitesse surnaturelle"
                            Choix.ShowDialog()
                            Dim choix_niveau_trait() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_niveau_trait(1) + " " + choix_niveau_trait(2)
                        ElseIf choix_Trait(1).Equals("taille") Then
                            Choix.liste_choix.Clear()
                            ' Size is offered as seven complete names, and field 1 replaces the
                            ' generic "taille", for example with "taille grande".
                            Choix.liste_choix.Add("trait" + ";" + "taille minuscule")
                            Choix.liste_choix.Add("trait" + ";" + "taille très petite")
                            Choix.liste_choix.Add("trait" + ";" + "taille petite")
                            Choix.liste_choix.Add("trait" + ";" + "taille moyenne")
                            Choix.liste_choix.Add("trait" + ";" + "taille grande")
                            Choix.liste_choix.Add("trait" + ";" + "taille imposante")
                            Choix.liste_choix.Add("trait" + ";" + "taille impressionnante")
                            Choix.texte_choix = "Choisir la taille"
                            Choix.ShowDialog()
                            Dim choix_taille() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_taille(1)
                        ElseIf choix_Trait(1).Equals("vol") Then
                            Choix.liste_choix.Clear()
                            ' Flight values 1 to 10 are offered, and the pick replaces the name,
                            ' for example "vol 6".
                            For i = 1 To 10
                                Choix.liste_choix.Add("trait" + ";" + "vol " + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le vol"
                            Choix.ShowDialog()
                            Dim choix_vol() As String = Split(Choix.effet_choisi, ";")
                            choix_Trait(1) = choix_vol(1)
                        End If

                        'L'armure peut avoir changé pour rajouter un nouvel effet alors il faut mettre à jour le textbox armure
                        If armure > 0 Then rempli_textbox_arch("armure")
                        'on enlève les majuscules du choix
                        liste_traits_arch.Add(StrConv(choix_Trait(1), VbStrConv.Lowercase))
                        'on rempli la textbox de l'affichage de l'archétype
                        rempli_textbox_arch("trait")

                        ' Runs on the final name, after any level or size has been added, using
                        ' ordinal substring tests. A size, quadrupède, actions limitées or vitesse
                        ' surnaturelle trait recomputes movement. Otherwise a force surnaturelle
                        ' trait redraws the weapon box.
                        If choix_Trait(1).Contains("taille") = True Or choix_Trait(1).Contains("quadrupède") = True Or choix_Trait(1).Contains("actions limitées") = True Or choix_Trait(1).Contains("vitesse surnaturelle") = True Then
                            recalcul_deplacement_arch()
                        ElseIf choix_Trait(1).Contains("force surnaturelle") = True Then
                            rempli_textbox_arch("arme")
                        End If
                    End If
                End If
            ' Skills are stored as "name;level", so a skill is added in two steps: the skill
            ' first, then its level.
            Case "ajouter_competence"
                'Ici on ajoute une compétence à choisir dans les archetype
                For i = 0 To W40KCG.liste_compétences_darkheresy.Count - 1
                    ' A catalogue name may carry a part after "="; only the text before the first
                    ' "=" is used as the skill name.
                    Dim tabl() As String = Split(W40KCG.liste_compétences_darkheresy(i).nom, "=")
                    ' A skill already taken at any level from 1 to 4 is skipped; the empty Then
                    ' branch leaves only the Else to add it.
                    If liste_comp_arch.Contains(tabl(0) + ";1") = True Or liste_comp_arch.Contains(tabl(0) + ";2") = True Or liste_comp_arch.Contains(tabl(0) + ";3") = True Or liste_comp_arch.Contains(tabl(0) + ";4") = True Then

                    Else
                        ' The "1" is a placeholder that keeps the three-field shape; the real
                        ' level is chosen in the second dialog.
                        Choix.liste_choix.Add("comp_archetype" + ";" + tabl(0) + ";" + "1")
                    End If
                Next

                ' Extra skills are appended only when an identical line is not already offered,
                ' which avoids duplicates with catalogue entries of the same name.
                For i = 0 To liste_comp_arch_suppl.Count - 1
                    If Choix.liste_choix.Contains("comp_archetype" + ";" + liste_comp_arch_suppl(i) + ";" + "1") Then

                    Else
                        Choix.liste_choix.Add("comp_archetype" + ";" + liste_comp_arch_suppl(i) + ";" + "1")
                    End If
                Next
                Choix.liste_choix.Sort()
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir la compétence à ajouter"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        Dim choix_comp() As String = Split(Choix.effet_choisi, ";")
                        ' The second dialog offers levels 1 to 4 for the chosen skill, and its
                        ' prompt shows the name in proper case.
                        Choix.liste_choix.Clear()
                        Choix.liste_choix.Add("comp_archetype" + ";" + choix_comp(1) + ";" + "1")
                        Choix.liste_choix.Add("comp_archetype" + ";" + choix_comp(1) + ";" + "2")
                        Choix.liste_choix.Add("comp_archetype" + ";" + choix_comp(1) + ";" + "3")
                        Choix.liste_choix.Add("comp_archetype" + ";" + choix_comp(1) + ";" + "4")
                        Choix.texte_choix = "Choisir le niveau de la compétence " + StrConv(choix_comp(1), VbStrConv.ProperCase)
                        Choix.ShowDialog()
                        Dim choix_comp_niveau() As String = Split(Choix.effet_choisi, ";")
                        ' Picking level 3 stores "name;3", the exact form that the exclusion test
                        ' above looks for.
                        liste_comp_arch.Add(StrConv(choix_comp_niveau(1), VbStrConv.Lowercase) + ";" + choix_comp_niveau(2))
                        rempli_textbox_arch("comp")
                    End If
                End If

            ' liste_tal_arch is used as a dictionary keyed by talent name; every talent is added
            ' with the value 0.
            Case "ajouter_talent"
                'Ici on ajoute un talent dans les archetype
                For i = 0 To W40KCG.liste_talents_darkheresy.Count - 1
                    Dim tabl() As String = Split(W40KCG.liste_talents_darkheresy(i).nom, "=")
                    ' Talents whose key is already present are not offered, so the Add below
                    ' cannot meet a duplicate from the catalogue loop.
                    If liste_tal_arch.ContainsKey(tabl(0)) = True Then

                    Else
                        Choix.liste_choix.Add("talent" + ";" + tabl(0))
                    End If
                Next

                For i = 0 To liste_tal_arch_suppl.Count - 1
                    ' Extra talents are filtered by key in the same way.
                    If liste_tal_arch.ContainsKey(liste_tal_arch_suppl(i)) = False Then
                        Choix.liste_choix.Add("talent" + ";" + liste_tal_arch_suppl(i))
                    End If
                Next
                Choix.liste_choix.Sort()
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir le talent à ajouter"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        Dim choix_taltr() As String = Split(Choix.effet_choisi, ";")
                        ' A talentueux pick is never stored on its own; it is always paired with a
                        ' skill chosen in a further dialog.
                        If choix_taltr(1).Equals("talentueux") = False Then
                            ' Dictionary.Add throws if the key is already present. Both loops
                            ' above filter out talents already taken.
                            liste_tal_arch.Add(StrConv(choix_taltr(1), VbStrConv.Lowercase), 0)
                        Else 'Si le talent choisi est talentueux alors il faut choisir la compétence associée
                            Choix.liste_choix.Clear()
                            For i = 0 To W40KCG.liste_compétences_darkheresy.Count - 1
                                Dim tabl() As String = Split(W40KCG.liste_compétences_darkheresy(i).nom, "=")
                                ' Skills already paired with talentueux are left out by building
                                ' the same "talentueux (name)" key that the Add below creates.
                                If liste_tal_arch.ContainsKey("talentueux" + " " + "(" + tabl(0) + ")") = False Then
                                    Choix.liste_choix.Add("comp_archetype" + ";" + tabl(0) + ";" + "1")
                                End If
                            Next
                            For i = 0 To liste_comp_arch_suppl.Count - 1
                                If liste_tal_arch.ContainsKey("talentueux" + " " + "(" + liste_comp_arch_suppl(i) + ")") = False Then
                                    Choix.liste_choix.Add("comp_archetype" + ";" + liste_comp_arch_suppl(i) + ";" + "1")
                                End If
                            Next
                            Choix.liste_choix.Sort()
                            Choix.texte_choix = "Choisir la compétence associée à talentueux"
                            Choix.ShowDialog()
                            Dim choix_comp() As String = Split(Choix.effet_choisi, ";")
                            ' The key is lowercased, for example "talentueux (name)", and the
                            ' value is 0 like other talents.
                            liste_tal_arch.Add(StrConv("talentueux" + " " + "(" + choix_comp(1) + ")", VbStrConv.Lowercase), 0)
                        End If
                        rempli_textbox_arch("talent")
                    End If
                End If

            ' Power lines carry the discipline in field 2, but only the name is stored.
            Case "ajouter_pouvoir"
                'Ici on ajoute un pouvoir à choisir dans les archetype

                For i = 0 To W40KCG.liste_pouvoirs_darkheresy.Count - 1
                    ' A catalogue power is offered only when its exact name is not already in
                    ' liste_pouvoir_arch.
                    If liste_pouvoir_arch.Contains(W40KCG.liste_pouvoirs_darkheresy(i).nom) = True Then

                    Else
                        Choix.liste_choix.Add("pouvoir_archetype" + ";" + W40KCG.liste_pouvoirs_darkheresy(i).nom + ";" + W40KCG.liste_pouvoirs_darkheresy(i).discipline)
                    End If
                Next
                For i = 0 To liste_pouvoirs_arch_suppl.Count - 1
                    ' Extra powers are appended as they are, without a duplicate check.
                    Choix.liste_choix.Add("pouvoir_archetype" + ";" + liste_pouvoirs_arch_suppl(i))
                Next
                Choix.liste_choix.Sort()
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir le pouvoir à ajouter"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        Dim choix_pouv() As String = Split(Choix.effet_choisi, ";")
                        ' Only field 1 is kept, in lowercase, so the discipline is dropped.
                        liste_pouvoir_arch.Add(StrConv(choix_pouv(1), VbStrConv.Lowercase))
                        rempli_textbox_arch("pouvoir")
                    End If
                End If

            ' Armour lines carry the name and then the protection values for head, arms, body and
            ' legs, in fields 1 to 5.
            Case "ajouter_armure"
                'Ici on ajoute une armure à choisir dans les archetypes

                For i = 0 To W40KCG.liste_armures_darkheresy.Count - 1


                    If liste_armure_arch.Contains(W40KCG.liste_armures_darkheresy(i).nom) = True Then

                    Else
                        ' The protection values are concatenated as they are, in the order head,
                        ' arms, body, legs, which the Add below reads back by index.
                        Choix.liste_choix.Add("armure_archetype;" + W40KCG.liste_armures_darkheresy(i).nom + ";" + _
                                              W40KCG.liste_armures_darkheresy(i).pa_tête + ";" + W40KCG.liste_armures_darkheresy(i).pa_bras + ";" + _
                                              W40KCG.liste_armures_darkheresy(i).pa_corps + ";" + W40KCG.liste_armures_darkheresy(i).pa_jambes)
                    End If

                Next
                For i = 0 To liste_armure_arch_suppl.Count - 1
                    ' Extra armour lines must supply the name followed by four values, because
                    ' fields 1 to 5 are all read after the pick.
                    Choix.liste_choix.Add("armure_archetype;" + liste_armure_arch_suppl(i))
                Next
                Choix.liste_choix.Sort()
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir l'armure à ajouter"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        Dim choix_armu() As String = Split(Choix.effet_choisi, ";")
                        ' Stored as "name;head;arms;body;legs" with the name lowercased and the
                        ' values unchanged.
                        liste_armure_arch.Add(StrConv(choix_armu(1), VbStrConv.Lowercase) + ";" + choix_armu(2) + ";" + choix_armu(3) + ";" + choix_armu(4) + ";" + choix_armu(5))
                        rempli_textbox_arch("armure")
                    End If
                End If

            ' Weapon lines carry the name, damage and kind in fields 1 to 3; accessories are asked
            ' for after the pick.
            Case "ajouter_arme"

                'Cette ligne est ajoutée de manière à gérer tous les traits et talents qui ajoutent une arme à tous les autres.
                'Par exemple, sang du tyran ou arme de force ou sang pâle, sans cette ligne, l'arme est toujours ajoutée à la liste car elle résulte d'un trait.
                For i = 0 To W40KCG.liste_armes_darkheresy.Count - 1
                    ' A catalogue weapon is offered only when liste_arme_arch holds no string
                    ' exactly equal to its name.
                    If liste_arme_arch.Contains(W40KCG.liste_armes_darkheresy(i).nom) = True Then

                    Else
                        'Ici la difficulté vient du fait que la chaîne de caractère doit être comprise par les 
                        'les fonctions d'ajout d'arme qui sont faites pour des armes peuvant avoir plusieurs attaques par ex tas de ferraille.
                        Choix.liste_choix.Add("arme_archetype;" + W40KCG.liste_armes_darkheresy(i).nom + ";" + W40KCG.liste_armes_darkheresy(i).dégâts + ";" + W40KCG.liste_armes_darkheresy(i).genre)
                    End If

                Next
                ' Extra weapon lines are appended as they are and must supply damage and kind
                ' after the name.
                For i = 0 To liste_arme_arch_suppl.Count - 1
                    Choix.liste_choix.Add("arme_archetype;" + liste_arme_arch_suppl(i))
                Next
                Choix.liste_choix.Sort()
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir l'arme à ajouter"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        Dim choix_arme() As String = Split(Choix.effet_choisi, ";")

                        ' MessageBox.Show returns a DialogResult, and comparing it with vbYes
                        ' works because DialogResult.Yes and MsgBoxResult.Yes share the same
                        ' underlying value.
                        Dim reponse As MsgBoxResult = MessageBox.Show("Faut-il ajouter des accessoires ?", _
                                                                      "Ajout d'accessoire", MessageBoxButtons.YesNo)
                        ' Stays empty when no accessories are wanted, so the stored weapon then
                        ' ends with an empty fourth field.
                        Dim chaine_suppl As String = ""
                        If reponse = vbYes Then
                            Choix.liste_choix.Clear()
                            ' The count offered runs from 1 up to the number of accessories in the
                            ' catalogue; a catalogue of 3 offers 1, 2 and 3.
                            For i = 1 To W40KCG.liste_accessoires_armes_v3.Count
                                Choix.liste_choix.Add("nb_au_choix" + ";" + CStr(i))
                            Next
                            Choix.texte_choix = "Choisir le nombre d'accessoires"
                            Choix.ShowDialog()
                            Dim nb_accessoires() As String = Split(Choix.effet_choisi, ";")
                            Choix.liste_choix.Clear()
                            ' One dialog is shown per accessory, using the count read from field 1
                            ' of the previous pick.
                            For j = 1 To CInt(nb_accessoires(1))
                                For i = 0 To W40KCG.liste_accessoires_armes_v3.Count - 1
                                    Choix.liste_choix.Add("nb_au_choix" + ";" + W40KCG.liste_accessoires_armes_v3(i).nom)
                                Next
                                Choix.texte_choix = "Choisir l'accessoire " + CStr(j)
                                Choix.ShowDialog()
                                Dim acce() As String = Split(Choix.effet_choisi, ";")
                                ' Accessories are joined with "*", so picks A then B give "A*B".
                                If j > 1 Then
                                    chaine_suppl += "*"
                                End If
                                chaine_suppl += acce(1)

                            Next
                        End If
                        ' Stored as "name;damage;kind;accessories" with only the name lowercased.
                        liste_arme_arch.Add(StrConv(choix_arme(1), VbStrConv.Lowercase) + ";" + choix_arme(2) + ";" + choix_arme(3) + ";" + chaine_suppl)
                        rempli_textbox_arch("arme")
                    End If
                End If

            ' Equipment lines carry only the name in field 1.
            Case "ajouter_equipement"
                'Ici on ajoute un équipement à choisir dans les archetypes
                For i = 0 To W40KCG.liste_équipements_darkheresy.Count - 1
                    ' A catalogue item is offered only when its exact name is not already in
                    ' liste_equip_arch.
                    If liste_equip_arch.Contains(W40KCG.liste_équipements_darkheresy(i).nom) = True Then

                    Else
                        Choix.liste_choix.Add("equipement;" + W40KCG.liste_équipements_darkheresy(i).nom)
                    End If
                Next
                For i = 0 To liste_equip_arch_suppl.Count - 1
                    ' Extra equipment is appended without a duplicate check.
                    Choix.liste_choix.Add("equipement;" + liste_equip_arch_suppl(i))
                Next
                Choix.liste_choix.Sort()
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir l'equipement à ajouter"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    If Choix.effet_choisi <> "annuler" Then
                        Dim choix_equip() As String = Split(Choix.effet_choisi, ";")
                        ' The lowercased name is stored, and the equipment box is redrawn.
                        liste_equip_arch.Add(StrConv(choix_equip(1), VbStrConv.Lowercase))
                        rempli_textbox_arch("equipement")
                    End If
                End If

        End Select
    End Sub


#End Region

End Class
