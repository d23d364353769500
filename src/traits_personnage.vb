''' <summary>
''' Character trait that adds a rank, which starts at 0 and is stored as given.
''' </summary>
Public Class traits_personnage : Inherits base_traits

    Private _rang As Integer = 0

    Public Property rang() As Integer
        Get
            Return _rang
        End Get
        Set(ByVal value As Integer)
            _rang = value
        End Set
    End Property
End Class
