''' <summary>
''' Places a named item on a grid through integer x and y coordinates, with a sub-sector and a type
''' text added to the base record.
''' </summary>
Public Class coordonnées
    Inherits base
    Private _coord_x As Integer = 0
    Private _coord_y As Integer = 0
    Private _sous_secteur As String = "-"
    ''' <summary>
    ''' Type defaults to "non défini" and sous_secteur to "-", so an item created without them reads
    ''' as undefined rather than empty; both are lowercased when set.
    ''' </summary>
    Private _type As String = "non défini"

    Public Property coord_x() As Integer
        Get
            Return _coord_x
        End Get
        Set(ByVal value As Integer)
            _coord_x = value
        End Set
    End Property
    Public Property coord_y() As Integer
        Get
            Return _coord_y
        End Get
        Set(ByVal value As Integer)
            _coord_y = value
        End Set
    End Property
    Public Property sous_secteur() As String
        Get
            Return _sous_secteur
        End Get
        Set(ByVal value As String)
            _sous_secteur = StrConv(value, VbStrConv.Lowercase)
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
