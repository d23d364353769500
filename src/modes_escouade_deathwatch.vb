''' <summary>
''' Squad mode entry that adds a type, an action, an integer cost and a maintien text, with type
''' defaulting to "assaut" and maintien to "non".
''' </summary>
Public Class modes_escouade_deathwatch
    Inherits base_avec_effet

    Private _type As String = "assaut"
    Private _action As String = ""
    Private _cout As Integer = 0
    ''' <summary>
    ''' Maintien is text rather than a Boolean, starting at "non"; the setter lowercases it like any
    ''' other string, e.g. "Oui" becomes "oui".
    ''' </summary>
    Private _maintien As String = "non"

    Public Property type() As String
        Get
            Return _type
        End Get
        Set(ByVal value As String)
            _type = StrConv(value, VbStrConv.Lowercase)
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
    Public Property cout() As Integer
        Get
            Return _cout
        End Get
        Set(ByVal value As Integer)
            _cout = value
        End Set
    End Property
    Public Property maintien() As String
        Get
            Return _maintien
        End Get
        Set(ByVal value As String)
            _maintien = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
