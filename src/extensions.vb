''' <summary>
''' Describes one extension: an id, a file path, a game, a name, an author and two flags for
''' contributed and loaded state. Text setters lowercase their input except chemin, which keeps its
''' exact case.
''' </summary>
Public Class extensions

    Private _id As String = ""
    Private _chemin As String = ""
    Private _jeu As String = ""
    Private _nom As String = ""
    ''' <summary>
    ''' Author defaults to "officiel", contrib to false and chargée to true, so a new entry reads as
    ''' loaded until chargée is set to false.
    ''' </summary>
    Private _auteur As String = "officiel"
    Private _contrib As Boolean = False
    Private _chargée As Boolean = True

    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property chemin() As String
        Get
            Return _chemin
        End Get
        Set(ByVal value As String)
            ' The path is stored exactly as given, so "Data/Ext" keeps its capitals; on a
            ' case-sensitive file system a lowercased path would name a different location.
            _chemin = value
        End Set
    End Property

    Public Property jeu() As String
        Get
            Return _jeu
        End Get
        Set(ByVal value As String)
            _jeu = StrConv(value, VbStrConv.Lowercase)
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

    Public Property auteur() As String
        Get
            Return _auteur
        End Get
        Set(ByVal value As String)
            _auteur = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property contrib() As Boolean
        Get
            Return _contrib
        End Get
        Set(ByVal value As Boolean)
            _contrib = value
        End Set
    End Property
    Public Property chargée() As Boolean
        Get
            Return _chargée
        End Get
        Set(ByVal value As Boolean)
            _chargée = value
        End Set
    End Property

End Class
