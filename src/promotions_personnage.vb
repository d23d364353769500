''' <summary>
''' Promotion entry that adds an alternative flag and an integer promotion level, starting at false
''' and 0 and stored as assigned.
''' </summary>
Public Class promotions_personnage
    Inherits base_avec_effet_et_condition

    Private _alternative As Boolean = False
    Private _promotion As Integer = 0

    Public Property alternative() As Boolean
        Get
            Return _alternative
        End Get
        Set(ByVal value As Boolean)
            _alternative = value
        End Set
    End Property
    Public Property promotion() As Integer
        Get
            Return _promotion
        End Get
        Set(ByVal value As Integer)
            _promotion = value
        End Set
    End Property

End Class
