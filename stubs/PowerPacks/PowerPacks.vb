' Stand-in for Microsoft.VisualBasic.PowerPacks (the VB PowerPacks shapes), which can't be had here.
' Only the members E-KUB uses: a ShapeContainer control that paints its line and rectangle shapes.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' This stub's FillStyle has only Transparent and Solid, and RectangleShape.Paint fills only
    ''' for Solid; the PowerPacks FillStyle also lists hatch patterns.
    ''' </summary>
    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>A shape drawn by the ShapeContainer that holds it; a change repaints the container.</summary>
    Public MustInherit Class Shape
        ''' <summary>
        ''' This stub keeps the owning container in a Friend field, set only when the shape is
        ''' inserted into a ShapeCollection, so a shape that was never added repaints nothing.
        ''' PowerPacks exposes the owner as the public Parent property, which this stub does not
        ''' have.
        ''' </summary>
        Friend Container As ShapeContainer
        Private _visible As Boolean = True
        Private _borderColor As Color = Color.Black
        Private _borderWidth As Integer = 1
        Public Property Name As String

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Invalidate()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value
                Invalidate()
            End Set
        End Property

        Protected Sub Invalidate()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        Friend MustOverride Sub Paint(g As Graphics)

        ' Follows the container when the form scales its controls to the font.
        Friend MustOverride Sub Scale(factor As SizeF)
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
                Invalidate()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(value As Integer)
                _y1 = value
                Invalidate()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(value As Integer)
                _x2 = value
                Invalidate()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(value As Integer)
                _y2 = value
                Invalidate()
            End Set
        End Property

        Friend Overrides Sub Paint(g As Graphics)
            Using pen As New Pen(BorderColor, BorderWidth)
                g.DrawLine(pen, X1, Y1, X2, Y2)
            End Using
        End Sub

        Friend Overrides Sub Scale(factor As SizeF)
            _x1 = CInt(_x1 * factor.Width)
            _x2 = CInt(_x2 * factor.Width)
            _y1 = CInt(_y1 * factor.Height)
            _y2 = CInt(_y2 * factor.Height)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Private _bounds As Rectangle
        Private _backColor As Color = SystemColors.Control
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _fillColor As Color = Color.Transparent
        Private _fillStyle As FillStyle = FillStyle.Transparent

        Public Property Location As Point
            Get
                Return _bounds.Location
            End Get
            Set(value As Point)
                _bounds.Location = value
                Invalidate()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _bounds.Size
            End Get
            Set(value As Size)
                _bounds.Size = value
                Invalidate()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return _bounds.X
            End Get
            Set(value As Integer)
                _bounds.X = value
                Invalidate()
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return _bounds.Y
            End Get
            Set(value As Integer)
                _bounds.Y = value
                Invalidate()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _bounds.Width
            End Get
            Set(value As Integer)
                _bounds.Width = value
                Invalidate()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _bounds.Height
            End Get
            Set(value As Integer)
                _bounds.Height = value
                Invalidate()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Invalidate()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(value As BackStyle)
                _backStyle = value
                Invalidate()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                Invalidate()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return _fillStyle
            End Get
            Set(value As FillStyle)
                _fillStyle = value
                Invalidate()
            End Set
        End Property

        Friend Overrides Sub Paint(g As Graphics)
            If BackStyle = BackStyle.Opaque Then
                Using brush As New SolidBrush(BackColor)
                    g.FillRectangle(brush, _bounds)
                End Using
            End If
            If FillStyle = FillStyle.Solid Then
                Using brush As New SolidBrush(FillColor)
                    g.FillRectangle(brush, _bounds)
                End Using
            End If
            Using pen As New Pen(BorderColor, BorderWidth)
                g.DrawRectangle(pen, _bounds)
            End Using
        End Sub

        Friend Overrides Sub Scale(factor As SizeF)
            _bounds = New Rectangle(CInt(_bounds.X * factor.Width), CInt(_bounds.Y * factor.Height), CInt(_bounds.Width * factor.Width), CInt(_bounds.Height * factor.Height))
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            item.Container = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
    End Class

    ''' <summary>The control that holds and paints the shapes, the first added on top.</summary>
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each s As Shape In Shapes
                s.Scale(factor)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For i As Integer = Shapes.Count - 1 To 0 Step -1
                If Shapes(i).Visible Then Shapes(i).Paint(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
