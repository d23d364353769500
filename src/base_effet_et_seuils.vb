''' <summary>
''' Effect record extended with a minimum and maximum threshold pair, both defaulting to 0.
''' </summary>
Public Class base_effet_et_seuils
  Inherits base_avec_effet
#Region "Propriétés"
  Public Property seuil_min As Integer = 0
  Public Property seuil_max As Integer = 0
#End Region
End Class
