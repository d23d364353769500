''' <summary>
''' Pairs a display text with an id. Unlike most records here, neither setter lowercases, so "Arme"
''' stays "Arme".
''' </summary>
Public Class liste_associative_clef_valeur

    Private _texte As String
    Private _id As String

    ''' <summary>
    ''' This is the only constructor, so every instance starts with both values supplied by the
    ''' caller.
    ''' </summary>
    Public Sub New(ByVal texte As String, ByVal id As String)
        Me._texte = texte
        Me._id = id
    End Sub

    Public Property texte() As String
        Get
            Return _texte
        End Get
        Set(ByVal value As String)
            _texte = value
        End Set
    End Property

    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property
End Class
