' Stand-in for NationalInstruments.UI.WindowsForms, written from its callers in src/: the numeric
' edit, switch, LED, waveform graph and legend controls that the forms place.
Namespace WindowsForms

    ''' <summary>
    ''' A text box that holds a number: shown with FormatMode's decimals, coerced into Range and to
    ''' CoercionInterval, typed text taken on Enter or on leaving. Every change of Value raises
    ''' BeforeChangeValue and AfterChangeValue; setting the same value again raises nothing.
    ''' </summary>
    Public Class NumericEdit
        Inherits TextBox
        Implements ISupportInitialize
        Private numericValue As Double
        Private mode As NumericFormatMode = NumericFormatMode.CreateSimpleDoubleMode(2)

        Public Event BeforeChangeValue(sender As Object, e As BeforeChangeNumericValueEventArgs)
        Public Event AfterChangeValue(sender As Object, e As AfterChangeNumericValueEventArgs)

        ''' <summary>The span a new value is held to; the value already held stays as it is.</summary>
        Public Property Range As New Range(Double.MinValue, Double.MaxValue)
        Public Property CoercionInterval As Double
        ''' <summary>
        ''' OutOfRangeMode is stored but never read in this stub, so the Value setter always clamps
        ''' into Range; in Measurement Studio, NumericOutOfRangeMode.ThrowException makes an
        ''' out-of-range value throw instead.
        ''' </summary>
        Public Property OutOfRangeMode As NumericOutOfRangeMode

        Public Sub New()
            ShowValue()
        End Sub

        Public Property Value As Double
            Get
                Return numericValue
            End Get
            Set(value As Double)
                If CoercionInterval > 0 Then
                    value = Math.Round(Math.Round(value / CoercionInterval) * CoercionInterval, 10)
                End If
                value = Math.Max(Range.Minimum, Math.Min(Range.Maximum, value))
                If value <> numericValue Then
                    RaiseEvent BeforeChangeValue(Me, New BeforeChangeNumericValueEventArgs())
                    numericValue = value
                    ShowValue()
                    RaiseEvent AfterChangeValue(Me, New AfterChangeNumericValueEventArgs())
                End If
            End Set
        End Property

        Public Property FormatMode As NumericFormatMode
            Get
                Return mode
            End Get
            Set(value As NumericFormatMode)
                mode = value
                ShowValue()
            End Set
        End Property

        Private Sub ShowValue()
            Text = mode.Format(numericValue)
        End Sub

        Private Sub TakeText()
            Dim typed As Double
            If Double.TryParse(Text, typed) Then Value = typed
            ShowValue()
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.KeyChar = ControlChars.Cr Then
                TakeText()
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            TakeText()
            MyBase.OnValidating(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A control that the designers begin and end initializing, which needs nothing of it.</summary>
    Public MustInherit Class InitializedControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An on/off switch: a click toggles Value, and every change raises StateChanged.</summary>
    Public Class Switch
        Inherits InitializedControl
        Private isOn As Boolean

        Public Event StateChanged(sender As Object, e As ActionEventArgs)

        Public Property Caption As String = ""
        Public Property CaptionFont As Font = SystemFonts.DefaultFont
        Public Property CaptionBackColor As Color = SystemColors.Control
        Public Property OnColor As Color = Color.Lime
        Public Property OffColor As Color = Color.DarkGreen
        ' Kept only: every style is drawn as one button.
        Public Property SwitchStyle As SwitchStyle

        Public Property Value As Boolean
            Get
                Return isOn
            End Get
            Set(value As Boolean)
                If value <> isOn Then
                    isOn = value
                    Invalidate()
                    RaiseEvent StateChanged(Me, New ActionEventArgs())
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Value = Not Value
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim captionHeight As Integer = CaptionFont.Height + 4
            Using back As New SolidBrush(CaptionBackColor)
                e.Graphics.FillRectangle(back, 0, 0, Width, captionHeight)
            End Using
            e.Graphics.DrawString(Caption, CaptionFont, Brushes.Black, 2, 2)
            Dim body As New Rectangle(4, captionHeight, Width - 9, Height - captionHeight - 5)
            Using fill As New SolidBrush(If(Enabled, If(isOn, OnColor, OffColor), SystemColors.ControlDark))
                e.Graphics.FillRectangle(fill, body)
            End Using
            e.Graphics.DrawRectangle(Pens.Black, body)
            TextRenderer.DrawText(e.Graphics, If(isOn, "ON", "OFF"), CaptionFont, body, Color.Black)
        End Sub
    End Class

    ''' <summary>A lamp painted OnColor or OffColor by Value.</summary>
    Public Class Led
        Inherits InitializedControl
        Private isOn As Boolean

        Public Property OnColor As Color = Color.Lime
        Public Property OffColor As Color = Color.DarkGreen
        ' Kept only: every style is drawn as a square.
        Public Property LedStyle As LedStyle

        Public Property Value As Boolean
            Get
                Return isOn
            End Get
            Set(value As Boolean)
                isOn = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using fill As New SolidBrush(If(isOn, OnColor, OffColor))
                e.Graphics.FillRectangle(fill, 2, 2, Width - 5, Height - 5)
            End Using
            e.Graphics.DrawRectangle(Pens.Black, 2, 2, Width - 5, Height - 5)
        End Sub
    End Class

    ''' <summary>
    ''' Draws each visible plot as a line against its axes' Range, and the visible cursors. With
    ''' InteractionMode DragCursor, a click moves the nearest visible cursor there. Zoom and pan
    ''' modes are only kept.
    ''' </summary>
    Public Class WaveformGraph
        Inherits InitializedControl
        Private Const AxisWidth As Integer = 55

        Public ReadOnly Property Plots As ElementCollection(Of WaveformPlot)
        Public ReadOnly Property XAxes As ElementCollection(Of XAxis)
        Public ReadOnly Property YAxes As ElementCollection(Of YAxis)
        Public ReadOnly Property Cursors As ElementCollection(Of XYCursor)
        Public Property InteractionMode As GraphInteractionModes
        ' Kept only.
        Public Property InteractionModeDefault As GraphDefaultInteractionMode
        Public Property UseColorGenerator As Boolean

        ''' <summary>
        ''' This stub never raises Pan, because it has no panning; in Measurement Studio the graph
        ''' raises Pan when the user pans it.
        ''' </summary>
        Public Event Pan(sender As Object, e As ActionEventArgs)

        Public Sub New()
            Plots = New ElementCollection(Of WaveformPlot)(Me)
            XAxes = New ElementCollection(Of XAxis)(Me)
            YAxes = New ElementCollection(Of YAxis)(Me)
            Cursors = New ElementCollection(Of XYCursor)(Me)
            DoubleBuffered = True
        End Sub

        Public Sub ClearData()
            For Each plot As WaveformPlot In Plots
                plot.PlotY(New Double() {})
            Next
        End Sub

        ''' <summary>Draws the graph into the given Graphics and bounds, as for printing.</summary>
        Public Sub Draw(args As ComponentDrawArgs)
            Render(args.Graphics, args.Bounds)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Render(e.Graphics, ClientRectangle)
        End Sub

        Private Function VisibleYAxes(position As YAxisPosition) As List(Of YAxis)
            Return YAxes.Where(Function(a) a.Visible AndAlso a.Position = position).ToList()
        End Function

        Private Function PlotArea(bounds As Rectangle) As Rectangle
            Dim left As Integer = Math.Max(10, AxisWidth * VisibleYAxes(YAxisPosition.Left).Count)
            Dim right As Integer = Math.Max(10, AxisWidth * VisibleYAxes(YAxisPosition.Right).Count)
            Return New Rectangle(bounds.Left + left, bounds.Top + 10, Math.Max(1, bounds.Width - left - right), Math.Max(1, bounds.Height - 45))
        End Function

        Private Function XAxisOf(plot As WaveformPlot) As XAxis
            Return If(plot.XAxis, XAxes.FirstOrDefault())
        End Function

        Private Function YAxisOf(plot As WaveformPlot) As YAxis
            Return If(plot.YAxis, YAxes.FirstOrDefault())
        End Function

        ''' <summary>Where a value falls between the axis ends, as a share of the span.</summary>
        Private Shared Function Share(axis As Axis, value As Double) As Double
            Dim span As Double = axis.Range.Maximum - axis.Range.Minimum
            Dim part As Double = (value - axis.Range.Minimum) / If(span = 0, 1, span)
            Return Math.Max(-100, Math.Min(100, part))
        End Function

        Private Shared Function PointOf(area As Rectangle, xAxis As Axis, yAxis As Axis, x As Double, y As Double) As PointF
            Return New PointF(CSng(area.Left + Share(xAxis, x) * area.Width), CSng(area.Bottom - Share(yAxis, y) * area.Height))
        End Function

        Private Sub Render(g As Graphics, bounds As Rectangle)
            Dim area As Rectangle = PlotArea(bounds)
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using
            g.FillRectangle(Brushes.Black, area)
            Dim xAxis As XAxis = XAxes.FirstOrDefault()
            If xAxis IsNot Nothing AndAlso xAxis.Visible Then DrawXAxis(g, area, xAxis)
            For Each position As YAxisPosition In {YAxisPosition.Left, YAxisPosition.Right}
                Dim axes As List(Of YAxis) = VisibleYAxes(position)
                For i As Integer = 0 To axes.Count - 1
                    Dim left As Integer = If(position = YAxisPosition.Left, area.Left - AxisWidth * (i + 1), area.Right + AxisWidth * i)
                    DrawYAxis(g, area, axes(i), left)
                Next
            Next
            g.SetClip(area)
            For Each plot As WaveformPlot In Plots
                If plot.Visible AndAlso plot.Samples.Count > 1 Then
                    Dim points As PointF() = plot.Samples.Select(Function(y, i) PointOf(area, XAxisOf(plot), YAxisOf(plot), i, y)).ToArray()
                    Using pen As New Pen(plot.LineColor)
                        g.DrawLines(pen, points)
                    End Using
                End If
            Next
            For Each cursor As XYCursor In Cursors
                If cursor.Visible AndAlso cursor.Plot IsNot Nothing Then
                    Dim at As PointF = PointOf(area, XAxisOf(cursor.Plot), YAxisOf(cursor.Plot), cursor.XPosition, cursor.YPosition)
                    Using pen As New Pen(cursor.Color, cursor.LineWidth)
                        g.DrawLine(pen, at.X, area.Top, at.X, area.Bottom)
                        If cursor.HorizontalCrosshairMode = CursorCrosshairMode.Intersection Then g.DrawLine(pen, area.Left, at.Y, area.Right, at.Y)
                    End Using
                End If
            Next
            g.ResetClip()
        End Sub

        Private Sub DrawXAxis(g As Graphics, area As Rectangle, axis As XAxis)
            Using grid As New Pen(axis.MajorDivisions.GridColor), text As New SolidBrush(ForeColor)
                For i As Integer = 0 To 10
                    Dim x As Single = area.Left + CSng(area.Width * i / 10)
                    If axis.MajorDivisions.GridVisible Then g.DrawLine(grid, x, area.Top, x, area.Bottom)
                    Dim value As Double = axis.Range.Minimum + (axis.Range.Maximum - axis.Range.Minimum) * i / 10
                    g.DrawString(value.ToString("0.##"), Font, text, x - 10, area.Bottom + 2)
                Next
                g.DrawString(axis.Caption, Font, text, area.Left + area.Width \ 2 - 30, area.Bottom + 18)
            End Using
        End Sub

        Private Sub DrawYAxis(g As Graphics, area As Rectangle, axis As YAxis, left As Integer)
            Using grid As New Pen(axis.MajorDivisions.GridColor), line As New Pen(axis.BaseLineColor), text As New SolidBrush(axis.CaptionForeColor)
                Dim edge As Integer = If(axis.Position = YAxisPosition.Left, left + AxisWidth - 1, left)
                g.DrawLine(line, edge, area.Top, edge, area.Bottom)
                For i As Integer = 0 To 10
                    Dim y As Single = area.Bottom - CSng(area.Height * i / 10)
                    If axis.MajorDivisions.GridVisible Then g.DrawLine(grid, area.Left, y, area.Right, y)
                    Dim value As Double = axis.Range.Minimum + (axis.Range.Maximum - axis.Range.Minimum) * i / 10
                    g.DrawString(value.ToString("0.##"), Font, text, left + 14, y - 7)
                Next
                g.DrawString(axis.Caption, Font, text, left, area.Top, New StringFormat(StringFormatFlags.DirectionVertical))
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim xAxis As XAxis = XAxes.FirstOrDefault()
            ' Only the first X axis converts the click, and any visible cursor may be moved, even
            ' one whose plot uses another X axis.
            If (InteractionMode And GraphInteractionModes.DragCursor) = 0 OrElse xAxis Is Nothing Then Return
            Dim area As Rectangle = PlotArea(ClientRectangle)
            Dim x As Double = xAxis.Range.Minimum + (e.X - area.Left) / area.Width * (xAxis.Range.Maximum - xAxis.Range.Minimum)
            Dim nearest As XYCursor = Cursors.Where(Function(c) c.Visible).OrderBy(Function(c) Math.Abs(c.XPosition - x)).FirstOrDefault()
            If nearest IsNot Nothing Then nearest.MoveTo(x)
        End Sub
    End Class

    ''' <summary>Lists its visible items, each with a line in its plot's color.</summary>
    Public Class Legend
        Inherits InitializedControl

        Public ReadOnly Property Items As ElementCollection(Of LegendItem)
        ' Kept only.
        Public Property HorizontalScrollMode As ScrollMode

        Public Sub New()
            Items = New ElementCollection(Of LegendItem)(Me)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim y As Integer = 4
            For Each item As LegendItem In Items.Where(Function(i) i.Visible)
                Using pen As New Pen(If(item.Source Is Nothing, ForeColor, item.Source.LineColor), 2)
                    e.Graphics.DrawLine(pen, 4, y + Font.Height \ 2, 24, y + Font.Height \ 2)
                End Using
                TextRenderer.DrawText(e.Graphics, item.Text, Font, New Point(28, y), ForeColor)
                y += Font.Height + 6
            Next
        End Sub
    End Class
End Namespace
