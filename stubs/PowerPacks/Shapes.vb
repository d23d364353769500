' A small stand-in for the PowerPacks shapes, written for this project: the shapes themselves
' (a line and an oval outline), drawn and hit-tested by their ShapeContainer.
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Friend _container As ShapeContainer
        Private _border_color As Color = SystemColors.WindowText
        Private _border_width As Integer = 1
        Private _border_style As DashStyle = DashStyle.Solid

        Public Property Name As String = ""

        ''' <summary>
        ''' This stub declares only MouseClick, raised through DéclencheClic; the PowerPacks Shape
        ''' also raises Click, DoubleClick, MouseDown, MouseUp, MouseMove and its other mouse
        ''' events.
        ''' </summary>
        Public Event MouseClick As MouseEventHandler

        ' Setting the parent moves the shape into that container's Shapes.
        Public Property Parent As ShapeContainer
            Get
                Return _container
            End Get
            Set(value As ShapeContainer)
                If value Is _container Then Return
                If _container IsNot Nothing Then _container.Shapes.Remove(Me)
                If value IsNot Nothing Then value.Shapes.Add(Me)
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _border_color
            End Get
            Set(value As Color)
                _border_color = value
                Redessine()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _border_width
            End Get
            Set(value As Integer)
                _border_width = value
                Redessine()
            End Set
        End Property

        Public Property BorderStyle As DashStyle
            Get
                Return _border_style
            End Get
            Set(value As DashStyle)
                _border_style = value
                Redessine()
            End Set
        End Property

        Protected Sub Redessine()
            If _container IsNot Nothing Then _container.Redessine()
        End Sub

        Friend Sub DéclencheClic(e As MouseEventArgs)
            RaiseEvent MouseClick(Me, e)
        End Sub

        ' A click within a few pixels of the drawn outline counts.
        Protected ReadOnly Property Marge As Single
            Get
                Return _border_width / 2.0F + 3
            End Get
        End Property

        Friend MustOverride Sub Dessine(g As Graphics, stylo As Pen)
        Friend MustOverride Function Touche(p As Point) As Boolean
    End Class

    Public Class LineShape
        Inherits Shape

        Private _x1, _y1, _x2, _y2 As Integer

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(value As Integer)
                _x1 = value
                Redessine()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(value As Integer)
                _y1 = value
                Redessine()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(value As Integer)
                _x2 = value
                Redessine()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(value As Integer)
                _y2 = value
                Redessine()
            End Set
        End Property

        Friend Overrides Sub Dessine(g As Graphics, stylo As Pen)
            g.DrawLine(stylo, _x1, _y1, _x2, _y2)
        End Sub

        ' Distance from the point to the segment.
        Friend Overrides Function Touche(p As Point) As Boolean
            Dim dx As Double = _x2 - _x1, dy As Double = _y2 - _y1
            Dim t As Double = 0
            If dx <> 0 OrElse dy <> 0 Then t = Math.Max(0, Math.Min(1, ((p.X - _x1) * dx + (p.Y - _y1) * dy) / (dx * dx + dy * dy)))
            Dim ex As Double = p.X - (_x1 + t * dx), ey As Double = p.Y - (_y1 + t * dy)
            Return Math.Sqrt(ex * ex + ey * ey) <= Marge
        End Function
    End Class

    Public Class OvalShape
        Inherits Shape

        Private _bounds As New Rectangle(0, 0, 75, 23)

        Public Property Left As Integer
            Get
                Return _bounds.X
            End Get
            Set(value As Integer)
                _bounds.X = value
                Redessine()
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return _bounds.Y
            End Get
            Set(value As Integer)
                _bounds.Y = value
                Redessine()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _bounds.Width
            End Get
            Set(value As Integer)
                _bounds.Width = value
                Redessine()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _bounds.Height
            End Get
            Set(value As Integer)
                _bounds.Height = value
                Redessine()
            End Set
        End Property

        Friend Overrides Sub Dessine(g As Graphics, stylo As Pen)
            g.DrawEllipse(stylo, _bounds)
        End Sub

        ' Inside the ellipse, widened by the margin.
        Friend Overrides Function Touche(p As Point) As Boolean
            Dim rx As Double = _bounds.Width / 2 + Marge, ry As Double = _bounds.Height / 2 + Marge
            Dim nx As Double = (p.X - (_bounds.X + _bounds.Width / 2)) / rx
            Dim ny As Double = (p.Y - (_bounds.Y + _bounds.Height / 2)) / ry
            Return nx * nx + ny * ny <= 1
        End Function
    End Class

End Namespace
