' A small stand-in for the PowerPacks shapes, written for this project: the container.
' Under Mono a control over its parent hides the controls beneath it (Control.Region is not
' honoured), so the container stays hidden: it draws its shapes on its parent's Paint and finds
' the shape clicked from its parent's MouseClick. Shape coordinates are relative to its Location.
Imports System.Collections.ObjectModel

Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly _shapes As ShapeCollection
        Private _parent_suivi As Control
        ' Every container on a parent sees the same click: the first one hit takes it.
        Private Shared dernier_clic As MouseEventArgs

        Public Sub New()
            _shapes = New ShapeCollection(Me)
            Visible = False
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            If _parent_suivi IsNot Nothing Then
                RemoveHandler _parent_suivi.Paint, AddressOf parent_Paint
                RemoveHandler _parent_suivi.MouseClick, AddressOf parent_MouseClick
                _parent_suivi.Invalidate()
            End If
            _parent_suivi = Parent
            If _parent_suivi IsNot Nothing Then
                AddHandler _parent_suivi.Paint, AddressOf parent_Paint
                AddHandler _parent_suivi.MouseClick, AddressOf parent_MouseClick
            End If
            Redessine()
            MyBase.OnParentChanged(e)
        End Sub

        Protected Overrides Sub OnLocationChanged(e As EventArgs)
            Redessine()
            MyBase.OnLocationChanged(e)
        End Sub

        Friend Sub Redessine()
            If _parent_suivi IsNot Nothing Then _parent_suivi.Invalidate()
        End Sub

        Private Sub parent_Paint(sender As Object, e As PaintEventArgs)
            Dim etat = e.Graphics.Save()
            e.Graphics.TranslateTransform(Left, Top)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each forme As Shape In _shapes
                Using stylo As New Pen(forme.BorderColor, forme.BorderWidth)
                    stylo.DashStyle = forme.BorderStyle
                    forme.Dessine(e.Graphics, stylo)
                End Using
            Next
            e.Graphics.Restore(etat)
        End Sub

        Private Sub parent_MouseClick(sender As Object, e As MouseEventArgs)
            If e Is dernier_clic Then Return
            Dim point As New Point(e.X - Left, e.Y - Top)
            For i As Integer = _shapes.Count - 1 To 0 Step -1
                If _shapes(i).Touche(point) Then
                    dernier_clic = e
                    Dim clic As New MouseEventArgs(e.Button, e.Clicks, point.X, point.Y, e.Delta)
                    _shapes(i).DéclencheClic(clic)
                    ' OnMouseClick raises the container's own MouseClick only for a click on a
                    ' shape, with coordinates relative to the container. The real ShapeContainer
                    ' is a visible control covering its parent's area and receives every click
                    ' there.
                    OnMouseClick(clic)
                    Return
                End If
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Private ReadOnly _container As ShapeContainer

        Friend Sub New(container As ShapeContainer)
            _container = container
        End Sub

        Public Sub AddRange(formes As Shape())
            For Each forme In formes
                Add(forme)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            If item._container IsNot Nothing AndAlso item._container IsNot _container Then item._container.Shapes.Remove(item)
            item._container = _container
            MyBase.InsertItem(index, item)
            _container.Redessine()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index)._container = Nothing
            MyBase.RemoveItem(index)
            _container.Redessine()
        End Sub
    End Class

End Namespace
