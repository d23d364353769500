' Handlers on the chapter-editing form that fill in the fields of nouveau_chapitre and show them
' on its labels. They all use one shared Choix dialog: each step sets texte_choix, and sometimes
' liste_choix and effet_choisi, calls ShowDialog, then reads the answer back from effet_choisi, so
' those fields must be set before every call. The name handler rolls a random two-part name until
' it is not already in W40KCG.liste_chapitres_deathwatch, then asks for a name that is also free.
' The effect handlers build strings of ';'-separated fields and join them to
' nouveau_chapitre.effet with '/'.
Option Compare Text

Partial Public Class outils_chapitre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a name suggestion from two d100 tables and rolls again whenever the result is already
    ''' a chapter's "nom". The suggestion only appears in the prompt text; the name actually kept is
    ''' whatever the user types, checked against the same list.
    ''' </summary>
    Private Sub bouton_modifier_nom_chapitre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_modifier_nom_chapitre.Click
        ' Starting with a non-Nothing instance makes the While body run at least once; the
        ' instance itself is never used.
        Dim temp_chapitre As New chapitres_deathwatch
        Dim nom_chapitre As String = ""
        Dim second_nom_chapitre As String = ""
        While temp_chapitre IsNot Nothing
            temp_chapitre = Nothing
            nom_chapitre = ""
            ' The first word is picked from weighted ranges that together cover 1 to 100, so wider
            ' ranges come up more often: a roll of 35 falls in 34 To 37 and gives "golden", while
            ' "silver", "star" and "steel" each take five values.
            Select Case aleat(100, "")
                Case 1
                    nom_chapitre = "argent"
                Case 2 To 4
                    nom_chapitre = "black"
                Case 5 To 6
                    nom_chapitre = "shadow"
                Case 7 To 8
                    nom_chapitre = "bloody"
                Case 9 To 10
                    nom_chapitre = "brazen"
                Case 11 To 13
                    nom_chapitre = "celestial"
                Case 14 To 16
                    nom_chapitre = "crimson"
                Case 17 To 20
                    nom_chapitre = "dark"
                Case 21 To 23
                    nom_chapitre = "death"
                Case 24 To 25
                    nom_chapitre = "doom"
                Case 26 To 29
                    nom_chapitre = "emperor's"
                Case 30 To 31
                    nom_chapitre = "fiery"
                Case 32 To 33
                    nom_chapitre = "flesh"
                Case 34 To 37
                    nom_chapitre = "golden"
                Case 38 To 39
                    nom_chapitre = "guardian"
                Case 40 To 41
                    nom_chapitre = "halo"
                Case 42 To 43
                    nom_chapitre = "honoured"
                Case 44 To 46
                    nom_chapitre = "imperial"
                Case 47 To 50
                    nom_chapitre = "iron"
                Case 51 To 52
                    nom_chapitre = "mailed"
                Case 53 To 54
                    nom_chapitre = "millenial"
                Case 55 To 58
                    nom_chapitre = "night"
                Case 59 To 60
                    nom_chapitre = "omega"
                Case 61 To 62
                    nom_chapitre = "obsidian"
                Case 63 To 66
                    nom_chapitre = "red"
                Case 67 To 69
                    nom_chapitre = "sable"
                Case 70 To 74
                    nom_chapitre = "silver"
                Case 75 To 78
                    nom_chapitre = "space"
                Case 79 To 83
                    nom_chapitre = "star"
                Case 84 To 88
                    nom_chapitre = "steel"
                Case 89 To 91
                    nom_chapitre = "storm"
                Case 92 To 93
                    nom_chapitre = "thunder"
                Case 94
                    nom_chapitre = "ultimate"
                Case 95
                    nom_chapitre = "ultra"
                Case 96 To 98
                    nom_chapitre = "war"
                Case 99 To 100
                    nom_chapitre = "white"
            End Select
            ' Cleared on each pass so a value from the previous attempt can never carry into a new
            ' combination.
            second_nom_chapitre = ""
            ' Select Case takes the first Case that matches, so a roll of 55, which appears in
            ' both 54 To 55 and 55 To 57, gives "panthers". Rolls of 96 to 100 give bracketed text
            ' that asks the user to put in a home world or a hero's name.
            Select Case aleat(100, "")
                Case 1 To 3
                    second_nom_chapitre = "angels"
                Case 4 To 5
                    second_nom_chapitre = "bearers"
                Case 6 To 7
                    second_nom_chapitre = "blood"
                Case 8 To 11
                    second_nom_chapitre = "brothers"
                Case 12 To 13
                    second_nom_chapitre = "champions"
                Case 14 To 15
                    second_nom_chapitre = "consuls"
                Case 16 To 17
                    second_nom_chapitre = "crusaders"
                Case 18 To 19
                    second_nom_chapitre = "death"
                Case 20 To 21
                    second_nom_chapitre = "destroyers"
                Case 22 To 23
                    second_nom_chapitre = "devourers"
                Case 24 To 25
                    second_nom_chapitre = "dragons"
                Case 26 To 27
                    second_nom_chapitre = "eagles"
                Case 28 To 30
                    second_nom_chapitre = "fists"
                Case 31 To 32
                    second_nom_chapitre = "falcons"
                Case 33
                    second_nom_chapitre = "fire"
                Case 34
                    second_nom_chapitre = "fury"
                Case 35
                    second_nom_chapitre = "griffons"
                Case 36 To 37
                    second_nom_chapitre = "guard"
                Case 38 To 39
                    second_nom_chapitre = "hands"
                Case 40
                    second_nom_chapitre = "hawks"
                Case 41
                    second_nom_chapitre = "helms"
                Case 42 To 43
                    second_nom_chapitre = "hunter"
                Case 44
                    second_nom_chapitre = "inferno"
                Case 45
                    second_nom_chapitre = "jaguars"
                Case 46 To 47
                    second_nom_chapitre = "knights"
                Case 48
                    second_nom_chapitre = "lions"
                Case 49 To 50
                    second_nom_chapitre = "lords"
                Case 51 To 52
                    second_nom_chapitre = "marauders"
                Case 53
                    second_nom_chapitre = "nightmare"
                Case 54 To 55
                    second_nom_chapitre = "panthers"
                Case 55 To 57
                    second_nom_chapitre = "paladins"
                Case 58
                    second_nom_chapitre = "questors"
                Case 59
                    second_nom_chapitre = "rampagers"
                Case 60 To 61
                    second_nom_chapitre = "scorpions"
                Case 62 To 63
                    second_nom_chapitre = "sentinels"
                Case 64 To 65
                    second_nom_chapitre = "skulls"
                Case 66 To 67
                    second_nom_chapitre = "souls"
                Case 68 To 70
                    second_nom_chapitre = "sons"
                Case 71
                    second_nom_chapitre = "spectres"
                Case 72 To 73
                    second_nom_chapitre = "swords"
                Case 74 To 75
                    second_nom_chapitre = "talons"
                Case 76 To 77
                    second_nom_chapitre = "tearers"
                Case 78 To 79
                    second_nom_chapitre = "templars"
                Case 80
                    second_nom_chapitre = "tigers"
                Case 81
                    second_nom_chapitre = "ultima"
                Case 82 To 83
                    second_nom_chapitre = "vengeance"
                Case 84 To 85
                    second_nom_chapitre = "valedictors"
                Case 86 To 87
                    second_nom_chapitre = "wardens"
                Case 88 To 90
                    second_nom_chapitre = "warriors"
                Case 91 To 92
                    second_nom_chapitre = "wings"
                Case 93 To 94
                    second_nom_chapitre = "wolves"
                Case 95
                    second_nom_chapitre = "zephyrs"
                Case 96 To 98
                    second_nom_chapitre = "[nom du monde natal du chapitre]"
                Case 99 To 100
                    second_nom_chapitre = "[nom d'un héros du chapitre]"
            End Select
            ' A non-Nothing result means the two words joined by a space already name a chapter,
            ' so the loop rolls again. Nothing ends the loop and keeps the current pair as the
            ' suggestion.
            temp_chapitre = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, nom_chapitre & " " & second_nom_chapitre, "nom")
        End While
        'choisir un nouveau nom jusqu'à obtenir un inexistant
        Choix.effet_choisi = "textbox"
        ' effet_choisi is preset to the marker "textbox". The loop below runs again while that
        ' marker is still there, so it ends only once the dialog leaves some other value in
        ' effet_choisi.
        Choix.texte_choix = "choisir un nouveau nom pour le chapitre. le programme propose " & nom_chapitre & " " & second_nom_chapitre
        While Choix.effet_choisi.Equals("textbox")
            Choix.ShowDialog()
            Dim choisi_temp As chapitres_deathwatch
            ' The typed text is lowercased before the lookup because names are stored lowercased
            ' (see the assignment after the loop).
            choisi_temp = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, StrConv(Choix.effet_choisi, VbStrConv.Lowercase), "nom")
            If choisi_temp IsNot Nothing Then
                ' The rejected name goes into the next prompt, and putting the marker back makes
                ' the loop ask again.
                Choix.texte_choix = "choisir un nouveau nom pour le chapitre" & vbCrLf & Choix.effet_choisi & " n'est pas disponible"
                Choix.effet_choisi = "textbox"
            End If
        End While
        ' The name is stored lowercased but shown in ProperCase, so typing "iron hands" stores
        ' "iron hands" and shows "Iron Hands".
        nouveau_chapitre.nom = StrConv(Choix.effet_choisi, VbStrConv.Lowercase)
        Label_nom_chapitre.Text = StrConv(Choix.effet_choisi, VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' Opens the dialog once and accepts whatever text comes back. It is stored lowercased, while
    ''' the label shows the result of majuscule applied to the raw text.
    ''' </summary>
    Private Sub bouton_modifier_description_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_modifier_description.Click
        Choix.effet_choisi = "textbox"
        Choix.texte_choix = "choisir une nouvelle description pour le chapitre"
        Choix.ShowDialog()
        nouveau_chapitre.description = StrConv(Choix.effet_choisi, VbStrConv.Lowercase)
        Label_description.Text = majuscule(Choix.effet_choisi, False)
    End Sub

    ''' <summary>
    ''' An empty result from création_effet means the user cancelled, so nothing changes. Otherwise
    ''' '/' is added only when effet already has content: from "" the result is "talent;x", and a
    ''' second effect gives "talent;x/trait;y".
    ''' </summary>
    Private Sub bouton_ajout_effet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_effet.Click
        Dim ajout_effet As String = création_effet()
        If Not ajout_effet.Equals("") Then
            If Not nouveau_chapitre.effet.Equals("") Then
                nouveau_chapitre.effet += "/"
            End If
            nouveau_chapitre.effet += ajout_effet
            réaffiche_détails_chapitre(nouveau_chapitre)
        End If
    End Sub

    ''' <summary>
    ''' Walks the user through one effect and returns it as text whose first field is the type. The
    ''' shapes are "caractéristique;&lt;key&gt;;&lt;signed n&gt;", "compétence;&lt;nom&gt;;&lt;level
    ''' code&gt;", "compétence;&lt;nom&gt;;&lt;signed n&gt;" for a skill bonus, "talent;&lt;nom&gt;"
    ''' or "trait;&lt;nom&gt;", with ";&lt;n&gt;" added when multiple is set, and
    ''' "note;&lt;text&gt;". It returns "" when the type choice is cancelled. No return type is
    ''' declared, so the function returns Object, and the caller stores the result in a String.
    ''' </summary>
    Private Function création_effet()
        Dim effet_final As String = ""
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("texte;caractéristique")
        Choix.liste_choix.Add("texte;compétence")
        Choix.liste_choix.Add("texte;bonus de compétence")
        Choix.liste_choix.Add("texte;talent")
        Choix.liste_choix.Add("texte;trait")
        Choix.liste_choix.Add("texte;note")
        ' Presetting "annuler" means that closing the dialog without picking anything is read as a
        ' cancel.
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir le type d'effet"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then
            Return effet_final
        End If
        ' Type entries have the form "texte;<label>", so index 1 holds the lowercased label, and
        ' the Select Case below matches on it.
        Dim choix_type() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
        effet_final = choix_type(1) & ";"
        Choix.liste_choix.Clear()
        Select Case choix_type(1)
            Case "caractéristique"
                ' Characteristic entries have the form "texte;<value>;<key>", so index 2 of the
                ' answer gives the dictionary key that goes into the effect.
                For Each caractéristique In W40KCG.dico_caractéristiques
                    Choix.liste_choix.Add("texte;" & caractéristique.Value & ";" & caractéristique.Key)
                Next
                Choix.texte_choix = "choisir une caractéristique"
                Choix.ShowDialog()
                Dim choix_caractéristique() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                effet_final += choix_caractéristique(2) & ";"
                Choix.effet_choisi = "textbox"
                Choix.texte_choix = "définir le bonus de caractéristique"
                ' The loop accepts only numeric text whose rounded value fits in an Integer, so
                ' the CInt below cannot overflow. Anything else puts the marker back and asks
                ' again.
                While Not IsNumeric(Choix.effet_choisi)
                    Choix.ShowDialog()
                    If Not IsNumeric(Choix.effet_choisi) Then
                        Choix.effet_choisi = "textbox"
                    ElseIf Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue Or Math.Round(CDbl(Choix.effet_choisi)) < Integer.MinValue Then
                        Choix.effet_choisi = "textbox"
                    End If
                End While
                ' A '+' is added to non-negative numbers that do not already start with one: "7"
                ' becomes "+7", "+7" stays as it is, and "-3" keeps its sign. The text is appended
                ' as the user typed it.
                If CInt(Choix.effet_choisi) >= 0 And Not Choix.effet_choisi.StartsWith("+") Then
                    effet_final += "+"
                End If
                effet_final += Choix.effet_choisi
            Case "compétence"
                For Each caractéristique In W40KCG.liste_compétences_deathwatch
                    Choix.liste_choix.Add("texte;" & caractéristique.nom)
                Next
                Choix.texte_choix = "Choisir une compétence"
                Choix.ShowDialog()
                Dim choix_compétence() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                effet_final += choix_compétence(1) & ";"
                Choix.liste_choix.Clear()
                ' Each level entry has a label and a code. Index 2 of the answer stores the code,
                ' so choosing "+10" adds "2" and choosing "base" adds "base".
                Choix.liste_choix.Add("texte;base;base")
                Choix.liste_choix.Add("texte;acquis;1")
                Choix.liste_choix.Add("texte;+10;2")
                Choix.liste_choix.Add("texte;+20;3")
                Choix.texte_choix = "choisir le niveau de la compétence"
                Choix.ShowDialog()
                Dim choix_niveau_compétence() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                effet_final += choix_niveau_compétence(2)
            Case "bonus de compétence"
                ' This replaces the "bonus de compétence;" prefix, so a skill bonus gets the same
                ' "compétence" tag as a skill level. The two differ only in their third field: a
                ' signed number for a bonus, a level code for a level.
                effet_final = "compétence;"
                For Each caractéristique In W40KCG.liste_compétences_deathwatch
                    Choix.liste_choix.Add("texte;" & caractéristique.nom)
                Next
                Choix.texte_choix = "Choisir une compétence qui recevra le bonus"
                Choix.ShowDialog()
                Dim choix_compétence() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                effet_final += choix_compétence(1) & ";"
                Choix.effet_choisi = "textbox"
                Choix.texte_choix = "définir le montant du bonus à la compétence " & choix_compétence(1)
                While Not IsNumeric(Choix.effet_choisi)
                    Choix.ShowDialog()
                    If Not IsNumeric(Choix.effet_choisi) Then
                        Choix.effet_choisi = "textbox"
                    ElseIf Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue Or Math.Round(CDbl(Choix.effet_choisi)) < Integer.MinValue Then
                        Choix.effet_choisi = "textbox"
                    End If
                End While
                If CInt(Choix.effet_choisi) >= 0 And Not Choix.effet_choisi.StartsWith("+") Then
                    effet_final += "+"
                End If
                effet_final += Choix.effet_choisi
            Case "talent", "trait"
                ' The list is typed As Object so one late-bound path can handle both collections;
                ' only nom, id and multiple are read from each element.
                Dim liste As Object = W40KCG.liste_talents_deathwatch
                If choix_type(1).Equals("trait") Then
                    liste = W40KCG.liste_traits_deathwatch
                End If
                For Each talent In liste
                    Choix.liste_choix.Add("texte;" & talent.nom & ";" & talent.id)
                Next
                Choix.texte_choix = "Choisir un " & choix_type(1)
                Choix.ShowDialog()
                Dim choix_talent() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                effet_final += choix_talent(1)
                ' The element is looked up again by the id in index 2 of the answer, to read its
                ' multiple flag. That flag decides whether a level is also asked for.
                Dim test_talent As Object = Récupère_élément_par_param(liste, choix_talent(2), "id")
                If test_talent.multiple.Equals(True) Then
                    'choisir le niveau pour les talents/traits multiples
                    Choix.effet_choisi = "textbox"
                    While Not IsNumeric(Choix.effet_choisi)
                        Choix.texte_choix = "choisir le niveau du " & choix_type(1)
                        Choix.ShowDialog()
                        If IsNumeric(Choix.effet_choisi) Then
                            ' A level is accepted only if it rounds to between 1 and
                            ' Integer.MaxValue: "0.4" rounds to 0 and is asked again, while "3" is
                            ' appended as ";3".
                            If Math.Round(CDbl(Choix.effet_choisi)) < 1 Or Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue Then
                                Choix.effet_choisi = "textbox"
                            End If
                        Else
                            Choix.effet_choisi = "textbox"
                        End If
                    End While
                    effet_final += ";" & Choix.effet_choisi
                End If
            Case "note"
                ' This replaces the "note;" prefix that was already set, which keeps it in the
                ' same form. The note text is stored lowercased, whatever the user typed.
                effet_final = "note;"
                Choix.effet_choisi = "textbox"
                Choix.texte_choix = "définissez la note. le texte est en général 'nom de la note' : 'texte de la note'" & vbCrLf & "le nom est par exemple le nom du talent ou du trait qui fournit l'effet de note"
                Choix.ShowDialog()
                effet_final += StrConv(Choix.effet_choisi, VbStrConv.Lowercase)
        End Select
        Return effet_final
    End Function

    ''' <summary>
    ''' Adds the chapter's characteristic bonus, written like the chapters of the data:
    ''' "car;&lt;key&gt;;+5".
    ''' </summary>
    Private Sub bouton_choix_caracs_Click(sender As Object, e As EventArgs) Handles bouton_choix_caracs.Click
        Choix.liste_choix.Clear()
        For Each caractéristique In W40KCG.dico_caractéristiques
            Choix.liste_choix.Add("texte;" & caractéristique.Value & ";" & caractéristique.Key)
        Next
        Choix.texte_choix = "choisir la caractéristique qui reçoit le bonus de +5 du chapitre"
        Choix.ShowDialog()
        If Not nouveau_chapitre.effet.Equals("") Then nouveau_chapitre.effet += "/"
        ' Index 2 of the chosen "texte;<value>;<key>" entry is the characteristic key. The amount
        ' is always +5, and the prefix is "car;" rather than the "caractéristique;" written by
        ' création_effet.
        nouveau_chapitre.effet += "car;" & Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")(2) & ";+5"
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

End Class
