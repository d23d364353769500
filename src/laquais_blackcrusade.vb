''' <summary>
''' Describes a minion as plain state: an id, a name, a power tier, nine characteristic totals, and
''' lists of skills, talents and traits. String setters lowercase their input, so a name assigned as
''' "Nouveau Laquais" reads back as "nouveau laquais", which is also the default. The collections
''' start as empty lists, so callers can add to them straight away. Nothing here validates or
''' recomputes the totals.
''' </summary>
Public Class laquais_blackcrusade

#Region "propriétés"
    ''' <summary>
    ''' The getter returns the live list, so callers change this object's skills directly. Assigning
    ''' the property replaces the whole list reference instead of copying it.
    ''' </summary>
    Private _competences As New List(Of competences_personnage_blackcrusade)
    Public Property competences As List(Of competences_personnage_blackcrusade)
        Get
            Return Me._competences
        End Get
        Set(ByVal value As List(Of competences_personnage_blackcrusade))
            Me._competences = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to "-" until an id is assigned.
    ''' </summary>
    Private _id As String = "-"
    Public Property id As String
        Get
            Return Me._id
        End Get
        Set(ByVal value As String)
            Me._id = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _nom As String = "nouveau laquais"
    Public Property nom As String
        Get
            Return Me._nom
        End Get
        Set(ByVal value As String)
            Me._nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Default tier is "inférieur". Any text is accepted and lowercased, with no check against a
    ''' list of tiers.
    ''' </summary>
    Private _puissance As String = "inférieur"
    Public Property puissance As String
        Get
            Return Me._puissance
        End Get
        Set(ByVal value As String)
            Me._puissance = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Same sharing rule as competences: the list object itself is exposed and replaced, not
    ''' copied.
    ''' </summary>
    Private _talents As New List(Of talents_personnage_blackcrusade)
    Public Property talents As List(Of talents_personnage_blackcrusade)
        Get
            Return Me._talents
        End Get
        Set(ByVal value As List(Of talents_personnage_blackcrusade))
            Me._talents = value
        End Set
    End Property

    ''' <summary>
    ''' Each characteristic total starts at 1 rather than 0, and every setter stores the value as
    ''' given, with no lower or upper bound.
    ''' </summary>
    Private _total_cc As Integer = 1
    Public Property total_cc As Integer
        Get
            Return Me._total_cc
        End Get
        Set(ByVal value As Integer)
            Me._total_cc = value
        End Set
    End Property

    Private _total_ct As Integer = 1
    Public Property total_ct As Integer
        Get
            Return Me._total_ct
        End Get
        Set(value As Integer)
            Me._total_ct = value
        End Set
    End Property

    Private _total_f As Integer = 1
    Public Property total_f As Integer
        Get
            Return Me._total_f
        End Get
        Set(value As Integer)
            Me._total_f = value
        End Set
    End Property

    Private _total_e As Integer = 1
    Public Property total_e As Integer
        Get
            Return Me._total_e
        End Get
        Set(value As Integer)
            Me._total_e = value
        End Set
    End Property

    Private _total_ag As Integer = 1
    Public Property total_ag As Integer
        Get
            Return Me._total_ag
        End Get
        Set(value As Integer)
            Me._total_ag = value
        End Set
    End Property

    Private _total_int As Integer = 1
    Public Property total_int As Integer
        Get
            Return Me._total_int
        End Get
        Set(value As Integer)
            Me._total_int = value
        End Set
    End Property

    Private _total_per As Integer = 1
    Public Property total_per As Integer
        Get
            Return Me._total_per
        End Get
        Set(value As Integer)
            Me._total_per = value
        End Set
    End Property

    Private _total_fm As Integer = 1
    Public Property total_fm As Integer
        Get
            Return Me._total_fm
        End Get
        Set(value As Integer)
            Me._total_fm = value
        End Set
    End Property

    Private _total_soc As Integer = 1
    Public Property total_soc As Integer
        Get
            Return Me._total_soc
        End Get
        Set(value As Integer)
            Me._total_soc = value
        End Set
    End Property

    ''' <summary>
    ''' Traits use the shared traits_personnage type rather than a Black Crusade specific one,
    ''' unlike skills and talents.
    ''' </summary>
    Private _traits As New List(Of traits_personnage)
    Public Property traits As List(Of traits_personnage)
        Get
            Return Me._traits
        End Get
        Set(ByVal value As List(Of traits_personnage))
            Me._traits = value
        End Set
    End Property

#End Region

End Class
