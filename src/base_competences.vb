''' <summary>
''' Skill record that adds a characteristic, a registre and a type to the base record, each
''' lowercased on set.
''' </summary>
Public Class base_competences
    Inherits base

    ''' <summary>
    ''' All three fields lack initializers, so they read as Nothing until set, unlike the empty
    ''' strings inherited from base.
    ''' </summary>
    Private _carac As String
    Private _registre As String
    Private _type As String

    Public Property carac() As String
        Get
            Return _carac
        End Get
        Set(ByVal value As String)
            _carac = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property registre() As String
        Get
            Return _registre
        End Get
        Set(ByVal value As String)
            _registre = StrConv(value, VbStrConv.Lowercase)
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

End Class
