' Decides whether a character meets a requirement written as a compact text rule, and returns True
' or False. Verif_respect_condition splits the rule into elements joined by "/" (all must hold) or
' "||" (any may hold). Each element is then dispatched on its first ";" field to a check against
' the late-bound character object and the shared reference lists in W40KCG. A leading "-" negates
' an element, and the function calls itself with newly built rule strings for alternatives, choice
' forms, costs and the conditions of faith talents. Unhandled keywords or comparators show a
' message box and do not throw. Under Option Compare Text the Select Case labels match regardless
' of case, while the .Equals, .Contains and .StartsWith calls stay case-sensitive.
Option Compare Text
Imports iTextSharp.text.xml.simpleparser
Imports System.Runtime.CompilerServices
Partial Module fonctions_v3
    ''' <summary>
    ''' perso is typed As Object, so members such as total_ag or talents are resolved at run time by
    ''' late binding. A character class that lacks a member the rule asks for raises an error, and
    ''' only the psy-level check catches it. With no As clause the function returns Object holding a
    ''' Boolean, which callers use directly in If tests. For example, "car;ag;&gt;=;35/historique;X"
    ''' needs an agility total of at least 35 and the background X.
    ''' </summary>
    Function Verif_respect_condition(condition As String, perso As Object)
        ' Starts True, so the rule "-" passes and so does a run of checks that never object. Most
        ' branches below only ever clear it.
        Dim respect_condition As Boolean = True
        ' Runtime class name of the character. The minion-count and origin checks compare it with
        ' "personnage_blackcrusade" to limit themselves to that character type.
        Dim type_perso As String = perso.GetType.Name

        ' The rule "-" means no requirement and returns True untouched.
        If Not condition.Equals("-") Then
            ' Outside an "||" group, "++" is just another AND separator, so it becomes "/" before
            ' the split. Inside a group it is kept, so that each alternative can carry its own
            ' conjunction, which is restored when the alternatives are split below.
            If condition.Contains("++") And Not condition.Contains("||") Then
                condition = Replace(condition, "++", "/")
            End If
            ' Each element must hold. The loop stops at the first one that fails.
            Dim list_condition() As String = Split(condition, "/")
            For l = 0 To list_condition.Count - 1
                If list_condition(l).Contains("||") Then 'S'il y a plusieurs conditions possibles dans une même condition
                    respect_condition = False 'On passe la valeur du respect de la condition à False par défaut, et on la repassera à True si une de ses sous-conditions est remplie
                    ' Example: "talent;A++talent;B||talent;C" splits into "talent;A++talent;B" and
                    ' "talent;C". The first becomes "talent;A/talent;B" and is evaluated whole by
                    ' recursion, so the group passes if both A and B hold, or if C holds.
                    Dim list_sous_condition() As String = Split(list_condition(l), "||")
                    For sc = 0 To list_sous_condition.Count - 1
                        list_sous_condition(sc) = Replace(list_sous_condition(sc), "++", "/")
                        ' Every alternative is evaluated even after one has passed. Any True
                        ' result sticks.
                        If Verif_respect_condition(list_sous_condition(sc), perso) Then respect_condition = True
                    Next
                Else
                    ' Per-element negation flag, reset for each element.
                    Dim condition_inverse As Boolean = False
                    ' Fields are separated by ";": the keyword comes first, then up to three
                    ' arguments whose meaning depends on the keyword, usually a value, a
                    ' comparator and a threshold.
                    Dim verif() As String = Split(list_condition(l), ";")
                    ' A leading minus negates the whole element, so "-historique;X" passes when
                    ' the background is not X. A bare "-" is left alone and reaches the empty
                    ' case.
                    If verif(0).StartsWith("-") And Not verif(0).Equals("-") Then 'On inverse les conditions si nécessaire
                        verif(0) = Mid(verif(0), 2)
                        condition_inverse = True
                    End If
                    ' Dispatch on the keyword. Under Option Compare Text these labels match
                    ' regardless of case.
                    Select Case verif(0)
                        ' An element that is exactly "-", as can be left inside an alternative
                        ' group, imposes nothing.
                        Case "-"
                        Case "allégeance"
                            If Not perso.allégeance.Equals(verif(1)) Then respect_condition = False
                        Case "arme"
                            ' Passes when any weapon's nom equals the given name. The loop stops
                            ' at the first match, so the count is only ever 0 or 1.
                            Dim nb_trouvés As Integer = 0
                            For Each arme In perso.armes
                                If arme.nom.Equals(verif(1)) Then
                                    nb_trouvés += 1
                                    Exit For
                                End If
                            Next
                            If nb_trouvés.Equals(0) Then respect_condition = False
                        Case "assermentation"
                            ' "aucune" requires assermentation to be the empty string. Any other
                            ' value must match exactly.
                            If verif(1).Equals("aucune") Then
                                If Not perso.assermentation.Equals("") Then respect_condition = False
                            Else
                                If Not perso.assermentation.Equals(verif(1)) Then respect_condition = False
                            End If
                        Case "capacité_spéciale"
                            If Not perso.Capacité_spéciale.contains(verif(1)) Then
                                respect_condition = False
                            End If
                        Case "car"
                            ' Choice form, e.g. "car;2 au choix;>=;30": the number before " au
                            ' choix" is how many of the nine characteristics must meet the
                            ' threshold.
                            If list_condition(l).Contains("au choix") Then
                                Dim verif2() As String = Split(list_condition(l), ";")
                                Dim nb_au_choix As Integer = 1
                                Dim nb_condition_car As Integer = 0
                                Dim verif_au_choix() As String = Split(verif2(1), " au choix")
                                ' Splitting "2 au choix" on " au choix" leaves "2". A bare "au
                                ' choix" has no leading space to split on, so it stays whole,
                                ' fails IsNumeric and keeps the default of 1.
                                If IsNumeric(verif_au_choix(0)) Then nb_au_choix = CInt(verif_au_choix(0))
                                'on regarde parmi les carac, laquelle ou lesquelles respectent les conditions
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "cc"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "ct"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "f"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "e"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "ag"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "int"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "per"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "fm"), perso) Then nb_condition_car += 1
                                If Verif_respect_condition(Replace(list_condition(l), verif2(1), "soc"), perso) Then nb_condition_car += 1
                                ' Each recursive call rewrites the choice field into a single
                                ' characteristic, such as "car;cc;>=;30". With totals of 32 for cc
                                ' and 31 for f, and the other seven below 30, two pass and "2 au
                                ' choix" holds, while "3 au choix" fails.
                                If nb_condition_car < nb_au_choix Then respect_condition = False
                            Else
                                Dim value_perso As Object = Nothing
                                ' verif(1) names the value to read: one of the nine characteristic
                                ' totals, or points_corruption, total_infamie, points_folie,
                                ' blessures or points_destin.
                                Select Case verif(1)
                                    Case "cc"
                                        value_perso = perso.total_cc
                                    Case "ct"
                                        value_perso = perso.total_ct
                                    Case "f"
                                        value_perso = perso.total_f
                                    Case "e"
                                        value_perso = perso.total_e
                                    Case "ag"
                                        value_perso = perso.total_ag
                                    Case "int"
                                        value_perso = perso.total_int
                                    Case "per"
                                        value_perso = perso.total_per
                                    Case "fm"
                                        value_perso = perso.total_fm
                                    Case "soc"
                                        value_perso = perso.total_soc

                                        'Cas DH & Deathwatch
                                    Case "corruption"
                                        value_perso = perso.points_corruption
                                    Case "infamie"
                                        value_perso = perso.total_infamie
                                    Case "folie"
                                        value_perso = perso.points_folie
                                    Case "blessures"
                                        value_perso = perso.blessures

                                        'Cas DH & DH:BC & Deathwatch
                                    Case "destin"
                                        value_perso = perso.points_destin

                                    Case Else
                                        ' Unhandled names raise a message rather than an
                                        ' exception, and evaluation continues afterwards.
                                        MsgBox("Vérification de caractéristique, cas manquant : " & verif(1))
                                End Select
                                ' verif(2) is the comparator and verif(3) the integer threshold.
                                ' "car;ag;>=;35" passes with total_ag 40, since 40 >= 35, and
                                ' fails at 34.
                                Select Case verif(2)
                                    Case ">"
                                        If Not value_perso > CInt(verif(3)) Then respect_condition = False
                                    Case ">="
                                        If Not value_perso >= CInt(verif(3)) Then respect_condition = False
                                    Case "<"
                                        If Not value_perso < CInt(verif(3)) Then respect_condition = False
                                    Case "<="
                                        If Not value_perso <= CInt(verif(3)) Then respect_condition = False
                                    Case Else
                                        ' An unknown comparator leaves the element passing after
                                        ' the message.
                                        MsgBox("Vérification de condition de caractéristique, cas manquant : " & verif(2))
                                End Select
                            End If
                        Case "carrière"
                            ' The required name is lowercased before the case-sensitive Equals, so
                            ' only a stored career written in lowercase can match it.
                            If Not perso.carrière.Equals(StrConv(verif(1), VbStrConv.Lowercase)) Then
                                If verif(1).Equals("technoprêtre") Then 'Cas particulier du technoprêtre (situé sur une autre carrière DH)
                                    ' For technoprêtre, a career mismatch is forgiven only when
                                    ' the career plan holds the value "05-promo10".
                                    If Not perso.plan_de_carrière.containsvalue("05-promo10") Then respect_condition = False
                                Else
                                    ' A career of "-" fails. Clearing condition_inverse keeps it
                                    ' failing under a leading minus, so "-carrière;x" does not
                                    ' pass while the career is "-". Any other mismatch simply
                                    ' fails.
                                    If perso.carrière.Equals("-") Then
                                        respect_condition = False
                                        condition_inverse = False 'N'inverse pas cette condition car cela pose problèmes
                                    Else
                                        respect_condition = False
                                    End If
                                End If
                            End If
                        Case "carrière_id"
                            ' Looks the career up by id in the Dark Heresy career list and
                            ' compares names. An id with no match leaves the element passing.
                            Dim carrière As carrières_darkheresy = Récupère_élément_par_param(W40KCG.liste_carrières_darkheresy, verif(1), "id")
                            If carrière IsNot Nothing Then
                                If Not perso.carrière.Equals(carrière.nom) Then respect_condition = False
                            End If
                        Case "chapitre"
                            ' Lowercased before the case-sensitive comparison, like the career
                            ' check.
                            If Not perso.chapitre.Equals(StrConv(verif(1), VbStrConv.Lowercase)) Then
                                respect_condition = False
                            End If
                        Case "comp"
                            ' Named family with a free choice, e.g. "comp;Connaissances (au
                            ' choix);1": any skill whose name starts with the prefix and whose
                            ' rank is at least verif(2) satisfies it.
                            If verif(1).Contains(" (au choix)") Then
                                Dim nom_comp As String = Replace(verif(1), " (au choix)", "")
                                Dim trouvé As Boolean = False
                                For Each compétence In perso.competences
                                    If compétence.nom.StartsWith(nom_comp) And compétence.rang >= CInt(verif(2)) Then
                                        trouvé = True
                                        Exit For
                                    End If
                                Next
                                If trouvé.Equals(False) Then respect_condition = False
                            ElseIf verif(1).Equals("au choix") Then
                                Dim trouvé As Boolean = False
                                For Each compétence In perso.competences
                                    If compétence.rang >= CInt(verif(2)) Then
                                        Dim comp As Object = (Récupère_élément_par_param(perso.talents, "maîtrise (" & compétence.nom & ")", "nom"))
                                        If comp Is Nothing Then
                                            trouvé = True
                                            Exit For
                                        End If
                                    End If
                                Next
                                If trouvé.Equals(False) Then respect_condition = False
                            ElseIf list_condition(l).Contains("au choix") Then
                                Dim verif2() As String = Split(list_condition(l), ";")
                                Dim nb_au_choix As Integer = 1
                                Dim verif_au_choix() As String = Split(verif2(1), " au choix")
                                If IsNumeric(verif_au_choix(0)) Then nb_au_choix = CInt(verif_au_choix(0))
                                Dim nb_comp_trouvées As Integer = 0
                                For Each compétence As competences_personnage In perso.competences
                                    If compétence.rang >= CInt(verif2(2)) Then nb_comp_trouvées += 1
                                Next
                                If nb_comp_trouvées < nb_au_choix Then respect_condition = False
                            Else
                                ' An empty skill list skips the check and passes. A named skill
                                ' that cannot be found only shows a message and also leaves the
                                ' element passing.
                                If perso.competences.count > 0 Then
                                    Dim monComp As Object = Récupère_élément_par_param(perso.competences, verif(1), "nom")
                                    If monComp IsNot Nothing Then
                                        If Not monComp.rang >= CInt(verif(2)) Then respect_condition = False
                                    Else
                                        MsgBox("Impossible de trouver la compétence " & verif(1) & " depuis la vérification des conditions")
                                    End If
                                End If
                            End If
                        Case "cout"
                            ' Affordability test: xp_total minus xp_actuel must be at least the
                            ' cost. With 1000 and 700, a cost of 250 passes (300 >= 250) and a
                            ' cost of 400 fails.
                            If Not perso.xp_total - perso.xp_actuel >= CInt(verif(1)) Then respect_condition = False
                        ' Format "cout conditionnel;base;alt1--alt2", where each alternative is
                        ' "kind:key:cost" separated by ":". The base cost is checked first, and
                        ' matching alternatives can overturn that result.
                        Case "cout conditionnel"
                            Dim cout As Integer = CInt(verif(1))
                            ' Base check through the plain "cout" form, built as a new rule
                            ' string.
                            If Not Verif_respect_condition("cout;" & cout, perso) Then respect_condition = False
                            Dim list_cout_conditionnel() As String = Split(verif(2), "--")
                            For boucle = 0 To list_cout_conditionnel.Count - 1
                                Dim cout_conditionnel() As String = Split(list_cout_conditionnel(boucle), ":")
                                Select Case cout_conditionnel(0)
                                    Case "historique"
                                        ' When the background matches, the result is recomputed
                                        ' from the alternative cost alone and replaces the base
                                        ' outcome. With 450 available, base 500 fails at first;
                                        ' then "historique:X:300" with background X makes it pass.
                                        If cout_conditionnel(1).Equals(perso.historique) Then
                                            cout = cout_conditionnel(2)
                                            respect_condition = True
                                            If Not Verif_respect_condition("cout;" & cout, perso) Then respect_condition = False
                                        End If
                                    Case "catégorie_talent_foi"
                                        Dim nb_trouvé As Integer = 0
                                        ' Walks every faith talent in the global list. A talent
                                        ' counts when the character does not own it, it meets its
                                        ' own condition (checked by recursion) and it is
                                        ' affordable at the current cost. The cost becomes the
                                        ' alternative value once a talent of the named category is
                                        ' met.
                                        For Each talent_de_foi In W40KCG.liste_talents_de_foi_darkheresy
                                            If perso.talents_de_foi.contains(talent_de_foi) Then GoTo talent_suivant
                                            If Not Verif_respect_condition(talent_de_foi.condition, perso) Then GoTo talent_suivant
                                            If talent_de_foi.categorie.Equals(cout_conditionnel(1)) Then cout = CInt(cout_conditionnel(2))
                                            If Not Verif_respect_condition("cout;" & cout, perso) Then GoTo talent_suivant

                                            nb_trouvé += 1
' Target of the early skips: jumping here moves on to the next faith talent without counting it.
talent_suivant:
                                        Next
                                        ' A True here overrides both the base check and any
                                        ' earlier failed alternative. No match leaves the earlier
                                        ' result standing.
                                        If nb_trouvé >= 1 Then
                                            respect_condition = True
                                        End If
                                    Case Else
                                        MsgBox("Type de condition manquant dans la vérification des couts conditionnels")
                                End Select
                            Next
                        Case "cyber"
                            ' Choice form "cyber;au choix;type:X" or "cyber;au choix;qualité:Y":
                            ' passes when at least one cybernetic of that type or quality is
                            ' present. Any other kind before ":" counts nothing and fails.
                            If verif(1).Equals("au choix") Then
                                Dim verif2() As String = Split(verif(2), ":")
                                Dim nb_laquais As Integer = 0
                                Select Case verif2(0)
                                    Case "type"
                                        For Each cybernétique As cyber_personnage_roguetrader In perso.Cybernétiques
                                            If cybernétique.type.Equals(verif2(1)) Then nb_laquais += 1
                                        Next
                                    Case "qualité"
                                        For Each cybernétique As cyber_personnage_roguetrader In perso.Cybernétiques
                                            If cybernétique.qualité.Equals(verif2(1)) Then nb_laquais += 1
                                        Next
                                End Select
                                If nb_laquais <= 0 Then respect_condition = False
                            Else
                                ' Otherwise a cybernetic with that exact name must be found. Late
                                ' binding resolves member names regardless of case, so
                                ' Cybernétiques and cybernétiques reach the same member.
                                Dim cyber As Object = Récupère_élément_par_param(perso.cybernétiques, verif(1), "nom")
                                If cyber Is Nothing Then respect_condition = False
                            End If
                        Case "discipline" 'Juste pour Deathwatch
                            If verif(1).Equals("au choix") Then
                                ' "au choix" needs at least one discipline. A name needs that
                                ' exact entry.
                                If perso.disciplines.count.equals(0) Then respect_condition = False
                            Else
                                If Not perso.disciplines.contains(verif(1)) Then respect_condition = False
                            End If
                        Case "expérience vécue"
                            If Not perso.liste_xp_vécues.contains(verif(1)) Then respect_condition = False
                        Case "groupe"
                            Select Case verif(1)
                                Case "adeptus astartes"
                                    ' Passes only when the game code jeu, read from outside the
                                    ' function, is "DW". The character itself is not examined.
                                    If Not jeu.Equals("DW") Then respect_condition = False
                                Case Else
                                    MsgBox("Vérification de condition de groupe, cas manquant : " & verif(1))
                            End Select
                        Case "historique"
                            If Not perso.historique.Equals(verif(1)) Then respect_condition = False

                        'Juste pour DH
                        Case "id_promotion"
                            Dim trouvé As Boolean = False
                            ' plan_de_carrière is iterated as key/value pairs, and the id is
                            ' matched against the values.
                            For Each promotion In perso.plan_de_carrière
                                If promotion.value.Equals(verif(1)) Then
                                    trouvé = True
                                    Exit For
                                End If
                            Next
                            If trouvé.Equals(False) Then
                                respect_condition = False
                            End If

                        Case "id carrière exaltée"
                            ' Unlike the career-id check, an id missing from the exalted-career
                            ' list makes the element fail. The character's carrière_exaltée is
                            ' compared with the entry's id, not its name.
                            Dim carrière_exaltée As base_avec_effet_et_condition = Récupère_élément_par_param(W40KCG.liste_carrières_exaltées_darkheresy, verif(1), "id")
                            If carrière_exaltée IsNot Nothing Then
                                If Not perso.carrière_exaltée.Equals(carrière_exaltée.id) Then respect_condition = False
                            Else
                                respect_condition = False
                            End If
                        Case "id chapitre"
                            Dim chapitre As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, verif(1), "id")
                            If chapitre IsNot Nothing Then
                                If Not perso.chapitre.Equals(chapitre.nom) Then respect_condition = False
                            Else
                                respect_condition = False
                            End If
                        Case "id honneur"
                            If Not perso.id_honneurs.contains(verif(1)) Then respect_condition = False
                        Case "id progeniteur"
                            ' The character's chapter is found by name and the required one by id.
                            ' The element passes when the character's chapter lists that chapter's
                            ' name as its progeniteur. If either lookup fails, the element fails.
                            Dim origine As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, perso.chapitre, "nom")
                            Dim progéniteur As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, verif(1), "id")
                            If origine IsNot Nothing And progéniteur IsNot Nothing Then
                                If Not origine.progeniteur.Equals(progéniteur.nom) Then respect_condition = False
                            Else
                                respect_condition = False
                            End If
                        Case "id spécialité"
                            ' The specialty id is resolved through the Deathwatch specialty list
                            ' and then compared by name. Unknown ids fail.
                            Dim spécialité As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_spécialités_deathwatch, verif(1), "id")
                            If spécialité IsNot Nothing Then
                                If Not perso.spécialité.Equals(spécialité.nom) Then respect_condition = False
                            Else
                                respect_condition = False
                            End If
                        Case "id spécialité avancée"
                            ' Compared with the stored value directly, with no list lookup.
                            If Not perso.spécialité_avancée.Equals(verif(1)) Then respect_condition = False
                        Case "id talent"
                            ' The talent must be present with a rank above zero. An absent talent
                            ' fails.
                            Dim talent As Object = Récupère_élément_par_param(perso.talents, verif(1), "id")
                            If talent IsNot Nothing Then
                                If Not talent.rang > 0 Then respect_condition = False
                            Else
                                respect_condition = False
                            End If
                        Case "id talent foi"
                            Dim talent_de_foi As talents_de_foi_darkheresy = Récupère_élément_par_param(perso.talents_de_foi, verif(1), "id")
                            If talent_de_foi Is Nothing Then
                                respect_condition = False
                            End If
                        Case "id trait"
                            ' As for talents, the trait must be present with a rank above zero,
                            ' and an absent trait fails.
                            Dim trait As traits_personnage = Récupère_élément_par_param(perso.traits, verif(1), "id")
                            If trait IsNot Nothing Then
                                If trait.rang <= 0 Then respect_condition = False
                            Else
                                respect_condition = False
                            End If
                        Case "implant"
                            If Not perso.implants.Contains(verif(1)) Then respect_condition = False

                        Case "lignée_navigator"
                            ' Any mismatch fails. A lineage of "-" fails even when the element is
                            ' negated, because condition_inverse is cleared.
                            If Not perso.lignée_navigator.Equals(verif(1)) Then
                                respect_condition = False
                            End If
                            If perso.lignée_navigator.Equals("-") Then
                                respect_condition = False
                                condition_inverse = False 'N'inverse pas cette condition car cela pose problèmes
                            End If
                        Case "marque du chaos" 'Juste en BC
                            ' A mark effect of "-" fails outright. Otherwise the allegiance must
                            ' equal the given name.
                            If perso.effet_de_marque.Equals("-") Then
                                respect_condition = False
                            Else
                                If Not perso.allégeance.Equals(verif(1)) Then respect_condition = False
                            End If
                        Case "marque de fabrique" 'Juste en DW
                            Dim nb_trouvés As Integer = 0
                            ' Only the "cout_max" sub-form is handled: it needs at least one mark
                            ' whose cout_max equals the integer in verif(2).
                            If verif(1).Equals("cout_max") Then
                                For Each marque_de_fabrique As marque_de_fabrique_deathwatch In perso.marques_de_fabrique
                                    If marque_de_fabrique.cout_max.Equals(CInt(verif(2))) Then nb_trouvés += 1
                                Next
                                If nb_trouvés.Equals(0) Then respect_condition = False
                            Else
                                MsgBox("Recherche de condition de marque de fabrique, cas manquant : " & verif(1))
                            End If
                        Case "mutation"
                            Select Case verif(1)
                                Case "aucune"
                                    ' Only "aucune" is handled: it passes when the mutation list
                                    ' is empty.
                                    If perso.mutations.count > 0 Then respect_condition = False
                                Case Else
                                    MsgBox("Cas manquant la vérification des condition de mutations")
                            End Select

                        Case "monde"
                            If Not perso.monde_origine.Equals(verif(1)) Then respect_condition = False

                        Case "nb laquais" 'Juste pour DH-BC
                            ' Applies only to Black Crusade characters, identified by runtime type
                            ' name. Other character types fail this element.
                            If type_perso.Equals("personnage_blackcrusade") Then
                                Dim nb_laquais As Integer = perso.laquais.count
                                Dim seuil_laquais As Integer = 0
                                ' The threshold is a literal number or "bsoc", which is read as
                                ' bonus_soc.
                                If IsNumeric(verif(2)) Then
                                    seuil_laquais = CInt(verif(2))
                                Else
                                    Select Case verif(2)
                                        Case "bsoc"
                                            seuil_laquais = perso.bonus_soc
                                        Case Else
                                            MsgBox("Valeur de '" & verif(2) & "' manquante pour la vérification du nombre de laquais dans la fonction de vérification des conditions")
                                    End Select
                                End If
                                ' With bonus_soc 4, "nb laquais;>=;bsoc" needs four or more
                                ' minions, while "nb laquais;<=;bsoc" passes with three and fails
                                ' with four.
                                Select Case verif(1)
                                    Case ">="
                                        If nb_laquais < seuil_laquais Then respect_condition = False
                                    Case "<="
                                        ' Checked before the talent adds its minion, so a count
                                        ' already at the threshold fails.
                                        If nb_laquais >= seuil_laquais Then respect_condition = False
                                    Case Else
                                        MsgBox("Cas '" & verif(1) & "' manquant dans l'analyse d'effet du nombre de laquais du chaos")
                                End Select
                            Else
                                respect_condition = False
                            End If
                        Case "niveau psy"
                            Dim niveau_psy As Integer = 0
                            ' A character whose class has no niveau_psy member throws on the
                            ' late-bound read. The fallback uses the rank of a talent named
                            ' "niveau psy", or 0 when neither exists.
                            Try
                                niveau_psy = perso.niveau_psy
                            Catch ex As Exception
                                Dim psy = Récupère_élément_par_param(perso.talents, "niveau psy", "nom")
                                If psy IsNot Nothing Then niveau_psy = psy.rang
                            End Try
                            ' A bare number demands exactly that level. Otherwise verif(1) is a
                            ' comparator and verif(2) the bound.
                            If IsNumeric(verif(1)) Then
                                If Not niveau_psy.Equals(CInt(verif(1))) Then respect_condition = False
                            Else
                                ' The bound text "bfm+bcorruption" is replaced by bonus_fm plus a
                                ' tenth of the corruption points, rounded down. With bonus_fm 4
                                ' and 27 corruption points this gives 4 + 2 = 6, so "<=" passes up
                                ' to level 6. An unknown comparator fails.
                                verif(2) = Replace(verif(2), "bfm+bcorruption", perso.bonus_fm + Math.Floor(perso.points_corruption / 10)) 'Car un bonus avec un jet aléatoire ne marche pas
                                If verif(1).Equals(">=") Then
                                    If niveau_psy < CInt(verif(2)) Then respect_condition = False
                                ElseIf verif(1).Equals("<=") Then
                                    If niveau_psy > CInt(verif(2)) Then respect_condition = False
                                ElseIf verif(1).Equals("<") Then
                                    If niveau_psy >= CInt(verif(2)) Then respect_condition = False
                                Else
                                    respect_condition = False
                                End If
                            End If
                        Case "origine" 'Juste pour BC
                            ' Black Crusade characters only. Other character types fail.
                            If type_perso.Equals("personnage_blackcrusade") Then
                                If Not perso.origine.Equals(verif(1)) Then respect_condition = False
                            Else
                                respect_condition = False
                            End If
                        Case "pouvoir" 'Pour Deathwatch
                            ' Form "pouvoir;discipline;D;N": needs at least N powers of discipline
                            ' D, and counting stops once N is reached. Any other second field is a
                            ' power name that must be present.
                            If verif(1).Equals("discipline") Then 'Pour Deathwatch
                                Dim nb_discipline As Integer = 0
                                For Each pouvoir In perso.pouvoirs
                                    If pouvoir.discipline.Equals(verif(2)) Then nb_discipline += 1
                                    If nb_discipline >= CInt(verif(3)) Then Exit For
                                Next
                                If nb_discipline < CInt(verif(3)) Then
                                    respect_condition = False
                                End If
                            Else
                                Dim pouvoir As Object = Récupère_élément_par_param(perso.pouvoirs, verif(1), "nom")
                                If pouvoir Is Nothing Then respect_condition = False
                            End If
                        Case "promotion"
                            If IsNumeric(verif(1)) Then 'Dans ce cas, il suffit de regarder les id de promotion, qui se suivent
                                If Not perso.promotion >= CInt(verif(1)) Then respect_condition = False
                            Else
                                ' Otherwise verif(1) is a comparator and verif(2) the promotion
                                ' number. "promotion;<;3" passes at promotion 2 and fails at 3. An
                                ' unknown comparator fails after a message.
                                Select Case verif(1)
                                    Case ">"
                                        If Not perso.promotion > CInt(verif(2)) Then respect_condition = False
                                    Case ">="
                                        If Not perso.promotion >= CInt(verif(2)) Then respect_condition = False
                                    Case "<"
                                        If Not perso.promotion < CInt(verif(2)) Then respect_condition = False
                                    Case "<="
                                        If Not perso.promotion <= CInt(verif(2)) Then respect_condition = False
                                    Case "="
                                        If Not perso.promotion.Equals(CInt(verif(2))) Then respect_condition = False
                                    Case Else
                                        MsgBox("Impossible de trouver le comparateur de promotion " & verif(1) & " dans la vérification des conditions")
                                        respect_condition = False
                                End Select
                            End If

                        Case "renom"
                            Dim l_renom As Object = Nothing
                            ' Named renown ranks are looked up in the Deathwatch list, which is
                            ' assigned only when jeu is "DW".
                            If jeu.Equals("DW") Then l_renom = W40KCG.liste_renoms_deathwatch

                            'Pour DH & DW
                            If Not verif(1).Equals("-") Then
                                ' A number is a minimum renown, so "renom;40" passes at 40 or
                                ' more. A name uses that rank's valeur_min, and an unknown name
                                ' shows a message and leaves the element passing. "-" imposes
                                ' nothing.
                                If IsNumeric(verif(1)) Then
                                    If CInt(verif(1)) > perso.renom Then respect_condition = False
                                Else
                                    Dim seuil_renom As Object = Récupère_élément_par_param(l_renom, verif(1), "nom")
                                    If seuil_renom IsNot Nothing Then
                                        If seuil_renom.valeur_min > perso.renom Then respect_condition = False
                                    Else
                                        MsgBox(String.Format("Impossible de trouver les seuils de renom pour {0} depuis la vérification des conditions", verif(1)))
                                    End If
                                End If
                            End If

                        Case "rite d'assermentation" 'Juste pour DW
                            ' Defined only for Deathwatch, where it requires the archiviste
                            ' specialty. In any other game it fails after a message naming
                            ' jeu_long.
                            Select Case jeu
                                Case "DW"
                                    If Not perso.spécialité.Equals("archiviste") Then respect_condition = False
                                Case Else
                                    MsgBox("Impossible de vérifier la condition 'rite d'assermentation' pour le jeu " & jeu_long)
                                    respect_condition = False
                            End Select
                        Case "sexe" 'Juste pour BC
                            If Not perso.sexe.Equals(verif(1)) Then respect_condition = False

                        Case "spécialité" 'Juste pour DW & DH
                            If Not perso.spécialité.Equals(verif(1)) Then respect_condition = False

                        Case "talent"
                            ' A talent still marked "(à définir)" fails. Continue For jumps
                            ' straight to the next element and skips the negation step, so a
                            ' leading minus does not turn it into a pass.
                            If verif(1).Contains("(à définir)") Then
                                respect_condition = False
                                Continue For
                            End If
                            If verif(1).Contains(" (au choix)") Then
                                ' Family form: counts non-multiple talents whose name starts with
                                ' the prefix and whose rank is above zero, and requires verif(2)
                                ' of them, or one by default. A matching multiple talent only
                                ' shows a message and is not counted.
                                Dim nom_talent As String = Replace(verif(1), " (au choix)", "")
                                Dim nb_trouvés As Integer = 0
                                Dim rechercher_multiple As Integer = 1
                                If verif.count > 2 Then rechercher_multiple = CInt(verif(2))
                                For Each talent In perso.talents
                                    If talent.nom.StartsWith(nom_talent) Then
                                        If talent.multiple Then
                                            MsgBox("recherche de condition de talent multiple au choix")
                                        Else
                                            If talent.rang > 0 Then
                                                nb_trouvés += 1
                                            End If
                                        End If
                                    End If
                                Next
                                If nb_trouvés < rechercher_multiple Then respect_condition = False
                            Else
                                ' Single talent: a minimum rank of 1 by default, or a numeric
                                ' verif(2) as the minimum rank, or a comparator in verif(2) with a
                                ' bound in verif(3). The bound may be "be" for bonus_e, so
                                ' "talent;X;>=;be" with bonus_e 3 needs rank 3 or more.
                                Dim talent As Object = Récupère_élément_par_param(perso.talents, verif(1), "nom")
                                If talent IsNot Nothing Then
                                    Dim rang_monde As Integer = 1
                                    If verif.count > 2 Then
                                        If IsNumeric(verif(2)) Then
                                            rang_monde = CInt(verif(2)) 'Car verif(2) c'est ici le rang minimum requis
                                            If Not talent.rang >= rang_monde Then respect_condition = False
                                        Else
                                            If IsNumeric(verif(3)) Then
                                                rang_monde = CInt(verif(3))
                                            Else
                                                Select Case verif(3)
                                                    Case "be"
                                                        rang_monde = perso.bonus_e
                                                    Case Else
                                                        MsgBox("condition manquante dans la vérification des conditions des talents : " & verif(3))
                                                End Select
                                            End If
                                            Select Case verif(2)
                                                Case ">="
                                                    If Not talent.rang >= rang_monde Then respect_condition = False
                                                Case ">"
                                                    If Not talent.rang > rang_monde Then respect_condition = False
                                                Case "<="
                                                    If Not talent.rang <= rang_monde Then respect_condition = False
                                                Case "<"
                                                    If Not talent.rang < rang_monde Then respect_condition = False
                                                Case Else
                                                    MsgBox("Indicateur manquant dans la vérification des conditions des talents : " & verif(2))
                                                    respect_condition = False
                                            End Select
                                        End If
                                    Else
                                        If Not talent.rang >= rang_monde Then respect_condition = False
                                    End If
                                Else
                                    ' An unknown talent name shows a message only when the
                                    ' character has at least one talent. Either way the element
                                    ' passes.
                                    If perso.talents.count > 0 Then MsgBox("Impossible de trouver le talent " & verif(1) & " depuis la vérification des conditions. Condition complète : " & list_condition(l))
                                End If
                            End If
                        Case "id talent virtuose"
                            ' The virtuoso talent is found by id in the global list and must be in
                            ' the character's talents_virtuose. An unknown id shows a message and
                            ' passes.
                            Dim ref As talents_virtuose_darkheresy = Récupère_élément_par_param(W40KCG.liste_talents_virtuose_darkheresy, verif(1), "id")
                            If ref IsNot Nothing Then
                                If Not perso.talents_virtuose.contains(ref) Then respect_condition = False
                            Else
                                MsgBox("Impossible de trouver le talent de virtuose d'id " & verif(1) & ")")
                            End If
                        Case "-talent"
                            Dim talent As Object = Récupère_élément_par_param(perso.talents, verif(1), "nom")
                            If talent IsNot Nothing Then
                                If talent.rang > 1 Then respect_condition = False
                            Else
                                MsgBox("Impossible de trouver le talent non autorisé " & verif(1) & " depuis la vérification des conditions")
                            End If
                        Case "technique psychique"
                            ' Passes when a psychic technique of that name is found. The empty
                            ' Then branch leaves the result untouched.
                            Dim technique As Object = Récupère_élément_par_param(perso.techniques_psy, verif(1), "nom")
                            If technique IsNot Nothing Then

                            Else
                                respect_condition = False
                            End If
                        Case "trait"
                            Dim trait As Object = Récupère_élément_par_param(perso.traits, verif(1), "nom")
                            ' With no traits at all, the check is skipped and passes. Otherwise
                            ' the named trait needs rank 1 or more, and an unknown name only shows
                            ' a message.
                            If perso.traits.count > 0 Then
                                If trait IsNot Nothing Then
                                    If trait.rang < 1 Then respect_condition = False
                                Else
                                    MsgBox("Impossible de trouver le trait " & verif(1) & " depuis la vérification des conditions")
                                End If
                            End If
                        Case "type_monde_origine"
                            ' Same pattern as the navigator lineage: a mismatch fails, and "-"
                            ' fails without being inverted.
                            If Not perso.type_monde_origine.Equals(verif(1)) Then respect_condition = False
                            If perso.type_monde_origine.Equals("-") Then
                                respect_condition = False
                                condition_inverse = False 'N'inverse pas cette condition car cela pose problèmes
                            End If

                        Case Else
                            ' Unknown keywords fail the element after a message.
                            MsgBox("Vérification de condition, cas manquant : " & verif(0))
                            respect_condition = False
                    End Select
                    ' Negation is applied after the keyword check, so each branch above is written
                    ' for the positive sense.
                    If condition_inverse = True Then
                        If respect_condition = False Then respect_condition = True Else respect_condition = False 'Inversion de la condition
                    End If
                End If
                ' Ends the AND early: later elements are not evaluated once one has failed.
                If respect_condition = False Then Exit For
            Next
        End If
        Return respect_condition
    End Function

End Module
