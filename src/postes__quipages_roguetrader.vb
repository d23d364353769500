''' <summary>
''' Describes a crew post on top of base_avec_effet: its rang, preferred career and important
''' skills, each lowercased by its setter in the same way Personnage_roguetrader lowercases Carrière
''' and Poste_equipage.
''' </summary>
Public Class postes_équipages_roguetrader
    Inherits base_avec_effet

#Region "Attributs"
    Private _rang As String = ""
    Private _carrière_prédilection As String = ""
    ''' <summary>
    ''' Several skills share one string; nothing here splits it into entries.
    ''' </summary>
    Private _compétences_importantes As String = ""
#End Region

#Region "Propriétés"
    Public Property rang() As String
        Get
            Return _rang
        End Get
        Set(ByVal value As String)
            _rang = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property carrière_prédilection() As String
        Get
            Return _carrière_prédilection
        End Get
        Set(ByVal value As String)
            _carrière_prédilection = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property compétences_importantes() As String
        Get
            Return _compétences_importantes
        End Get
        Set(ByVal value As String)
            _compétences_importantes = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region

End Class
