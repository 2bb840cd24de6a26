' Stand-in for Microsoft.VisualBasic.PowerPacks: only the shapes that Form2.Designer.vb uses.

Public MustInherit Class Shape
    Public Property Name As String
    Friend MustOverride Sub Draw(ByVal g As Graphics)
End Class

Public Class RectangleShape
    Inherits Shape
    Public Property Location As Point
    Public Property Size As Size

    Friend Overrides Sub Draw(ByVal g As Graphics)
        ' Draws only a black outline, without the border and fill settings PowerPacks offers.
        g.DrawRectangle(Pens.Black, New Rectangle(Location, Size))
    End Sub
End Class

Public Class ShapeContainer
    Inherits Control
    Public ReadOnly Property Shapes As New List(Of Shape)

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each s As Shape In Shapes
            s.Draw(e.Graphics)
        Next
    End Sub
End Class
