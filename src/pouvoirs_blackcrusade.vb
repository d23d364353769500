''' <summary>
''' Psychic power. All text setters lowercase their value; cout and pouvoir_corrompu are kept as
''' given.
''' </summary>
Public Class pouvoirs_blackcrusade
    Inherits [base]

    ''' <summary>
    ''' Text fields start as "-" rather than empty, so an unset value reads back as a dash; that
    ''' literal has no letters to case, so it already matches what the setters produce.
    ''' </summary>
    Private _action As String = "-"
    Private _autres_noms As String = "-"
    Private _concentration_psychique As String = "-"
    Private _condition As String = "-"
    ''' <summary>
    ''' Zero until assigned; the setter applies no range check, so negative costs are stored too.
    ''' </summary>
    Private _cout As Integer = 0
    ''' <summary>
    ''' Discipline and sustain default to the text "non" rather than to an empty string.
    ''' </summary>
    Private _discipline As String = "non"
    Private _maintien As String = "non"
    Private _phénomènes_psychiques As String = "-"
    ''' <summary>
    ''' Range is kept as text with a default of "0", unlike cout, which is an integer.
    ''' </summary>
    Private _portée As String = "0"
    ''' <summary>
    ''' Defaults to an uncorrupted power.
    ''' </summary>
    Private _pouvoir_corrompu As Boolean = False
    Private _soustype As String = "-"

    Public Property action As String
        Get
            Return _action
        End Get
        Set(value As String)
            ' Lowercasing on write means readers get, for example, "Demi-Action" back as
            ' "demi-action", so comparisons against this value can use lowercase literals.
            _action = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property autres_noms As String
        Get
            Return _autres_noms
        End Get
        Set(value As String)
            ' Several alternative names set as one string are kept as a single lowercased text;
            ' nothing here splits or trims them.
            _autres_noms = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property concentration_psychique As String
        Get
            Return _concentration_psychique
        End Get
        Set(value As String)
            _concentration_psychique = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property condition As String
        Get
            Return _condition
        End Get
        Set(value As String)
            _condition = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property cout As Integer
        Get
            Return _cout
        End Get
        Set(value As Integer)
            _cout = value
        End Set
    End Property

    Public Property discipline As String
        Get
            Return _discipline
        End Get
        Set(value As String)
            ' Because the default "non" is already lowercase, a read returns lowercase text
            ' whether or not this setter has run.
            _discipline = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property maintien As String
        Get
            Return _maintien
        End Get
        Set(value As String)
            _maintien = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property phénomènes_psychiques As String
        Get
            Return _phénomènes_psychiques
        End Get
        Set(value As String)
            _phénomènes_psychiques = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property portée As String
        Get
            Return _portée
        End Get
        Set(value As String)
            ' Range text is not parsed, so values like "30m" or "Voir texte" are accepted, the
            ' latter stored as "voir texte".
            _portée = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property pouvoir_corrompu As Boolean
        Get
            Return _pouvoir_corrompu
        End Get
        Set(value As Boolean)
            ' Stored as given; no text field is adjusted when this flag changes.
            _pouvoir_corrompu = value
        End Set
    End Property

    Public Property soustype As String
        Get
            Return _soustype
        End Get
        Set(value As String)
            ' Same lowercasing as the other text setters, so a subtype set to "Majeur" reads back
            ' as "majeur".
            _soustype = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
