' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): the shapes that formMain
' draws its routing lines and input/output frames with, and the container control that paints them.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Private _visible As Boolean = True
        Friend Owner As ShapeContainer
        Public Property Name As String

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ' Later calls are painted on top of the other shapes of the same container.
        Public Sub BringToFront()
            If Owner Is Nothing Then Exit Sub
            Owner.Shapes.Remove(Me)
            Owner.Shapes.Add(Me)
            Changed()
        End Sub

        Protected Sub Changed()
            If Owner IsNot Nothing Then Owner.Redraw()
        End Sub

        Friend MustOverride Sub Paint(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Private _x1, _y1, _x2, _y2 As Integer
        Private _color As Color = Color.Black

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(value As Integer)
                _x1 = value
                Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(value As Integer)
                _y1 = value
                Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(value As Integer)
                _x2 = value
                Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(value As Integer)
                _y2 = value
                Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Paint(g As Graphics)
            ' The line is always drawn 2 pixels wide; this stub has no BorderWidth property, while
            ' the PowerPacks LineShape has one, defaulting to 1.
            Using pen As New Pen(_color, 2)
                g.DrawLine(pen, _x1, _y1, _x2, _y2)
            End Using
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Private _location As Point
        Private _size As Size

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(value As Size)
                _size = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Paint(g As Graphics)
            ' This stub always draws a 1-pixel black outline and has no BorderColor, BackColor or
            ' FillStyle, which the PowerPacks RectangleShape offers.
            g.DrawRectangle(Pens.Black, New Rectangle(_location, _size))
        End Sub
    End Class

    ' Paints its visible shapes, in list order, on its parent's own surface under every sibling
    ' control; the container itself shows nothing, so it never hides another control.
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Shapes As New ShapeCollection(Me)
        Private painted As Control

        ' The shapes are drawn from the container's location on the parent; it takes no room itself.
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, 0, 0, specified)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If painted IsNot Nothing Then RemoveHandler painted.Paint, AddressOf PaintShapes
            painted = Parent
            If painted IsNot Nothing Then AddHandler painted.Paint, AddressOf PaintShapes
        End Sub

        Friend Sub Redraw()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        Private Sub PaintShapes(sender As Object, e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim saved As Drawing2D.GraphicsState = g.Save()
            g.TranslateTransform(Left, Top)
            For Each s As Shape In Shapes.ToArray()
                If s.Visible Then s.Paint(g)
            Next
            g.Restore(saved)
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly owner As ShapeContainer

        Friend Sub New(container As ShapeContainer)
            owner = container
        End Sub

        ''' <summary>
        ''' Only AddRange sets a shape's owner in this stub; a shape added with the inherited Add
        ''' gets none, so its property changes and BringToFront never repaint, whereas PowerPacks
        ''' gives a shape its container on any add.
        ''' </summary>
        Public Overloads Sub AddRange(items As Shape())
            For Each s In items
                s.Owner = owner
                Add(s)
            Next
            owner.Redraw()
        End Sub
    End Class
End Namespace
