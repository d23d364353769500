''' <summary>
''' Adds disponibilité and modif_poids text fields to base_avec_effet, defaulting to "-" and "+0",
''' and lowercases every assigned value with StrConv, so reads return lowercase text whatever case
''' was set.
''' </summary>
Public Class accessoires_armes_roguetrader
    Inherits base_avec_effet


    Private _disponibilité As String = "-"
    Public Property disponibilité() As String
        Get
            Return _disponibilité
        End Get
        Set(value As String)
            _disponibilité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _modif_poids As String = "+0"
    Public Property modif_poids() As String
        Get
            Return _modif_poids
        End Get
        Set(value As String)
            _modif_poids = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
