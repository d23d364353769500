''' <summary>
''' Equipment entry that adds an availability text to base_équipement; it reads back empty until the
''' setter stores a lowercased copy.
''' </summary>
Public Class équipement_blackcrusade
    Inherits base_équipement

    Private _disponibilité As String = ""

    Public Property disponibilité As String
        Get
            Return _disponibilité
        End Get
        Set(value As String)
            ' Availability is stored lowercased.
            _disponibilité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
