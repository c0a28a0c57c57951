''' <summary>
''' Checks the sequence controls: the main window's program state, the script editor's Run, and the
''' data log's pause, stop and slot loading. Each test turns on the SeqAcive setting before
''' connecting, so that the sequence indicators are shown. Both the editor and the data log change
''' the program state on the supply, which the tests read back with :PROG:STAT?.
''' </summary>
Public Class SequenceTests
    <Fact>
    Public Sub J16_EditorRunsTheProgramAndTheDataLogLoadsOne()
        Ui.Run(Sub()
                   Global.pswapp.My.MySettings.Default.SeqAcive = True
                   Dim main As MainForm1 = Ui.Connect(setup:={"PROG:STAT STOP", "PROG:SEQ:STAT 1,2,3"})
                   Assert.True(main.FpTestState.Visible)
                   Assert.Equal("STOP", main.FpTestState.Text)
                   ' From the status "1,2,3", the third field gives the cycle count and the second
                   ' the sequence number.
                   Ui.WaitFor(Function() main.lblLoopNo.Text = "3" And main.lblSeqNo.Text = "2", "the cycle count and sequence number")

                   Ui.WhenShown(Of frmScriptEd2)(Sub(f)
                                                     f.btnProgRun.PerformClick()
                                                     f.btnOK.PerformClick()
                                                 End Sub)
                   main.btnScriptEditor.PerformClick()
                   ' The reply gives the state and the program in quotes.
                   Assert.Equal("RUN,""1""", main.oConn.getCmd(":PROG:STAT?"))
                   ' Run stays disabled while the program runs.
                   Assert.False(main.oScriptEd.btnProgRun.Enabled)

                   main.btnDataLog.PerformClick()
                   Dim log As frmDataLog = main.oDataLog
                   ' As a click into the window does, which the window manager here does not do on Show.
                   log.Activate()
                   Ui.WaitFor(Function() log.btnProgPaused.Enabled, "the data log to take the editor's button states")
                   log.btnProgPaused.PerformClick()
                   Assert.Equal("PAUSE,""1""", main.oConn.getCmd(":PROG:STAT?"))
                   log.btnProgStopSeq.PerformClick()
                   Assert.Equal("STOP,""1""", main.oConn.getCmd(":PROG:STAT?"))

                   ' The slot display is cleared so that the assert below shows Load set it.
                   main.FpNumProg.Text = ""
                   log.NumProg.Value = 1
                   log.btnProgLoad.PerformClick()
                   Assert.Equal("Sequence 1 loaded", Ui.Messages.Last())
                       Assert.Equal("1", main.FpNumProg.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptySlotIsNotLoaded()
        Ui.Run(Sub()
                   Global.pswapp.My.MySettings.Default.SeqAcive = True
                   Dim main As MainForm1 = Ui.Connect()
                   main.btnDataLog.PerformClick()
                   main.oDataLog.Activate()
                   Ui.WaitFor(Function() main.oDataLog.btnProgLoad.Enabled, "the data log's Load button")
                   main.oDataLog.NumProg.Value = 2
                   main.oDataLog.btnProgLoad.PerformClick()
                   ' Slot 2 holds no sequence, so the load is refused and the state shows NULL.
                   Assert.Equal("No Sequence Exist in memory slot 2", Ui.Messages.Last())
                   Assert.Equal("NULL", main.oDataLog.FpTestState.Text)
               End Sub)
    End Sub
End Class
