''' <summary>
''' Adds a rang to what base_avec_effet_et_condition provides; rang is text, starting as "0", stored
''' unchanged.
''' </summary>
Public Class promotions_roguetrader
    Inherits base_avec_effet_et_condition

#Region "Attributs"
    Private _rang As String = "0"
#End Region

#Region "Propriétés"
    Public Property rang() As String
        Get
            Return _rang
        End Get
        Set(ByVal Value As String)
            _rang = Value
        End Set
    End Property
#End Region

End Class
