''' <summary>
''' Extends the threshold power record with an integer cost and a rank, both defaulting to 0.
''' </summary>
Public Class pouvoirs_exaltés_darkheresy
  Inherits pouvoirs_darkheresy
#Region "propiétés"
  Public Property cout As Integer = 0
  Public Property rang As Integer = 0
#End Region
End Class
