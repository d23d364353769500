' Adds a rang to base_amélioration: an Integer starting at 0, stored and returned without any
' check.
Imports System.Math
Public Class améliorations_personnage : Inherits base_amélioration
    Private _rang As Integer = 0
#Region "accesseurs/mutateurs"
    Public Property rang() As Integer
        Get
            Return _rang
        End Get
        Set(ByVal value As Integer)
            _rang = value
        End Set
    End Property
#End Region
End Class
