''' <summary>
''' Classe contenant les archétypes pour le système Dark Heresy.
''' </summary>
Public Class archétypes_darkheresy
    Inherits base
    ''' <summary>
    ''' Valeur de bonus reçue sur une caractéristiques (ou un groupe de caractéristiques).
    ''' </summary>
    ''' <remarks></remarks>
    Private _caractéristiques As String = "-"
#Region "Accesseurs"
    ''' <summary>
    ''' Every String setter in this class stores lower case, so comparisons elsewhere can be written
    ''' in lower case. "-" is the default for an empty field.
    ''' </summary>
    Public Property caractéristiques() As String
        Get
            Return Me._caractéristiques
        End Get
        Set(ByVal value As String)
            Me._caractéristiques = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Valeur de bonus reçue sur le mouvement.
    ''' </summary>
    ''' <remarks></remarks>
    Private _mouvement As String = "-"
#Region "Accesseurs"
    Public Property mouvement() As String
        Get
            Return Me._mouvement
        End Get
        Set(ByVal value As String)
            Me._mouvement = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Valeur de bonus reçue sur les blessures.
    ''' </summary>
    ''' <remarks></remarks>
    Private _blessures As Integer = 0
#Region "Accesseurs"
    Public Property blessures() As Integer
        Get
            Return Me._blessures
        End Get
        Set(ByVal value As Integer)
            Me._blessures = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Liste des traits reçus.
    ''' </summary>
    ''' <remarks></remarks>
    Private _traits As String = "-"
#Region "Accesseurs"
    Public Property traits() As String
        Get
            Return Me._traits
        End Get
        Set(ByVal value As String)
            Me._traits = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Liste des compétences reçues, avec les effets spéciaux éventuels :
    ''' Exemples : Acrobatie (type : supérieure; malus/bonus : -20)
    '''            Canalisation des pouvoirs Warp (type : base)
    '''            Commandement (bonus : +3)
    ''' </summary>
    ''' <remarks></remarks>
    Private _competences As String = "-"
#Region "Accesseurs"
    ''' <summary>
    ''' Stored lowercased, so the examples above are kept as "commandement (bonus : +3)" or
    ''' "acrobatie (type : supérieure; malus/bonus : -20)". Any parsing must match lowercase
    ''' keywords.
    ''' </summary>
    Public Property competences() As String
        Get
            Return Me._competences
        End Get
        Set(ByVal value As String)
            Me._competences = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Liste des talents reçus.
    ''' </summary>
    ''' <remarks></remarks>
    Private _talents As String = "-"
#Region "Accesseurs"
    Public Property talents() As String
        Get
            Return Me._talents
        End Get
        Set(ByVal value As String)
            Me._talents = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Liste des pouvoirs reçus.
    ''' </summary>
    ''' <remarks></remarks>
    Private _pouvoirs As String = "-"
#Region "Accesseurs"
    Public Property pouvoirs() As String
        Get
            Return Me._pouvoirs
        End Get
        Set(ByVal value As String)
            Me._pouvoirs = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Liste des types d'armures reçues.
    ''' </summary>
    ''' <remarks></remarks>
    Private _armures As String = "-"
#Region "Accesseurs"
    Public Property armures() As String
        Get
            Return Me._armures
        End Get
        Set(ByVal value As String)
            Me._armures = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Liste des types d'armes reçues.
    ''' </summary>
    ''' <remarks></remarks>
    Private _armes As String = "-"
#Region "Accesseurs"
    Public Property armes() As String
        Get
            Return Me._armes
        End Get
        Set(ByVal value As String)
            Me._armes = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Liste des types d'équipement reçus, séparés par des points-virgules.
    ''' </summary>
    ''' <remarks></remarks>
    Private _equipement As String = "-"
#Region "Accesseurs"
    ''' <summary>
    ''' The default "-" is a single token with no semicolon, so splitting it on ";" yields one "-"
    ''' entry rather than an empty list.
    ''' </summary>
    Public Property equipement() As String
        Get
            Return Me._equipement
        End Get
        Set(ByVal value As String)
            Me._equipement = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Contient la menace créée par l'archétype, exemple pour le traître Chaos : 40.
    ''' Doit être multiplié par le niveau du personnage pour obtenir la menace totale d'un personnage.
    ''' </summary>
    ''' <remarks></remarks>
    Private _menace As String = "-"
#Region "Accesseurs"
    ''' <summary>
    ''' Held as text with the default "-", so it must be converted before it is multiplied. For
    ''' example, a value of 40 at level 3 gives a threat of 120.
    ''' </summary>
    Public Property menace() As String
        Get
            Return Me._menace
        End Get
        Set(ByVal value As String)
            Me._menace = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region
End Class
