''' <summary>
''' Serializable improvement record with text fields for id, category, sub-category, type, name,
''' effect, condition and provenance, plus integer cost, limit-or-rank and promotion, and an élite
''' flag. Most text setters lowercase their input, but provenance stores the value exactly as given.
''' Clone returns a shallow member-by-member copy, so the copy can be edited without changing the
''' original's value-type fields, and the shared string references cause no interference because
''' strings are immutable.
''' </summary>
<Serializable()> _
Public Class base_amélioration
    ''' <summary>
    ''' id, catégorie, nom, provenance, souscatégorie and type have no initializer and stay Nothing
    ''' until set, unlike condition and effet, which start at "-".
    ''' </summary>
    Private _id As String
    Private _catégorie As String
    Private _condition As String = "-"
    Private _cout As Integer = 0
    Private _effet As String = "-"
    Private _élite As Boolean = False
    Private _nb_max_ou_rang As Integer
    Private _nom As String
    ''' <summary>
    ''' Promotion starts at 1 rather than 0, while cout starts at 0 and nb_max_ou_rang at the
    ''' Integer default of 0.
    ''' </summary>
    Private _promotion As Integer = 1
    Private _provenance As String
    Private _souscatégorie As String
    Private _type As String

    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property catégorie() As String
        Get
            Return _catégorie
        End Get
        Set(ByVal value As String)
            _catégorie = StrConv(value, VbStrConv.Lowercase)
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
    Public Property cout() As Integer
        Get
            Return _cout
        End Get
        Set(ByVal value As Integer)
            _cout = value
        End Set
    End Property
    Public Property effet() As String
        Get
            Return _effet
        End Get
        Set(ByVal value As String)
            _effet = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property élite() As Boolean
        Get
            Return _élite
        End Get
        Set(ByVal value As Boolean)
            _élite = value
        End Set
    End Property
    Public Property nb_max_ou_rang() As Integer
        Get
            Return _nb_max_ou_rang
        End Get
        Set(ByVal value As Integer)
            _nb_max_ou_rang = value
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
    Public Property promotion() As Integer
        Get
            Return _promotion
        End Get
        Set(ByVal value As Integer)
            _promotion = value
        End Set
    End Property
    Public Property provenance() As String
        Get
            Return _provenance
        End Get
        Set(ByVal value As String)
            ' Unlike the other text setters in this class, provenance is not lowercased: "Livre A"
            ' stays "Livre A".
            _provenance = value
        End Set
    End Property
    Public Property souscatégorie() As String
        Get
            Return _souscatégorie
        End Get
        Set(ByVal value As String)
            _souscatégorie = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property type() As String
        Get
            Return _type
        End Get
        Set(ByVal value As String)
            _type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    'Incorporation du clonage de l'objet
    Public Function Clone() As Object
        ' MemberwiseClone copies every field of the actual object, including those of derived
        ' classes such as Améliorations_personnage, so a clone keeps the derived runtime type and
        ' its rang.
        Return Me.MemberwiseClone()
    End Function
End Class
