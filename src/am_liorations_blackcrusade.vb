''' <summary>
''' Holds one Black Crusade advancement record as plain fields with no behaviour: cost, rank limits,
''' alignment and identifying strings. Every string setter lowercases its input with StrConv, so a
''' string always reads back in lowercase; for example, assigning "Universel" to alignement stores
''' "universel". Integer setters store values unchanged.
''' </summary>
Public Class améliorations_blackcrusade

#Region "propriétés"
    ''' <summary>
    ''' Starts as "universel" and keeps that value until alignement is assigned; the initial text is
    ''' already lowercase, so it matches what the setter would store.
    ''' </summary>
    Private _alignement As String = "universel"
    Private _cout As Integer = 0
    Private _id As String = ""

    ''' <summary>
    ''' The integer fields all start at 0, and their setters apply no range check, so negative or
    ''' out-of-range numbers are kept as given.
    ''' </summary>
    Private _nb_max_ou_rang As Integer = 0
    Private _rang As Integer = 0
    Private _rang_amel As Integer = 0

    Private _nom As String = ""
    Private _provenance As String = ""

    Private _type As String = ""


    Public Property alignement As String
        Get
            Return Me._alignement
        End Get
        Set(ByVal value As String)
            Me._alignement = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property cout As Integer
        Get
            Return Me._cout
        End Get
        Set(ByVal value As Integer)
            Me._cout = value
        End Set
    End Property

    Public Property id As String
        Get
            Return Me._id
        End Get
        Set(ByVal value As String)
            ' Lowercasing here makes ids that differ only in casing, such as "ABC" and "abc", end
            ' up equal once stored.
            Me._id = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property nb_max_ou_rang As Integer
        Get
            Return Me._nb_max_ou_rang
        End Get
        Set(ByVal value As Integer)
            Me._nb_max_ou_rang = value
        End Set
    End Property

    Public Property rang As Integer
        Get
            Return Me._rang
        End Get
        Set(ByVal value As Integer)
            Me._rang = value
        End Set
    End Property

    Public Property rang_amel As Integer
        Get
            Return Me._rang_amel
        End Get
        Set(ByVal value As Integer)
            Me._rang_amel = value
        End Set
    End Property

    Public Property nom As String
        Get
            Return Me._nom
        End Get
        Set(ByVal value As String)
            Me._nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property provenance As String
        Get
            Return Me._provenance
        End Get
        Set(ByVal value As String)
            Me._provenance = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property type As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            Me._type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region

End Class
