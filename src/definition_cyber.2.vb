''' <summary>
''' Holds one definition's descriptive fields on top of base, mostly as text. Each String property
''' lowercases its input through StrConv before storing it, so every read of those properties
''' returns lowercase text, while réquisition is an Integer kept exactly as given. Until assigned,
''' the fields keep their defaults: "-" for the five quality effects and condition, "0" for cout and
''' an empty string for disponibilité.
''' </summary>
Public Class definition_cyber : Inherits base
    Private _cout As String = "0"
    Private _disponibilité As String = ""
    ''' <summary>
    ''' A hyphen is the default for each quality effect and stays the stored value until a setter
    ''' replaces it.
    ''' </summary>
    Private _effet_qualité_médiocre As String = "-"
    Private _effet_qualité_moyenne As String = "-"
    Private _effet_qualité_bonne As String = "-"
    Private _effet_qualité_exceptionnelle As String = "-"
    Private _effet_qualité_de_maître As String = "-"
    ''' <summary>
    ''' réquisition is the only numeric field here, so it is the only one the lowercasing rule does
    ''' not touch.
    ''' </summary>
    Private _réquisition As Integer = 0
    Private _condition As String = "-"
    ''' <summary>
    ''' The default is already written in lowercase, matching what the type setter would store.
    ''' </summary>
    Private _type As String = "systèmes implantés"
#Region "accesseurs/mutateurs"
    Public Property cout() As String
        Get
            Return _cout
        End Get
        Set(ByVal value As String)
            ' Lowercasing happens on every write, so setting "ÉLEVÉ" stores "élevé", and that is
            ' what the getter later returns.
            _cout = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property disponibilité() As String
        Get
            Return _disponibilité
        End Get
        Set(ByVal value As String)
            _disponibilité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet_qualité_médiocre() As String
        Get
            Return _effet_qualité_médiocre
        End Get
        Set(ByVal value As String)
            _effet_qualité_médiocre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet_qualité_moyenne() As String
        Get
            Return _effet_qualité_moyenne
        End Get
        Set(ByVal value As String)
            _effet_qualité_moyenne = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet_qualité_bonne() As String
        Get
            Return _effet_qualité_bonne
        End Get
        Set(ByVal value As String)
            _effet_qualité_bonne = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet_qualité_exceptionnelle() As String
        Get
            Return _effet_qualité_exceptionnelle
        End Get
        Set(ByVal value As String)
            _effet_qualité_exceptionnelle = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet_qualité_de_maître() As String
        Get
            Return _effet_qualité_de_maître
        End Get
        Set(ByVal value As String)
            _effet_qualité_de_maître = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property réquisition() As Integer
        Get
            Return _réquisition
        End Get
        Set(ByVal value As Integer)
            ' No conversion or range check applies here, so zero and negative values are stored as
            ' given.
            _réquisition = value
        End Set
    End Property
    Public Property condition() As String
        Get
            Return _condition
        End Get
        Set(ByVal value As String)
            _condition = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property type() As String
        Get
            Return _type
        End Get
        Set(ByVal value As String)
            ' Mixed-case input such as "Systèmes Implantés" is stored as "systèmes implantés",
            ' which equals the default text.
            _type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region
End Class
