''' <summary>
''' Primarch curse record that adds three effect texts to the base record, one for each level from 1
''' to 3; each starts empty and is lowercased when set.
''' </summary>
Public Class malédiction_primarque_deathwatch
    Inherits base
    ''' <summary>
    ''' The three levels are independent fields, so reading a level returns only that level's text,
    ''' with no fall-back to a lower level.
    ''' </summary>
    Private _effet_niveau1 As String = ""
    Private _effet_niveau2 As String = ""
    Private _effet_niveau3 As String = ""

    Public Property effet_niveau1() As String
        Get
            Return _effet_niveau1
        End Get
        Set(ByVal value As String)
            _effet_niveau1 = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet_niveau2() As String
        Get
            Return _effet_niveau2
        End Get
        Set(ByVal value As String)
            _effet_niveau2 = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    Public Property effet_niveau3() As String
        Get
            Return _effet_niveau3
        End Get
        Set(ByVal value As String)
            _effet_niveau3 = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
