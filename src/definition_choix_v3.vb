''' <summary>
''' Holds one text value for a choice, lowercased on set and empty by default.
''' </summary>
Public Class definition_choix_v3

    Private _texte As String = ""

    Public Property texte() As String
        Get
            Return _texte
        End Get
        Set(ByVal value As String)
            _texte = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
