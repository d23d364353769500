''' <summary>
''' Career record with effects plus its permitted world types. These are held as a single text value
''' that the setter lowercases before storing.
''' </summary>
Public Class carrières_darkheresy
  Inherits base_avec_effet
#Region "Propriétés"
  Private _types_mondes_autorisés As String = ""

  Public Property types_mondes_autorisés As String
    Get
      Return _types_mondes_autorisés
    End Get
    Set(ByVal value As String)
      _types_mondes_autorisés = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
#End Region
End Class
