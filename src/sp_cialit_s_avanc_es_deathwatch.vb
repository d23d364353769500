''' <summary>
''' Advanced speciality entry that adds an integer cost starting at 0 and a rank starting at 1, both
''' stored unchanged.
''' </summary>
Public Class spécialités_avancées_deathwatch
    Inherits base_avec_effet_et_condition

    Private _cout As Integer = 0
    ''' <summary>
    ''' Rank begins at 1, not 0, so an entry reads as first rank before any assignment.
    ''' </summary>
    Private _rang As Integer = 1
    Public Property cout() As Integer
        Get
            Return _cout
        End Get
        Set(ByVal value As Integer)
            _cout = value
        End Set
    End Property
    Public Property rang() As Integer
        Get
            Return _rang
        End Get
        Set(ByVal value As Integer)
            _rang = value
        End Set
    End Property

End Class
