''' <summary>
''' Serializable armour record extended with a requisition number, a condition, a count and a text
''' for historiques, and a marque_de_fabrique flag. Text setters lowercase their input; integer and
''' boolean setters store values unchanged.
''' </summary>
<Serializable()> _
Public Class armures_deathwatch
    Inherits base_armures

    ''' <summary>
    ''' No initializer, so this starts at the Integer default of 0, the same as the explicit zeros
    ''' elsewhere.
    ''' </summary>
    Private _réquisition As Integer
    Private _condition As String = "-"
    ''' <summary>
    ''' The count and the historique text are separate fields; nothing here keeps nb_historiques in
    ''' step with the contents of historique.
    ''' </summary>
    Private _nb_historiques As Integer = 0
    Private _historique As String = ""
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
    Public Property nb_historiques() As Integer
        Get
            Return _nb_historiques
        End Get
        Set(ByVal value As Integer)
            _nb_historiques = value
        End Set
    End Property
    Public Property historique() As String
        Get
            Return _historique
        End Get
        Set(ByVal value As String)
            _historique = StrConv(value, VbStrConv.Lowercase)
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
