' Formats a damage expression with a numeric modifier and checks whether an effect can be bought
' with a character's remaining experience. Effects are '/'-separated token strings whose 'cout;N'
' tokens add up to a cost.
Option Compare Text


Partial Module fonctions_v3


    Public Function Texte_dégâts(ByVal dégâts As String, ByVal modif_dégâts As Integer)

        ' A lone '-' means no damage and is returned unchanged; this test must precede the '-'
        ' branch so it is never split.
        If dégâts.Equals("-") Then

        ElseIf dégâts.Contains("+") Then
            ' Example: '1d6+2' with modifier -3 gives n = -1 and result '1d6-1'; a sum of zero
            ' drops the bonus entirely.
            Dim sep() As String = Split(dégâts, "+")
            Dim n As Integer = CInt(sep(1)) + modif_dégâts

            dégâts = sep(0)
            If n > 0 Then
                dégâts = dégâts & "+" & n
            ElseIf n < 0 Then
                dégâts = dégâts & n
            End If

        ElseIf dégâts.Contains("-") Then
            Dim sep() As String = Split(dégâts, "-")
            Dim n As Integer = -CInt(sep(1)) + modif_dégâts

            dégâts = sep(0)
            If n > 0 Then
                dégâts = dégâts & "+" & n
            ElseIf n < 0 Then
                dégâts = dégâts & n
            End If

        Else
            If modif_dégâts > 0 Then
                dégâts = dégâts & "+" & modif_dégâts
            ElseIf modif_dégâts < 0 Then
                dégâts = dégâts & modif_dégâts
            End If

        End If

        Return dégâts
    End Function

    Public Function Verif_achetable(ByVal effet As String, ByVal perso As Object, Optional ByVal effet_global As String = "-")

        Dim ok As Boolean = True
        Dim cout As Integer = 0
        Dim sep() As String


        ' The text after '!!' is a prerequisite effect, with '++' standing for '/', checked
        ' recursively first.
        If effet.Contains("!!") Then
            Dim sep1() As String = Split(effet, "!!")

            If Not Verif_achetable(Replace(sep1(1), "++", "/"), perso, effet_global) Then
                ok = False

                Return ok
            End If
        End If

        sep = Split(effet, "/")

        For i = 0 To sep.Count - 1
            If sep(i).StartsWith("cout;") Then
                cout = cout + CInt(Replace(sep(i), "cout;", ""))
            End If
        Next


        If Not effet_global.Equals("-") Then
            Dim sep2() As String = Split(effet_global, "/")

            For i = 0 To sep2.Count - 1
                If sep2(i).StartsWith("cout;") Then
                    cout = cout + CInt(Replace(sep2(i), "cout;", ""))
                End If
            Next
        End If


        ' Example: xp_actuel 10, cost 5, xp_total 14 gives 15 > 14, so not buyable; equality
        ' passes.
        If perso.xp_actuel + cout > perso.xp_total Then
            ok = False
        End If


        Return ok
    End Function

End Module
