''' <summary>
''' Starts the application through its own entry point with no arguments, reads the main window once
''' it shows and has pumped for 200 ms, then closes it, ending the run, so the test can check the
''' disconnected title and the disabled voltage, output and power-on controls.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub J1_MainWindowStartsDisconnected()
        Ui.Run(Sub()
                   Dim title As String = Nothing
                   ' Starts True, so the test fails if the handler never runs.
                   Dim controlsEnabled As Boolean = True
                   Ui.WhenShown(Of MainForm1)(Sub(main)
                                                  Ui.Pump(200)
                                                  title = main.Text
                                                  controlsEnabled = main.rangeVoltage.Enabled Or main.swOutput.Enabled Or main.btnPwrOnCfg.Enabled
                                                  main.Close()
                                              End Sub)
                   ' Blocks until the handler closes the main window, so the handler must be
                   ' registered first.
                   Global.pswapp.My.MyProject.Application.Run(New String() {})
                   Assert.Equal("CYDAREL PSW Application Version:1.3.2.0 Disconnected", title)
                   Assert.False(controlsEnabled)
               End Sub)
    End Sub
End Class
