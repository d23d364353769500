''' <summary>
''' Name-type record that adds a gender and a name type, both lowercased on assignment, plus a
''' minimum and maximum threshold.
''' </summary>
Public Class types_nom_darkheresy
  Inherits base_types_nom

#Region "Propriétés"
  ''' <summary>
  ''' No initializers, so genre and type_nom read Nothing until they are set.
  ''' </summary>
  Private _genre As String
  Private _type_nom As String

  Public Property genre As String
    Get
      Return _genre
    End Get
    Set(ByVal value As String)
      _genre = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  ''' <summary>
  ''' No initializer here either; as Integers, both thresholds start at 0.
  ''' </summary>
  Public Property seuil_min As Integer
  Public Property seuil_max As Integer
  Public Property type_nom As String
    Get
      Return _type_nom
    End Get
    Set(ByVal value As String)
      _type_nom = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
#End Region

End Class
