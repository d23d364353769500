' Keeps showing the Choix dialog until the user enters a number that fits an Integer and the
' optional max, sign and zero limits, then returns it.
Partial Module fonctions_v3

    Public Function Choisir_un_nombre(Optional ByVal max As Integer = 0, Optional ByVal negatif_possible As Boolean = False, Optional ByVal zero_possible As Boolean = False, Optional ByVal texte As String = "") As Integer

        ' The loop keeps going while this is the non-numeric marker "textbox", so it runs at least
        ' once, and each rejected entry resets it.
        Choix.effet_choisi = "textbox"

        While (Not IsNumeric(Choix.effet_choisi))

            Choix.texte_choix = "choisir un nombre"
            If Not texte.Equals("") Then
                Choix.texte_choix &= vbCrLf & majuscule(texte, False)

            End If
            ' A max of 0 means no upper limit.
            If Not max.Equals(0) Then Choix.texte_choix &= " (max " & max & ")"

            Choix.ShowDialog()

            If Not IsNumeric(Choix.effet_choisi) Then
                Choix.effet_choisi = "textbox"
            ElseIf Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue Or Math.Round(CDbl(Choix.effet_choisi)) < Integer.MinValue Then
                Choix.effet_choisi = "textbox"
            ElseIf (Not max.Equals(0)) And CInt(Choix.effet_choisi) > max Then
                Choix.effet_choisi = "textbox"
            ElseIf negatif_possible.Equals(False) And CInt(Choix.effet_choisi) < 0 Then
                Choix.effet_choisi = "textbox"
            ElseIf zero_possible.Equals(False) And CInt(Choix.effet_choisi).Equals(0) Then
                Choix.effet_choisi = "textbox"
            Else

            End If

        End While

        ' The accepted text is converted to Integer on return, so 2.7 gives 3.
        Return Choix.effet_choisi

    End Function

End Module
