''' <summary>
''' Describes one step of a ship-origin path on top of base_avec_effet: its étape and emplacement
''' numbers, the next step, hit points, influence factor and availability, with every setter passing
''' its value through StrConv lowercasing.
''' </summary>
Public Class voie_origines_vaisseaux
    Inherits base_avec_effet

#Region "Attributs"
    Private _étape As Integer = 0
    Private _emplacement As Integer = 0
    Private _suivant As String = ""
    Private _pv As Integer = 0
    Private _facteur_influence As Integer = 0
    Private _disponibilité As String = ""
#End Region

#Region "Propriétés"
    Public Property étape() As Integer
        Get
            Return _étape
        End Get
        Set(ByVal value As Integer)
            ' The Integer is converted to text, lowercased and converted back through implicit
            ' conversions, so 3 becomes "3" and returns as 3; any Integer, negative ones included,
            ' comes back unchanged, and the other Integer setters make the same round trip.
            _étape = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property emplacement() As Integer
        Get
            Return _emplacement
        End Get
        Set(ByVal value As Integer)
            _emplacement = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property suivant() As String
        Get
            Return _suivant
        End Get
        Set(ByVal value As String)
            ' For text fields the lowercasing does take effect, e.g. "Étape B" is stored as "étape
            ' b".
            _suivant = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property pv() As Integer
        Get
            Return _pv
        End Get
        Set(ByVal value As Integer)
            _pv = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property facteur_influence() As Integer
        Get
            Return _facteur_influence
        End Get
        Set(ByVal value As Integer)
            _facteur_influence = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property disponibilité() As String
        Get
            Return _disponibilité
        End Get
        Set(ByVal value As String)
            _disponibilité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region

End Class
