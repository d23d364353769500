''' <summary>
''' Describes a psychic technique on top of base: its discipline and branch, cost, range, test,
''' condition, focalisation and whether it can be prolonged. Every setter stores its value as given,
''' without the lowercasing done in the character class, so matching it against a character's lists
''' depends on the casing the caller used.
''' </summary>
Public Class techniques_psy_roguetrader
    Inherits base

#Region "Attributs"
    Private _branche As String = ""
    Private _condition As String = ""
    ''' <summary>
    ''' The only numeric field; cout starts at 0.
    ''' </summary>
    Private _cout As Integer = 0
    Private _discipline As String = ""
    ''' <summary>
    ''' Starts at "-" while the other text fields start empty.
    ''' </summary>
    Private _focalisation As String = "-"
    Private _portée As String = ""
    ''' <summary>
    ''' A yes/no kept as text starting at "non" rather than a Boolean; any other string is accepted
    ''' too.
    ''' </summary>
    Private _prolongeable As String = "non"
    Private _test As String = ""
#End Region

#Region "Propriétés"
    Public Property branche() As String
        Get
            Return _branche
        End Get
        Set(ByVal value As String)
            _branche = value
        End Set
    End Property
    Public Property condition() As String
        Get
            Return _condition
        End Get
        Set(ByVal value As String)
            _condition = value
        End Set
    End Property
    Public Property cout() As Integer
        Get
            Return _cout
        End Get
        Set(ByVal value As Integer)
            _cout = value
        End Set
    End Property
    Public Property discipline() As String
        Get
            Return _discipline
        End Get
        Set(ByVal value As String)
            _discipline = value
        End Set
    End Property
    Public Property focalisation() As String
        Get
            Return _focalisation
        End Get
        Set(ByVal value As String)
            _focalisation = value
        End Set
    End Property
    Public Property portée() As String
        Get
            Return _portée
        End Get
        Set(ByVal value As String)
            _portée = value
        End Set
    End Property
    Public Property prolongeable() As String
        Get
            Return _prolongeable
        End Get
        Set(ByVal value As String)
            _prolongeable = value
        End Set
    End Property
    Public Property test() As String
        Get
            Return _test
        End Get
        Set(ByVal value As String)
            _test = value
        End Set
    End Property
#End Region

End Class
