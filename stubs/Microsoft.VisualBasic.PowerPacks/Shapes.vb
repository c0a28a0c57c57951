' Stand-in for Microsoft.VisualBasic.PowerPacks, written from its callers in src/: a container
' control that draws the line shapes it holds (the slew-rate sketch on frmIVCfg, the rules on
' frmLANCfg).

Public MustInherit Class Shape
    Public Property Name As String
End Class

''' <summary>A line from (X1, Y1) to (X2, Y2) in its container's coordinates.</summary>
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
        For Each line As LineShape In Shapes.OfType(Of LineShape)()
            e.Graphics.DrawLine(Pens.Black, line.X1, line.Y1, line.X2, line.Y2)
        Next
    End Sub
End Class
