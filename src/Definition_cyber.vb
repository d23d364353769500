''' <summary>
''' Describes an implant definition on top of the shared base record: a cost and availability, one
''' effect text per quality tier from médiocre to de maître, a requisition number, a condition and a
''' type. Every text setter lowercases its input before storing it, so reads return lowercase text
''' whatever case the caller supplied, while the integer requisition is stored as given. The
''' defaults hold only until a setter runs, because field initializers do not pass through the
''' setters.
''' </summary>
Public Class Definition_cyber

    Inherits base

    ''' <summary>
    ''' The cost is kept as text, not as a number, and starts as "0"; any string is accepted and
    ''' nothing here parses it.
    ''' </summary>
    Private _cout As String = "0"
    Private _disponibilité As String = ""
    ''' <summary>
    ''' Each of the five quality tiers starts at "-" until its setter runs, so an unset tier reads
    ''' as "-" rather than as an empty string.
    ''' </summary>
    Private _effet_qualité_médiocre As String = "-"
    Private _effet_qualité_moyenne As String = "-"
    Private _effet_qualité_bonne As String = "-"
    Private _effet_qualité_exceptionnelle As String = "-"
    Private _effet_qualité_de_maître As String = "-"
    Private _réquisition As Integer = 0
    Private _condition As String = "-"
    ''' <summary>
    ''' This is the type when none is set; setting type later replaces it with the lowercased value,
    ''' e.g. "Systèmes Implantés" becomes "systèmes implantés".
    ''' </summary>
    Private _type As String = "systèmes implantés"

    Public Property cout() As String
        Get
            Return _cout
        End Get
        Set(ByVal value As String)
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
            _type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
