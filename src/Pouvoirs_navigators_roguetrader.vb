''' <summary>
''' Holds one navigator power on top of base: a numeric bonus, three effect texts for the novice,
''' adepte and maître tiers, and a current rang measured against a rang_max that starts at 3.
''' </summary>
Public Class Pouvoirs_navigators_roguetrader
    Inherits base

#Region "Attributs"
    Private _bonus As Integer = 0
    ''' <summary>
    ''' Effect texts default to "-" and are stored unchanged, without the lowercasing the character
    ''' class applies to its descriptors.
    ''' </summary>
    Private _effet_novice As String = "-"
    Private _effet_adepte As String = "-"
    Private _effet_maître As String = "-"
    ''' <summary>
    ''' rang starts at 0; neither the rang nor the rang_max setter looks at the other, so keeping
    ''' rang within 0..rang_max is left to callers.
    ''' </summary>
    Private _rang As Integer = 0
    Private _rang_max As Integer = 3
#End Region

#Region "Propriétés"
    Public Property bonus() As Integer
        Get
            Return _bonus
        End Get
        Set(ByVal value As Integer)
            _bonus = value
        End Set
    End Property
    Public Property effet_novice() As String
        Get
            Return _effet_novice
        End Get
        Set(ByVal value As String)
            _effet_novice = value
        End Set
    End Property
    Public Property effet_adepte() As String
        Get
            Return _effet_adepte
        End Get
        Set(ByVal value As String)
            _effet_adepte = value
        End Set
    End Property
    Public Property effet_maître() As String
        Get
            Return _effet_maître
        End Get
        Set(ByVal value As String)
            _effet_maître = value
        End Set
    End Property
    Public Property rang() As Integer
        Get
            Return _rang
        End Get
        Set(ByVal value As Integer)
            _rang = value
        End Set
    End Property
    Public Property rang_max() As Integer
        Get
            Return _rang_max
        End Get
        Set(ByVal value As Integer)
            _rang_max = value
        End Set
    End Property
#End Region

End Class
