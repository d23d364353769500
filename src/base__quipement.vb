Public Class base_équipement
    Inherits base

#Region "propriétés"
    Private _type As String = ""
    ''' <summary>
    ''' Type de l'équipement. Ex: explorateur, combat, ingénieur...
    ''' </summary>
    Public Property type As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            Me._type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    ''' <summary>
    ''' Unlike weapons, weight here is a Double, so no text parsing is needed and it defaults to 0.
    ''' </summary>
    Private _poids As Double = 0
    ''' <summary>
    ''' Poids de l'équipement
    ''' </summary>
    Public Property poids As Double
        Get
            Return Me._poids
        End Get
        Set(ByVal value As Double)
            Me._poids = value
        End Set
    End Property
#End Region
End Class
