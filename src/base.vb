''' <summary>
''' Serializable root record holding an id, a name, a description and a provenance, all as text.
''' Each setter lowercases the value, so two ids that differ only in case are stored identically,
''' e.g. "Arme_01" and "ARME_01" both become "arme_01"; all four start as empty strings.
''' </summary>
<Serializable()> _
Public Class base
    Private _id As String = ""
    Private _nom As String = ""
    Private _description As String = ""
    Private _provenance As String = ""

    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = StrConv(value, VbStrConv.Lowercase)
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

    Public Property description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property provenance() As String
        Get
            Return _provenance
        End Get
        Set(ByVal value As String)
            _provenance = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
