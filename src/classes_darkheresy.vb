''' <summary>
''' Holds game data as plain property bags, with no logic beyond storing values. démon_darkheresy
''' keeps a demon record: ten pairs of integer fields under the allégeance_ and jet_ prefixes, some
''' text fields, and several lists and dictionaries. effets_démoniaques and types_nom_roguetrader
''' add a few fields to base classes. Every collection getter returns the live object and every
''' collection setter keeps the caller's reference, so a record and its caller share the same list
''' or dictionary. The setters for nom, type, description, puissance, allégeance, genre and type_nom
''' lowercase the text before storing it.
''' </summary>
Public Class démon_darkheresy
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so it can be read before it is ever set.
    ''' </summary>
    Private _allégeance As String = ""
    ''' <summary>
    ''' Each allégeance_ integer has a jet_ counterpart further down. All start at 0, and nothing
    ''' here links the two members of a pair.
    ''' </summary>
    Private _allégeance_cc As Integer = 0
    Private _allégeance_ct As Integer = 0
    Private _allégeance_f As Integer = 0
    Private _allégeance_e As Integer = 0
    Private _allégeance_ag As Integer = 0
    Private _allégeance_int As Integer = 0
    Private _allégeance_per As Integer = 0
    Private _allégeance_fm As Integer = 0
    Private _allégeance_soc As Integer = 0
    Private _allégeance_bl As Integer = 0

    ''' <summary>
    ''' Collections start as empty instances, so callers can call Add right away. Assigning Nothing
    ''' through the matching property removes that guarantee.
    ''' </summary>
    Private _armes As New List(Of String)

    ''' <summary>
    ''' Keys are kept in order by the default string comparer and must be unique. Dictionary.Add
    ''' with an existing key throws, while the indexer overwrites the value.
    ''' </summary>
    Private _competences As New SortedDictionary(Of String, Integer)

    Private _description As String = ""

    Private _id_disciplines As New List(Of String)

    ''' <summary>
    ''' A plain Dictionary gives no guaranteed order when enumerated, unlike the SortedDictionary
    ''' fields of this class.
    ''' </summary>
    Private _effets_démoniaques As New Dictionary(Of String, String)

    ''' <summary>
    ''' Defaults to 1, while every other integer field here defaults to 0.
    ''' </summary>
    Private _étape As Integer = 1

    Private _jet_cc As Integer = 0
    Private _jet_ct As Integer = 0
    Private _jet_f As Integer = 0
    Private _jet_e As Integer = 0
    Private _jet_ag As Integer = 0
    Private _jet_int As Integer = 0
    Private _jet_per As Integer = 0
    Private _jet_fm As Integer = 0
    Private _jet_soc As Integer = 0
    Private _jet_bl As Integer = 0

    ''' <summary>
    ''' Like every collection field, it is handed out by reference through its property, so callers
    ''' edit it in place.
    ''' </summary>
    Private _liste_des_actions_annulables As New Dictionary(Of String, String)

    Private _niveau_psy As Integer = 0

    Private _nom As String = ""

    Private _notes As New List(Of String)

    Private _pouvoirs_psychiques As New List(Of String)

    Private _puissance As String = ""

    Private _talents As New List(Of String)

    Private _traits As New SortedDictionary(Of String, Integer)

    Private _type As String = ""

    Public Property allégeance As String
        Get
            Return _allégeance
        End Get
        Set(value As String)
            ' Lowercasing at write time means a stored value can only match lowercase text, for
            ' example "Démon Mineur" is read back as "démon mineur". Lookups against this value
            ' must therefore be lowercase too.
            _allégeance = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Integer setters store the value unchanged, with no range check, so negative or very large
    ''' numbers are kept as given.
    ''' </summary>
    Public Property allégeance_cc As Integer
        Get
            Return _allégeance_cc
        End Get
        Set(value As Integer)
            _allégeance_cc = value
        End Set
    End Property
    Public Property allégeance_ct As Integer
        Get
            Return _allégeance_ct
        End Get
        Set(value As Integer)
            _allégeance_ct = value
        End Set
    End Property
    Public Property allégeance_f As Integer
        Get
            Return _allégeance_f
        End Get
        Set(value As Integer)
            _allégeance_f = value
        End Set
    End Property
    Public Property allégeance_e As Integer
        Get
            Return _allégeance_e
        End Get
        Set(value As Integer)
            _allégeance_e = value
        End Set
    End Property
    Public Property allégeance_ag As Integer
        Get
            Return _allégeance_ag
        End Get
        Set(value As Integer)
            _allégeance_ag = value
        End Set
    End Property
    Public Property allégeance_int As Integer
        Get
            Return _allégeance_int
        End Get
        Set(value As Integer)
            _allégeance_int = value
        End Set
    End Property
    Public Property allégeance_per As Integer
        Get
            Return _allégeance_per
        End Get
        Set(value As Integer)
            _allégeance_per = value
        End Set
    End Property
    Public Property allégeance_fm As Integer
        Get
            Return _allégeance_fm
        End Get
        Set(value As Integer)
            _allégeance_fm = value
        End Set
    End Property
    Public Property allégeance_soc As Integer
        Get
            Return _allégeance_soc
        End Get
        Set(value As Integer)
            _allégeance_soc = value
        End Set
    End Property
    Public Property allégeance_bl As Integer
        Get
            Return _allégeance_bl
        End Get
        Set(value As Integer)
            _allégeance_bl = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored list itself, not a copy, so items added by a caller become
    ''' part of this record. The setter keeps the caller's reference, so later changes the caller
    ''' makes to that list also show up here.
    ''' </summary>
    Public Property armes As List(Of String)
        Get
            Return _armes
        End Get
        Set(value As List(Of String))
            _armes = value
        End Set
    End Property

    Public Property competences As SortedDictionary(Of String, Integer)
        Get
            Return _competences
        End Get
        Set(value As SortedDictionary(Of String, Integer))
            _competences = value
        End Set
    End Property

    Public Property description As String
        Get
            Return _description
        End Get
        Set(value As String)
            ' The whole text is lowercased, including capitals at the start of sentences and in
            ' proper names.
            _description = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property id_disciplines As List(Of String)
        Get
            Return _id_disciplines
        End Get
        Set(value As List(Of String))
            _id_disciplines = value
        End Set
    End Property

    Public Property effets_démoniaques() As Dictionary(Of String, String)
        Get
            Return _effets_démoniaques
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            _effets_démoniaques = value
        End Set
    End Property

    Public Property étape As Integer
        Get
            Return _étape
        End Get
        Set(value As Integer)
            ' No bounds are enforced, so the value can be set below its starting value of 1.
            _étape = value
        End Set
    End Property

    Public Property jet_cc As Integer
        Get
            Return _jet_cc
        End Get
        Set(value As Integer)
            _jet_cc = value
        End Set
    End Property
    Public Property jet_ct As Integer
        Get
            Return _jet_ct
        End Get
        Set(value As Integer)
            _jet_ct = value
        End Set
    End Property
    Public Property jet_f As Integer
        Get
            Return _jet_f
        End Get
        Set(value As Integer)
            _jet_f = value
        End Set
    End Property
    Public Property jet_e As Integer
        Get
            Return _jet_e
        End Get
        Set(value As Integer)
            _jet_e = value
        End Set
    End Property
    Public Property jet_ag As Integer
        Get
            Return _jet_ag
        End Get
        Set(value As Integer)
            _jet_ag = value
        End Set
    End Property
    Public Property jet_int As Integer
        Get
            Return _jet_int
        End Get
        Set(value As Integer)
            _jet_int = value
        End Set
    End Property
    Public Property jet_per As Integer
        Get
            Return _jet_per
        End Get
        Set(value As Integer)
            _jet_per = value
        End Set
    End Property
    Public Property jet_fm As Integer
        Get
            Return _jet_fm
        End Get
        Set(value As Integer)
            _jet_fm = value
        End Set
    End Property
    Public Property jet_soc As Integer
        Get
            Return _jet_soc
        End Get
        Set(value As Integer)
            _jet_soc = value
        End Set
    End Property
    Public Property jet_bl As Integer
        Get
            Return _jet_bl
        End Get
        Set(value As Integer)
            _jet_bl = value
        End Set
    End Property

    Public Property liste_des_actions_annulables() As Dictionary(Of String, String)
        Get
            Return _liste_des_actions_annulables
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            _liste_des_actions_annulables = value
        End Set
    End Property

    Public Property niveau_psy As Integer
        Get
            Return _niveau_psy
        End Get
        Set(value As Integer)
            _niveau_psy = value
        End Set
    End Property

    Public Property nom As String
        Get
            Return _nom
        End Get
        Set(value As String)
            ' Stored lowercase, so the original capitalisation of a name entered here cannot be
            ' recovered by reading it back.
            _nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property notes As List(Of String)
        Get
            Return _notes
        End Get
        Set(value As List(Of String))
            _notes = value
        End Set
    End Property

    Public Property pouvoirs_psychiques As List(Of String)
        Get
            Return _pouvoirs_psychiques
        End Get
        Set(value As List(Of String))
            _pouvoirs_psychiques = value
        End Set
    End Property

    Public Property puissance As String
        Get
            Return _puissance
        End Get
        Set(value As String)
            _puissance = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property talents As List(Of String)
        Get
            Return _talents
        End Get
        Set(value As List(Of String))
            _talents = value
        End Set
    End Property

    Public Property traits As SortedDictionary(Of String, Integer)
        Get
            Return _traits
        End Get
        Set(value As SortedDictionary(Of String, Integer))
            _traits = value
        End Set
    End Property

    Public Property type As String
        Get
            Return _type
        End Get
        Set(value As String)
            ' Lowercased like nom, so code that compares types must use lowercase strings.
            _type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
''' <summary>
''' Extends base_avec_effet with a threshold string and a type. This class shares its name with a
''' Dictionary(Of String, String) property of démon_darkheresy, but that property holds string
''' pairs, not instances of this class.
''' </summary>
Public Class effets_démoniaques
    Inherits base_avec_effet

    ''' <summary>
    ''' The default is two numbers joined by a hyphen. The setter stores any string unchanged and
    ''' does not check or parse that form.
    ''' </summary>
    Private _seuil As String = "00-00"

    Private _type As String = ""

    Public Property seuil As String
        Get
            Return _seuil
        End Get
        Set(value As String)
            _seuil = value
        End Set
    End Property
    Public Property type As String
        Get
            Return _type
        End Get
        Set(value As String)
            ' Unlike démon_darkheresy.type, this setter keeps the caller's casing.
            _type = value
        End Set
    End Property
End Class
''' <summary>
''' Extends base_types_nom with a gender string, an integer threshold range and a name-type string.
''' </summary>
Public Class types_nom_roguetrader
    Inherits base_types_nom

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until set, unlike the string fields of
    ''' démon_darkheresy, which start as "".
    ''' </summary>
    Private _genre As String

    ''' <summary>
    ''' Both bounds default to 0. Nothing here checks that seuil_min does not exceed seuil_max.
    ''' </summary>
    Private _seuil_min As Integer

    Private _seuil_max As Integer

    Private _type_nom As String

    Public Property genre As String
        Get
            Return _genre
        End Get
        Set(value As String)
            ' Lowercased on write, so values such as "Masculin" are stored and read back as
            ' "masculin".
            _genre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property seuil_min As Integer
        Get
            Return _seuil_min
        End Get
        Set(value As Integer)
            _seuil_min = value
        End Set
    End Property

    Public Property seuil_max As Integer
        Get
            Return _seuil_max
        End Get
        Set(value As Integer)
            _seuil_max = value
        End Set
    End Property

    Public Property type_nom As String
        Get
            Return _type_nom
        End Get
        Set(value As String)
            ' Lowercased the same way as genre, so comparisons against either field must use
            ' lowercase text.
            _type_nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
