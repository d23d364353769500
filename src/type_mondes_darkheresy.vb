''' <summary>
''' World type record holding the allowed careers, a section text, and appearance descriptions for
''' age, hair, build, physical traits, skin and eyes. Each of the eight setters lowercases its input
''' before storing it, so a value assigned as "ABC" reads back as "abc". Appearance fields without a
''' default read Nothing until they are assigned.
''' </summary>
Public Class type_mondes_darkheresy
  Inherits base

#Region "Propriétés"
  ''' <summary>
  ''' age, cheveux, corpulence, particularités_physiques, peau and yeux have no initializer and read
  ''' Nothing until assigned. Only carrières_autorisées ("-") and texte_section (an empty string)
  ''' have defaults.
  ''' </summary>
  Private _age As String
  Private _carrières_autorisées As String = "-"
  Private _cheveux As String
  Private _corpulence As String
  Private _particularités_physiques As String
  Private _peau As String
  Private _texte_section As String = ""
  Private _yeux As String

  Public Property age As String
    Get
      Return _age
    End Get
    Set(ByVal value As String)
      _age = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  ''' <summary>
  ''' The allowed careers are kept as a single text value rather than a list, lowercased like every
  ''' other field in this record.
  ''' </summary>
  Public Property carrières_autorisées As String
    Get
      Return _carrières_autorisées
    End Get
    Set(ByVal value As String)
      _carrières_autorisées = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property cheveux As String
    Get
      Return _cheveux
    End Get
    Set(ByVal value As String)
      _cheveux = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property corpulence As String
    Get
      Return _corpulence
    End Get
    Set(ByVal value As String)
      _corpulence = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property particularités_physiques As String
    Get
      Return _particularités_physiques
    End Get
    Set(ByVal value As String)
      _particularités_physiques = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property peau As String
    Get
      Return _peau
    End Get
    Set(ByVal value As String)
      _peau = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property texte_section As String
    Get
      Return _texte_section
    End Get
    Set(ByVal value As String)
      ' Lowercasing applies to the whole section text too, so any capital letters in it are
      ' lowered once it is stored.
      _texte_section = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property yeux As String
    Get
      Return _yeux
    End Get
    Set(ByVal value As String)
      _yeux = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
#End Region

End Class
