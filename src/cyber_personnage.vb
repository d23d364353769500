''' <summary>
''' Implant owned by a character. It stands alone rather than building on the base record and holds
''' its own id, name, effect, quality and type, each lowercased when set.
''' </summary>
Public Class cyber_personnage
    ''' <summary>
    ''' id, nom and effet have no initializer and read as Nothing until set.
    ''' </summary>
    Private _id As String
    Private _nom As String
    Private _effet As String
    ''' <summary>
    ''' Quality starts at "moyenne" and type at "systèmes implantés"; the tier name is stored as
    ''' text, e.g. "Bonne" is stored as "bonne".
    ''' </summary>
    Private _qualité As String = "moyenne"
    Private _type As String = "systèmes implantés"

    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property nom() As String
        Get
            Return _nom
        End Get
        Set(ByVal value As String)
            _nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet() As String
        Get
            Return _effet
        End Get
        Set(ByVal value As String)
            _effet = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property qualité() As String
        Get
            Return _qualité
        End Get
        Set(ByVal value As String)
            _qualité = StrConv(value, VbStrConv.Lowercase)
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
