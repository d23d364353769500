' Helpers for a character sheet. They recompute characteristic totals, find an element in a
' collection by one named field or by a "low-high" range, turn an encoded requirement string into
' readable French text, and remove a character's advances that match a category.
' Rendre_texte_lisible uses Récupère_élément_par_param to turn ids into names from lists on the
' W40KCG form, and calls itself for conditional parts. Option Compare Text makes Select Case,
' Split and Replace ignore case, but the .NET Equals, Contains and StartsWith calls still compare
' exactly.
Option Compare Text
Partial Module fonctions_v3

    ''' <summary>
    ''' The parameter is late-bound, so any object with these fields works. Each total is roll +
    ''' base + modifier + 5 per advance. For example, jet 10, base 20, modif 0, amel 2 and bonus 3
    ''' give 10+20+0+10+3 = 43. CC and CT get no non-multiplied bonus.
    ''' </summary>
    Public Sub Recalcul_caracs(ByVal perso)
        perso.total_cc = perso.jet_cc + perso.base_cc + perso.modif_cc + (perso.amel_cc * 5)
        perso.total_ct = perso.jet_ct + perso.base_ct + perso.modif_ct + (perso.amel_ct * 5)
        perso.total_f = perso.jet_f + perso.base_f + perso.modif_f + (perso.amel_f * 5) + perso.bonus_f_non_mult
        perso.total_e = perso.jet_e + perso.base_e + perso.modif_e + (perso.amel_e * 5) + perso.bonus_e_non_mult
        perso.total_ag = perso.jet_ag + perso.base_ag + perso.modif_ag + (perso.amel_ag * 5) + perso.bonus_ag_non_mult
        perso.total_int = perso.jet_int + perso.base_int + perso.modif_int + (perso.amel_int * 5) + perso.bonus_int_non_mult
        perso.total_per = perso.jet_per + perso.base_per + perso.modif_per + (perso.amel_per * 5) + perso.bonus_per_non_mult

        perso.total_fm = perso.jet_fm + perso.base_fm + perso.modif_fm + (perso.amel_fm * 5) + perso.bonus_fm_non_mult
        perso.total_soc = perso.jet_soc + perso.base_soc + perso.modif_soc + (perso.amel_soc * 5) + perso.bonus_soc_non_mult
    End Sub
    ''' <summary>
    ''' Returns the first element whose chosen field matches the searched text, ignoring case, or
    ''' Nothing. An empty list or a param name not listed below also gives Nothing, because trouvé
    ''' stays False. Each element must expose the named field, and StrConv turns numeric fields into
    ''' text before comparing.
    ''' </summary>
    Public Function Récupère_élément_par_param(ByVal liste As Object, ByVal élément_recherché As String, ByVal param As String)
        Dim t As Object = Nothing, trouvé As Boolean = False
        For Each t In liste
            Select Case param
                Case "chapitre"
                    If StrConv(t.chapitre, VbStrConv.Lowercase).Equals(StrConv(élément_recherché, VbStrConv.Lowercase)) Then
                        trouvé = True
                        Exit For
                    End If
                Case "id"
                    If StrConv(t.id, VbStrConv.Lowercase).Equals(StrConv(élément_recherché, VbStrConv.Lowercase)) Then
                        trouvé = True
                        Exit For
                    End If
                Case "index"
                    If StrConv(t.index, VbStrConv.Lowercase).Equals(StrConv(élément_recherché, VbStrConv.Lowercase)) Then
                        trouvé = True
                        Exit For
                    End If
                Case "nom"
                    If StrConv(t.nom, VbStrConv.Lowercase).Equals(StrConv(élément_recherché, VbStrConv.Lowercase)) Then
                        trouvé = True
                        Exit For
                    End If
                Case "rang"
                    If StrConv(t.rang, VbStrConv.Lowercase).Equals(StrConv(élément_recherché, VbStrConv.Lowercase)) Then
                        trouvé = True
                        Exit For
                    End If
                ' A seuils value such as "3-5" matches ranks 3 to 5 inclusive, so "4" is found.
                ' CInt throws if either bound or the searched value is not numeric.
                Case "seuil" 'recherche dans le tableau des différents seuils possible pour les spécialités dwatch racial marines spatiaux
                    Dim seuils() As String = Split(t.seuils, "-")
                    If CInt(élément_recherché) >= CInt(seuils(0)) And CInt(élément_recherché) <= CInt(seuils(1)) Then 'le rang recherché se trouve entre les valeurs seuils basse et haute
                        trouvé = True
                        Exit For
                    End If
            End Select

        Next
        ' After a loop with no match, t still holds the last element, so it must be cleared here.
        If trouvé = False Then
            t = Nothing
        End If
        Return (t)
    End Function
    ''' <summary>
    ''' Entries are split on "|||". An entry holding "!!" reads as prefix!!condition!!then!!else and
    ''' needs at least four parts. Each part is rendered by recursion, with its trailing newline
    ''' trimmed. Other entries are split on "/" into lines, "||" into alternatives joined by " ou ",
    ''' and "++" into items joined by " et ". An empty input returns an empty string.
    ''' </summary>
    Public Function Rendre_texte_lisible(ByVal texte As String) As String
        Dim txt As String = ""
        If texte.Equals("") = False Then
            Dim tableau() As String = Split(texte, "|||"), i As Integer
            For i = 0 To tableau.Count - 1
                If tableau(i).Contains("!!") Then
                    Dim a() As String = Split(tableau(i), "!!")
                    txt = txt & a(0) & " si " & Rendre_texte_lisible(a(1)).TrimEnd(ControlChars.Cr, ControlChars.Lf) & " alors " & Rendre_texte_lisible(a(2)).TrimEnd(ControlChars.Cr, ControlChars.Lf) & " sinon " & Rendre_texte_lisible(a(3)).TrimEnd(ControlChars.Cr, ControlChars.Lf) & vbCrLf
                Else
                    ' Each "/" piece becomes a separate output line.
                    Dim tableau2() As String = Split(tableau(i), "/")
                    Dim i2 As Integer
                    For i2 = 0 To tableau2.Count - 1
                        Dim ajout_ou As String = ""
                        Dim tableau3() As String = Split(tableau2(i2), "||")
                        Dim i3 As Integer
                        For i3 = 0 To tableau3.Count - 1
                            Dim ajout_et As String = ""
                            Dim tableau4() As String = Split(tableau3(i3), "++")
                            Dim i4 As Integer
                            For i4 = 0 To tableau4.Count - 1 'pour chaque sous-entrée
                                Dim text As String = tableau4(i4)
                                ' Level codes become words. For example, "comp;Perception;2"
                                ' becomes "comp;Perception+10", then "compétence;Perception+10",
                                ' and finally "compétence Perception+10" once the semicolons
                                ' become spaces.
                                If text.StartsWith("comp") Or text.StartsWith("compétence") Then
                                    text = Replace(text, ";1", " acquis")
                                    text = Replace(text, ";2", "+10")
                                    text = Replace(text, ";3", "+20")
                                    text = Replace(text, "comp;", "compétence;")
                                ElseIf text.StartsWith("cout;") Then
                                    ' Replacing the whole text with itself plus a suffix simply
                                    ' appends " XPs" to the cost.
                                    text = Replace(text, text, text & " XPs")
                                ElseIf text.StartsWith("talent") Then
                                    ' A three-field talent shows its count as "x" plus the number
                                    ' only when above 1. For example, "talent;Name;2" becomes
                                    ' "talent Name x2", while a count of 1 is dropped. CInt throws
                                    ' on a non-numeric count.
                                    Dim a() As String = Split(text, ";")
                                    If a.Count.Equals(3) Then
                                        If CInt(a(2)) > 1 Then
                                            text = a(0) & ";" & a(1) & ";x" & a(2)
                                        Else
                                            text = a(0) & ";" & a(1)
                                        End If
                                    End If
                                ElseIf text.StartsWith("trait") Then
                                    ' Same rule as talents, but the count is shown in parentheses.
                                    Dim a() As String = Split(text, ";")
                                    If a.Count.Equals(3) Then
                                        If CInt(a(2)) > 1 Then
                                            text = a(0) & ";" & a(1) & ";(" & a(2) & ")"
                                        Else
                                            text = a(0) & ";" & a(1)
                                        End If
                                    End If
                                ElseIf text.Contains("id spécialité") Then
                                    ' The second field is a specialty id. If the lookup fails, the
                                    ' text is left untouched. A leading "-" turns the label into a
                                    ' negation. Only the first occurrence of the keyword and of
                                    ' the id is replaced, and the id becomes the capitalized name.
                                    Dim tab() As String = Split(text, ";"), spé = Récupère_élément_par_param(My.Forms.W40KCG.liste_spécialités_deathwatch, tab(1), "id")
                                    If Not spé Is Nothing Then
                                        If text.StartsWith("-") Then
                                            text = Replace(text, "-id spécialité", "Spécialité autre que", , 1)
                                        Else
                                            text = Replace(text, "id spécialité", "Spécialité", , 1)
                                        End If
                                        text = Replace(text, tab(1), majuscule(spé.nom, False), , 1)
                                    End If
                                ElseIf text.Contains("id chapitre") Then
                                    Dim tab() As String = Split(text, ";"), chap = Récupère_élément_par_param(My.Forms.W40KCG.liste_chapitres_deathwatch, tab(1), "id")
                                    If Not chap Is Nothing Then
                                        If text.StartsWith("-") Then
                                            text = Replace(text, "-id chapitre", "Chapitre autre que", , 1)
                                        Else
                                            text = Replace(text, "id chapitre", "Chapitre", , 1)
                                        End If
                                        text = Replace(text, tab(1), majuscule(chap.nom, False), , 1)
                                    End If
                                ElseIf text.Contains("id progeniteur") Then
                                    ' Progenitor ids are looked up in the chapter list, the same
                                    ' list used for chapter ids.
                                    Dim tab() As String = Split(text, ";"), chap = Récupère_élément_par_param(My.Forms.W40KCG.liste_chapitres_deathwatch, tab(1), "id")
                                    If Not chap Is Nothing Then
                                        If text.StartsWith("-") Then
                                            text = Replace(text, "-id progeniteur", "Chapitre progéniteur autre que", , 1)
                                        Else
                                            text = Replace(text, "id progeniteur", "Chapitre progéniteur ", , 1)
                                        End If
                                        text = Replace(text, tab(1), majuscule(chap.nom, False), , 1)
                                    End If
                                ElseIf text.Contains("id honneur") Then
                                    Dim tab() As String = Split(text, ";"), honn = Récupère_élément_par_param(My.Forms.W40KCG.liste_honneurs_deathwatch, tab(1), "id")
                                    If Not honn Is Nothing Then
                                        If text.StartsWith("-") Then
                                            text = Replace(text, "-id honneur", "Honneur autre que", , 1)
                                        Else
                                            text = Replace(text, "id honneur", "Honneur", , 1)
                                        End If
                                        text = Replace(text, tab(1), majuscule(honn.nom, False), , 1)
                                    End If
                                End If
                                'remplacements généraux 
                                text = Replace(text, "car;", "caractéristique;")
                                ' "note;" is removed outright, and then every remaining semicolon
                                ' becomes a space, so these steps must come after the specific
                                ' rewrites above, which still match on semicolons.
                                text = Replace(text, "note;", "")
                                text = Replace(text, ";", " ")
                                ' The separator is added only between items, never before the
                                ' first.
                                If Not ajout_et.Equals("") Then ajout_et &= " et "
                                ajout_et &= text
                            Next
                            If Not ajout_ou.Equals("") Then ajout_ou &= " ou "
                            ajout_ou &= ajout_et
                        Next
                        ' Each new line is preceded by CRLF once text exists. Together with the
                        ' CRLF appended after every entry, this leaves a blank line between
                        ' entries and a trailing CRLF, which the recursive calls above trim.
                        If Not txt.Equals("") Then txt &= vbCrLf
                        txt &= ajout_ou
                    Next
                    If Not txt.Equals("") Then txt &= vbCrLf
                End If
            Next

        End If
        Return txt
    End Function
    ''' <summary>
    ''' Removes the advances whose category and subcategory match. A Nothing filter accepts any
    ''' value, so passing Nothing for both removes every advance. Matching uses the exact-case
    ''' Equals.
    ''' </summary>
    Public Sub Suppression_améliorations_promotion(ByVal perso As Object, ByVal catégorie As String, ByVal souscatégorie As String)
        Dim liste_ajouts_supprimes As New List(Of Améliorations_personnage)
        Try
            For Each amélioration In perso.améliorations
                If Not catégorie Is Nothing Then
                    If Not amélioration.catégorie.Equals(catégorie) Then Continue For
                End If
                If Not souscatégorie Is Nothing Then
                    If Not amélioration.souscatégorie.Equals(souscatégorie) Then Continue For
                End If
                ' Matches are gathered first and removed afterwards, because removing items inside
                ' the For Each over the same collection would make the enumeration throw. The
                ' CType throws if an item is not an Améliorations_personnage.
                liste_ajouts_supprimes.Add(CType(amélioration, Améliorations_personnage))
            Next
            'suppression des améliorations supprimées...
            For x = 0 To liste_ajouts_supprimes.Count - 1
                perso.améliorations.remove(liste_ajouts_supprimes(x))
            Next
        Catch ex As Exception
            ' Any failure, including a cast error, only shows a message. Removals already done
            ' before the error stay done.
            MsgBox("Erreur dans la suppression d'amélioration de personnage")
        End Try
    End Sub


End Module
