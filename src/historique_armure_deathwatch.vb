''' <summary>
''' Armour history entry with a minimum and a maximum threshold and a type; the type is lowercased
''' on set and defaults to "de base".
''' </summary>
Public Class historique_armure_deathwatch
    Inherits base_avec_effet

    ''' <summary>
    ''' Both thresholds start at 0, and nothing here checks that seuil_min is at most seuil_max.
    ''' </summary>
    Private _seuil_min As Integer = 0
    Private _seuil_max As Integer = 0
    Private _type As String = "de base"

    Public Property seuil_min() As Integer
        Get
            Return _seuil_min
        End Get
        Set(ByVal value As Integer)
            _seuil_min = value
        End Set
    End Property

    Public Property seuil_max() As Integer
        Get
            Return _seuil_max
        End Get
        Set(ByVal value As Integer)
            _seuil_max = value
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
