''' <summary>
''' Extends base_talents with an integer rang that defaults to zero and is stored as given.
''' </summary>
Public Class Talents_personnage
    Inherits base_talents


    Private _rang As Integer = 0
    Public Property rang() As Integer
        Get
            Return _rang
        End Get
        Set(value As Integer)
            _rang = value
        End Set
    End Property
End Class
