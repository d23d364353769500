''' <summary>
''' Serializable power record that adds a discipline, an action, a range text and two flags, opposé
''' and prolongeable, to the base record. Text setters lowercase their input and default to empty
''' strings; the flags default to false and are stored as assigned.
''' </summary>
<Serializable()> _
Public Class base_pouvoirs

    Inherits base
    Private _discipline As String = ""
    Private _action As String = ""
    Private _opposé As Boolean = False
    ''' <summary>
    ''' Range is free text rather than a number, so any unit or wording given is kept and only
    ''' lowercased.
    ''' </summary>
    Private _portée As String = ""
    Private _prolongeable As Boolean = False

    Public Property discipline() As String
        Get
            Return _discipline
        End Get
        Set(ByVal value As String)
            _discipline = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property action() As String
        Get
            Return _action
        End Get
        Set(ByVal value As String)
            _action = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property opposé() As Boolean
        Get
            Return _opposé
        End Get
        Set(ByVal value As Boolean)
            _opposé = value
        End Set
    End Property
    Public Property portée() As String
        Get
            Return _portée
        End Get
        Set(ByVal value As String)
            _portée = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property prolongeable() As Boolean
        Get
            Return _prolongeable
        End Get
        Set(ByVal value As Boolean)
            _prolongeable = value
        End Set
    End Property

End Class
