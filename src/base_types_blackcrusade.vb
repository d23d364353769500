''' <summary>
''' Declares the Black Crusade variants of skills and talents. Each adds an alignment that defaults
''' to "universel" and is lowercased on assignment. The talent variant also inherits an effect and a
''' condition, and adds whether it may be taken several times (multiple, default False) and a level
''' starting at 1. Neither class adds behaviour.
''' </summary>
Public Class base_competences_blackcrusade
    Inherits base_competences

    Private _alignement As String = "universel"
    Public Property alignement As String
        Get
            Return Me._alignement
        End Get
        Set(value As String)
            Me._alignement = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class

Public Class base_talents_blackcrusade
    Inherits base_avec_effet_et_condition

    Private _alignement As String = "universel"
    Public Property alignement As String
        Get
            Return Me._alignement
        End Get
        Set(value As String)
            Me._alignement = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _multiple As Boolean = False
    Public Property multiple As Boolean
        Get
            Return Me._multiple
        End Get
        Set(value As Boolean)
            Me._multiple = value
        End Set
    End Property

    Private _niveau As Integer = 1
    Public Property niveau As Integer
        Get
            Return Me._niveau
        End Get
        Set(value As Integer)
            Me._niveau = value
        End Set
    End Property

End Class
