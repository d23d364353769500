''' <summary>
''' Extends base_avec_effet_et_condition with a multiple flag, false by default and stored
''' unchanged, and a type text field that defaults to "normal" and is lowercased by StrConv whenever
''' it is set.
''' </summary>
Public Class base_talents
    Inherits base_avec_effet_et_condition


    Private _multiple As Boolean = False
    Public Property multiple() As Boolean
        Get
            Return _multiple
        End Get
        Set(value As Boolean)
            _multiple = value
        End Set
    End Property

    Private _type As String = "normal"
    Public Property [type] As String
        Get
            Return _type
        End Get
        Set(value As String)
            _type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
