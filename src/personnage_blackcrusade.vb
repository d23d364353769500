''' <summary>
''' Character sheet for one game line, extending the base character with several kinds of data:
''' allegiance and mark, infamy counters, per-characteristic bonus adjustments, gear, skills,
''' talents, powers, henchmen and divine gifts and rewards. Each text property goes through a setter
''' that lowercases the value, so stored identifiers must be compared in lowercase. Collection
''' properties fall into two groups: some start as empty lists, while others start as Nothing and
''' need a list assigned before items are added. The constructor then seeds the infamy base, madness
''' points and current experience after the field initializers have run.
''' </summary>
Public Class personnage_blackcrusade
  Inherits base_personnage
#Region "Propriétés"
  ''' <summary>
  ''' Starting values differ by field: allégeance begins at "universel", the mark, effect and
  ''' identifier fields at "-", and origine at an empty string.
  ''' </summary>
  Private _allégeance As String = "universel"
  Private _allégeance_marque As String = "-"
  Private _effet_de_marque As String = "-"
  Private _id_archetype As String = "-"
  Private _id_disgrâce As String = "-"
  Private _id_motivation As String = "-"
  Private _id_orgueil As String = "-"
  Private _origine As String = ""

  ''' <summary>
  ''' Plain integer counters like this one start at 0 unless noted otherwise.
  ''' </summary>
  Public Property add_déplacement As Integer = 0
  Public Property allégeance As String
    Get
      Return _allégeance
    End Get
    Set(ByVal value As String)
      _allégeance = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property allégeance_marque As String
    Get
      Return _allégeance_marque
    End Get
    Set(ByVal value As String)
      _allégeance_marque = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property amel_infamie As Integer = 0
  ''' <summary>
  ''' améliorations, armes, armures, capacité_spéciale, competences, cybernétiques, laquais,
  ''' pouvoirs and talents have no initializer and read Nothing until a list is assigned. Calling
  ''' Add on any of them straight after construction would throw a NullReferenceException.
  ''' </summary>
  Public Property améliorations As List(Of améliorations_blackcrusade)
  Public Property armes As List(Of armes_blackcrusade)
  Public Property armures As List(Of armures_blackcrusade)
  Public Property base_infamie As Integer = 0
  ''' <summary>
  ''' One bonus adjustment per characteristic, each starting at 0.
  ''' </summary>
  Public Property bonus_bonus_cc As Integer = 0
  Public Property bonus_bonus_ct As Integer = 0
  Public Property bonus_bonus_f As Integer = 0
  Public Property bonus_bonus_e As Integer = 0
  Public Property bonus_bonus_ag As Integer = 0
  Public Property bonus_bonus_int As Integer = 0
  Public Property bonus_bonus_per As Integer = 0
  Public Property bonus_bonus_fm As Integer = 0
  Public Property bonus_bonus_soc As Integer = 0
  Public Property bonus_infamie As Integer = 0
  Public Property bonus_infamie_non_mult As Integer = 0
  Public Property bonus_loyauté_laquais As Integer = 0
  Public Property capacité_spéciale As List(Of String)
  Public Property competences As List(Of competences_personnage_blackcrusade)
  Public Property cybernétiques As List(Of cyber_personnage_blackcrusade)
  ''' <summary>
  ''' dons_dieux, récompenses_dieux and id_troubles are created empty with the object, so items can
  ''' be added to them immediately.
  ''' </summary>
  Public Property dons_dieux As List(Of base_avec_effet) = New List(Of base_avec_effet)
  Public Property effet_de_marque As String
    Get
      Return _effet_de_marque
    End Get
    Set(ByVal value As String)
      _effet_de_marque = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property id_archetype As String
    Get
      Return _id_archetype
    End Get
    Set(ByVal value As String)
      _id_archetype = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property id_disgrâce As String
    Get
      Return _id_disgrâce
    End Get
    Set(ByVal value As String)
      _id_disgrâce = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property id_motivation As String
    Get
      Return _id_motivation
    End Get
    Set(ByVal value As String)
      _id_motivation = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property id_orgueil As String
    Get
      Return _id_orgueil
    End Get
    Set(ByVal value As String)
      _id_orgueil = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property jet_infamie As Integer = 0
  Public Property laquais As List(Of laquais_blackcrusade)
  ''' <summary>
  ''' Only the multiplier defaults to 1. The other infamy counters (base, amel, bonus,
  ''' bonus_non_mult, jet, modif, total) start at 0, and base_infamie is then overwritten by the
  ''' constructor.
  ''' </summary>
  Public Property multipl_infamie As Integer = 1
  Public Property modif_infamie As Integer = 0
  Public Property origine As String
    Get
      Return _origine
    End Get
    Set(ByVal value As String)
      _origine = StrConv(value, VbStrConv.Lowercase)
    End Set
  End Property
  Public Property pouvoirs As List(Of pouvoirs_blackcrusade)
  Public Property récompenses_dieux As List(Of base_avec_effet_et_seuils_et_allegeance) = New List(Of base_avec_effet_et_seuils_et_allegeance)
  Public Property talents As List(Of talents_personnage_blackcrusade)
  Public Property total_infamie As Integer = 0
  Public Property id_troubles As List(Of String) = New List(Of String)
#End Region
#Region "subs"
  ''' <summary>
  ''' Runs after the field initializers, so base_infamie ends at 19 rather than its declared 0.
  ''' points_folie and xp_actuel are inherited members set here to 100 and 0.
  ''' </summary>
  Public Sub New()
    Me.base_infamie = 19
    Me.points_folie = 100
    Me.xp_actuel = 0
  End Sub
#End Region
End Class
