''' <summary>
''' World record with effects that holds a destiny value and a world type as text. Both setters
''' lowercase their input, so a type set as "Abc" reads back as "abc".
''' </summary>
Public Class mondes_darkheresy
  Inherits base_avec_effet
#Region "Propriétés"
  Private _destin As String = ""
  ''' <summary>
  ''' Both text fields start as empty strings until assigned.
  ''' </summary>
  Private _type As String = ""

  Public Property destin As String
    Get
      Return _destin
    End Get
    Set(ByVal value As String)
      _destin = StrConv(value, VbStrConv.Lowercase)
    End Set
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
