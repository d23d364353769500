''' <summary>
''' Mutation record that inherits the threshold pair and adds a type text, lowercased on assignment.
''' </summary>
Public Class mutations_darkheresy
  Inherits base_effet_et_seuils
#Region "Propriétés"
  ''' <summary>
  ''' Has no initializer, so type reads Nothing until it is set.
  ''' </summary>
  Private _type As String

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
