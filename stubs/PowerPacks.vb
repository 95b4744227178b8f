' Stand-in for the Visual Basic PowerPacks shapes (Microsoft.VisualBasic.PowerPacks), which no registry
' here serves: a container that draws the outline of each of its rectangles.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
    End Class

    Public Class RectangleShape
        Inherits Shape

        Public Property Location As Point
        Public Property Size As Size
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        ' The rectangles follow the form's scaling, as the controls that they frame do.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each rectangulo As RectangleShape In Shapes.OfType(Of RectangleShape)()
                rectangulo.Location = New Point(CInt(rectangulo.Location.X * factor.Width), CInt(rectangulo.Location.Y * factor.Height))
                rectangulo.Size = New Size(CInt(rectangulo.Size.Width * factor.Width), CInt(rectangulo.Size.Height * factor.Height))
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each rectangulo As RectangleShape In Shapes.OfType(Of RectangleShape)()
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(rectangulo.Location, rectangulo.Size))
            Next
        End Sub
    End Class

End Namespace
