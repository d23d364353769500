''' <summary>
''' Serializable power tied to a chapter that adds a chapter name, an integer cost and a condition
''' to a character power. Clone gives a shallow copy that keeps the inherited discipline, flags and
''' base fields.
''' </summary>
<Serializable()> _
Public Class pouvoirs_deathwatch

    Inherits pouvoirs_personnage
    Private _chapitre As String
    Private _cout As Integer = 0
    Private _condition As String = "-"

    Public Property chapitre() As String
        Get
            Return _chapitre
        End Get
        Set(ByVal value As String)
            _chapitre = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property

    Public Property cout() As Integer
        Get
            Return _cout
        End Get
        Set(ByVal value As Integer)
            ' The cost passes through text and back, so the stored number equals the one given,
            ' e.g. 25 becomes "25" and then 25 again.
            _cout = CInt(StrConv(CStr(value), VbStrConv.Lowercase))
        End Set
    End Property
    Public Property condition() As String
        Get
            Return _condition
        End Get
        Set(ByVal value As String)
            _condition = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
    'Incorporation du clonage de l'objet
    Public Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

End Class
