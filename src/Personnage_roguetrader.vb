''' <summary>
''' Holds one character's sheet on top of base_personnage: text descriptors such as career, home
''' world or crew post, numeric counters, and the lists of gear, powers, mutations and history that
''' other code reads and fills. Most text setters lowercase their input, so two values that differ
''' only in case are stored the same. Collection properties hand out the live list or dictionary
''' rather than a copy, so callers add and remove items in place, while a setter swaps the whole
''' reference. The constructor seeds starting experience, all nine base characteristics at 25 and an
''' eight-step career plan.
''' </summary>
Public Class Personnage_roguetrader
    Inherits base_personnage

#Region "Attributs"
    ''' <summary>
    ''' Starts as Nothing, as do _capacité_spéciale, _competences and _talents; unlike the other
    ''' collections here, such a list must be assigned through its property before items can be
    ''' added to it.
    ''' </summary>
    Private _améliorations As List(Of Améliorations_personnage)
    ''' <summary>
    ''' Text descriptors start at "-" until set; _sexe and _type_nom are the exceptions and start as
    ''' empty strings.
    ''' </summary>
    Private _appel_espace As String = "-"
    ''' <summary>
    ''' Created at declaration, so Armes.Add works on a new character without any prior assignment;
    ''' the same holds for every collection declared with New here.
    ''' </summary>
    Private _armes As List(Of armes_roguetrader) = New List(Of armes_roguetrader)
    Private _armures As List(Of armures_roguetrader) = New List(Of armures_roguetrader)
    Private _carrière As String = "-"
    Private _capacité_spéciale As List(Of String) 'ne considérer que les capacités de personnage
    Private _competences As List(Of competences_personnage)
    ''' <summary>
    ''' A List, so the same name can appear twice unless the caller checks Contains before adding.
    ''' </summary>
    Private _corruption_caracs_testées As List(Of String) = New List(Of String) 'les capacités que j'ai déjà testé 
    Private _cybernétiques As List(Of cyber_personnage_roguetrader) = New List(Of cyber_personnage_roguetrader)
    Private _disciplines As List(Of String) = New List(Of String)
    Private _épreuve As String = "-"
    Private _héritage As String = "-"
    Private _influence As Integer = 0
    Private _klan_ork As String = "-"
    Private _lignée_navigator As String = "-"
    Private _lignée_perso As String = "-"
    ''' <summary>
    ''' Starts at 10, while every other Integer field in this class starts at 0.
    ''' </summary>
    Private _mod_e_mutation_navigator As Integer = 10
    Private _monde_natal As String = "-"
    Private _motivation As String = "-"
    Private _mutations As List(Of String) = New List(Of String)
    Private _mutations_navigator As List(Of String) = New List(Of String)
    Private _niveau_psy As Integer = 0
    ''' <summary>
    ''' Keys are step numbers; a SortedDictionary enumerates in ascending key order, so steps come
    ''' back 1, 2, 3 and onward whatever order they were added in.
    ''' </summary>
    Private _plan_de_carrière As SortedDictionary(Of Integer, String) = New SortedDictionary(Of Integer, String)
    Private _poste_equipage As String = "-"
    Private _pouvoirs_navigator As List(Of Pouvoirs_navigators_roguetrader) = New List(Of Pouvoirs_navigators_roguetrader)
    Private _promotion As Integer = 0
    Private _sexe As String = ""
    Private _talents As List(Of Talents_personnage)
    Private _techniques_psy As List(Of techniques_psy_roguetrader) = New List(Of techniques_psy_roguetrader)
    ''' <summary>
    ''' Keyed by text and enumerated in key order; Add with a key already present throws, so
    ''' updating an entry goes through the indexer.
    ''' </summary>
    Private _troubles As SortedDictionary(Of String, String) = New SortedDictionary(Of String, String)
    Private _type_monde_origine As String = "-"
    Private _type_nom As String = ""
    Private _xp_vécues As List(Of String) = New List(Of String)
#End Region

#Region "Propriétés"
    Public Property Améliorations() As List(Of Améliorations_personnage)
        Get
            Return _améliorations
        End Get
        Set(ByVal value As List(Of Améliorations_personnage))
            _améliorations = value
        End Set
    End Property
    Public Property Appel_espace() As String
        Get
            Return _appel_espace
        End Get
        Set(ByVal value As String)
            ' Stored lowercased: assigning "Frontière" keeps "frontière", and every other setter
            ' that calls StrConv here does the same.
            _appel_espace = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property Armes() As List(Of armes_roguetrader)
        Get
            Return _armes
        End Get
        Set(ByVal value As List(Of armes_roguetrader))
            _armes = value
        End Set
    End Property
    Public Property Armures() As List(Of armures_roguetrader)
        Get
            Return _armures
        End Get
        Set(ByVal Value As List(Of armures_roguetrader))
            _armures = Value
        End Set
    End Property
    ''' <summary>
    ''' Seven auto-properties, one per characteristic except cc and ct, each starting at 0.
    ''' </summary>
    Public Property Bonus_bonus_f As Integer = 0
    Public Property Bonus_bonus_e As Integer = 0
    Public Property Bonus_bonus_ag As Integer = 0
    Public Property Bonus_bonus_int As Integer = 0
    Public Property Bonus_bonus_per As Integer = 0
    Public Property Bonus_bonus_fm As Integer = 0
    Public Property Bonus_bonus_soc As Integer = 0
    Public Property Carrière() As String
        Get
            Return _carrière
        End Get
        Set(ByVal value As String)
            _carrière = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    ''' <summary>
    ''' The getter returns Nothing until a list has been assigned, since the field has no
    ''' initializer.
    ''' </summary>
    Public Property Capacité_spéciale() As List(Of String)
        Get
            Return _capacité_spéciale
        End Get
        Set(ByVal value As List(Of String))
            _capacité_spéciale = value
        End Set
    End Property
    Public Property competences() As List(Of competences_personnage)
        Get
            Return _competences
        End Get
        Set(ByVal value As List(Of competences_personnage))
            _competences = value
        End Set
    End Property
    Public Property Corruption_caracs_testées() As List(Of String)
        Get
            Return _corruption_caracs_testées
        End Get
        Set(ByVal value As List(Of String))
            _corruption_caracs_testées = value
        End Set
    End Property
    Public Property Cybernétiques() As List(Of cyber_personnage_roguetrader)
        Get
            Return _cybernétiques
        End Get
        Set(ByVal Value As List(Of cyber_personnage_roguetrader))
            _cybernétiques = Value
        End Set
    End Property
    Public Property disciplines() As List(Of String)
        Get
            Return _disciplines
        End Get
        Set(ByVal value As List(Of String))
            _disciplines = value
        End Set
    End Property
    Public Property épreuve() As String
        Get
            Return _épreuve
        End Get
        Set(ByVal value As String)
            _épreuve = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property héritage() As String
        Get
            Return _héritage
        End Get
        Set(ByVal value As String)
            _héritage = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property influence() As Integer
        Get
            Return _influence
        End Get
        Set(ByVal value As Integer)
            _influence = value
        End Set
    End Property
    Public Property klan_ork() As String
        Get
            Return _klan_ork
        End Get
        Set(ByVal value As String)
            _klan_ork = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property Lignée_navigator() As String
        Get
            Return _lignée_navigator
        End Get
        Set(ByVal Value As String)
            _lignée_navigator = StrConv(Value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property lignée_perso() As String
        Get
            Return _lignée_perso
        End Get
        Set(ByVal value As String)
            _lignée_perso = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property mod_e_mutation_navigator() As Integer
        Get
            Return _mod_e_mutation_navigator
        End Get
        Set(ByVal value As Integer)
            _mod_e_mutation_navigator = value
        End Set
    End Property
    Public Property monde_natal() As String
        Get
            Return _monde_natal
        End Get
        Set(ByVal value As String)
            _monde_natal = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property motivation() As String
        Get
            Return _motivation
        End Get
        Set(ByVal value As String)
            _motivation = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property mutations() As List(Of String)
        Get
            Return _mutations
        End Get
        Set(ByVal value As List(Of String))
            _mutations = value
        End Set
    End Property
    Public Property mutations_navigator() As List(Of String)
        Get
            Return _mutations_navigator
        End Get
        Set(ByVal value As List(Of String))
            _mutations_navigator = value
        End Set
    End Property
    Public Property niveau_psy() As Integer
        Get
            Return _niveau_psy
        End Get
        Set(ByVal value As Integer)
            _niveau_psy = value
        End Set
    End Property
    ''' <summary>
    ''' Replacing the dictionary discards the eight steps seeded by the constructor.
    ''' </summary>
    Public Property Plan_de_carrière() As SortedDictionary(Of Integer, String)
        Get
            Return _plan_de_carrière
        End Get
        Set(ByVal value As SortedDictionary(Of Integer, String))
            _plan_de_carrière = value
        End Set
    End Property
    Public Property Poste_equipage() As String
        Get
            Return _poste_equipage
        End Get
        Set(ByVal value As String)
            _poste_equipage = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property pouvoirs_navigator As List(Of Pouvoirs_navigators_roguetrader)
        Get
            Return _pouvoirs_navigator
        End Get
        Set(ByVal Value As List(Of Pouvoirs_navigators_roguetrader))
            _pouvoirs_navigator = Value
        End Set
    End Property
    ''' <summary>
    ''' Plain Integer with no range check; the constructor sets it to 1 although the field starts at
    ''' 0.
    ''' </summary>
    Public Property promotion() As Integer
        Get
            Return _promotion
        End Get
        Set(ByVal value As Integer)
            _promotion = value
        End Set
    End Property
    Public Property sexe() As String
        Get
            Return _sexe
        End Get
        Set(ByVal value As String)
            _sexe = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property talents() As List(Of Talents_personnage)
        Get
            Return _talents
        End Get
        Set(ByVal value As List(Of Talents_personnage))
            _talents = value
        End Set
    End Property
    Public Property techniques_psy() As List(Of techniques_psy_roguetrader)
        Get
            Return _techniques_psy
        End Get
        Set(ByVal Value As List(Of techniques_psy_roguetrader))
            _techniques_psy = Value
        End Set
    End Property
    Public Property troubles As SortedDictionary(Of String, String)
        Get
            Return _troubles
        End Get
        Set(ByVal Value As SortedDictionary(Of String, String))
            _troubles = Value
        End Set
    End Property
    Public Property type_monde_origine() As String
        Get
            Return _type_monde_origine
        End Get
        Set(ByVal value As String)
            _type_monde_origine = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property type_nom() As String
        Get
            Return _type_nom
        End Get
        Set(ByVal value As String)
            _type_nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property Xp_vécues() As List(Of String)
        Get
            Return _xp_vécues
        End Get
        Set(ByVal value As List(Of String))
            _xp_vécues = value
        End Set
    End Property
#End Region

#Region "Constructeurs"
    ''' <summary>
    ''' Field initializers run before this body, so Plan_de_carrière already exists when Add is
    ''' called below; the xp and base values are set on inherited members.
    ''' </summary>
    Public Sub New()
        ' Current experience 4500 against a total of 5000, a gap of 500.
        xp_actuel = 4500
        xp_total = 5000
        promotion = 1
        ' All nine base characteristics start equal at 25.
        base_cc = 25
        base_ct = 25
        base_f = 25
        base_e = 25
        base_ag = 25
        base_int = 25
        base_per = 25
        base_fm = 25
        base_soc = 25
        ' Each step's value is its own number as text, e.g. key 3 maps to "3"; a second Add with
        ' the same key throws ArgumentException, so changing a step later has to go through the
        ' indexer, as in Plan_de_carrière(3) = value.
        Plan_de_carrière.Add(1, "1")
        Plan_de_carrière.Add(2, "2")
        Plan_de_carrière.Add(3, "3")
        Plan_de_carrière.Add(4, "4")
        Plan_de_carrière.Add(5, "5")
        Plan_de_carrière.Add(6, "6")
        Plan_de_carrière.Add(7, "7")
        Plan_de_carrière.Add(8, "8")
    End Sub
#End Region

End Class
