''' <summary>
''' Text and dice helpers shared by every form.
''' </summary>
Public Module fonctions

    ' One random source for the whole program, so that rolls made in a loop differ.
    Private ReadOnly générateur As New Random()

    ''' <summary>
    ''' Returns the text with its first letter in upper case, the rest as it is. With
    ''' chaque_phrase, the first letter of each sentence and of each line is raised too. Nothing
    ''' gives "".
    ''' </summary>
    Public Function majuscule(ByVal texte As Object, Optional ByVal chaque_phrase As Boolean = False) As String
        If texte Is Nothing OrElse IsDBNull(texte) Then Return ""
        Dim chars As Char() = CStr(texte).ToCharArray
        Dim début As Boolean = True
        For i As Integer = 0 To chars.Length - 1
            If début AndAlso Char.IsLetter(chars(i)) Then
                chars(i) = Char.ToUpper(chars(i))
                début = False
                If Not chaque_phrase Then Exit For
            ElseIf chaque_phrase AndAlso (".!?" & vbCr & vbLf).IndexOf(chars(i)) >= 0 Then
                début = True
            ElseIf Char.IsLetterOrDigit(chars(i)) Then
                début = False
            End If
        Next
        Return New String(chars)
    End Function

    ''' <summary>
    ''' Rolls a die of n faces: 1 to n. libellé names the roll (written to the debug output when
    ''' affiche_debug is set).
    ''' </summary>
    Public Function aleat(ByVal n As Integer, ByVal libellé As String) As Integer
        Dim résultat As Integer = générateur.Next(1, n + 1)
        If affiche_debug Then Debug.WriteLine(libellé & " : " & résultat)
        Return résultat
    End Function

    ''' <summary>
    ''' Opens a link (web page or mail address) with the system's handler; where the runtime
    ''' cannot start the URL itself (Mono), xdg-open is asked to.
    ''' </summary>
    Public Sub Ouvrir_lien(ByVal url As String)
        Try
            Process.Start(url)
        Catch ex As System.ComponentModel.Win32Exception
            Process.Start("xdg-open", url)
        End Try
    End Sub

End Module
