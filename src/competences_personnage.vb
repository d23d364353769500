''' <summary>
''' Character skill that adds a rank, a bonus-or-malus modifier and two flags, talentueux and
''' spécialisé, to a skill record; all of them start at zero or false, and setters store values
''' unchanged.
''' </summary>
Public Class competences_personnage
     Inherits base_competences

    Private _rang As Integer = 0
    ''' <summary>
    ''' Bonus_malus is a signed integer, so a negative value such as -10 is stored as is; no range
    ''' check applies.
    ''' </summary>
    Private _bonus_malus As Integer = 0
    Private _talentueux As Boolean = False
    Private _spécialisé As Boolean = False

    Public Property rang() As Integer
        Get
            Return _rang
        End Get
        Set(ByVal value As Integer)
            _rang = value
        End Set
    End Property

    Public Property bonus_malus() As Integer
        Get
            Return _bonus_malus
        End Get
        Set(ByVal value As Integer)
            _bonus_malus = value
        End Set
    End Property
    Public Property talentueux() As Boolean
        Get
            Return _talentueux
        End Get
        Set(ByVal value As Boolean)
            _talentueux = value
        End Set
    End Property
    Public Property spécialisé() As Boolean
        Get
            Return _spécialisé
        End Get
        Set(ByVal value As Boolean)
            _spécialisé = value
        End Set
    End Property
End Class
