' Stand-in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, LineShape): not served by any registry
' here nor part of Mono. ShapeContainer is a control that draws its lines (coordinates in its own space).
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using pen As New Pen(ForeColor)
                For Each line In Shapes.OfType(Of LineShape)()
                    e.Graphics.DrawLine(pen, line.X1, line.Y1, line.X2, line.Y2)
                Next
            End Using
        End Sub
    End Class

End Namespace
