''' <summary>
''' Extends the Black Crusade skill definition with one character's own state: the rank reached and
''' a bonus or malus, both integers starting at 0 and stored without checks, and a talentueux flag
''' starting False.
''' </summary>
Public Class competences_personnage_blackcrusade
    Inherits base_competences_blackcrusade

    Private _rang As Integer = 0
    Public Property rang As Integer
        Get
            Return Me._rang
        End Get
        Set(ByVal value As Integer)
            Me._rang = value
        End Set
    End Property

    Private _bonus_malus As Integer = 0
    Public Property bonus_malus As Integer
        Get
            Return Me._bonus_malus
        End Get
        Set(ByVal value As Integer)
            Me._bonus_malus = value
        End Set
    End Property

    Private _talentueux As Boolean = False
    Public Property talentueux As Boolean
        Get
            Return Me._talentueux
        End Get
        Set(ByVal value As Boolean)
            Me._talentueux = value
        End Set
    End Property

End Class
