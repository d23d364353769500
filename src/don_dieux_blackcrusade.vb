''' <summary>
''' Holds one effect text for each of Khorne, Nurgle, Slaanesh and Tzeentch, plus a seuils text, on
''' top of base_avec_effet. The effect texts default to "-" and every setter stores its value
''' lowercased with StrConv.
''' </summary>
Public Class don_dieux_blackcrusade
    Inherits base_avec_effet

    Private _effet_khorne As String = "-"
    Private _effet_nurgle As String = "-"
    Private _effet_slaanesh As String = "-"
    Private _effet_tzeentch As String = "-"
    ''' <summary>
    ''' Unlike the effect fields, which start at "-", seuils starts as "0-0": two zeros joined by a
    ''' hyphen, in the same hyphenated form as the "00-00" default of seuil in the weapon attributes
    ''' class.
    ''' </summary>
    Private _seuils As String = "0-0"

    Public Property effet_khorne As String
        Get
            Return _effet_khorne
        End Get
        Set(value As String)
            _effet_khorne = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property effet_nurgle As String
        Get
            Return _effet_nurgle
        End Get
        Set(value As String)
            _effet_nurgle = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property effet_slaanesh As String
        Get
            Return _effet_slaanesh
        End Get
        Set(value As String)
            _effet_slaanesh = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property effet_tzeentch As String
        Get
            Return _effet_tzeentch
        End Get
        Set(value As String)
            _effet_tzeentch = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property seuils As String
        Get
            Return _seuils
        End Get
        Set(value As String)
            _seuils = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
