''' <summary>
''' Records a distinctive mark applied to an item: its own id, the id of the model it derives from,
''' a name, the item type, a quality, an improvements text, current and maximum cost, and an index.
''' Text setters lowercase their input; integers are stored unchanged with no range checks.
''' </summary>
Public Class marque_de_fabrique_deathwatch

    ''' <summary>
    ''' id and id_modèle have no initializer and read as Nothing until set; the other text fields
    ''' start empty, except qualité, which starts at "moyenne".
    ''' </summary>
    Private _id As String
    Private _id_modèle As String
    Private _nom As String = ""
    Private _type_objet As String = ""
    Private _qualité As String = "moyenne"
    ''' <summary>
    ''' The improvements are held in a single text field, not in a collection.
    ''' </summary>
    Private _améliorations As String = ""
    ''' <summary>
    ''' cout_actuel and cout_max both start at 0, and nothing here stops cout_actuel from exceeding
    ''' cout_max; for example, 12 against a maximum of 10 is accepted.
    ''' </summary>
    Private _cout_actuel As Integer = 0
    Private _cout_max As Integer = 0
    Private _index_objet As Integer = 0

    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property id_modèle() As String
        Get
            Return _id_modèle
        End Get
        Set(ByVal value As String)
            _id_modèle = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property nom() As String
        Get
            Return _nom
        End Get
        Set(ByVal value As String)
            _nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property type_objet() As String
        Get
            Return _type_objet
        End Get
        Set(ByVal value As String)
            _type_objet = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property qualité() As String
        Get
            Return _qualité
        End Get
        Set(ByVal value As String)
            _qualité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property améliorations() As String
        Get
            Return _améliorations
        End Get
        Set(ByVal value As String)
            _améliorations = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property cout_actuel() As Integer
        Get
            Return _cout_actuel
        End Get
        Set(ByVal value As Integer)
            _cout_actuel = value
        End Set
    End Property
    Public Property cout_max() As Integer
        Get
            Return _cout_max
        End Get
        Set(ByVal value As Integer)
            _cout_max = value
        End Set
    End Property
    Public Property index_objet() As Integer
        Get
            Return _index_objet
        End Get
        Set(ByVal value As Integer)
            _index_objet = value
        End Set
    End Property
End Class
