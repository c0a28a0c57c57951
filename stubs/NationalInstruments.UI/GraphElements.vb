' Stand-in for the NationalInstruments.UI measurement library: the parts a WaveformGraph or a
' Legend holds (plots, axes, cursors, legend items), written from their callers in src/.
Imports System.Collections.ObjectModel

''' <summary>A part of a graph or legend; a change repaints the control that holds it.</summary>
Public MustInherit Class GraphElement
    Friend Owner As Control
    Private isVisible As Boolean = True

    Public Property Visible As Boolean
        Get
            Return isVisible
        End Get
        Set(value As Boolean)
            isVisible = value
            Changed()
        End Set
    End Property

    Protected Sub Changed()
        If Owner IsNot Nothing Then Owner.Invalidate()
    End Sub
End Class

Public Class ElementCollection(Of T As GraphElement)
    Inherits Collection(Of T)
    Private ReadOnly owner As Control

    Friend Sub New(owner As Control)
        Me.owner = owner
    End Sub

    Public Sub AddRange(items As T())
        For Each item As T In items
            Add(item)
        Next
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As T)
        item.Owner = owner
        MyBase.InsertItem(index, item)
        owner.Invalidate()
    End Sub
End Class

Public Class AxisDivisions
    Public Property GridVisible As Boolean
    Public Property GridColor As Color = Color.DimGray
    ''' <summary>Kept only: the graph draws ten divisions.</summary>
    Public Property Interval As Double
End Class

Public MustInherit Class Axis
    Inherits GraphElement
    Private axisRange As New Range(0, 10)

    Public Property Range As Range
        Get
            Return axisRange
        End Get
        Set(value As Range)
            axisRange = value
            Changed()
        End Set
    End Property

    Public Property Caption As String = ""
    Public Property CaptionForeColor As Color = Color.Black
    Public Property CaptionBackColor As Color = Color.Transparent
    Public Property BaseLineColor As Color = Color.Black
    Public ReadOnly Property MajorDivisions As New AxisDivisions
    Public ReadOnly Property MinorDivisions As New AxisDivisions
    ' Kept only.
    Public Property Mode As AxisMode
    Public Property AutoSpacing As Boolean = True
    Public Property EditRangeNumericFormatMode As NumericFormatMode
    Public Property EditRangeDateTimeFormatMode As DateTimeFormatMode
End Class

Public Class XAxis
    Inherits Axis
End Class

Public Class YAxis
    Inherits Axis
    Public Property Position As YAxisPosition
    Public Property CaptionPosition As YAxisPosition
End Class

''' <summary>One line of samples, the i-th drawn at X = i.</summary>
Public Class WaveformPlot
    Inherits GraphElement
    Friend ReadOnly Samples As New List(Of Double)

    Public Property XAxis As XAxis
    Public Property YAxis As YAxis
    Public Property LineColor As Color = Color.Red
    ' Kept only.
    Public Property LineColorPrecedence As ColorPrecedence
    Public Property BasePlot As WaveformPlot

    ''' <summary>Replaces the samples.</summary>
    Public Sub PlotY(values As Double())
        Samples.Clear()
        Samples.AddRange(values)
        Changed()
    End Sub

    Public Sub PlotYAppend(value As Double)
        Samples.Add(value)
        Changed()
    End Sub
End Class

''' <summary>A cursor on one plot: its X snaps to the nearest sample, whose value is YPosition.</summary>
Public Class XYCursor
    Inherits GraphElement
    Implements ISupportInitialize
    Private index As Integer
    Private x As Double

    Public Event AfterMove(sender As Object, e As AfterMoveXYCursorEventArgs)

    Public Property Plot As WaveformPlot
    Public Property Color As Color = Color.White
    Public Property LineWidth As Single = 1
    Public Property HorizontalCrosshairMode As CursorCrosshairMode

    Public Property XPosition As Double
        Get
            Return x
        End Get
        Set(value As Double)
            Dim count As Integer = If(Plot Is Nothing, 0, Plot.Samples.Count)
            If count > 0 Then
                index = CInt(Math.Max(0, Math.Min(count - 1, Math.Round(value))))
                x = index
            Else
                index = 0
                x = value
            End If
            Changed()
        End Set
    End Property

    Public ReadOnly Property YPosition As Double
        Get
            If Plot Is Nothing OrElse index >= Plot.Samples.Count Then Return 0
            Return Plot.Samples(index)
        End Get
    End Property

    Public Function GetCurrentIndex() As Integer
        Return index
    End Function

    ''' <summary>A move by the user, which is reported; one set from code is not.</summary>
    Friend Sub MoveTo(value As Double)
        XPosition = value
        RaiseEvent AfterMove(Me, New AfterMoveXYCursorEventArgs())
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Class LegendItem
    Inherits GraphElement
    Public Property Text As String = ""
    Public Property Source As WaveformPlot
End Class
