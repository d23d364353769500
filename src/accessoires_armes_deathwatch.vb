''' <summary>
''' Adds a weight modifier and a requisition number to a weapon accessory.
''' </summary>
Public Class accessoires_armes_deathwatch
    Inherits base_avec_effet_et_condition

    ''' <summary>
    ''' The weight modifier is text that carries its own sign and starts at "+0"; the setter
    ''' lowercases it but does no numeric parsing or sign check.
    ''' </summary>
    Private _modif_poids As String = "+0"
    Private _réquisition As Integer = 0

    Public Property modif_poids() As String
        Get
            Return _modif_poids
        End Get
        Set(ByVal value As String)
            _modif_poids = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property réquisition() As Integer
        Get
            Return _réquisition
        End Get
        Set(ByVal value As Integer)
            _réquisition = value
        End Set
    End Property

End Class
