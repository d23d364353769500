''' <summary>
''' Renown tier on the base record, bounded by a minimum and a maximum value that both start at 0,
''' with no check that the minimum stays below the maximum.
''' </summary>
Public Class renom_deathwatch

    Inherits base

    Private _valeur_min As Integer
    Private _valeur_max As Integer

    Public Property valeur_min() As Integer
        Get
            Return _valeur_min
        End Get
        Set(ByVal value As Integer)
            _valeur_min = value
        End Set
    End Property

    Public Property valeur_max() As Integer
        Get
            Return _valeur_max
        End Get
        Set(ByVal value As Integer)
            _valeur_max = value
        End Set
    End Property
End Class
