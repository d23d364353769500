''' <summary>
''' Character type built on base_personnage. It adds chapter, speciality, codes of conduct,
''' background text and list-valued gear, powers and abilities.
''' </summary>
Public Class personnage_deathwatch
    Inherits base_personnage


    ''' <summary>
    ''' Starts empty and is assigned directly, so the lowercase rule applies only to values written
    ''' through the property.
    ''' </summary>
    Private _accessoire_chapitre As String = ""
    Public Property accessoire_chapitre() As String
        Get
            Return _accessoire_chapitre
        End Get
        Set(value As String)
            ' Same lowercase rule as the base class strings. "Crozius" would be stored as
            ' "crozius".
            _accessoire_chapitre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' None of this class's list fields has an initializer, and the constructor does not create
    ''' them. Each stays Nothing until a caller assigns a list, and adding to one earlier throws.
    ''' </summary>
    Private _améliorations As List(Of Améliorations_personnage)
    Public Property améliorations() As List(Of Améliorations_personnage)
        Get
            Return _améliorations
        End Get
        Set(value As List(Of Améliorations_personnage))
            _améliorations = value
        End Set
    End Property

    Private _armes As List(Of armes_deathwatch)
    ''' <summary>
    ''' On a new instance this getter returns Nothing, so a For Each over armes also throws until a
    ''' list is assigned.
    ''' </summary>
    Public Property armes() As List(Of armes_deathwatch)
        Get
            Return _armes
        End Get
        Set(value As List(Of armes_deathwatch))
            _armes = value
        End Set
    End Property

    Private _armures As List(Of armures_deathwatch)
    Public Property armures() As List(Of armures_deathwatch)
        Get
            Return _armures
        End Get
        Set(value As List(Of armures_deathwatch))
            _armures = value
        End Set
    End Property

    ''' <summary>
    ''' List of plain strings. Like the other list properties here, it is Nothing until assigned and
    ''' then shared by reference with the caller.
    ''' </summary>
    Private _capacité_spéciale As List(Of String)
    Public Property capacité_spéciale() As List(Of String)
        Get
            Return _capacité_spéciale
        End Get
        Set(value As List(Of String))
            _capacité_spéciale = value
        End Set
    End Property

    Private _chapitre As String = ""
    Public Property chapitre() As String
        Get
            Return _chapitre
        End Get
        Set(value As String)
            ' The chapter name is stored lowercase. Equality tests against this value only match
            ' lowercase text.
            _chapitre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _code_conduite_chapitre As String = ""
    Public Property code_conduite_chapitre() As String
        Get
            Return _code_conduite_chapitre
        End Get
        Set(value As String)
            ' The chapter and personal codes are two independent strings. Setting one leaves the
            ' other as it was.
            _code_conduite_chapitre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _code_conduite_personnel As String = ""
    Public Property code_conduite_personnel() As String
        Get
            Return _code_conduite_personnel
        End Get
        Set(value As String)
            _code_conduite_personnel = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _competences As List(Of competences_personnage)
    Public Property competences() As List(Of competences_personnage)
        Get
            Return _competences
        End Get
        Set(value As List(Of competences_personnage))
            _competences = value
        End Set
    End Property

    Private _cybernétiques As List(Of cyber_personnage_deathwatch)
    Public Property cybernétiques() As List(Of cyber_personnage_deathwatch)
        Get
            Return _cybernétiques
        End Get
        Set(value As List(Of cyber_personnage_deathwatch))
            _cybernétiques = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as "-" rather than the empty string the other text fields use.
    ''' </summary>
    Private _fait_d_armes As String = "-"
    Public Property fait_d_armes() As String
        Get
            Return _fait_d_armes
        End Get
        Set(value As String)
            ' The initial "-" is assigned directly and has no letters. A value written here is
            ' lowercased, so assigning "-" again still stores "-".
            _fait_d_armes = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Holds strings, not objects, and is Nothing until a caller assigns a list.
    ''' </summary>
    Private _id_honneurs As List(Of String)
    Public Property id_honneurs() As List(Of String)
        Get
            Return _id_honneurs
        End Get
        Set(value As List(Of String))
            _id_honneurs = value
        End Set
    End Property

    Private _id_modes_escouade_autres_chapitre As List(Of String)
    Public Property id_modes_escouade_autres_chapitre() As List(Of String)
        Get
            Return _id_modes_escouade_autres_chapitre
        End Get
        Set(value As List(Of String))
            _id_modes_escouade_autres_chapitre = value
        End Set
    End Property

    Private _marques_de_fabrique As List(Of marque_de_fabrique_deathwatch)
    Public Property marques_de_fabrique() As List(Of marque_de_fabrique_deathwatch)
        Get
            Return _marques_de_fabrique
        End Get
        Set(value As List(Of marque_de_fabrique_deathwatch))
            _marques_de_fabrique = value
        End Set
    End Property

    Private _mode_solo As String = ""
    Public Property mode_solo() As String
        Get
            Return _mode_solo
        End Get
        Set(value As String)
            _mode_solo = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Plain integer with no bounds check.
    ''' </summary>
    Private _niveau_malédiction_primarque As Integer = 0
    Public Property niveau_malédiction_primarque() As Integer
        Get
            Return _niveau_malédiction_primarque
        End Get
        Set(value As Integer)
            ' Any Integer is stored, including negatives, and the constructor leaves it at 0.
            _niveau_malédiction_primarque = value
        End Set
    End Property

    Private _passé As String = ""
    Public Property passé() As String
        Get
            Return _passé
        End Get
        Set(value As String)
            _passé = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _pouvoirs As List(Of pouvoirs_deathwatch)
    Public Property pouvoirs() As List(Of pouvoirs_deathwatch)
        Get
            Return _pouvoirs
        End Get
        Set(value As List(Of pouvoirs_deathwatch))
            _pouvoirs = value
        End Set
    End Property

    ''' <summary>
    ''' The field starts at 0, but the constructor sets it to 1, so a new instance reports 1.
    ''' </summary>
    Private _promotion As Integer = 0
    Public Property promotion() As Integer
        Get
            Return _promotion
        End Get
        Set(value As Integer)
            _promotion = value
        End Set
    End Property

    Private _renom As Integer = 0
    ''' <summary>
    ''' Not touched by the constructor, so a new instance reads 0.
    ''' </summary>
    Public Property renom() As Integer
        Get
            Return _renom
        End Get
        Set(value As Integer)
            _renom = value
        End Set
    End Property

    Private _spécialité As String = ""
    Public Property spécialité() As String
        Get
            Return _spécialité
        End Get
        Set(value As String)
            ' spécialité and spécialité_avancée are separate fields. Setting one neither fills nor
            ' clears the other.
            _spécialité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _spécialité_avancée As String = ""
    Public Property spécialité_avancée() As String
        Get
            Return _spécialité_avancée
        End Get
        Set(value As String)
            _spécialité_avancée = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _talents As List(Of Talents_personnage)
    Public Property talents() As List(Of Talents_personnage)
        Get
            Return _talents
        End Get
        Set(value As List(Of Talents_personnage))
            _talents = value
        End Set
    End Property

    Private _texte_passé As String = ""
    Public Property texte_passé() As String
        Get
            Return _texte_passé
        End Get
        Set(value As String)
            ' Kept apart from passé. Both are lowercased on assignment, and neither is derived
            ' from the other.
            _texte_passé = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _traumatismes As List(Of String)
    Public Property traumatismes() As List(Of String)
        Get
            Return _traumatismes
        End Get
        Set(value As List(Of String))
            _traumatismes = value
        End Set
    End Property

    ''' <summary>
    ''' MyBase.New runs first, so base_personnage's field initializers have already set these values
    ''' to 0. The assignments below then replace them for this type only.
    ''' </summary>
    Public Sub New()
        ' In Visual Basic an explicit MyBase.New must be the first statement, so the base field
        ' initializers always finish before the assignments below.
        MyBase.New()
        ' All nine characteristics start at 30.
        base_cc = 30
        ' Each assignment goes through the base setter, which writes only its own field. As a
        ' result, total_cc, total_ct and the other totals stay 0 while the base values read 30.
        base_ct = 30
        base_f = 30
        base_e = 30
        base_ag = 30
        base_int = 30
        base_per = 30
        base_fm = 30
        base_soc = 30
        ' xp_total ends up 13000 - 12000 = 1000 above xp_actuel at creation.
        xp_actuel = 12000
        xp_total = 13000
        ' renom and niveau_malédiction_primarque are not assigned here, so they keep their initial
        ' 0.
        promotion = 1
    End Sub

End Class
