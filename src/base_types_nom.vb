''' <summary>
''' Stores an id, a name and a provenance string, each lowercased when assigned.
''' </summary>
Public Class base_types_nom

#Region "propriétés"

    ''' <summary>
    ''' The three fields have no initializer, so they hold Nothing until set, unlike most sibling
    ''' records, which start with defined text.
    ''' </summary>
    Private _id As String
    Public Property id As String
        Get
            Return Me._id
        End Get
        Set(ByVal value As String)
            Me._id = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _nom As String
    Public Property nom As String
        Get
            Return Me._nom
        End Get
        Set(ByVal value As String)
            Me._nom = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _provenance As String
    Public Property provenance As String
        Get
            Return Me._provenance
        End Get
        Set(ByVal value As String)
            Me._provenance = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

#End Region

End Class
