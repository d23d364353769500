''' <summary>
''' Adds a requisition number and a condition text to equipment; condition is lowercased on set and
''' defaults to "-", while requisition starts at 0 and is stored unchanged.
''' </summary>
Public Class équipement_deathwatch
    Inherits base_équipement

    Private _réquisition As Integer = 0
    Private _condition As String = "-"

    Public Property réquisition() As Integer
        Get
            Return _réquisition
        End Get
        Set(ByVal value As Integer)
            _réquisition = value
        End Set
    End Property

    Public Property condition() As String
        Get
            Return _condition
        End Get
        Set(ByVal value As String)
            _condition = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
