' Stand-in for Microsoft.VisualBasic.PowerPacks, which can't be had here: ShapeContainer is a control that
' draws the lines it holds; LineShape is a line from (X1, Y1) to (X2, Y2) in the container's coordinates.
' Only the members the designers and forms use.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Private _visible As Boolean = True
        Private _color As Color = SystemColors.WindowText
        Private _width As Integer = 1

        Public Property Name As String
        Public Property Enabled As Boolean = True
        Public Property Parent As ShapeContainer

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Parent?.Invalidate()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                Parent?.Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Parent?.Invalidate()
            End Set
        End Property

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As Graphics)
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection

        ' behind the form's other controls, as PowerPacks draws its shapes, wherever the designer put it
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            SendToBack()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Shapes draw in the order AddRange added them, and they have no mouse events or hit
            ' testing as PowerPacks' shapes have.
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Implements IEnumerable

        Private ReadOnly owner As ShapeContainer
        Private ReadOnly items As New List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub AddRange(shapes() As Shape)
            For Each s As Shape In shapes
                s.Parent = owner
                items.Add(s)
            Next
            owner.Invalidate()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

End Namespace
