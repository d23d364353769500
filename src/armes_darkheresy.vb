''' <summary>
''' Serializable weapon record that adds an availability text, lowercased on assignment, and an
''' integer price defaulting to 0 to the base weapon fields.
''' </summary>
<Serializable()> Public Class armes_darkheresy
  Inherits base_armes

#Region "propriétés"
  Private _disponibilité As String = ""

  Public Property disponibilité As String
    Get
      Return _disponibilité
    End Get
    Set(ByVal value As String)
      _disponibilité = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property prix As Integer = 0
#End Region

End Class
