' Describes a piece of armour on top of base_avec_effet: protection per location (head, arms,
' body, legs), weight, quality, a personal description and whether it is worn. Every string value
' is lowercased when assigned. Clone makes an independent deep copy by serialising the object into
' memory and reading it back, which needs this class and everything it references to be
' serializable.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.ComponentModel

<Serializable()> Public Class base_armures
    Inherits base_avec_effet

#Region "propriétés"
    ''' <summary>
    ''' Position of the item in its owning list. DefaultValue(0) only informs designers and
    ''' serializers that honour it; the field itself gets its 0 from the initializer.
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

    ''' <summary>
    ''' No initializer here, so type, poids and the four pa_ fields read as Nothing until their
    ''' setters run, unlike qualité and description_perso, which start with defined text.
    ''' </summary>
    Private _type As String
    ''' <summary>
    ''' type d'armure
    ''' </summary>
    Public Property type As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            Me._type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _poids As String
    Public Property poids As String
        Get
            Return Me._poids
        End Get
        Set(ByVal value As String)
            Me._poids = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _qualité As String = "moyenne"
    ''' <summary>
    ''' voir liste_qualitée dans base_types
    ''' </summary>
    <DefaultValue("moyenne")> Public Property qualité As String
        Get
            Return Me._qualité
        End Get
        Set(ByVal value As String)
            Me._qualité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _description_perso As String = ""
    <DefaultValue("")> Public Property description_perso As String
        Get
            Return Me._description_perso
        End Get
        Set(ByVal value As String)
            Me._description_perso = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Protection values are stored as text rather than numbers, so any arithmetic on them has to
    ''' convert the text first.
    ''' </summary>
    Private _pa_tête As String
    ''' <summary>
    ''' protection apportée pour la tête de l'armure
    ''' </summary>
    Public Property pa_tête As String
        Get
            Return Me._pa_tête
        End Get
        Set(ByVal value As String)
            Me._pa_tête = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _pa_bras As String
    Public Property pa_bras As String
        Get
            Return Me._pa_bras
        End Get
        Set(ByVal value As String)
            Me._pa_bras = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _pa_corps As String
    Public Property pa_corps As String
        Get
            Return Me._pa_corps
        End Get
        Set(ByVal value As String)
            Me._pa_corps = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _pa_jambes As String
    Public Property pa_jambes As String
        Get
            Return Me._pa_jambes
        End Get
        Set(ByVal value As String)
            Me._pa_jambes = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _armure_portée As Boolean = False
    Public Property armure_portée As Boolean
        Get
            Return Me._armure_portée
        End Get
        Set(ByVal value As Boolean)
            Me._armure_portée = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' clone l'objet
    ''' </summary>
    Public Function Clone() As Object
        Dim stream As New MemoryStream()

        ' The Clone streaming context tells serialization callbacks that the data is being copied
        ' in memory rather than persisted.
        Dim formatter As New BinaryFormatter(Nothing, New Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.Clone))

        formatter.Serialize(stream, Me)

        ' Rewinding is required: after Serialize the position sits at the end of the stream, and
        ' Deserialize would then find nothing to read.
        stream.Seek(0, SeekOrigin.Begin)

        ' The result is a new object graph that shares no references with the original. It is
        ' returned as Object, so callers must cast it back.
        Return formatter.Deserialize(stream)
    End Function

End Class
