''' <summary>
''' Serializable subclass of [base] holding one effet text field, default "-", lowercased by StrConv
''' on each assignment.
''' </summary>
<Serializable()> Public Class base_avec_effet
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
End Class
