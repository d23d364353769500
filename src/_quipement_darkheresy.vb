''' <summary>
''' Equipment record that adds two things to the inherited equipment fields: an availability text,
''' lowercased when assigned, and an integer price that defaults to 0.
''' </summary>
Public Class équipement_darkheresy
  Inherits base_équipement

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
