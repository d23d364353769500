''' <summary>
''' Shared data holder for character types. Every setter stores its value unchecked, and the string
''' setters lowercase first. Each integer starts at 0 unless noted otherwise.
''' </summary>
Public MustInherit Class base_personnage
    ''' <summary>
    ''' The amel, base, jet, modif and total sets cover cc, ct, f, e, ag, int, per, fm and soc. The
    ''' bonus, bonus non_mult and multipl sets have no cc or ct entry. Damage and penetration
    ''' bonuses exist only for cc and ct.
    ''' </summary>
    Private _age As Integer = 0
    ''' <summary>
    ''' The nine amel fields are independent integers, one for each letter in the class comment's
    ''' shared set. Changing any one of them leaves its base, jet, modif and total counterparts
    ''' untouched.
    ''' </summary>
    Private _amel_cc As Integer = 0
    Private _amel_ct As Integer = 0
    Private _amel_f As Integer = 0
    Private _amel_e As Integer = 0
    Private _amel_ag As Integer = 0
    Private _amel_int As Integer = 0
    Private _amel_per As Integer = 0
    Private _amel_fm As Integer = 0
    Private _amel_soc As Integer = 0
    ''' <summary>
    ''' The four armure_naturelle fields, tête, bras, corps and jambes, each hold their own integer
    ''' starting at 0. No sum or maximum across them is kept here, so a caller that needs one has to
    ''' read all four.
    ''' </summary>
    Private _armure_naturelle_tête As Integer = 0
    Private _armure_naturelle_bras As Integer = 0
    Private _armure_naturelle_corps As Integer = 0
    Private _armure_naturelle_jambes As Integer = 0
    ''' <summary>
    ''' Nine base fields follow, in the same letter order as the amel fields. On a
    ''' personnage_deathwatch they read 30 as soon as construction ends.
    ''' </summary>
    Private _base_cc As Integer = 0
    Private _base_ct As Integer = 0
    Private _base_f As Integer = 0
    Private _base_e As Integer = 0
    Private _base_ag As Integer = 0
    Private _base_int As Integer = 0
    Private _base_per As Integer = 0
    Private _base_fm As Integer = 0
    Private _base_soc As Integer = 0
    ''' <summary>
    ''' A plain counter starting at 0. Nothing here compares it with e, total_e or any other field,
    ''' so it can be set above or below any of them.
    ''' </summary>
    Private _blessures As Integer = 0
    ''' <summary>
    ''' These four fields are the only bonuses split by cc and ct. They are stored apart from the
    ''' bonus_f to bonus_soc set and are not derived from it.
    ''' </summary>
    Private _bonus_dégâts_cc As Integer = 0
    Private _bonus_dégâts_ct As Integer = 0
    Private _bonus_pénétration_cc As Integer = 0
    Private _bonus_pénétration_ct As Integer = 0
    ''' <summary>
    ''' Seven bonus fields, f through soc, each starting at 0. None is computed from total, multipl
    ''' or non_mult; each holds what was last assigned.
    ''' </summary>
    Private _bonus_f As Integer = 0
    Private _bonus_e As Integer = 0
    Private _bonus_ag As Integer = 0
    Private _bonus_int As Integer = 0
    Private _bonus_per As Integer = 0
    Private _bonus_fm As Integer = 0
    Private _bonus_soc As Integer = 0
    ''' <summary>
    ''' Each non_mult field is stored apart from the bonus field with the same letters. Setting one
    ''' never changes the other.
    ''' </summary>
    Private _bonus_f_non_mult As Integer = 0
    Private _bonus_e_non_mult As Integer = 0
    Private _bonus_ag_non_mult As Integer = 0
    Private _bonus_int_non_mult As Integer = 0
    Private _bonus_per_non_mult As Integer = 0
    Private _bonus_fm_non_mult As Integer = 0
    Private _bonus_soc_non_mult As Integer = 0
    ''' <summary>
    ''' A single bonus with no letter suffix, outside the amel, base, jet, modif and total sets. It
    ''' starts at 0 like the other bonuses.
    ''' </summary>
    Private _bonus_initiative As Integer = 0
    ''' <summary>
    ''' The initial empty string is assigned directly, not through the setter. The lowercase rule
    ''' therefore applies only to values assigned later.
    ''' </summary>
    Private _cheveux As String = ""
    ''' <summary>
    ''' The only Boolean on the base class. It starts False and keeps whatever a caller last
    ''' assigned.
    ''' </summary>
    Private _dépense_xp_dans_promo As Boolean = False
    ''' <summary>
    ''' The lists and the dictionary below start as empty instances, so callers can add to them
    ''' straight away without assigning first.
    ''' </summary>
    Private _implants As New List(Of String)
    ''' <summary>
    ''' Nine jet fields in the same letter order as base. They are stored values, not rolled or
    ''' computed in this class.
    ''' </summary>
    Private _jet_cc As Integer = 0
    Private _jet_ct As Integer = 0
    Private _jet_f As Integer = 0
    Private _jet_e As Integer = 0
    Private _jet_ag As Integer = 0
    Private _jet_int As Integer = 0
    Private _jet_per As Integer = 0
    Private _jet_fm As Integer = 0
    Private _jet_soc As Integer = 0
    ''' <summary>
    ''' Starts as an empty list, like implants and notes, so Count is 0 on a new instance rather
    ''' than an exception.
    ''' </summary>
    Private _équipements As New List(Of String)
    ''' <summary>
    ''' A Dictionary throws on a second Add with the same key, so each action key appears at most
    ''' once. Assigning through the indexer replaces the stored value instead.
    ''' </summary>
    Private _liste_des_actions_annulables As New Dictionary(Of String, String)
    ''' <summary>
    ''' Only cc and ct have a modif in this first pair. The remaining Integer modifs follow after
    ''' modif_deplacement, which is a Double.
    ''' </summary>
    Private _modif_cc As Integer = 0
    Private _modif_ct As Integer = 0
    ''' <summary>
    ''' This is the only Double modifier, and it starts at 1 rather than 0. Zero and negative values
    ''' are accepted as given.
    ''' </summary>
    Private _modif_deplacement As Double = 1
    Private _modif_f As Integer = 0
    Private _modif_e As Integer = 0
    Private _modif_ag As Integer = 0
    Private _modif_int As Integer = 0
    Private _modif_per As Integer = 0
    Private _modif_fm As Integer = 0
    Private _modif_soc As Integer = 0
    ''' <summary>
    ''' The multipl fields start at 1, not 0, and accept any integer, including zero and negatives.
    ''' </summary>
    Private _multipl_f As Integer = 1
    Private _multipl_e As Integer = 1
    Private _multipl_ag As Integer = 1
    Private _multipl_int As Integer = 1
    Private _multipl_per As Integer = 1
    Private _multipl_fm As Integer = 1
    Private _multipl_soc As Integer = 1
    ''' <summary>
    ''' Starts empty. Only values that pass through the nom setter are lowercased, so the initial
    ''' value never goes through StrConv.
    ''' </summary>
    Private _nom As String = ""
    Private _notes As New List(Of String)
    Private _peau As String = ""
    ''' <summary>
    ''' Weight is held as lowercased text rather than a number, so any arithmetic on it needs
    ''' parsing first.
    ''' </summary>
    Private _poids As String = ""
    ''' <summary>
    ''' Three independent point counters, each starting at 0, with no link to one another or to the
    ''' xp fields.
    ''' </summary>
    Private _points_corruption As Integer = 0
    Private _points_destin As Integer = 0
    Private _points_folie As Integer = 0
    ''' <summary>
    ''' Size starts at 4, not 0. The score_taille text starts empty and is never derived from this
    ''' field here.
    ''' </summary>
    Private _taille As Integer = 4
    ''' <summary>
    ''' Text starts empty and is lowercased on assignment. For example, setting "Moyenne" stores
    ''' "moyenne", while taille still reads 4 unless set separately.
    ''' </summary>
    Private _score_taille As String = ""
    ''' <summary>
    ''' Nine total fields in the same letter order as base. On a new personnage_deathwatch each
    ''' reads 0 even though base reads 30, because no code here adds the parts together.
    ''' </summary>
    Private _total_cc As Integer = 0
    Private _total_ct As Integer = 0
    Private _total_f As Integer = 0
    Private _total_e As Integer = 0
    Private _total_ag As Integer = 0
    Private _total_int As Integer = 0
    Private _total_per As Integer = 0
    Private _total_fm As Integer = 0
    Private _total_soc As Integer = 0
    ''' <summary>
    ''' Unlike the other lists here, traits has no initializer and stays Nothing until a list is
    ''' assigned. Adding to it before then throws a NullReferenceException.
    ''' </summary>
    Private _traits As List(Of traits_personnage)
    ''' <summary>
    ''' xp_actuel and xp_total are stored independently. Nothing here keeps one below the other or
    ''' above zero.
    ''' </summary>
    Private _xp_actuel As Integer = 0
    Private _xp_total As Integer = 0
    ''' <summary>
    ''' Starts empty like the other descriptive strings and is lowercased only when assigned through
    ''' yeux.
    ''' </summary>
    Private _yeux As String = ""

    ''' <summary>
    ''' Integer properties in this class share one pattern: the getter returns the field and the
    ''' setter writes the value as given. There are no change events, no range checks and no side
    ''' effects on other fields, so negative ages are accepted.
    ''' </summary>
    Public Property age() As Integer
        Get
            Return _age
        End Get
        Set(value As Integer)
            _age = value
        End Set
    End Property
    ''' <summary>
    ''' Reading amel_cc straight after setting it returns exactly the value written. The property
    ''' has no clamping or rounding, and any Integer value is accepted.
    ''' </summary>
    Public Property amel_cc() As Integer
        Get
            Return _amel_cc
        End Get
        Set(value As Integer)
            _amel_cc = value
        End Set
    End Property
    Public Property amel_ct() As Integer
        Get
            Return _amel_ct
        End Get
        Set(value As Integer)
            _amel_ct = value
        End Set
    End Property
    Public Property amel_f() As Integer
        Get
            Return _amel_f
        End Get
        Set(value As Integer)
            _amel_f = value
        End Set
    End Property
    Public Property amel_e() As Integer
        Get
            Return _amel_e
        End Get
        Set(value As Integer)
            _amel_e = value
        End Set
    End Property
    Public Property amel_ag() As Integer
        Get
            Return _amel_ag
        End Get
        Set(value As Integer)
            _amel_ag = value
        End Set
    End Property
    Public Property amel_int() As Integer
        Get
            Return _amel_int
        End Get
        Set(value As Integer)
            _amel_int = value
        End Set
    End Property
    Public Property amel_per() As Integer
        Get
            Return _amel_per
        End Get
        Set(value As Integer)
            _amel_per = value
        End Set
    End Property
    Public Property amel_fm() As Integer
        Get
            Return _amel_fm
        End Get
        Set(value As Integer)
            _amel_fm = value
        End Set
    End Property
    Public Property amel_soc() As Integer
        Get
            Return _amel_soc
        End Get
        Set(value As Integer)
            _amel_soc = value
        End Set
    End Property
    ''' <summary>
    ''' Each location is read and written on its own. Setting armure_naturelle_tête does not affect
    ''' bras, corps or jambes.
    ''' </summary>
    Public Property armure_naturelle_tête() As Integer
        Get
            Return _armure_naturelle_tête
        End Get
        Set(value As Integer)
            _armure_naturelle_tête = value
        End Set
    End Property
    Public Property armure_naturelle_bras() As Integer
        Get
            Return _armure_naturelle_bras
        End Get
        Set(value As Integer)
            _armure_naturelle_bras = value
        End Set
    End Property
    Public Property armure_naturelle_corps() As Integer
        Get
            Return _armure_naturelle_corps
        End Get
        Set(value As Integer)
            _armure_naturelle_corps = value
        End Set
    End Property
    Public Property armure_naturelle_jambes() As Integer
        Get
            Return _armure_naturelle_jambes
        End Get
        Set(value As Integer)
            _armure_naturelle_jambes = value
        End Set
    End Property
    ''' <summary>
    ''' The base fields start at 0 here; the personnage_deathwatch constructor overwrites each of
    ''' them with 30.
    ''' </summary>
    Public Property base_cc() As Integer
        Get
            Return _base_cc
        End Get
        Set(value As Integer)
            _base_cc = value
        End Set
    End Property
    Public Property base_ct() As Integer
        Get
            Return _base_ct
        End Get
        Set(value As Integer)
            _base_ct = value
        End Set
    End Property
    Public Property base_f() As Integer
        Get
            Return _base_f
        End Get
        Set(value As Integer)
            _base_f = value
        End Set
    End Property
    Public Property base_e() As Integer
        Get
            Return _base_e
        End Get
        Set(value As Integer)
            _base_e = value
        End Set
    End Property
    Public Property base_ag() As Integer
        Get
            Return _base_ag
        End Get
        Set(value As Integer)
            _base_ag = value
        End Set
    End Property
    Public Property base_int() As Integer
        Get
            Return _base_int
        End Get
        Set(value As Integer)
            _base_int = value
        End Set
    End Property
    Public Property base_per() As Integer
        Get
            Return _base_per
        End Get
        Set(value As Integer)
            _base_per = value
        End Set
    End Property
    Public Property base_fm() As Integer
        Get
            Return _base_fm
        End Get
        Set(value As Integer)
            _base_fm = value
        End Set
    End Property
    Public Property base_soc() As Integer
        Get
            Return _base_soc
        End Get
        Set(value As Integer)
            _base_soc = value
        End Set
    End Property
    ''' <summary>
    ''' A negative value or one larger than any other stat is stored unchanged, since the setter is
    ''' a direct field write.
    ''' </summary>
    Public Property blessures() As Integer
        Get
            Return _blessures
        End Get
        Set(value As Integer)
            _blessures = value
        End Set
    End Property
    ''' <summary>
    ''' The cc and ct damage bonuses are separate properties. Callers that apply a damage bonus must
    ''' pick the one that matches the attack type themselves.
    ''' </summary>
    Public Property bonus_dégâts_cc() As Integer
        Get
            Return _bonus_dégâts_cc
        End Get
        Set(value As Integer)
            _bonus_dégâts_cc = value
        End Set
    End Property
    Public Property bonus_dégâts_ct() As Integer
        Get
            Return _bonus_dégâts_ct
        End Get
        Set(value As Integer)
            _bonus_dégâts_ct = value
        End Set
    End Property
    Public Property bonus_pénétration_cc() As Integer
        Get
            Return _bonus_pénétration_cc
        End Get
        Set(value As Integer)
            _bonus_pénétration_cc = value
        End Set
    End Property
    Public Property bonus_pénétration_ct() As Integer
        Get
            Return _bonus_pénétration_ct
        End Get
        Set(value As Integer)
            _bonus_pénétration_ct = value
        End Set
    End Property
    ''' <summary>
    ''' bonus_f is not recomputed from total_f or multipl_f. After setting multipl_f to 2, bonus_f
    ''' still returns the value last assigned to it.
    ''' </summary>
    Public Property bonus_f() As Integer
        Get
            Return _bonus_f
        End Get
        Set(value As Integer)
            _bonus_f = value
        End Set
    End Property
    Public Property bonus_e() As Integer
        Get
            Return _bonus_e
        End Get
        Set(value As Integer)
            _bonus_e = value
        End Set
    End Property
    Public Property bonus_ag() As Integer
        Get
            Return _bonus_ag
        End Get
        Set(value As Integer)
            _bonus_ag = value
        End Set
    End Property
    Public Property bonus_int() As Integer
        Get
            Return _bonus_int
        End Get
        Set(value As Integer)
            _bonus_int = value
        End Set
    End Property
    Public Property bonus_per() As Integer
        Get
            Return _bonus_per
        End Get
        Set(value As Integer)
            _bonus_per = value
        End Set
    End Property
    Public Property bonus_fm() As Integer
        Get
            Return _bonus_fm
        End Get
        Set(value As Integer)
            _bonus_fm = value
        End Set
    End Property
    Public Property bonus_soc() As Integer
        Get
            Return _bonus_soc
        End Get
        Set(value As Integer)
            _bonus_soc = value
        End Set
    End Property
    Public Property bonus_f_non_mult() As Integer
        Get
            Return _bonus_f_non_mult
        End Get
        Set(value As Integer)
            _bonus_f_non_mult = value
        End Set
    End Property
    Public Property bonus_e_non_mult() As Integer
        Get
            Return _bonus_e_non_mult
        End Get
        Set(value As Integer)
            _bonus_e_non_mult = value
        End Set
    End Property
    Public Property bonus_ag_non_mult() As Integer
        Get
            Return _bonus_ag_non_mult
        End Get
        Set(value As Integer)
            _bonus_ag_non_mult = value
        End Set
    End Property
    Public Property bonus_int_non_mult() As Integer
        Get
            Return _bonus_int_non_mult
        End Get
        Set(value As Integer)
            _bonus_int_non_mult = value
        End Set
    End Property
    Public Property bonus_per_non_mult() As Integer
        Get
            Return _bonus_per_non_mult
        End Get
        Set(value As Integer)
            _bonus_per_non_mult = value
        End Set
    End Property
    Public Property bonus_fm_non_mult() As Integer
        Get
            Return _bonus_fm_non_mult
        End Get
        Set(value As Integer)
            _bonus_fm_non_mult = value
        End Set
    End Property
    Public Property bonus_soc_non_mult() As Integer
        Get
            Return _bonus_soc_non_mult
        End Get
        Set(value As Integer)
            _bonus_soc_non_mult = value
        End Set
    End Property
    ''' <summary>
    ''' Stands alone: no other property reads or writes it.
    ''' </summary>
    Public Property bonus_initiative() As Integer
        Get
            Return _bonus_initiative
        End Get
        Set(value As Integer)
            _bonus_initiative = value
        End Set
    End Property
    ''' <summary>
    ''' Stored lowercased, so the getter never returns the capitals the caller supplied.
    ''' </summary>
    Public Property cheveux() As String
        Get
            Return _cheveux
        End Get
        Set(value As String)
            ' StrConv with VbStrConv.Lowercase lowers accented capitals as well as plain ones. For
            ' example, "Brun Foncé" is stored as "brun foncé".
            _cheveux = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    ''' <summary>
    ''' A plain Boolean flag. Setting it has no effect on xp_actuel or xp_total.
    ''' </summary>
    Public Property dépense_xp_dans_promo() As Boolean
        Get
            Return _dépense_xp_dans_promo
        End Get
        Set(value As Boolean)
            _dépense_xp_dans_promo = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored list itself, so changes made through it alter this character.
    ''' The setter keeps the caller's reference, not a copy, and accepts Nothing.
    ''' </summary>
    Public Property implants() As List(Of String)
        Get
            Return _implants
        End Get
        Set(value As List(Of String))
            ' After this assignment, the caller's later Add or Remove calls on the same list show
            ' up here, because both sides hold one list object.
            _implants = value
        End Set
    End Property
    ''' <summary>
    ''' The value is whatever the caller wrote. No dice or random source is used in this class.
    ''' </summary>
    Public Property jet_cc() As Integer
        Get
            Return _jet_cc
        End Get
        Set(value As Integer)
            _jet_cc = value
        End Set
    End Property
    Public Property jet_ct() As Integer
        Get
            Return _jet_ct
        End Get
        Set(value As Integer)
            _jet_ct = value
        End Set
    End Property
    Public Property jet_f() As Integer
        Get
            Return _jet_f
        End Get
        Set(value As Integer)
            _jet_f = value
        End Set
    End Property
    Public Property jet_e() As Integer
        Get
            Return _jet_e
        End Get
        Set(value As Integer)
            _jet_e = value
        End Set
    End Property
    Public Property jet_ag() As Integer
        Get
            Return _jet_ag
        End Get
        Set(value As Integer)
            _jet_ag = value
        End Set
    End Property
    Public Property jet_int() As Integer
        Get
            Return _jet_int
        End Get
        Set(value As Integer)
            _jet_int = value
        End Set
    End Property
    Public Property jet_per() As Integer
        Get
            Return _jet_per
        End Get
        Set(value As Integer)
            _jet_per = value
        End Set
    End Property
    Public Property jet_fm() As Integer
        Get
            Return _jet_fm
        End Get
        Set(value As Integer)
            _jet_fm = value
        End Set
    End Property
    Public Property jet_soc() As Integer
        Get
            Return _jet_soc
        End Get
        Set(value As Integer)
            _jet_soc = value
        End Set
    End Property
    ''' <summary>
    ''' Same sharing as implants: the caller's list is stored and returned by reference.
    ''' </summary>
    Public Property équipements() As List(Of String)
        Get
            Return _équipements
        End Get
        Set(value As List(Of String))
            _équipements = value
        End Set
    End Property
    ''' <summary>
    ''' Same sharing as implants. Assigning Nothing leaves the property Nothing until another
    ''' dictionary is set.
    ''' </summary>
    Public Property liste_des_actions_annulables() As Dictionary(Of String, String)
        Get
            Return _liste_des_actions_annulables
        End Get
        Set(value As Dictionary(Of String, String))
            ' The caller's dictionary replaces the initial empty one. Its key comparer is kept, so
            ' with the default comparer the keys "Tir" and "tir" remain two separate entries.
            _liste_des_actions_annulables = value
        End Set
    End Property
    ''' <summary>
    ''' Only cc and ct share the Integer modif type with f through soc, while the movement modifier
    ''' is Double. Code that loops over the modifs has to treat the two types differently.
    ''' </summary>
    Public Property modif_cc() As Integer
        Get
            Return _modif_cc
        End Get
        Set(value As Integer)
            _modif_cc = value
        End Set
    End Property
    Public Property modif_ct() As Integer
        Get
            Return _modif_ct
        End Get
        Set(value As Integer)
            _modif_ct = value
        End Set
    End Property
    ''' <summary>
    ''' Because the property is Double, fractional factors such as 0.5 or 1.5 are kept exactly as
    ''' given. Assigning an Integer such as 2 widens it to 2.0.
    ''' </summary>
    Public Property modif_deplacement() As Double
        Get
            Return _modif_deplacement
        End Get
        Set(value As Double)
            _modif_deplacement = value
        End Set
    End Property
    Public Property modif_f() As Integer
        Get
            Return _modif_f
        End Get
        Set(value As Integer)
            _modif_f = value
        End Set
    End Property
    Public Property modif_e() As Integer
        Get
            Return _modif_e
        End Get
        Set(value As Integer)
            _modif_e = value
        End Set
    End Property
    Public Property modif_ag() As Integer
        Get
            Return _modif_ag
        End Get
        Set(value As Integer)
            _modif_ag = value
        End Set
    End Property
    Public Property modif_int() As Integer
        Get
            Return _modif_int
        End Get
        Set(value As Integer)
            _modif_int = value
        End Set
    End Property
    Public Property modif_per() As Integer
        Get
            Return _modif_per
        End Get
        Set(value As Integer)
            _modif_per = value
        End Set
    End Property
    Public Property modif_fm() As Integer
        Get
            Return _modif_fm
        End Get
        Set(value As Integer)
            _modif_fm = value
        End Set
    End Property
    Public Property modif_soc() As Integer
        Get
            Return _modif_soc
        End Get
        Set(value As Integer)
            _modif_soc = value
        End Set
    End Property
    ''' <summary>
    ''' Starts at 1 through its field initializer. Neither constructor shown changes it, so a new
    ''' personnage_deathwatch still reads 1 here.
    ''' </summary>
    Public Property multipl_f() As Integer
        Get
            Return _multipl_f
        End Get
        Set(value As Integer)
            _multipl_f = value
        End Set
    End Property
    Public Property multipl_e() As Integer
        Get
            Return _multipl_e
        End Get
        Set(value As Integer)
            _multipl_e = value
        End Set
    End Property
    Public Property multipl_ag() As Integer
        Get
            Return _multipl_ag
        End Get
        Set(value As Integer)
            _multipl_ag = value
        End Set
    End Property
    Public Property multipl_int() As Integer
        Get
            Return _multipl_int
        End Get
        Set(value As Integer)
            _multipl_int = value
        End Set
    End Property
    Public Property multipl_per() As Integer
        Get
            Return _multipl_per
        End Get
        Set(value As Integer)
            _multipl_per = value
        End Set
    End Property
    Public Property multipl_fm() As Integer
        Get
            Return _multipl_fm
        End Get
        Set(value As Integer)
            _multipl_fm = value
        End Set
    End Property
    Public Property multipl_soc() As Integer
        Get
            Return _multipl_soc
        End Get
        Set(value As Integer)
            _multipl_soc = value
        End Set
    End Property
    ''' <summary>
    ''' The name is stored lowercased, so any display casing has to be rebuilt from this value.
    ''' </summary>
    Public Property nom() As String
        Get
            Return _nom
        End Get
        Set(value As String)
            ' Because the stored name is always lowercase after assignment, comparing it with
            ' user-typed text matches only if that text is lowercased too. For example, "Marcus"
            ' is stored and returned as "marcus".
            _nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    ''' <summary>
    ''' Same reference sharing as implants.
    ''' </summary>
    Public Property notes() As List(Of String)
        Get
            Return _notes
        End Get
        Set(value As List(Of String))
            _notes = value
        End Set
    End Property
    ''' <summary>
    ''' Lowercased on assignment, like cheveux and yeux. "Pâle" becomes "pâle".
    ''' </summary>
    Public Property peau() As String
        Get
            Return _peau
        End Get
        Set(value As String)
            _peau = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property poids() As String
        Get
            Return _poids
        End Get
        Set(value As String)
            ' Digits and unit text are kept as typed apart from case. For example, "120 KG" is
            ' stored as "120 kg".
            _poids = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    ''' <summary>
    ''' Point counts are stored with no lower or upper bound.
    ''' </summary>
    Public Property points_corruption() As Integer
        Get
            Return _points_corruption
        End Get
        Set(value As Integer)
            _points_corruption = value
        End Set
    End Property
    ''' <summary>
    ''' No relation to points_corruption or points_folie is enforced. Each counter keeps its own
    ''' last value.
    ''' </summary>
    Public Property points_destin() As Integer
        Get
            Return _points_destin
        End Get
        Set(value As Integer)
            _points_destin = value
        End Set
    End Property
    Public Property points_folie() As Integer
        Get
            Return _points_folie
        End Get
        Set(value As Integer)
            _points_folie = value
        End Set
    End Property
    ''' <summary>
    ''' A new instance reads 4 here. The value is a plain Integer, so 0 or negative sizes are stored
    ''' without complaint.
    ''' </summary>
    Public Property taille() As Integer
        Get
            Return _taille
        End Get
        Set(value As Integer)
            _taille = value
        End Set
    End Property
    ''' <summary>
    ''' Free text, lowercased, and set independently of the integer taille.
    ''' </summary>
    Public Property score_taille() As String
        Get
            Return _score_taille
        End Get
        Set(value As String)
            _score_taille = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    ''' <summary>
    ''' The totals are plain stored values. No getter recomputes them from base, amel or modif, so
    ''' they change only when set.
    ''' </summary>
    Public Property total_cc() As Integer
        Get
            Return _total_cc
        End Get
        Set(value As Integer)
            ' Setting base_cc or amel_cc afterwards leaves this value unchanged. Any code that
            ' changes a part has to rewrite the matching total itself.
            _total_cc = value
        End Set
    End Property
    Public Property total_ct() As Integer
        Get
            Return _total_ct
        End Get
        Set(value As Integer)
            _total_ct = value
        End Set
    End Property
    Public Property total_f() As Integer
        Get
            Return _total_f
        End Get
        Set(value As Integer)
            _total_f = value
        End Set
    End Property
    Public Property total_e() As Integer
        Get
            Return _total_e
        End Get
        Set(value As Integer)
            _total_e = value
        End Set
    End Property
    Public Property total_ag() As Integer
        Get
            Return _total_ag
        End Get
        Set(value As Integer)
            _total_ag = value
        End Set
    End Property
    Public Property total_int() As Integer
        Get
            Return _total_int
        End Get
        Set(value As Integer)
            _total_int = value
        End Set
    End Property
    Public Property total_per() As Integer
        Get
            Return _total_per
        End Get
        Set(value As Integer)
            _total_per = value
        End Set
    End Property
    Public Property total_fm() As Integer
        Get
            Return _total_fm
        End Get
        Set(value As Integer)
            _total_fm = value
        End Set
    End Property
    Public Property total_soc() As Integer
        Get
            Return _total_soc
        End Get
        Set(value As Integer)
            _total_soc = value
        End Set
    End Property
    ''' <summary>
    ''' Returns Nothing until a list has been assigned; see the field comment.
    ''' </summary>
    Public Property traits() As List(Of traits_personnage)
        Get
            Return _traits
        End Get
        Set(value As List(Of traits_personnage))
            _traits = value
        End Set
    End Property
    ''' <summary>
    ''' Setting xp_actuel leaves xp_total as it was, and the reverse holds too. Spending experience
    ''' is recorded only by whoever writes these values.
    ''' </summary>
    Public Property xp_actuel() As Integer
        Get
            Return _xp_actuel
        End Get
        Set(value As Integer)
            _xp_actuel = value
        End Set
    End Property
    Public Property xp_total() As Integer
        Get
            Return _xp_total
        End Get
        Set(value As Integer)
            _xp_total = value
        End Set
    End Property
    Public Property yeux() As String
        Get
            Return _yeux
        End Get
        Set(value As String)
            ' Lowercased like the other descriptive strings. "Vert" is stored as "vert".
            _yeux = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
