''' <summary>
''' Title on the base record, linked to a promotion through a lowercased id_promo text and an
''' integer promotion level, which default to empty and 0.
''' </summary>
Public Class titres
    Inherits base

    Private _id_promo As String = ""
    Private _promotion As Integer = 0

    Public Property id_promo() As String
        Get
            Return _id_promo
        End Get
        Set(ByVal value As String)
            _id_promo = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property promotion() As Integer
        Get
            Return _promotion
        End Get
        Set(ByVal value As Integer)
            _promotion = value
        End Set
    End Property
End Class
