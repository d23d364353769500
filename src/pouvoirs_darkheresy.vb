''' <summary>
''' Character power record that adds one integer threshold, defaulting to 0, to the inherited power
''' fields.
''' </summary>
Public Class pouvoirs_darkheresy
  Inherits pouvoirs_personnage
#Region "propiétés"
  Public Property seuil As Integer = 0
#End Region
End Class
