''' <summary>
''' Adds an Integer rang, starting at 0, to base_talents; its property stores and returns the value
''' unchanged.
''' </summary>
Public Class talents_personnage : Inherits base_talents
    Private _rang As Integer = 0
#Region "accesseurs/mutateurs"
    Public Property rang() As Integer
        Get
            Return _rang
        End Get
        Set(ByVal value As Integer)
            _rang = value
        End Set
    End Property
#End Region
End Class
