''' <summary>
''' Defines two armour data classes. améliorations_armure_blackcrusade adds a weight modifier and a
''' utilisable_avec text to base_avec_effet. armures_blackcrusade adds an availability text and
''' three id texts to base_armures. Every String setter stores its value lowercased through StrConv,
''' so values read back are lowercase whatever case was supplied, while the weight is stored as
''' given.
''' </summary>
Public Class améliorations_armure_blackcrusade
    Inherits base_avec_effet

    ''' <summary>
    ''' The string literal "0" is converted to the Single value 0 when the field is initialised.
    ''' </summary>
    Private _modif_poids As Single = "0"
    Private _utilisable_avec As String = ""

    Public Property modif_poids As Single
        Get
            Return _modif_poids
        End Get
        Set(value As Single)
            _modif_poids = value
        End Set
    End Property

    Public Property utilisable_avec As String
        Get
            Return _utilisable_avec
        End Get
        Set(value As String)
            _utilisable_avec = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class

''' <summary>
''' Marked Serializable, unlike the other classes in these files. Serialising an instance also
''' depends on base_armures allowing it.
''' </summary>
<Serializable()>
Public Class armures_blackcrusade
    Inherits base_armures

    Private _disponibilité As String = ""
    Private _id_améliorations As String = ""
    Private _id_personnalisations As String = ""
    Private _id_systèmes_aux As String = ""

    Public Property disponibilité As String
        Get
            Return _disponibilité
        End Get
        Set(value As String)
            _disponibilité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property id_améliorations As String
        Get
            Return _id_améliorations
        End Get
        Set(value As String)
            _id_améliorations = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property id_personnalisations As String
        Get
            Return _id_personnalisations
        End Get
        Set(value As String)
            _id_personnalisations = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property id_systèmes_aux As String
        Get
            Return _id_systèmes_aux
        End Get
        Set(value As String)
            _id_systèmes_aux = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

End Class
