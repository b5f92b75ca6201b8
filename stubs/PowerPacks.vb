' Stand-in for the PowerPacks shapes, which can't be had here: only the members that
' ChatRoom.Designer.vb calls. The container paints the outline of each of its rectangles.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
    End Class

    Public Class RectangleShape
        Inherits Shape
    End Class

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                e.Graphics.DrawRectangle(SystemPens.WindowText, New Rectangle(s.Location, s.Size))
            Next
        End Sub
    End Class

End Namespace
