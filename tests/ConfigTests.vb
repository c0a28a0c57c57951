''' <summary>
''' Checks that each configuration dialog opened from the main window reads its settings from the
''' connected supply, shows them, and sends changes back. Each test starts with Ui.Connect, whose
''' setup commands put the supply into a known state. It then registers a WhenShown handler for the
''' dialog's type before clicking the main window's button. The handler has already run when the
''' click returns, so it records what it sees in captured locals, and the asserts after the click
''' read those locals. Ui.Messages gathers the texts of the message boxes shown meanwhile, in order.
''' </summary>
Public Class ConfigTests
    <Fact>
    Public Sub J9_PowerOnConfigShowsTheSettingsAndSendsAChange()
        Ui.Run(Sub()
                   ' Power-on output is enabled and the output is on, so opening the dialog has to
                   ' turn the output off first.
                   Dim main As MainForm1 = Ui.Connect(setup:={"SYST:CONF:OUTP:PON 1", "SYST:CONF:MSL 3", "OUTP 1"})
                   Dim shown As Boolean
                   Dim output As String = Nothing
                   Ui.WhenShown(Of frmPowerCfg)(Sub(f)
                                                    ' Both radio buttons must reflect the setup:
                                                    ' rdoPwrOn from PON 1, and rdoSP alongside it.
                                                    shown = f.rdoPwrOn.Checked AndAlso f.rdoSP.Checked
                                                    ' The output was turned off, as asked, before the dialog opened.
                                                    output = main.oConn.getCmd("OUTP?")
                                                    ' The restart question is answered Yes, so the change is sent.
                                                    f.rdoPwrOff.PerformClick()
                                                    ' Not OK: it reboots the supply and ends the program.
                                                    f.Hide()
                                                End Sub)
                   ' The dialog is open only while this click runs, so the handler's locals are
                   ' set once it returns.
                   main.btnPwrOnCfg.PerformClick()
                   Assert.True(shown)
                   Assert.Equal("0", output)
                   ' The warning comes first, when the dialog opens with the output on. The
                   ' restart question comes second, when rdoPwrOff is clicked.
                   Assert.Equal({"PSW Output mode will Turn OFF!", "Need Restart PSW and Exit application!"}, Ui.Messages)
                   ' A "0" here shows that answering Yes sent the new power-on setting.
                   Assert.Equal("0", main.oConn.getCmd("SYST:CONF:OUTP:PON?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub J9_ChangeIsPutBackWhenDeclinedOrWhileTheOutputIsOn()
        Ui.Run(Sub()
                   ' The output stays off here, so opening the dialog shows no warning. CURR:CONT
                   ' 1 makes rdoCCExtV the selected control source.
                   Dim main As MainForm1 = Ui.Connect(setup:={"SYST:CONF:OUTP:PON 1", "SYST:CONF:CURR:CONT 1"})
                   Dim kept As Boolean
                   Dim restored As Boolean
                   Ui.WhenShown(Of frmPowerCfg)(Sub(f)
                                                    ' Declined: asked once, and Ext-V stays selected.
                                                    Ui.YesNoAnswer = "No"
                                                    ' Ui.YesNoAnswer is set first, so the question that
                                                    ' this click raises is declined.
                                                    f.rdoCCLocal.PerformClick()
                                                    kept = f.rdoCCExtV.Checked
                                                    ' Refused without asking while the output is on.
                                                    main.swOutput.Value = True
                                                    ' The dialog refuses this change without asking and
                                                    ' puts rdoPwrOn back; restored records that.
                                                    f.rdoPwrOff.PerformClick()
                                                    restored = f.rdoPwrOn.Checked
                                                    f.Hide()
                                                End Sub)
                   main.btnPwrOnCfg.PerformClick()
                   ' Puts the control setting on the supply back after the dialog closes; none of
                   ' the asserts below reads it.
                   main.oConn.sendCmd("SYST:CONF:CURR:CONT 0")
                   Assert.True(kept)
                   Assert.True(restored)
                   ' Exactly one message: the declined question. The refusal while the output is
                   ' on raised no message, and no output warning appeared because the output was
                   ' off when the dialog opened.
                   Assert.Equal({"Need Restart PSW and Exit application!"}, Ui.Messages)
                   ' Neither change reached the supply, so power-on output still reads "1".
                   Assert.Equal("1", main.oConn.getCmd("SYST:CONF:OUTP:PON?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub J10_LanConfigShowsTheAddressesAndSendsOnlyValidOnes()
        Ui.Run(Sub()
                   ' Static addressing with a known IP, so the dialog has a fixed address to show
                   ' and to fall back to.
                   Dim main As MainForm1 = Ui.Connect(setup:={"SYST:COMM:LAN:DHCP 0", "SYST:COMM:ENAB SOCK,1", "SYST:COMM:LAN:IPAD 127.0.0.1"})
                   Dim shown As String = Nothing
                   Dim lastSent As String = Nothing
                   Dim held As New List(Of String)
                   Dim restored As String = Nothing
                   Ui.WhenShown(Of frmLANCfg)(Sub(f)
                                                  ' The MAC, IP and gateway are joined with spaces so
                                                  ' that one assert can check all three.
                                                  shown = f.txtMACAddr.Text & " " & f.txtIPAddr.Text & " " & f.txtGateway.Text
                                                  ' Reading the settings sends none back.
                                                  lastSent = Ui.Find(Of TextBox)(main.oConn, "writeTextBox").Text
                                                  For Each address As String In {"127.0.0", "127.0.0.300", "127.0.0.2"}
                                                      f.txtIPAddr.Text = address
                                                      Ui.Press(f.txtIPAddr, Keys.Enter)
                                                      held.Add(main.oConn.getCmd("SYST:COMM:LAN:IPAD?"))
                                                  Next
                                                  ' Escape puts back the address last sent.
                                                  f.txtIPAddr.Text = "1"
                                                  Ui.Press(f.txtIPAddr, Keys.Escape)
                                                  restored = f.txtIPAddr.Text
                                                  ' A host name is no address, and may hold a period.
                                                  f.txtHostName.Text = "psw.lab"
                                                  ' The host name contains a period but is sent as a
                                                  ' name, not checked as an address.
                                                  Ui.Press(f.txtHostName, Keys.Enter)
                                                  f.rdoDHCPEnable.PerformClick()
                                                  f.rdoSocketDisable.PerformClick()
                                                  ' Button1 closes the dialog after the DHCP and
                                                  ' socket changes have been sent.
                                                  f.Button1.PerformClick()
                                              End Sub)
                   main.btnLANCfg.PerformClick()
                   Assert.Equal("00-00-00-00-00-01 127.0.0.1 127.0.0.1", shown)
                   ' In a VB string, "\n" is a backslash followed by n, not a newline; the
                   ' connection dialog's text boxes use that same notation.
                   Assert.Equal("SYST:COMM:LAN:WEB:PACT?\n", lastSent)
                   ' The first two are refused with a message; the third is sent.
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.Equal({"127.0.0.1", "127.0.0.1", "127.0.0.2"}, held)
                   Assert.Equal("127.0.0.2", restored)
                   Assert.Equal("psw.lab", main.oConn.getCmd("SYST:COMM:LAN:HOST?"))
                   Assert.Equal("1", main.oConn.getCmd("SYST:COMM:LAN:DHCP?"))
                   Assert.Equal("0", main.oConn.getCmd("SYST:COMM:ENAB? SOCK"))
               End Sub)
    End Sub

    <Fact>
    Public Sub J11_OutputModeAndSlewRatesAreSent()
        Ui.Run(Sub()
                   ' Starts from mode CVHS with known slew rates, so that shown and lastSent have
                   ' fixed expected values.
                   Dim main As MainForm1 = Ui.Connect(setup:={"OUTP:MODE CVHS", "VOLT:SLEW:RIS 30", "CURR:SLEW:FALL 12.5"})
                   ' A locale that writes a comma as the decimal point.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                   Dim shown As Double
                   Dim lastSent As String = Nothing
                   Ui.WhenShown(Of frmIVCfg)(Sub(f)
                                                 shown = f.rangeCurrSlewDown.Value
                                                 ' Reading the settings sends none back.
                                                 lastSent = Ui.Find(Of TextBox)(main.oConn, "writeTextBox").Text
                                                 ' Choosing CVLS makes OUTP:MODE? answer "2".
                                                 f.optCVLS.PerformClick()
                                                 ' Beyond the supply's maximum of 60, so held to it.
                                                 f.rangeVolSlewUp.Text = "100"
                                                 Ui.Press(f.rangeVolSlewUp, Keys.Enter)
                                                 ' "0,5" is parsed under the comma culture as 0.5,
                                                 ' and it reaches the supply as "0.5" with a point.
                                                 f.rangeVolSlewDown.Text = "0,5"
                                                 Ui.Press(f.rangeVolSlewDown, Keys.Enter)
                                                 f.btnOK.PerformClick()
                                             End Sub)
                   main.btnIVCfg.PerformClick()
                   Assert.Equal("2", main.oConn.getCmd("OUTP:MODE?"))
                   Assert.Equal(12.5, shown)
                   ' CURR:SLEW:FALL? is the last query made while the settings load; no set
                   ' command follows it.
                   Assert.Equal("CURR:SLEW:FALL?\n", lastSent)
                   Assert.Equal("60", main.oConn.getCmd("VOLT:SLEW:RIS?"))
                   Assert.Equal("0.5", main.oConn.getCmd("VOLT:SLEW:FALL?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub J12_OnDelayIsSent()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect(setup:={"OUTP:DEL:ON 0"})
                   Ui.WhenShown(Of frmOutputDelayCfg)(Sub(f)
                                                          ' The typed text counts only once Enter commits it
                                                          ' to the control; OK then sends it.
                                                          f.rangeOnDelay.Text = "1.5"
                                                          Ui.Press(f.rangeOnDelay, Keys.Enter)
                                                          f.btnOK.PerformClick()
                                                      End Sub)
                   main.btnOuputDelayCfg.PerformClick()
                   ' The value reaches the supply as "1.5".
                   Assert.Equal("1.5", main.oConn.getCmd("OUTP:DEL:ON?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub J13_SystemInformationShowsTheEightFields()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   Dim fields As String() = Nothing
                   Ui.WhenShown(Of frmSysInfo)(Sub(f)
                                                   fields = {f.txtModule.Text, f.txtSerial.Text, f.txtFirmwareVer.Text, f.txtKeyboardVer.Text, f.txtAnalogCtrlVer.Text, f.txtKernelBuild.Text, f.txtTestCmdVer.Text, f.txtSoftwareVer.Text}
                                                   f.Button1.PerformClick()
                                               End Sub)
                   main.btnSysInfo.PerformClick()
                   ' The reply's comma-separated fields must appear in order, one per text box,
                   ' eight in all.
                   Assert.Equal(main.oConn.getCmd("SYST:INF?").Split(","c), fields)
               End Sub)
    End Sub

    <Fact>
    Public Sub J13_ShortReplyWithoutTheMakersNameIsShownAsItIs()
        Ui.Run(Sub()
                   ' Replaces the supply's information reply with two fields and no maker's name.
                   Dim main As MainForm1 = Ui.Connect(setup:={"SYST:INF PSW-30-36,SIM00002"})
                   Dim fields As String() = Nothing
                   Ui.WhenShown(Of frmSysInfo)(Sub(f)
                                                   fields = {f.txtModule.Text, f.txtSerial.Text, f.txtSoftwareVer.Text}
                                                   f.Button1.PerformClick()
                                               End Sub)
                   main.btnSysInfo.PerformClick()
                   ' Puts the eight-field information reply back after the dialog has closed.
                   main.oConn.sendCmd("SYST:INF CYDAREL-PSW-30-36,SIM00001,01.20.0000,01.05,01.10,20261201,01.00,01.03")
                   ' The two fields are shown as they are. The software version, which would be
                   ' the eighth field, is left empty.
                   Assert.Equal({"PSW-30-36", "SIM00002", ""}, fields)
               End Sub)
    End Sub

    <Fact>
    Public Sub J14_AboutShowsTheVersions()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   Dim text As String = Nothing
                   Ui.WhenShown(Of AboutBoxPSW)(Sub(f)
                                                    text = f.lblAppVersion.Text & " " & f.lblFirmwareVersion.Text
                                                    f.btnOK.PerformClick()
                                                End Sub)
                   main.btnAbout.PerformClick()
                   ' The firmware version "01.20" is the one read at connection time, and the same
                   ' value appears as FirmwareVer in the connection tests.
                   Assert.Equal("Application Version: 1.3.2.0 Firmware Version: 01.20", text)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowIsUsableAfterEachDialog()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   ' A handler is registered before each button click, so every modal dialog is
                   ' closed by its own OK-type button.
                   Ui.WhenShown(Of frmPowerCfg)(Sub(f) f.btnOk.PerformClick())
                   main.btnPwrOnCfg.PerformClick()
                   Ui.WhenShown(Of frmLANCfg)(Sub(f) f.Button1.PerformClick())
                   main.btnLANCfg.PerformClick()
                   Ui.WhenShown(Of frmIVCfg)(Sub(f) f.btnOK.PerformClick())
                   main.btnIVCfg.PerformClick()
                   Ui.WhenShown(Of frmOutputDelayCfg)(Sub(f) f.btnOK.PerformClick())
                   main.btnOuputDelayCfg.PerformClick()
                   Ui.WhenShown(Of frmSysInfo)(Sub(f) f.Button1.PerformClick())
                   main.btnSysInfo.PerformClick()
                   ' Each button works only while the main window is enabled again.
                   Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible And f IsNot main))
                   Assert.True(main.Enabled)
               End Sub)
    End Sub
End Class
