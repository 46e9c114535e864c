' Stand-in for the line shapes of Microsoft.VisualBasic.PowerPacks: a ShapeContainer control
' that draws LineShapes on its parent's background.

Imports System.Collections.ObjectModel

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Fills its parent (Dock = Fill) and stays at the back of the z-order, so the other controls
    ''' stay visible and clickable on top of it. Its background is the parent's BackColor (ambient).
    ''' Shape coordinates are relative to this container.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly _shapes As ShapeCollection
        Private _watched As Control

        Public Sub New()
            _shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            Dock = DockStyle.Fill
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s In _shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub

        ' Auto-scaling (AutoScaleMode.Font/Dpi) moves the sibling controls; the shapes follow.
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each s In _shapes
                s.Scale(factor)
            Next
            Invalidate()
        End Sub

        ' A sibling added after this container would otherwise land behind it.
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _watched IsNot Nothing Then RemoveHandler _watched.ControlAdded, AddressOf SiblingAdded
            _watched = Parent
            If _watched IsNot Nothing Then
                AddHandler _watched.ControlAdded, AddressOf SiblingAdded
                SendToBack()
            End If
        End Sub

        Private Sub SiblingAdded(sender As Object, e As ControlEventArgs)
            If e.Control IsNot Me Then SendToBack()
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If Contains(item) Then Return
            If item.Parent IsNot Nothing Then item.Parent.Shapes.Remove(item)
            MyBase.InsertItem(index, item)
            item.SetParent(_owner)
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Shape)
            RemoveItem(index)
            InsertItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Items(index).SetParent(Nothing)
            MyBase.RemoveItem(index)
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each s In Items
                s.SetParent(Nothing)
            Next
            MyBase.ClearItems()
            _owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Private _parent As ShapeContainer
        Private _visible As Boolean = True
        Private _borderColor As Color = SystemColors.WindowText
        Private _borderWidth As Integer = 1

        Public Property Name As String = ""
        Public Property Tag As Object

        ''' <summary>Setting it moves the shape into that container's Shapes.</summary>
        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                If value Is _parent Then Return
                If _parent IsNot Nothing Then _parent.Shapes.Remove(Me)
                If value IsNot Nothing Then value.Shapes.Add(Me)
            End Set
        End Property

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
                _borderWidth = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        Friend Sub SetParent(container As ShapeContainer)
            _parent = container
        End Sub

        Protected Sub Invalidate()
            If _parent IsNot Nothing Then _parent.Invalidate()
        End Sub

        Protected Friend MustOverride Sub Draw(g As Graphics)
        Protected Friend MustOverride Sub Scale(factor As SizeF)
    End Class

    Public Class LineShape
        Inherits Shape

        Private _x1, _y1, _x2, _y2 As Integer

        Public Sub New()
        End Sub

        Public Sub New(parent As ShapeContainer)
            Me.Parent = parent
        End Sub

        Public Sub New(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            _x1 = x1 : _y1 = y1 : _x2 = x2 : _y2 = y2
        End Sub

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

        Protected Friend Overrides Sub Scale(factor As SizeF)
            _x1 = CInt(Math.Round(_x1 * factor.Width)) : _x2 = CInt(Math.Round(_x2 * factor.Width))
            _y1 = CInt(Math.Round(_y1 * factor.Height)) : _y2 = CInt(Math.Round(_y2 * factor.Height))
        End Sub

        Protected Friend Overrides Sub Draw(g As Graphics)
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawLine(p, _x1, _y1, _x2, _y2)
            End Using
        End Sub
    End Class

End Namespace
