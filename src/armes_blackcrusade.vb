' Extends the shared weapon record with the fields a Black Crusade weapon needs for a bound
' daemon: a flag, an alignment, a willpower value, a binding strength and a list of attribute ids,
' plus a defect and an availability. It adds no methods. Its string properties follow the same
' rule as the base class and are lowercased on assignment.
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Marked Serializable so that the BinaryFormatter-based Clone inherited from base_armes can also
''' copy instances of this class, daemon fields included.
''' </summary>
<Serializable()> Public Class armes_blackcrusade
    Inherits base_armes

#Region "variables globales"

#End Region

#Region "propriétés"

    Private _arme_démon As Boolean = False
    Public Property arme_démon As Boolean
        Get
            Return Me._arme_démon
        End Get
        Set(ByVal value As Boolean)
            Me._arme_démon = value
        End Set
    End Property

    Private _alignement_démon As String = "universel"
    Public Property alignement_démon As String
        Get
            Return Me._alignement_démon
        End Get
        Set(ByVal value As String)
            Me._alignement_démon = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _défaut As String = ""
    Public Property défaut As String
        Get
            Return Me._défaut
        End Get
        Set(ByVal value As String)
            Me._défaut = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _disponibilité As String = ""
    Public Property disponibilité As String
        Get
            Return Me._disponibilité
        End Get
        Set(ByVal value As String)
            Me._disponibilité = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Private _fm_démon As Integer = 0
    Public Property fm_démon As Integer
        Get
            Return Me._fm_démon
        End Get
        Set(ByVal value As Integer)
            Me._fm_démon = value
        End Set
    End Property

    Private _force_liaison_démon As Integer = 0
    Public Property force_liaison_démon As Integer
        Get
            Return Me._force_liaison_démon
        End Get
        Set(ByVal value As Integer)
            Me._force_liaison_démon = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as one lowercased string rather than a collection; the code that builds and reads it
    ''' decides how ids are separated inside it.
    ''' </summary>
    Private _liste_id_attribut_démon As String = ""
    Public Property liste_id_attribut_démon As String
        Get
            Return Me._liste_id_attribut_démon
        End Get
        Set(ByVal value As String)
            Me._liste_id_attribut_démon = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

#End Region

End Class
