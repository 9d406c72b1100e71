' Stand-in for Microsoft.VisualBasic.PowerPacks (line shapes), which no package serves here:
' only the members that Main.Designer.vb calls. The container paints each of its line shapes.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property Name As String
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using pen As New System.Drawing.Pen(ForeColor)
                For Each line In Shapes.OfType(Of LineShape)()
                    e.Graphics.DrawLine(pen, line.X1, line.Y1, line.X2, line.Y2)
                Next
            End Using
        End Sub
    End Class
End Namespace
