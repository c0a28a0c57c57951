' Stand-in for the NationalInstruments.UI measurement library, written from its callers in src/:
' the ranges, format modes, enums and event arguments that the forms name. The controls are in
' Controls.vb, the parts of a graph in GraphElements.vb.

''' <summary>The span a value, or an axis, is kept in.</summary>
Public Class Range
    Public ReadOnly Property Minimum As Double
    Public ReadOnly Property Maximum As Double

    Public Sub New(minimum As Double, maximum As Double)
        Me.Minimum = minimum
        Me.Maximum = maximum
    End Sub
End Class

''' <summary>How a number is shown: a fixed count of decimals.</summary>
Public Class NumericFormatMode
    Private ReadOnly digits As Integer

    Private Sub New(digits As Integer)
        Me.digits = digits
    End Sub

    Public Shared Function CreateSimpleDoubleMode(digits As Integer) As NumericFormatMode
        Return New NumericFormatMode(digits)
    End Function

    Friend Function Format(value As Double) As String
        Return value.ToString("F" & digits)
    End Function
End Class

''' <summary>Kept only: the axes of this program show numbers.</summary>
Public Class DateTimeFormatMode
    Public Shared Function CreateLongTimeMode() As DateTimeFormatMode
        Return New DateTimeFormatMode()
    End Function
End Class

''' <summary>Kept only: a NumericEdit always coerces into its Range and to its CoercionInterval.</summary>
Public Enum NumericOutOfRangeMode
    CoerceValue
    CoerceToRange
End Enum

Public Enum LedStyle
    Square3D
End Enum

Public Enum SwitchStyle
    PushButton
    VerticalSlide3D
End Enum

Public Enum AxisMode
    Fixed
    StripChart
End Enum

Public Enum YAxisPosition
    Left
    Right
End Enum

Public Enum ColorPrecedence
    UserDefinedColor
End Enum

Public Enum ScrollMode
    None
End Enum

Public Enum CursorCrosshairMode
    None
    Intersection
End Enum

<Flags>
Public Enum GraphInteractionModes
    DragCursor = 1
End Enum

''' <summary>Kept only: zoom and pan are not done by the stand-in.</summary>
Public Enum GraphDefaultInteractionMode
    ZoomX
    ZoomAroundPoint
    PanXY
End Enum

Public Class ActionEventArgs
    Inherits EventArgs
End Class

Public Class BeforeChangeNumericValueEventArgs
    Inherits EventArgs
End Class

Public Class AfterChangeNumericValueEventArgs
    Inherits EventArgs
End Class

Public Class AfterMoveXYCursorEventArgs
    Inherits EventArgs
End Class

''' <summary>Where WaveformGraph.Draw paints: a Graphics and the bounds in it.</summary>
Public Class ComponentDrawArgs
    Public ReadOnly Property Graphics As Graphics
    Public ReadOnly Property Bounds As Rectangle

    Public Sub New(graphics As Graphics, bounds As Rectangle)
        Me.Graphics = graphics
        Me.Bounds = bounds
    End Sub
End Class
