''' <summary>
''' Adds two lowercased text attributes to base_avec_effet: alignement, defaulting to "-", and
''' seuil, defaulting to "00-00". Each setter lowercases its value with StrConv before storing it.
''' </summary>
Public Class attributs_armes_démons_blackcrusade
    Inherits base_avec_effet

    Private _alignement As String = "-"
    Private _seuil As String = "00-00"

    Public Property alignement As String
        Get
            Return _alignement
        End Get
        Set(value As String)
            _alignement = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property seuil As String
        Get
            Return _seuil
        End Get
        Set(value As String)
            _seuil = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
