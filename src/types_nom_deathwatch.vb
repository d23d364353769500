''' <summary>
''' Adds a chapitre text field to base_types_nom, lowercased by StrConv on set and Nothing until
''' first assigned.
''' </summary>
Public Class types_nom_deathwatch
    Inherits base_types_nom


    Private _chapitre As String
    Public Property chapitre As String
        Get
            Return _chapitre
        End Get
        Set(value As String)
            _chapitre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
End Class
