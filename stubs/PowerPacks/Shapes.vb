' Stand-in for the Visual Basic Power Packs shape controls, which can't be had here. It holds only
' what the forms use: a ShapeContainer that draws the outlines of its rectangle shapes.
Namespace Microsoft.VisualBasic.PowerPacks

  Public Class Shape
    Public Property Name As String
  End Class

  Public Class RectangleShape
    Inherits Shape
    Public Property Location As Point
    Public Property Size As Size
  End Class

  Public Class ShapeCollection
    Inherits List(Of Shape)
    Private ReadOnly owner As ShapeContainer

    Friend Sub New(owner As ShapeContainer)
      Me.owner = owner
    End Sub

    Public Shadows Sub AddRange(shapes As Shape())
      MyBase.AddRange(shapes)
      owner.Invalidate()
    End Sub
  End Class

  Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As ShapeCollection

    Public Sub New()
      Shapes = New ShapeCollection(Me)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
      MyBase.OnPaint(e)
      For Each rect In Shapes.OfType(Of RectangleShape)()
        e.Graphics.DrawRectangle(SystemPens.ControlDark, New Rectangle(rect.Location, rect.Size))
      Next
    End Sub
  End Class

End Namespace
