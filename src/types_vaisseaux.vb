''' <summary>
''' Describes a ship hull on top of base: size and mass, crew, speed and acceleration, armour,
''' space, hull integrity, turrets and hit points, plus text fields for weapon slots, included
''' components and imposed or forbidden options. Every setter stores its value unchanged, with no
''' range check or lowercasing. Numeric stats start at 0 and text fields at empty, "+0", "-",
''' "aucun" or "aucune", so a hull nobody has filled in reads as neutral values.
''' </summary>
Public Class types_vaisseaux
    Inherits base

#Region "Attributs"
    Private _type As String = ""
    ''' <summary>
    ''' Length, width, mass and acceleration are Double so fractional values are kept; crew, speed
    ''' and the combat stats are Integer.
    ''' </summary>
    Private _longueur As Double = 0
    Private _largeur As Double = 0
    Private _masse As Double = 0
    Private _equipage As Integer = 0
    Private _acceleration As Double = 0
    Private _vitesse As Integer = 0
    ''' <summary>
    ''' Kept as signed text such as "+0" rather than a number, so arithmetic needs a parse first;
    ''' Integer.Parse accepts the sign, turning "+0" into 0 and "-5" into -5.
    ''' </summary>
    Private _detection As String = "+0"
    Private _blindage As Integer = 0
    Private _espace As Integer = 0
    ''' <summary>
    ''' Same signed-text form as _detection, also starting at "+0".
    ''' </summary>
    Private _manoeuvrabilité As String = "+0"
    Private _intégrité_de_coque As Integer = 0
    Private _indice_tourelles As Integer = 0
    ''' <summary>
    ''' Stored independently of _intégrité_de_coque; nothing here derives one from the other.
    ''' </summary>
    Private _pv As Integer = 0
    ''' <summary>
    ''' One string for all weapon slots; splitting it into separate entries is left to the caller.
    ''' </summary>
    Private _emplacements_arme As String = ""
    Private _elements_inclus As String = ""
    ''' <summary>
    ''' The two imposed defaults follow French gender agreement: "aucun" here, "aucune" for the
    ''' imposed history.
    ''' </summary>
    Private _caprice_imposé As String = "aucun"
    Private _histoire_imposée As String = "aucune"
    ''' <summary>
    ''' Restriction lists start as "-", not empty, so a test for an empty string does not detect an
    ''' unset value.
    ''' </summary>
    Private _améliorations_interdites As String = "-"
    Private _éléments_surclassables As String = "-"
#End Region

#Region "Propriétés"
    Public Property type() As String
        Get
            Return _type
        End Get
        Set(ByVal value As String)
            _type = value
        End Set
    End Property
    Public Property longueur() As Double
        Get
            Return _longueur
        End Get
        Set(ByVal value As Double)
            _longueur = value
        End Set
    End Property
    Public Property largeur() As Double
        Get
            Return _largeur
        End Get
        Set(ByVal value As Double)
            _largeur = value
        End Set
    End Property
    Public Property masse() As Double
        Get
            Return _masse
        End Get
        Set(ByVal value As Double)
            _masse = value
        End Set
    End Property
    Public Property equipage() As Integer
        Get
            Return _equipage
        End Get
        Set(ByVal value As Integer)
            _equipage = value
        End Set
    End Property
    Public Property acceleration() As Double
        Get
            Return _acceleration
        End Get
        Set(ByVal value As Double)
            _acceleration = value
        End Set
    End Property
    Public Property vitesse() As Integer
        Get
            Return _vitesse
        End Get
        Set(ByVal value As Integer)
            ' vitesse is Integer while acceleration is Double; where implicit conversion is
            ' allowed, assigning 2.5 here rounds to even and stores 2.
            _vitesse = value
        End Set
    End Property
    Public Property detection() As String
        Get
            Return _detection
        End Get
        Set(ByVal value As String)
            _detection = value
        End Set
    End Property
    Public Property blindage() As Integer
        Get
            Return _blindage
        End Get
        Set(ByVal value As Integer)
            _blindage = value
        End Set
    End Property
    Public Property espace() As Integer
        Get
            Return _espace
        End Get
        Set(ByVal value As Integer)
            _espace = value
        End Set
    End Property
    Public Property manoeuvrabilité() As String
        Get
            Return _manoeuvrabilité
        End Get
        Set(ByVal value As String)
            _manoeuvrabilité = value
        End Set
    End Property
    Public Property intégrité_de_coque() As Integer
        Get
            Return _intégrité_de_coque
        End Get
        Set(ByVal value As Integer)
            _intégrité_de_coque = value
        End Set
    End Property
    Public Property indice_tourelles() As Integer
        Get
            Return _indice_tourelles
        End Get
        Set(ByVal value As Integer)
            _indice_tourelles = value
        End Set
    End Property
    Public Property pv() As Integer
        Get
            Return _pv
        End Get
        Set(ByVal value As Integer)
            _pv = value
        End Set
    End Property
    Public Property emplacements_arme() As String
        Get
            Return _emplacements_arme
        End Get
        Set(ByVal value As String)
            _emplacements_arme = value
        End Set
    End Property
    Public Property elements_inclus() As String
        Get
            Return _elements_inclus
        End Get
        Set(ByVal value As String)
            _elements_inclus = value
        End Set
    End Property
    Public Property caprice_imposé() As String
        Get
            Return _caprice_imposé
        End Get
        Set(ByVal value As String)
            _caprice_imposé = value
        End Set
    End Property
    Public Property histoire_imposée() As String
        Get
            Return _histoire_imposée
        End Get
        Set(ByVal value As String)
            _histoire_imposée = value
        End Set
    End Property
    Public Property améliorations_interdites() As String
        Get
            Return _améliorations_interdites
        End Get
        Set(ByVal value As String)
            _améliorations_interdites = value
        End Set
    End Property
    Public Property éléments_surclassables() As String
        Get
            Return _éléments_surclassables
        End Get
        Set(ByVal value As String)
            _éléments_surclassables = value
        End Set
    End Property
#End Region

End Class
