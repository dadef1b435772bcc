' Stand-in for Microsoft.VisualBasic.PowerPacks.Vs.dll (Visual Basic Power Packs): the shape
' controls (ShapeContainer, LineShape, RectangleShape) and Printing.PrintForm, with only the
' members the program's designers and forms use. Shapes are drawn by their ShapeContainer,
' which fills its parent and repaints whenever a shape's property changes.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>A control that draws the shapes added to it. It fills its parent, behind the parent's other controls.</summary>
    Public Class ShapeContainer
        Inherits Control
        Private ReadOnly _shapes As New ShapeCollection(Me)

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            Dock = DockStyle.Fill
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            SendToBack()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.None
            For Each s As Shape In _shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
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
            MyBase.InsertItem(index, item)
            item.Parent = _owner
            _owner.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            _owner.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' These shapes take no mouse or keyboard input and raise no events, unlike the Power Packs
    ''' shapes, which raise Click and other mouse events.
    ''' </summary>
    Public MustInherit Class Shape
        Inherits Component
        Private _borderColor As Color = SystemColors.WindowText
        Private _borderStyle As DashStyle = DashStyle.Solid
        Private _visible As Boolean = True
        Public Property Name As String = ""
        Public Property Parent As ShapeContainer

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Changed()
            End Set
        End Property

        ''' <summary>Custom (as set by a designer) is drawn solid.</summary>
        Public Property BorderStyle As DashStyle
            Get
                Return _borderStyle
            End Get
            Set(value As DashStyle)
                _borderStyle = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed()
            End Set
        End Property

        Protected Sub Changed()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        ''' <summary>
        ''' The pen is always one pixel wide; the Power Packs shapes offer a BorderWidth property
        ''' for thicker borders.
        ''' </summary>
        Protected Function MakePen() As Pen
            Dim p As New Pen(_borderColor)
            If _borderStyle <> DashStyle.Custom Then p.DashStyle = _borderStyle
            Return p
        End Function

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Private _x1, _y1, _x2, _y2 As Integer

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(value As Integer)
                _x1 = value : Changed()
            End Set
        End Property
        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(value As Integer)
                _y1 = value : Changed()
            End Set
        End Property
        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(value As Integer)
                _x2 = value : Changed()
            End Set
        End Property
        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(value As Integer)
                _y2 = value : Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Using p As Pen = MakePen()
                g.DrawLine(p, _x1, _y1, _x2, _y2)
            End Using
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Private _bounds As New Rectangle(0, 0, 75, 23)
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _backColor As Color = SystemColors.Control
        Private _fillColor As Color = Color.Transparent

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(value As BackStyle)
                _backStyle = value : Changed()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : Changed()
            End Set
        End Property
        ''' <summary>Kept as set; with the default solid fill style it is not drawn (BackColor shows when Opaque).</summary>
        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value : Changed()
            End Set
        End Property
        Public Property Location As Point
            Get
                Return _bounds.Location
            End Get
            Set(value As Point)
                _bounds.Location = value : Changed()
            End Set
        End Property
        Public Property Size As Size
            Get
                Return _bounds.Size
            End Get
            Set(value As Size)
                _bounds.Size = value : Changed()
            End Set
        End Property
        Public Property Left As Integer
            Get
                Return _bounds.X
            End Get
            Set(value As Integer)
                _bounds.X = value : Changed()
            End Set
        End Property
        Public Property Top As Integer
            Get
                Return _bounds.Y
            End Get
            Set(value As Integer)
                _bounds.Y = value : Changed()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _bounds.Width
            End Get
            Set(value As Integer)
                _bounds.Width = value : Changed()
            End Set
        End Property
        Public Property Height As Integer
            Get
                Return _bounds.Height
            End Get
            Set(value As Integer)
                _bounds.Height = value : Changed()
            End Set
        End Property

        ''' <summary>
        ''' Only BackColor fills the rectangle here; the fill patterns, gradients and rounded
        ''' corners of the Power Packs rectangle are not drawn.
        ''' </summary>
        Friend Overrides Sub Draw(g As Graphics)
            If _backStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(_backColor)
                    g.FillRectangle(b, _bounds)
                End Using
            End If
            Using p As Pen = MakePen()
                g.DrawRectangle(p, _bounds.X, _bounds.Y, _bounds.Width - 1, _bounds.Height - 1)
            End Using
        End Sub
    End Class

End Namespace

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    ''' <summary>Holds the print settings a designer gives it. The program never calls Print, so none is offered.</summary>
    Public Class PrintForm
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As System.Drawing.Printing.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Public Property PrinterSettings As System.Drawing.Printing.PrinterSettings
        Public Property PrintFileName As String
    End Class

End Namespace
