Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.ComponentModel

''' <summary>
''' Weapon record. Every text setter lowercases its value, so stored text never keeps capitals and
''' comparisons must use lowercase literals.
''' </summary>
<Serializable()> Public Class base_armes
    Inherits base

#Region "propriétés"

    ''' <summary>
    ''' No range check is made, so any Integer, negative values included, is stored as given.
    ''' </summary>
    Private _index As Integer = 0
    ''' <summary>
    ''' Index permettant de savoir où il se trouve dans la liste. Non utilisé dans la liste de l'arsenal...
    ''' </summary>
    <DefaultValue(0)> Public Property index As Integer
        Get
            Return Me._index
        End Get
        Set(value As Integer)
            Me._index = value
        End Set
    End Property

    Private _dégâts As String = ""
    ''' <summary>
    ''' dégâts de l'arme. Ex: 1d10 + f/2
    ''' </summary>
    Public Property dégâts As String
        Get
            Return Me._dégâts
        End Get
        Set(ByVal value As String)
            Me._dégâts = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _genre As String = ""
    ''' <summary>
    ''' genre de l'arme. Ex: arme à feu, arme de corps à corps, bombe, grenade...
    ''' </summary>
    Public Property genre As String
        Get
            Return Me._genre
        End Get
        Set(ByVal value As String)
            Me._genre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _groupe As String = ""
    ''' <summary>
    ''' groupe de l'arme. Ex: arbalètes, anti-tank, bazookas... Permet de trier l'arsenal. Les puristes et/ou logiques pourraitent se poser la question pourquoi ce n'est pas utilisé dans la "classe" arme de corps à corps "classique"
    ''' </summary>
    Public Property groupe As String
        Get
            Return Me._groupe
        End Get
        Set(ByVal value As String)
            Me._groupe = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _portée As String = ""
    ''' <summary>
    ''' portée efficace de l'arme. Ex: 12/18/36
    ''' </summary>
    Public Property portée As String
        Get
            Return Me._portée
        End Get
        Set(ByVal value As String)
            Me._portée = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _type As String = ""
    ''' <summary>
    ''' type de l'arme. Ex: simple, avancée, de choc...
    ''' </summary>
    Public Property type As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            Me._type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _modes As String = ""
    ''' <summary>
    ''' modes de tirs de l'arme. Ex: s, s/L, s/l/A, ou s/S, s/l/R
    ''' </summary>
    Public Property modes As String
        Get
            Return Me._modes
        End Get
        Set(ByVal value As String)
            Me._modes = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _type_dégâts As String = ""
    ''' <summary>
    ''' type de dégâts infligés par l'arme. Ex: impact, explosif, énergie, à rayon...
    ''' </summary>
    Public Property type_dégâts As String
        Get
            Return Me._type_dégâts
        End Get
        Set(ByVal value As String)
            Me._type_dégâts = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _pénétration As String = ""
    ''' <summary>
    ''' valeur de pénétration infligée par l'arme. Ex: 3, 6, 8
    ''' </summary>
    Public Property pénétration As String
        Get
            Return Me._pénétration
        End Get
        Set(ByVal value As String)
            Me._pénétration = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _autonomie As String = ""
    ''' <summary>
    ''' nombre de coup que l'arme peut tirer/frapper avant un rechargement ou une recharge
    ''' </summary>
    Public Property autonomie As String
        Get
            Return Me._autonomie
        End Get
        Set(ByVal value As String)
            Me._autonomie = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _rechargement As String = ""
    ''' <summary>
    ''' nombre de tour pour recharger l'arme. On ne rajoute pas "tours" après.
    ''' </summary>
    Public Property rechargement As String
        Get
            Return Me._rechargement
        End Get
        Set(ByVal value As String)
            Me._rechargement = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _attributs As String = ""
    ''' <summary>
    ''' 'reload', 'non létale', 'vérifier traits_armes...
    ''' </summary>
    Public Property attributs As String
        Get
            Return Me._attributs
        End Get
        Set(ByVal value As String)
            Me._attributs = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Weight is kept as text with a default of "0". The setter accepts any string, so code reading
    ''' it as a number must cope with non-numeric text.
    ''' </summary>
    Private _poids As String = "0"
    Public Property poids As String
        Get
            Return Me._poids
        End Get
        Set(ByVal value As String)
            Me._poids = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Same as the weight: text defaulting to "0", lowercased but never checked to be numeric.
    ''' </summary>
    Private _bonus_bf As String = "0"
    ''' <summary>
    ''' bonus de bf de l'arme...
    ''' </summary>
    Public Property bonus_bf As String
        Get
            Return Me._bonus_bf
        End Get
        Set(ByVal value As String)
            Me._bonus_bf = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _accessoires As String = ""
    Public Property accessoires As String
        Get
            Return Me._accessoires
        End Get
        Set(ByVal value As String)
            Me._accessoires = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Starts at "moyenne". Because of the lowercasing, values compared against the quality list
    ''' must be lowercase too.
    ''' </summary>
    Private _qualité As String = "moyenne"
    ''' <summary>
    ''' qualité de l'arme: voir liste_qualitée
    ''' </summary>
    Public Property qualité As String
        Get
            Return Me._qualité
        End Get
        Set(ByVal value As String)
            Me._qualité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue does not set the field; the initializer does. Keep both at "" so designers and
    ''' serializers agree on what counts as unchanged.
    ''' </summary>
    Private _description_perso As String = ""
    <DefaultValue("")> Public Property description_perso As String
        Get
            Return Me._description_perso
        End Get
        Set(ByVal value As String)
            Me._description_perso = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' clone l'objet
    ''' </summary>
    Public Function Clone() As Object
        ' Deep copy by binary serialization. The whole object graph is copied and the runtime type
        ' is kept, so cloning an armes_blackcrusade returns an armes_blackcrusade. The caller must
        ' cast the Object result.
        Dim stream As New MemoryStream()

        ' Every class in the hierarchy and every referenced object must be marked Serializable, or
        ' Serialize throws. The Clone context state lets serialization callbacks tell a copy from
        ' a save.
        Dim formatter As New BinaryFormatter(Nothing, New Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.Clone))

        formatter.Serialize(stream, Me)

        ' Serialize leaves the position at the end of the stream. Without rewinding, Deserialize
        ' would find no data and throw.
        stream.Seek(0, SeekOrigin.Begin)

        Return formatter.Deserialize(stream)
    End Function

End Class
