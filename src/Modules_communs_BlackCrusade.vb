''' <summary>
''' base_avec_effet_et_seuils_et_allegeance adds lowercased allégeance and seuils texts, both
''' defaulting to "-", to base_avec_effet. récompenses_dieux inherits both texts and adds a multiple
''' flag.
''' </summary>
Public Class base_avec_effet_et_seuils_et_allegeance
    Inherits base_avec_effet
    Private _allégeance As String = "-"
    Private _seuils As String = "-"

    Public Property allégeance As String
        Get
            Return _allégeance
        End Get
        Set(value As String)
            _allégeance = StrConv(value, VbStrConv.Lowercase)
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

Public Class récompenses_dieux
    Inherits base_avec_effet_et_seuils_et_allegeance
    Private _multiple As Boolean = False

    Public Property multiple As Boolean
        Get
            Return _multiple
        End Get
        Set(value As Boolean)
            ' The Boolean passes through StrConv as the text "True" or "False", is lowercased, and
            ' is converted back to Boolean, so the stored flag equals the value passed in.
            _multiple = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
