Imports System.IO
Imports System.Reflection

Public Class DataLogTests
    ''' <summary>
    ''' Reads the private dVol array, which holds the recorded voltages.
    ''' </summary>
    Private Shared Function Voltages(log As frmDataLog) As Double()
        Return DirectCast(GetType(frmDataLog).GetField("dVol", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(log), Double())
    End Function

    Private Shared Function OpenLog(ParamArray setup As String()) As frmDataLog
        Dim main As MainForm1 = Ui.Connect(setup:=setup)
        ' Waits until a measurement is shown, so the log has a voltage to record from its first
        ' sample.
        Ui.WaitFor(Function() main.txtDispVolt.Text = "5.000", "the measured voltage")
        main.btnDataLog.PerformClick()
        Return main.oDataLog
    End Function

    <Fact>
    Public Sub J15_RecordSaveAndLoadBackGiveTheSameVoltages()
        Ui.Run(Sub()
                   Dim folder As String = Path.Combine(Path.GetTempPath(), "pswapp-tests-" & Guid.NewGuid().ToString("N"))
                   Directory.CreateDirectory(folder)
                   Global.pswapp.My.MySettings.Default.LogDir = folder
                   Dim log As frmDataLog = OpenLog("VOLT 5", "OUTP 1")
                   ' Voltage entry is disabled while the log is open; OK enables it again.
                   Assert.False(log.oParent.rangeVoltage.Enabled)
                   ' A locale that writes a comma as the decimal point, and a voltage that needs one.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                   log.oConn.sendCmd("VOLT 5.5")
                   ' The measured voltage is shown with a comma under the new culture.
                   Ui.WaitFor(Function() log.oParent.txtDispVolt.Text = "5,500", "the measured voltage")
                   log.btnDataLogRun.PerformClick()
                   Ui.WaitFor(Function() log.LabelIdx.Text = "3", "three samples")
                   log.btnDataLogStop.PerformClick()
                   Dim recorded As Double() = Voltages(log)
                   ' Only the first three entries are compared, because the array may be longer
                   ' than the number of samples taken.
                   Assert.Equal({5.5, 5.5, 5.5}, recorded.Take(3))

                   ' Matches the folder dialog by its title; OK keeps the LogDir folder chosen
                   ' above.
                   Ui.WhenShown("Browse For Folder", Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())
                   log.btnSaveDataLog.PerformClick()
                   Dim saved As String = Directory.GetFiles(folder).Single()
                   ' The saved name ends in 14 digits and .log.
                   Assert.Matches("PSW_DataLog_\d{14}\.log$", saved)

                   Ui.WhenShown("Open", Sub(f)
                                            ' The empty combo box is the file name box.
                                            f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = Path.GetFileName(saved)
                                            f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                        End Sub)
                   log.btnLoadDataLog.PerformClick()
                   ' The whole array after loading must match what was recorded.
                   Assert.Equal(recorded, Voltages(log))

                   Ui.Click(log, "btnOK")
                   Assert.True(log.oParent.rangeVoltage.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub RecordingStopsWhenTheOutputGoesOff()
        Ui.Run(Sub()
                   Dim log As frmDataLog = OpenLog("VOLT 5", "OUTP 1")
                   log.btnDataLogRun.PerformClick()
                   log.oParent.swOutput.Value = False
                   ' Turning the output off stops recording: Run and Stop are disabled, the timer
                   ' stops, and Save becomes available.
                   Ui.WaitFor(Function() Not log.btnDataLogRun.Enabled And Not log.btnDataLogStop.Enabled, "Run and Stop to be disabled")
                   Assert.False(log.Timer1.Enabled)
                   Assert.True(log.btnSaveDataLog.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub CursorModeReadsTheSampleUnderTheClick()
        Ui.Run(Sub()
                   Dim log As frmDataLog = OpenLog("VOLT 5", "OUTP 1")
                   log.btnDataLogRun.PerformClick()
                   Ui.WaitFor(Function() log.LabelIdx.Text = "2", "two samples")
                   log.btnDataLogStop.PerformClick()
                   log.V_Cursor_Mode.Checked = True
                   Assert.True(log.VCursor1.Visible)
                   ' A click on the graph's left edge, at X = 0: the first sample.
                   GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(log.WaveformGraph1, {New MouseEventArgs(MouseButtons.Left, 1, 56, 100, 0)})
                   Assert.Equal("0", log.LabelIdx.Text)
                   ' The first sample was taken at 5 V.
                   Assert.Equal("5", log.LabelV.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreviewsTheGraphOrSaysThereIsNoPrinter()
        Ui.Run(Sub()
                   Dim log As frmDataLog = OpenLog("VOLT 5", "OUTP 1")
                   Dim previewed As Boolean
                   Ui.WhenShown(Of PrintPreviewDialog)(Sub(f)
                                                           previewed = True
                                                           f.Close()
                                                       End Sub)
                   log.btnPrintDataLog.PerformClick()
                   ' With no printer installed, a single message replaces the preview.
                   If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                       Assert.Single(Ui.Messages)
                       Assert.False(previewed)
                   Else
                       Assert.True(previewed)
                   End If
               End Sub)
    End Sub
End Class
