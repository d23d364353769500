''' <summary>
''' Experience threshold for a rank, with an id, a minimum and a maximum value, and a provenance.
''' Unlike most records here, no setter transforms its input, so id and provenance keep their case.
''' </summary>
Public Class seuils_xp

    Private _id As String
    Private _rang As Integer
    ''' <summary>
    ''' The bounds start at 0 and are not checked against each other, so a range such as 1000 to 500
    ''' is stored as given.
    ''' </summary>
    Private _valeur_min As Integer
    Private _valeur_max As Integer
    Private _provenance As String

    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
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

    Public Property valeur_min() As Integer
        Get
            Return _valeur_min
        End Get
        Set(ByVal value As Integer)
            _valeur_min = value
        End Set
    End Property

    Public Property valeur_max() As Integer
        Get
            Return _valeur_max
        End Get
        Set(ByVal value As Integer)
            _valeur_max = value
        End Set
    End Property

    Public Property provenance() As String
        Get
            Return _provenance
        End Get
        Set(ByVal value As String)
            _provenance = value
        End Set
    End Property
End Class
