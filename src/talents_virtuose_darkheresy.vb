''' <summary>
''' Talent with effect and condition that names what it replaces, as lowercased text defaulting to
''' "-" when nothing is set.
''' </summary>
Public Class talents_virtuose_darkheresy
  Inherits base_avec_effet_et_condition
#Region "propriétés"
  Private _remplace As String = "-"

  Public Property remplace As String
    Get
      Return _remplace
    End Get
    Set(ByVal value As String)
      _remplace = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
#End Region
End Class
