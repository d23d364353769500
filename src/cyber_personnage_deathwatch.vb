''' <summary>
''' Adds a requisition integer to a character's implant; it starts at 0 and is stored unchanged.
''' </summary>
Public Class cyber_personnage_deathwatch
    Inherits cyber_personnage

    Private _réquisition As Integer = 0

    Public Property réquisition() As Integer
        Get
            Return _réquisition
        End Get
        Set(ByVal value As Integer)
            _réquisition = value
        End Set
    End Property

End Class
