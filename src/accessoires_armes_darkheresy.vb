''' <summary>
''' Weapon accessory record with effects, adding availability, a weight modifier and a price. Both
''' text setters lowercase their input, so "Rare" is stored as "rare".
''' </summary>
Public Class accessoires_armes_darkheresy
  Inherits base_avec_effet
#Region "Propriétés"
  Private _disponibilité As String = "-"
  ''' <summary>
  ''' The "+0" default keeps the weight modifier as signed text rather than as a number.
  ''' </summary>
  Private _modif_poids As String = "+0"

  Public Property disponibilité As String
    Get
      Return _disponibilité
    End Get
    Set(ByVal value As String)
      _disponibilité = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property modif_poids As String
    Get
      Return _modif_poids
    End Get
    Set(ByVal value As String)
      _modif_poids = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property prix As Integer = 0
#End Region
End Class
