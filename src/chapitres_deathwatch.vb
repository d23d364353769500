''' <summary>
''' Serializable chapter record that extends the base record with text for accessories, code of
''' conduct, effect, non-functional implant, primarch curse, assault and defence squad modes, solo
''' mode, past, progenitor and forbidden speciality. Each setter lowercases its input. Clone makes a
''' shallow copy so that a chapter can be duplicated and then edited on its own; every added field
''' is an immutable string, so replacing a field on the copy never changes the original.
''' </summary>
<Serializable()> _
Public Class chapitres_deathwatch

    Inherits base
    Private _accessoires_chapitre As String = ""
    ''' <summary>
    ''' code_conduite_chapitre and mode_solo have no initializer and read as Nothing until set,
    ''' while the other text fields start empty or, for progeniteur, at "-".
    ''' </summary>
    Private _code_conduite_chapitre As String
    Private _effet As String = ""
    Private _implant_non_fonctionnel As String = ""
    Private _malédiction_primarque As String = ""
    Private _mode_escouade_assaut As String = ""
    Private _mode_escouade_defense As String = ""
    Private _mode_solo As String
    Private _passés As String = ""
    ''' <summary>
    ''' Progeniteur defaults to "-" instead of an empty string, so an unset progenitor reads as a
    ''' dash.
    ''' </summary>
    Private _progeniteur As String = "-"
    Private _spécialité_interdite As String = ""

    Public Property accessoires_chapitre() As String
        Get
            Return _accessoires_chapitre
        End Get
        Set(ByVal value As String)
            _accessoires_chapitre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property code_conduite_chapitre() As String
        Get
            Return _code_conduite_chapitre
        End Get
        Set(ByVal value As String)
            _code_conduite_chapitre = StrConv(value, VbStrConv.Lowercase)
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
    Public Property implant_non_fonctionnel() As String
        Get
            Return _implant_non_fonctionnel
        End Get
        Set(ByVal value As String)
            _implant_non_fonctionnel = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property malédiction_primarque() As String
        Get
            Return _malédiction_primarque
        End Get
        Set(ByVal value As String)
            _malédiction_primarque = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    ''' <summary>
    ''' The assault and defence squad modes are two separate fields; setting one leaves the other
    ''' untouched.
    ''' </summary>
    Public Property mode_escouade_assaut() As String
        Get
            Return _mode_escouade_assaut
        End Get
        Set(ByVal value As String)
            _mode_escouade_assaut = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property mode_escouade_defense() As String
        Get
            Return _mode_escouade_defense
        End Get
        Set(ByVal value As String)
            _mode_escouade_defense = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property mode_solo() As String
        Get
            Return _mode_solo
        End Get
        Set(ByVal value As String)
            _mode_solo = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property passés() As String
        Get
            Return _passés
        End Get
        Set(ByVal value As String)
            _passés = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property progeniteur() As String
        Get
            Return _progeniteur
        End Get
        Set(ByVal value As String)
            _progeniteur = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property spécialité_interdite() As String
        Get
            Return _spécialité_interdite
        End Get
        Set(ByVal value As String)
            _spécialité_interdite = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    'Incorporation du clonage de l'objet
    Public Function Clone() As Object
        ' The copy also carries the inherited id, nom, description and provenance values, so it
        ' has the same id as its source until a new one is set.
        Return Me.MemberwiseClone()
    End Function

End Class
