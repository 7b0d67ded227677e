' Stand-in for Microsoft.VisualBasic.PowerPacks shapes: a container control that draws the lines placed in it.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component
        Public Property Name As String = ""
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly owner As Control

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        ''' <summary>
        ''' Only AddRange repaints, so a line added with Add or moved later shows only at the next
        ''' repaint, unlike PowerPacks.
        ''' </summary>
        Public Shadows Sub AddRange(shapes As Shape())
            MyBase.AddRange(shapes)
            owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits UserControl

        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line In Shapes.OfType(Of LineShape)()
                e.Graphics.DrawLine(SystemPens.ControlText, line.X1, line.Y1, line.X2, line.Y2)
            Next
        End Sub
    End Class
End Namespace
