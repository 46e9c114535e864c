' Stand-in for the line shapes of Microsoft.VisualBasic.PowerPacks: a ShapeContainer control at
' the back of its parent that draws its LineShapes.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' The designer adds it last, so it lies behind the other controls; it paints the parent's
    ''' background and its shapes, in its own coordinates.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Shapes As New List(Of Shape)

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each oShape As Shape In Shapes
                oShape.Draw(e.Graphics)
            Next
        End Sub

        ' Mono scales the forms to its font (AutoScaleMode.Font); the lines follow the controls.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each oShape As Shape In Shapes
                oShape.Scale(factor)
            Next
        End Sub
    End Class

    Public MustInherit Class Shape
        Public Name As String
        Friend MustOverride Sub Draw(ByVal g As Graphics)
        Friend MustOverride Sub Scale(ByVal factor As SizeF)
    End Class

    Public Class LineShape
        Inherits Shape
        Public X1, Y1, X2, Y2 As Integer

        Friend Overrides Sub Draw(ByVal g As Graphics)
            g.DrawLine(SystemPens.WindowText, X1, Y1, X2, Y2)
        End Sub

        Friend Overrides Sub Scale(ByVal factor As SizeF)
            X1 = CInt(X1 * factor.Width) : X2 = CInt(X2 * factor.Width)
            Y1 = CInt(Y1 * factor.Height) : Y2 = CInt(Y2 * factor.Height)
        End Sub
    End Class

End Namespace
