''' <summary>
''' Adds a lowercased condition string to base_avec_effet; the condition stays "-" until one is
''' assigned.
''' </summary>
Public Class base_avec_effet_et_condition
    Inherits base_avec_effet

#Region "propriétés"

    Private _condition As String = "-"
    Public Property condition As String
        Get
            Return Me._condition
        End Get
        Set(ByVal value As String)
            Me._condition = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

#End Region

End Class
