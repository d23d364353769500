''' <summary>
''' Adds to cyber_personnage a condition string that starts as "-" and is lowercased on assignment.
''' </summary>
Public Class cyber_personnage_blackcrusade
    Inherits cyber_personnage

    Private _condition As String = "-"
    Public Property condition As String
        Get
            Return Me._condition
        End Get
        Set(value As String)
            Me._condition = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
