''' <summary>
''' Character sheet for another game line, extending the base character with origin, career, oath,
''' inquisitorial cell, appearance, psychic level and career-plan data. It also holds the
''' character's weapons, armour, cybernetics, powers, talents, mutations and disorders. Each String
''' property setter lowercases its input, so later lookups must compare against lowercase values.
''' Most collections are created empty with the object, but améliorations, competences and talents
''' start as Nothing. The constructor sets experience and promotion after the field initializers
''' run, so its values win over the declared defaults.
''' </summary>
Public Class personnage_darkheresy
  Inherits base_personnage
#Region "Propriétés"
  ''' <summary>
  ''' The text backing fields start as empty strings, except cellule_inquisitoriale, which starts at
  ''' "-".
  ''' </summary>
  Private _assermentation As String = ""
  Private _assermenté As Boolean = False
  Private _carrière As String = ""
  Private _carrière_exaltée As String = ""
  Private _cellule_inquisitoriale As String = "-"
  Private _classe_sociale As String = ""
  Private _corpulence As String = ""
  Private _divination As String = ""
  Private _historique As String = ""
  Private _monde_origine As String = ""
  Private _particularités_physiques As String = ""
  Private _sexe As String = ""
  Private _sousmonde_origine As String = ""
  Private _transition As String = ""
  Private _type_monde_origine As String = ""
  Private _type_nom As String = ""

  Public Property add_déplacement As Integer = 0
  ''' <summary>
  ''' améliorations, competences and talents have no initializer and read Nothing until a list is
  ''' assigned, so adding to them directly after construction throws.
  ''' </summary>
  Public Property améliorations As List(Of Améliorations_personnage)
  Public Property argent As Integer = 0
  ''' <summary>
  ''' Like the other initialised collections below, this list is created empty at construction, so
  ''' callers can add items without assigning a list first.
  ''' </summary>
  Public Property armes As List(Of armes_darkheresy) = New List(Of armes_darkheresy)
  Public Property armures As List(Of armures_darkheresy) = New List(Of armures_darkheresy)
  Public Property assermentation As String
    Get
      Return _assermentation
    End Get
    Set(ByVal value As String)
      _assermentation = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property assermenté As Boolean
    Get
      Return _assermenté
    End Get
    Set(ByVal value As Boolean)
      ' The value round-trips through text: True becomes "True", is lowercased to "true", and
      ' CBool parses it back to True, so the stored value equals the input.
      _assermenté = CBool(StrConv(CStr(value), VbStrConv.Lowercase))
    End Set
  End Property
  Public Property carrière As String
    Get
      Return _carrière
    End Get
    Set(ByVal value As String)
      _carrière = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property carrière_exaltée As String
    Get
      Return _carrière_exaltée
    End Get
    Set(ByVal value As String)
      _carrière_exaltée = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property cellule_inquisitoriale As String
    Get
      Return _cellule_inquisitoriale
    End Get
    Set(ByVal value As String)
      _cellule_inquisitoriale = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property classe_sociale As String
    Get
      Return _classe_sociale
    End Get
    Set(ByVal value As String)
      _classe_sociale = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property competences As List(Of competences_personnage)
  Public Property corpulence As String
    Get
      Return _corpulence
    End Get
    Set(ByVal value As String)
      _corpulence = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property corruption_caracs_testées As List(Of String) = New List(Of String)
  Public Property cybernétiques As List(Of cyber_personnage_darkheresy) = New List(Of cyber_personnage_darkheresy)
  Public Property disciplines As List(Of String) = New List(Of String)
  Public Property divination As String
    Get
      Return _divination
    End Get
    Set(ByVal value As String)
      _divination = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property groupes_talents_interdits As List(Of String) = New List(Of String)
  Public Property historique As String
    Get
      Return _historique
    End Get
    Set(ByVal value As String)
      _historique = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property liste_xp_vécues As List(Of String) = New List(Of String)
  Public Property maîtrises_compétences As List(Of String) = New List(Of String)
  ''' <summary>
  ''' Numeric fields such as modif_age, niveau_psy and argent start at 0.
  ''' </summary>
  Public Property modif_age As Integer = 0
  Public Property monde_origine As String
    Get
      Return _monde_origine
    End Get
    Set(ByVal value As String)
      _monde_origine = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  ''' <summary>
  ''' A plain dictionary: calling Add with a key that already exists throws, while assigning through
  ''' the indexer replaces the value. Its enumeration order is not defined.
  ''' </summary>
  Public Property mutations As Dictionary(Of String, String) = New Dictionary(Of String, String)
  Public Property niveau_psy As Integer = 0
  Public Property particularités_physiques As String
    Get
      Return _particularités_physiques
    End Get
    Set(ByVal value As String)
      _particularités_physiques = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  ''' <summary>
  ''' Sorted by integer key, so enumeration returns entries in ascending key order; for example,
  ''' keys added as 3, 1, 2 come out as 1, 2, 3. A repeated key cannot be added twice.
  ''' </summary>
  Public Property plan_de_carrière As SortedDictionary(Of Integer, String) = New SortedDictionary(Of Integer, String)
  Public Property pouvoirs As List(Of pouvoirs_darkheresy) = New List(Of pouvoirs_darkheresy)
  Public Property pouvoirs_exaltés As List(Of pouvoirs_exaltés_darkheresy) = New List(Of pouvoirs_exaltés_darkheresy)
  Public Property promotion As Integer = 0
  Public Property sexe As String
    Get
      Return _sexe
    End Get
    Set(ByVal value As String)
      _sexe = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property sousmonde_origine As String
    Get
      Return _sousmonde_origine
    End Get
    Set(ByVal value As String)
      _sousmonde_origine = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property talents As List(Of Talents_personnage)
  Public Property talents_de_foi As List(Of talents_de_foi_darkheresy) = New List(Of talents_de_foi_darkheresy)
  Public Property talents_interdits As List(Of String) = New List(Of String)
  Public Property talents_virtuose As List(Of talents_virtuose_darkheresy) = New List(Of talents_virtuose_darkheresy)
  Public Property transition As String
    Get
      Return _transition
    End Get
    Set(ByVal value As String)
      _transition = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  ''' <summary>
  ''' Sorted by string key with the default comparer, so enumeration follows key order rather than
  ''' insertion order.
  ''' </summary>
  Public Property troubles As SortedDictionary(Of String, String) = New SortedDictionary(Of String, String)
  Public Property type_monde_origine As String
    Get
      Return _type_monde_origine
    End Get
    Set(ByVal value As String)
      _type_monde_origine = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property type_nom As String
    Get
      Return _type_nom
    End Get
    Set(ByVal value As String)
      _type_nom = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property types_talents_interdits As List(Of String) = New List(Of String)
#End Region
#Region "Subs"
  ''' <summary>
  ''' Runs after the field initializers, so promotion ends at 1 rather than its declared 0. The
  ''' inherited xp_actuel and xp_total are set to 0 and 400 for each new character.
  ''' </summary>
  Public Sub New()
    MyBase.xp_actuel = 0
    MyBase.xp_total = 400
    promotion = 1
  End Sub
#End Region
End Class
