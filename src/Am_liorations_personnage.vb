''' <summary>
''' Extends an improvement record with a rank counter that starts at zero and accepts any integer
''' unchanged.
''' </summary>
Public Class Améliorations_personnage
    Inherits base_amélioration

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
