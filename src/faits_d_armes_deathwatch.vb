''' <summary>
''' Feat record with effect and condition. Its cost is exposed as an integer but stored as text, and
''' its type is lowercased on assignment.
''' </summary>
Public Class faits_d_armes_deathwatch
  Inherits base_avec_effet_et_condition
#Region "Propriétés"
  ''' <summary>
  ''' Setting cout to 5 stores "5", and the getter parses it back with CInt; the "0" default reads
  ''' as 0.
  ''' </summary>
  Private _cout As String = "0"
  Private _type As String = "-"
  Public Property cout As Integer
    Set(ByVal value As Integer)
      Me._cout = CStr(value)
    End Set
    Get
      Return CInt(Me._cout)
    End Get
  End Property
  Public Property type As String
    Get
      Return _type
    End Get
    Set(ByVal value As String)
      _type = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
#End Region
End Class
