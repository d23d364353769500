''' <summary>
''' Repeats base_avec_effet's effet field, default "-" and lowercased by StrConv on set, but derives
''' directly from [base] and adds a multiple flag that defaults to false and is stored unchanged.
''' </summary>
Public Class base_traits
    Inherits [base]


    Private _effet As String = "-"
    Public Property effet() As String
        Get
            Return _effet
        End Get
        Set(value As String)
            _effet = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _multiple As Boolean = False
    Public Property multiple() As Boolean
        Get
            Return _multiple
        End Get
        Set(value As Boolean)
            _multiple = value
        End Set
    End Property
End Class
