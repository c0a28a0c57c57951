' Records the parent form's displayed voltage and current on each Timer1 tick, plus its sequence
' and loop numbers when the sequence display is on. These go into four parallel arrays and are
' drawn live on a four-plot waveform graph. Run starts a recording through initGraph and Stop ends
' it through DataLogStop, which turns cursors and saving back on. TimerChkOutput watches the
' parent's output mode and enables or disables both buttons. A finished recording can be saved to
' a comma-separated .log file, read back by LoadLogData and redrawn by GraphRepaint, and the four
' graph cursors are kept on one shared X position.
Imports System.IO
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Public Class frmDataLog
    ''' <summary>
    ''' Connection used for the device checks and commands here; TimerChkOutput replaces it with the
    ''' parent's current oConn each time it re-enables Run.
    ''' </summary>
    Public oConn As frmVISAConn
    Public oParent As MainForm1
    ''' <summary>
    ''' The four arrays are parallel and indexed by sample. During recording each holds iDataIdx + 1
    ''' elements, and the last element is the empty slot the next tick writes into.
    ''' </summary>
    Private dVol() As Double
    Private dCurr() As Double
    Private dSeq() As Double
    Private dLoop() As Double
    ''' <summary>
    ''' iDataIdx is the next slot to write. iTotIdx is the recorded sample count, and the Run, Save
    ''' and Load prompts test it against zero.
    ''' </summary>
    Private iDataIdx As Integer = 0
    Private iTotIdx As Integer = 0
    Private bSequence As Boolean = False

    ''' <summary>
    ''' The setter only changes visibility of the sequence and loop plots, axes, legends, labels,
    ''' cursor modes and command group. It leaves dSeq and dLoop untouched, so hidden data is still
    ''' saved and plotted.
    ''' </summary>
    Public Property DisplaySequnce() As Boolean
        Get
            Return bSequence
        End Get
        Set(ByVal Value As Boolean)
            bSequence = Value
            WaveformPlot3.Visible = bSequence
            WaveformPlot4.Visible = bSequence
            LegendLoop.Visible = bSequence
            LegendSeq.Visible = bSequence
            lblLoopNo.Visible = bSequence
            lblSeq.Visible = bSequence
            Seq_Cursor_Mode.Visible = bSequence
            Loop_Cursor_Mode.Visible = bSequence
            YAxisLoop.Visible = bSequence
            YAxisSeq.Visible = bSequence
            Seq_Waveform_Check.Visible = bSequence
            Loop_Waveform_Check.Visible = bSequence
            GroupBoxSeqCommand.Visible = bSequence
        End Set
    End Property
    ''' <summary>
    ''' Each activation re-syncs the sequence display with the parent's script editor button. The
    ''' sequence buttons are refreshed only while that display is on.
    ''' </summary>
    Private Sub frmDataLog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If oParent.btnScriptEditor.Visible <> bSequence Then DisplaySequnce = oParent.btnScriptEditor.Visible
        If bSequence Then
            SetSeqButtonState()
        End If
    End Sub

    ''' <summary>
    ''' Capacity "20" gives an X window of 20 * 6 = 120 samples once initGraph or GraphRepaint
    ''' applies it. TimerChkOutput starts polling the parent's output mode from here.
    ''' </summary>
    Private Sub frmDataLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cmbCapacity.Text = "20"
        TimerChkOutput.Enabled = True
        DisplaySequnce = oParent.btnScriptEditor.Visible
        lblLoopNo.Text = ""
        lblSeqNo.Text = ""
    End Sub
    ''' <summary>
    ''' Stores the parent and the connection that the Load, Activated and button handlers read
    ''' through oParent and oConn.
    ''' </summary>
    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)

        oParent = oForm
        oConn = oConnection
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    ''' <summary>
    ''' While a recording runs (Stop enabled), answering No keeps the form open and recording.
    ''' Otherwise recording stops before the form is hidden rather than closed, so the arrays and
    ''' graph stay for the next showing. The parent is then told the data log is disabled and
    ''' re-runs its query set-up if connected.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If btnDataLogStop.Enabled Then
            If MsgBoxResult.No = MsgBox("Do you want to stop Record and exit this screen?", MsgBoxStyle.YesNo) Then Exit Sub
            DataLogStop()
        End If
        Me.Hide()
        oParent.DataLogDisable(True)
        oParent.Activate()
        If oParent.bConnected Then
            oParent.DoQryInit()
        End If
    End Sub

    ''' <summary>
    ''' Runs only with a non-null, connected oConn; both failures show the same message. Existing
    ''' samples trigger a confirm first, because initGraph discards them. While recording, the
    ''' graph-mode and cursor-mode controls are locked, cursor dragging is turned off and only X
    ''' zoom is left as the default action.
    ''' </summary>
    Private Sub btnDataLogRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataLogRun.Click
        If Not oConn Is Nothing Then
            If oConn.bDevConnected Then
                If iTotIdx > 0 Then
                    If MsgBoxResult.No = MsgBox("System will clear wave data of data log !", MsgBoxStyle.YesNo) Then Return
                End If
                initGraph()
                Timer1.Enabled = True
                btnDataLogStop.Enabled = True
                btnDataLogRun.Enabled = False
                LabelA.Visible = True
                LabelV.Visible = True
                LabelIdx.Visible = True
                rdoGraphMode1.Enabled = False
                rdoGraphMode2.Enabled = False
                A_Cursor_Mode.Enabled = False
                V_Cursor_Mode.Enabled = False
                Seq_Cursor_Mode.Enabled = False
                Loop_Cursor_Mode.Enabled = False
                WaveformGraph1.InteractionMode = CType(0, GraphInteractionModes) 'Disabled Cursor Mode

                WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.ZoomX

            Else
                MsgBox("Please Connect to PSW first and try again!")
                Return
            End If
        Else
            MsgBox("Please Connect to PSW first and try again!")
            Return
        End If
    End Sub
    ''' <summary>
    ''' Resets the graph and buffers for a new recording. The X range is capacity * 6 (for example
    ''' "50" gives 0 to 300), and the Y axes are fixed at 0–80 and 0–70. Each array is re-created
    ''' with upper bound 1, and iTotIdx is set back to 0, so Save and the Run/Load prompts treat the
    ''' form as empty. CInt raises an exception if the capacity text is not numeric.
    ''' </summary>
    Private Sub initGraph()
        WaveformGraph1.ClearData()
        XAxis1.Range = New Range(0, CInt(cmbCapacity.Text) * 6)
        YAxis1.Range = New Range(0, 80)
        YAxis2.Range = New Range(0, 70)
        iDataIdx = 0
        ReDim dVol(iDataIdx + 1)
        ReDim dCurr(iDataIdx + 1)
        ReDim dSeq(iDataIdx + 1)
        ReDim dLoop(iDataIdx + 1)
        iTotIdx = iDataIdx
        lstDataLog.Items.Clear()
        btnSaveDataLog.Enabled = False
    End Sub
    ''' <summary>
    ''' Ends recording and freezes iTotIdx at the sample count so Save can write it. Cursor dragging
    ''' is restored, and the default mouse action again follows whichever graph-mode radio button is
    ''' checked.
    ''' </summary>
    Private Sub DataLogStop()
        btnDataLogRun.Enabled = True
        btnDataLogStop.Enabled = False
        Timer1.Enabled = False
        iTotIdx = iDataIdx
        btnSaveDataLog.Enabled = True
        WaveformGraph1.InteractionMode = GraphInteractionModes.DragCursor
        rdoGraphMode1.Enabled = True
        rdoGraphMode2.Enabled = True
        A_Cursor_Mode.Enabled = True
        V_Cursor_Mode.Enabled = True
        Seq_Cursor_Mode.Enabled = True
        Loop_Cursor_Mode.Enabled = True
        If rdoGraphMode1.Checked Then
            WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.ZoomAroundPoint
        End If
        If rdoGraphMode2.Checked Then
            WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.PanXY
        End If
    End Sub
    Private Sub btnDataLogStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataLogStop.Click
        DataLogStop()
    End Sub

    ''' <summary>
    ''' Redraws all four plots from the whole arrays, so it shows recorded or loaded data alike. Any
    ''' exception, such as non-numeric capacity text, is swallowed and leaves the graph as it was.
    ''' </summary>
    Private Sub GraphRepaint()
        Try
            XAxis1.Range = New Range(0, CInt(cmbCapacity.Text) * 6)
            YAxis1.Range = New Range(0, 80)
            YAxis2.Range = New Range(0, 70)
            WaveformPlot1.PlotY(dVol)
            WaveformPlot2.PlotY(dCurr)
            WaveformPlot3.PlotY(dSeq)
            WaveformPlot4.PlotY(dLoop)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' bInit is set False on the line above, so a click always takes the GraphRepaint branch and
    ''' redraws from the stored arrays.
    ''' </summary>
    Private Sub btnDataReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataReload.Click
        Dim bInit As Boolean = False
        If bInit Then
            If Timer1.Enabled Then
                Timer1.Enabled = False
            Else
                initGraph()
                Timer1.Enabled = True
            End If
        Else
            GraphRepaint()
        End If

    End Sub

    ''' <summary>
    ''' Takes one sample per tick. Double.Parse throws if the parent's volt or current text is not a
    ''' number in the current culture. Val turns non-numeric sequence or loop text into 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim dVTmp As Double = Double.Parse(oParent.txtDispVolt.Text)
        Dim dATmp As Double = Double.Parse(oParent.txtDispCurr.Text)
        Dim dSTmp, dLTmp As Double

        ' Outside sequence mode the sequence and loop columns are stored as zeros, so all four
        ' arrays stay the same length.
        If bSequence Then
            dSTmp = Val(oParent.lblSeqNo.Text)
            dLTmp = Val(oParent.lblLoopNo.Text)
        Else
            dSTmp = 0
            dLTmp = 0
        End If
        ' The sample goes into the empty slot, then each array grows by one with its contents
        ' kept. For example, the first tick writes slot 0 and leaves iDataIdx = 1, with arrays of
        ' upper bound 1.
        dVol(iDataIdx) = dVTmp
        dCurr(iDataIdx) = dATmp
        dSeq(iDataIdx) = dSTmp
        dLoop(iDataIdx) = dLTmp
        iDataIdx += 1
        ReDim Preserve dVol(iDataIdx)
        ReDim Preserve dCurr(iDataIdx)
        ReDim Preserve dSeq(iDataIdx)
        ReDim Preserve dLoop(iDataIdx)
        iTotIdx = iDataIdx

        ' The appended point shows at once, and the GraphRepaint below then replots the full
        ' arrays over it.
        WaveformPlot1.PlotYAppend(dVTmp)
        WaveformPlot2.PlotYAppend(dATmp)
        WaveformPlot3.PlotYAppend(dSTmp)
        WaveformPlot4.PlotYAppend(dLTmp)
        LabelIdx.Text = iDataIdx.ToString
        LabelV.Text = dVTmp.ToString
        LabelA.Text = dATmp.ToString
        lblSeqNo.Text = dSTmp.ToString
        lblLoopNo.Text = dLTmp.ToString

        GraphRepaint()

        ' Lets pending window messages run, then blocks the UI thread for 10 ms before the next
        ' tick.
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
    End Sub


    ''' <summary>
    ''' When output turns on and both buttons are off, Run is enabled and the parent's current
    ''' connection is taken. When output turns off, both buttons are disabled.
    ''' </summary>
    Private Sub TimerChkOutput_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerChkOutput.Tick
        If oParent.bOutputMode Then
            If Not btnDataLogRun.Enabled And Not btnDataLogStop.Enabled Then
                btnDataLogRun.Enabled = True
                oConn = oParent.oConn
            End If
        Else
            If btnDataLogRun.Enabled Or btnDataLogStop.Enabled Then
                ' A recording in progress ends as Stop ends it, so that it can be saved.
                If btnDataLogStop.Enabled Then DataLogStop()
                ' DataLogStop re-enables Run, so both buttons are cleared after it; "both
                ' disabled" is the state the output-on branch waits for.
                btnDataLogRun.Enabled = False
                btnDataLogStop.Enabled = False
                Timer1.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides all four cursors and the V, A and index labels; the sequence and loop number
    ''' labels are not touched.
    ''' </summary>
    Private Sub InitCursor(ByVal bDisp As Boolean)
        VCursor1.Visible = bDisp
        ACursor2.Visible = bDisp
        SeqCursor3.Visible = bDisp
        LoopCursor4.Visible = bDisp
        LabelA.Visible = bDisp
        LabelV.Visible = bDisp
        LabelIdx.Visible = bDisp
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked, so switching modes runs both radio
    ''' handlers; the one that runs last sets the default action.
    ''' </summary>
    Private Sub rdoGraphMode1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGraphMode1.CheckedChanged
        InitCursor(False)
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.ZoomAroundPoint
    End Sub

    Private Sub rdoGraphMode2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGraphMode2.CheckedChanged
        InitCursor(False)
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.PanXY
    End Sub

    ''' <summary>
    ''' Shows the voltage cursor with an intersection crosshair, plus every other cursor whose
    ''' waveform check box is ticked. Clicks then drag cursors, and X zoom is the default action.
    ''' The voltage cursor is shown even if its own waveform is unchecked.
    ''' </summary>
    Private Sub V_Cursor_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V_Cursor_Mode.CheckedChanged
        InitCursor(False)
        VCursor1.Visible = True
        VCursor1.HorizontalCrosshairMode = CursorCrosshairMode.Intersection
        LabelV.Visible = True
        LabelIdx.Visible = True
        If A_Waveform_Check.Checked Then
            ACursor2.Visible = True
            LabelA.Visible = True
        End If
        If Seq_Waveform_Check.Checked Then
            SeqCursor3.Visible = True
            lblSeqNo.Visible = True
        End If
        If Loop_Waveform_Check.Checked Then
            LoopCursor4.Visible = True
            lblLoopNo.Visible = True
        End If
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.ZoomX
        WaveformGraph1.InteractionMode = GraphInteractionModes.DragCursor
    End Sub

    ''' <summary>
    ''' Same pattern as the voltage mode, centred on the current cursor.
    ''' </summary>
    Private Sub A_Cursor_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_Cursor_Mode.CheckedChanged
        InitCursor(False)
        ACursor2.Visible = True
        ACursor2.HorizontalCrosshairMode = CursorCrosshairMode.Intersection
        LabelA.Visible = True
        LabelIdx.Visible = True
        If V_Waveform_Check.Checked Then
            VCursor1.Visible = True
            LabelV.Visible = True
        End If
        If Seq_Waveform_Check.Checked Then
            SeqCursor3.Visible = True
            lblSeqNo.Visible = True
        End If
        If Loop_Waveform_Check.Checked Then
            LoopCursor4.Visible = True
            lblLoopNo.Visible = True
        End If
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.ZoomX
        WaveformGraph1.InteractionMode = GraphInteractionModes.DragCursor
    End Sub

    ''' <summary>
    ''' Same pattern as the voltage mode, centred on the sequence cursor.
    ''' </summary>
    Private Sub Seq_Cursor_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seq_Cursor_Mode.CheckedChanged
        InitCursor(False)
        SeqCursor3.Visible = True
        SeqCursor3.HorizontalCrosshairMode = CursorCrosshairMode.Intersection
        SeqCursor3.Visible = True
        LabelIdx.Visible = True
        If V_Waveform_Check.Checked Then
            VCursor1.Visible = True
            LabelV.Visible = True
        End If
        If A_Waveform_Check.Checked Then
            ACursor2.Visible = True
            LabelA.Visible = True
        End If
        If Loop_Waveform_Check.Checked Then
            LoopCursor4.Visible = True
            lblLoopNo.Visible = True
        End If
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.ZoomX
        WaveformGraph1.InteractionMode = GraphInteractionModes.DragCursor
    End Sub
    ''' <summary>
    ''' Same pattern as the voltage mode, centred on the loop cursor.
    ''' </summary>
    Private Sub Loop_Cursor_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loop_Cursor_Mode.CheckedChanged
        InitCursor(False)
        LoopCursor4.Visible = True
        LoopCursor4.HorizontalCrosshairMode = CursorCrosshairMode.Intersection
        LoopCursor4.Visible = True
        LabelIdx.Visible = True
        If V_Waveform_Check.Checked Then
            VCursor1.Visible = True
            LabelV.Visible = True
        End If
        If A_Waveform_Check.Checked Then
            ACursor2.Visible = True
            LabelA.Visible = True
        End If
        If Seq_Waveform_Check.Checked Then
            SeqCursor3.Visible = True
            lblSeqNo.Visible = True
        End If
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.ZoomX
        WaveformGraph1.InteractionMode = GraphInteractionModes.DragCursor
    End Sub
    ''' <summary>
    ''' Moving any cursor moves the other three to the same X. The labels then read all four
    ''' channels at one sample index: the index from the moved cursor and each value from its own
    ''' cursor's Y.
    ''' </summary>
    Private Sub VCursor1_AfterMove(ByVal sender As Object, ByVal e As AfterMoveXYCursorEventArgs) Handles VCursor1.AfterMove
        ACursor2.XPosition = VCursor1.XPosition         ' Set Channel 2's XPosition to the XPosition of channel 1
        SeqCursor3.XPosition = VCursor1.XPosition         ' Set Channel 3's XPosition to the XPosition of channel 1
        LoopCursor4.XPosition = VCursor1.XPosition         ' Set Channel 4's XPosition to the XPosition of channel 1
        LabelIdx.Text = CDec(VCursor1.GetCurrentIndex).ToString
        LabelV.Text = CDec(VCursor1.YPosition).ToString
        LabelA.Text = CDec(ACursor2.YPosition).ToString
        lblSeqNo.Text = CDec(SeqCursor3.YPosition).ToString
        lblLoopNo.Text = CDec(LoopCursor4.YPosition).ToString
    End Sub
    ''' <summary>
    ''' Mirror of the voltage cursor handler, driven by the current cursor.
    ''' </summary>
    Private Sub ACursor2_AfterMove(ByVal sender As Object, ByVal e As AfterMoveXYCursorEventArgs) Handles ACursor2.AfterMove
        VCursor1.XPosition = ACursor2.XPosition
        SeqCursor3.XPosition = ACursor2.XPosition
        LoopCursor4.XPosition = ACursor2.XPosition
        LabelIdx.Text = CDec(ACursor2.GetCurrentIndex).ToString
        LabelV.Text = CDec(VCursor1.YPosition).ToString
        LabelA.Text = CDec(ACursor2.YPosition).ToString
        lblSeqNo.Text = CDec(SeqCursor3.YPosition).ToString
        lblLoopNo.Text = CDec(LoopCursor4.YPosition).ToString
    End Sub
    ''' <summary>
    ''' Mirror of the voltage cursor handler, driven by the sequence cursor.
    ''' </summary>
    Private Sub SeqCursor3_AfterMove(ByVal sender As Object, ByVal e As AfterMoveXYCursorEventArgs) Handles SeqCursor3.AfterMove
        VCursor1.XPosition = SeqCursor3.XPosition
        ACursor2.XPosition = SeqCursor3.XPosition
        LoopCursor4.XPosition = SeqCursor3.XPosition
        LabelIdx.Text = CDec(SeqCursor3.GetCurrentIndex).ToString
        LabelV.Text = CDec(VCursor1.YPosition).ToString
        LabelA.Text = CDec(ACursor2.YPosition).ToString
        lblSeqNo.Text = CDec(SeqCursor3.YPosition).ToString
        lblLoopNo.Text = CDec(LoopCursor4.YPosition).ToString
    End Sub
    ''' <summary>
    ''' Mirror of the voltage cursor handler, driven by the loop cursor.
    ''' </summary>
    Private Sub LoopCursor4_AfterMove(ByVal sender As Object, ByVal e As AfterMoveXYCursorEventArgs) Handles LoopCursor4.AfterMove
        VCursor1.XPosition = LoopCursor4.XPosition
        ACursor2.XPosition = LoopCursor4.XPosition
        SeqCursor3.XPosition = LoopCursor4.XPosition
        LabelIdx.Text = CDec(LoopCursor4.GetCurrentIndex).ToString
        LabelV.Text = CDec(VCursor1.YPosition).ToString
        LabelA.Text = CDec(ACursor2.YPosition).ToString
        lblSeqNo.Text = CDec(SeqCursor3.YPosition).ToString
        lblLoopNo.Text = CDec(LoopCursor4.YPosition).ToString
    End Sub

    ''' <summary>
    ''' The folder dialog opens at the last used log directory, or at My Documents if none is
    ''' stored. The chosen folder is stored after SaveLogFile returns, whether or not the write
    ''' succeeded, because SaveLogFile handles its own errors.
    ''' </summary>
    Private Sub btnSaveDataLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDataLog.Click
        If iTotIdx > 0 Then
            Dim fBrowser As New FolderBrowserDialog
            If My.Settings.LogDir <> "" Then
                fBrowser.SelectedPath = My.Settings.LogDir
            Else
                fBrowser.RootFolder = Environment.SpecialFolder.MyDocuments
            End If
            If fBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim strDir As String = fBrowser.SelectedPath
                SaveLogFile(strDir)
                My.Settings.LogDir = strDir
                My.Settings.Save()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes nothing unless more than one sample was recorded. The name is the given folder plus
    ''' "PSW_DataLog_" and a yyyyMMddHHmmss stamp, or My Documents\PSW when the folder is empty. The
    ''' file has three header lines followed by one row per sample.
    ''' </summary>
    Private Sub SaveLogFile(ByVal strfilename As String)
        Dim i, iStep As Integer
        Dim strFN, strResult, strDefPath As String
        Dim sw As TextWriter = Nothing
        If iTotIdx > 1 Then
            iStep = 0
            strResult = ""
            strDefPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            If strfilename = "" Then
                strFN = strDefPath & "\PSW\PSW_DataLog_" + Format(Now(), "yyyyMMddHHmmss") & ".log"
            Else
                strFN = strfilename & "\PSW_DataLog_" + Format(Now(), "yyyyMMddHHmmss") & ".log"
            End If
            Try

                ' iStep marks progress. The Catch flushes and closes the writer only once it has
                ' been opened (step 2 or later), and shows why the file was not saved.
                iStep = 1
                sw = New StreamWriter(strFN, False)
                iStep = 2
                sw.WriteLine("PSW Data Log Report")
                sw.WriteLine("Rec. Date:," & Format(Now(), "yyyy/MM/dd") & "," & Format(Now(), "HH:mm:ss"))
                ' The recorded length ends with a trailing comma, e.g. "Rec. Length:,120,".
                sw.WriteLine("Rec. Length:," & iTotIdx.ToString & ",")
                ' Rows run from 0 to iTotIdx - 1, so the empty trailing array slot is not written.
                ' A sequence-mode row looks like "0,12.5,1.2,3,1".
                For i = 0 To iTotIdx - 1
                    ' Seq and loop columns are written only while DisplaySequnce is True, which
                    ' decides how LoadLogData reads the row back. Values keep "." as the decimal
                    ' point whatever the PC locale, as Val reads them back.
                    strResult = i.ToString & "," & dVol(i).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & dCurr(i).ToString(System.Globalization.CultureInfo.InvariantCulture) + IIf(DisplaySequnce, "," & dSeq(i).ToString(System.Globalization.CultureInfo.InvariantCulture) + "," + dLoop(i).ToString(System.Globalization.CultureInfo.InvariantCulture), "")
                    sw.WriteLine(strResult)
                Next
                iStep = 3
                sw.Flush()
                sw.Close()
                sw = Nothing
                MsgBox("Data Log File is saved into " & strFN & " OK")
            Catch ex As Exception
                If iStep > 1 Then
                    sw.Flush()
                    sw.Close()
                    sw = Nothing
                End If
                MsgBox("Data Log File is not saved into " & strFN & ": " & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads a file written by SaveLogFile back into the four arrays. The graph is not drawn here;
    ''' the caller does that through GraphRepaint.
    ''' </summary>
    Private Sub LoadLogData(ByVal strfilename As String)
        Dim strResult As String
        Dim i As Integer
        Dim lLines As Long
        Dim strArrayLine(), strArrayData() As String
        If System.IO.File.Exists(strfilename) Then
            Dim sr As StreamReader = File.OpenText(strfilename)
            strResult = sr.ReadToEnd
            sr.Close()
            ' lLines is the highest line index. A file with N samples ends with a line break, so
            ' it splits into 3 headers, N rows and one empty piece, giving lLines = N + 3.
            strArrayLine = strResult.Split(Environment.NewLine)
            lLines = UBound(strArrayLine)
            strArrayData = strArrayLine(0).Split(",")
            ' The file is only read if its first field contains "Data Log"; otherwise the arrays
            ' are left as they were.
            If InStr(strArrayData(0), "Data Log") > 0 Then
                ' Arrays get upper bound lLines - 3 = N, i.e. N + 1 elements. That is the same
                ' layout recording leaves, with one trailing zero slot.
                ReDim dVol(lLines - 3)
                ReDim dCurr(lLines - 3)
                ReDim dSeq(lLines - 3)
                ReDim dLoop(lLines - 3)
                ' Requires at least two sample rows (lLines > 4). The two header lines go to the
                ' list box as "Rec. Date::date time" and "Rec. Length::N".
                If lLines > 4 Then
                    strArrayData = strArrayLine(1).Split(",")
                    lstDataLog.Items.Add(strArrayData(0) & ":" & strArrayData(1) & " " & strArrayData(2))
                    strArrayData = strArrayLine(2).Split(",")
                    lstDataLog.Items.Add(strArrayData(0) & ":" & strArrayData(1))
                    Application.DoEvents()
                    For i = 3 To lLines - 1
                        strArrayData = strArrayLine(i).Split(",")
                        dVol(i - 3) = Val(strArrayData(1))
                        dCurr(i - 3) = Val(strArrayData(2))
                        ' Five or more fields mean the row carries sequence and loop values;
                        ' three-field rows load them as 0.
                        If strArrayData.GetUpperBound(0) > 3 Then
                            dSeq(i - 3) = Val(strArrayData(3))
                            dLoop(i - 3) = Val(strArrayData(4))
                        Else
                            dSeq(i - 3) = 0
                            dLoop(i - 3) = 0
                        End If
                    Next

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' After confirmation, a running recording is stopped. initGraph clears the graph before the
    ''' file dialog opens, so cancelling the dialog still leaves the graph and arrays empty.
    ''' </summary>
    Private Sub btnLoadDataLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadDataLog.Click
        Dim fBrowser As New OpenFileDialog
        fBrowser.Filter = "PSW Data Log File(*.log)|*.log"
        If My.Settings.LogDir <> "" Then
            fBrowser.InitialDirectory = My.Settings.LogDir
        End If
        If iTotIdx > 0 Then
            If MsgBoxResult.No = MsgBox("System will clear all wave data to Load another Data Log file!", MsgBoxStyle.YesNo) Then Return
            If btnDataLogStop.Enabled Then DataLogStop()
        End If
        initGraph()
        Cursor.Current = Cursors.WaitCursor
        If fBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strFile As String = fBrowser.FileName
            LoadLogData(strFile)
            GraphRepaint()
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Draws the whole graph scaled into the page margins, so each print job is a single page.
    ''' </summary>
    Private Sub PrintPageEntireGraph(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        WaveformGraph1.Draw(New NationalInstruments.UI.ComponentDrawArgs(e.Graphics, e.MarginBounds))
    End Sub
    Private Function GetPrintPageEventHandler() As Printing.PrintPageEventHandler
        Dim pageToPrint As New Printing.PrintPageEventHandler(AddressOf PrintPageEntireGraph)
        Return pageToPrint
    End Function
    ''' <summary>
    ''' Shows a landscape print preview of the graph. Without a valid printer, it shows the printer
    ''' exception's message in a box instead of throwing. The document is disposed in Finally either
    ''' way.
    ''' </summary>
    Private Sub btnPrintDataLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintDataLog.Click
        Dim printDocument As Printing.PrintDocument = Nothing


        Try
            printDocument = New Printing.PrintDocument
            If printDocument.PrinterSettings.IsValid Then
                printDocument.DefaultPageSettings.Landscape = True
                AddHandler printDocument.PrintPage, GetPrintPageEventHandler()
                graphPrintPreviewDialog.Document = printDocument
                graphPrintPreviewDialog.ShowDialog(Me)

            Else
                MessageBox.Show(Me, (New Printing.InvalidPrinterException(printDocument.PrinterSettings)).Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            printDocument.Dispose()

        End Try


    End Sub

    ''' <summary>
    ''' Changes only the visible X window (capacity * 6 samples), not the stored data.
    ''' </summary>
    Private Sub cmbCapacity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCapacity.SelectedIndexChanged
        XAxis1.Range = New Range(0, CInt(cmbCapacity.Text) * 6)
    End Sub


    ''' <summary>
    ''' Each waveform check box toggles its plot, axis and cursor together, and enables that
    ''' channel's cursor-mode button only while the waveform is shown.
    ''' </summary>
    Private Sub Loop_Waveform_Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loop_Waveform_Check.CheckedChanged
        WaveformPlot4.Visible = Loop_Waveform_Check.Checked
        YAxisLoop.Visible = Loop_Waveform_Check.Checked
        LoopCursor4.Visible = Loop_Waveform_Check.Checked
        Loop_Cursor_Mode.Enabled = Loop_Waveform_Check.Checked
    End Sub

    Private Sub Seq_Waveform_Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seq_Waveform_Check.CheckedChanged
        WaveformPlot3.Visible = Seq_Waveform_Check.Checked
        YAxisSeq.Visible = Seq_Waveform_Check.Checked
        Seq_Cursor_Mode.Enabled = Seq_Waveform_Check.Checked
        SeqCursor3.Visible = Seq_Waveform_Check.Checked
        Seq_Cursor_Mode.Enabled = Seq_Waveform_Check.Checked
    End Sub

    Private Sub V_Waveform_Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V_Waveform_Check.CheckedChanged
        YAxis1.Visible = V_Waveform_Check.Checked
        WaveformPlot1.Visible = V_Waveform_Check.Checked
        V_Cursor_Mode.Enabled = V_Waveform_Check.Checked
        VCursor1.Visible = V_Waveform_Check.Checked
        LabelV.Visible = V_Waveform_Check.Checked
    End Sub

    Private Sub A_Waveform_Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_Waveform_Check.CheckedChanged
        YAxis2.Visible = A_Waveform_Check.Checked
        WaveformPlot2.Visible = A_Waveform_Check.Checked
        A_Cursor_Mode.Enabled = A_Waveform_Check.Checked
        ACursor2.Visible = A_Waveform_Check.Checked
        LabelA.Visible = A_Waveform_Check.Checked
    End Sub

    ''' <summary>
    ''' The four program buttons hide the local test-state display and forward the click to the
    ''' parent's script editor handler of the same name.
    ''' </summary>
    Private Sub btnProgRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgRun.Click
        FpTestState.Visible = False
        oParent.oScriptEd.btnProgRun_Click(sender, e)
    End Sub

    Private Sub btnProgStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgStop.Click
        FpTestState.Visible = False
        oParent.oScriptEd.btnProgStop_Click(sender, e)
    End Sub

    Private Sub btnProgPaused_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgPaused.Click
        FpTestState.Visible = False
        oParent.oScriptEd.btnProgPaused_Click(sender, e)
    End Sub

    Private Sub btnProgStopSeq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgStopSeq.Click
        FpTestState.Visible = False
        oParent.oScriptEd.btnProgStopSeq_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Acts only when the parent is connected and the SeqAcive setting is on. It copies the program
    ''' number and test state from the parent and mirrors the script editor's button enable states
    ''' when that editor exists.
    ''' </summary>
    Public Sub SetSeqButtonState()

        If oParent.bConnected And My.Settings.SeqAcive Then
            NumProg.Value = Val(oParent.FpNumProg.Text)
            FpTestState.Text = oParent.FpTestState.Text
            NumProg.Enabled = True
            btnProgLoad.Enabled = True
            If Not oParent.oScriptEd Is Nothing Then
                btnProgStop.Enabled = oParent.oScriptEd.btnProgStop.Enabled
                btnProgStopSeq.Enabled = oParent.oScriptEd.btnProgStopSeq.Enabled
                btnProgRun.Enabled = oParent.oScriptEd.btnProgRun.Enabled
                btnProgPaused.Enabled = oParent.oScriptEd.btnProgPaused.Enabled
            End If
        End If

    End Sub
    ''' <summary>
    ''' The parent's query timer is stopped for the length of these device commands and restarted at
    ''' the end, even when the device is not connected.
    ''' </summary>
    Private Sub btnProgLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgLoad.Click
        Dim strResp As String
        Dim strToken() As String
        oParent.TimerQuery.Stop()
        If oConn.bDevConnected Then
            strResp = oConn.getCmd("MEM:STAT? """ + NumProg.Value.ToString + """")

            ' Only a status reply whose Val is 3 leads to selecting the program; any other reply
            ' shows "NULL" and a message.
            If Val(strResp) = 3 Then
                oConn.dev488.WriteString("PROG:NAME """ + NumProg.Value.ToString + """ ", True)
                strResp = oConn.getCmd(":PROG:STAT?")
                ' The reply's first comma field becomes the parent's test state. The second has
                ' its quotes turned into spaces and is trimmed, e.g. "5" in quotes becomes 5, and
                ' that becomes the parent's program number.
                strToken = strResp.Split(",")
                If strToken(0) <> String.Empty Then
                    oParent.FpTestState.Text = strToken(0)
                    oParent.FpNumProg.Text = Trim(strToken(1).Replace("""", " "))
                End If
                MsgBox("Sequence " + NumProg.Value.ToString + " loaded")
            Else
                FpTestState.Text = "NULL"
                MsgBox("No Sequence Exist in memory slot " + NumProg.Value.ToString)
            End If
        End If
        oParent.TimerQuery.Start()

    End Sub

    Private Sub WaveformGraph1_Pan(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles WaveformGraph1.Pan

    End Sub
End Class
