''' <summary>
''' Serializable weapon record that adds a requisition number, a condition text lowercased on set
''' with "-" as its default, and a marque_de_fabrique flag that starts false.
''' </summary>
<Serializable()> _
Public Class armes_deathwatch
    Inherits base_armes

    Private _réquisition As Integer = 0
    Private _condition As String = "-"
    ''' <summary>
    ''' Plain flag with no logic attached here; it is stored exactly as assigned.
    ''' </summary>
    Private _marque_de_fabrique As Boolean = False

    Public Property réquisition() As Integer
        Get
            Return _réquisition
        End Get
        Set(ByVal value As Integer)
            _réquisition = value
        End Set
    End Property

    Public Property condition() As String
        Get
            Return _condition
        End Get
        Set(ByVal value As String)
            _condition = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property marque_de_fabrique() As Boolean
        Get
            Return _marque_de_fabrique
        End Get
        Set(ByVal value As Boolean)
            _marque_de_fabrique = value
        End Set
    End Property

End Class
