''' <summary>
''' Sub-world record linked to a world type through lowercased text, with a minimum and maximum
''' threshold pair that both default to 0.
''' </summary>
Public Class sousmondes_darkheresy
  Inherits base

#Region "propriétés"
  Private _type_monde As String = ""

  Public Property type_monde As String
    Get
      Return _type_monde
    End Get
    Set(ByVal value As String)
      _type_monde = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property seuil_min As Integer = 0
  Public Property seuil_max As Integer = 0
#End Region

End Class
