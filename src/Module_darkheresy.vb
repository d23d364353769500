''' <summary>
''' Defines two Dark Heresy data classes. cellules_inquisitoriales_darkheresy adds a cost, kept as
''' text with default "0", to base_avec_effet_et_condition. talents_de_foi_darkheresy adds a
''' category to base_talents. Both setters lowercase their input with StrConv.
''' </summary>
Public Class cellules_inquisitoriales_darkheresy
    Inherits base_avec_effet_et_condition
    Private _cout As String = "0"

    Public Property cout As String
        Get
            Return _cout
        End Get
        Set(value As String)
            _cout = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class

Public Class talents_de_foi_darkheresy
    Inherits base_talents
    Private _categorie As String = ""

    Public Property categorie As String
        Get
            Return _categorie
        End Get
        Set(value As String)
            _categorie = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property


End Class
