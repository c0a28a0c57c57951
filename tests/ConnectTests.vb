''' <summary>
''' Checks the connection dialog, main.oConn: listing resources, opening a session over serial or
''' TCP, reporting a bad name, editing the resource string and sending typed commands. Ui.Connect
''' returns a connected main window, Ui.Start returns one that is not connected, and
''' Ui.ConnectConfig shows the connection dialog again. Buttons on that dialog are found by control
''' name, and changes that happen later, such as the window title, are awaited with Ui.WaitFor.
''' </summary>
Public Class ConnectTests
    <Fact>
    Public Sub J2_FindDeviceAndChooseSerialConnects()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   ' Two resources are found, and the serial one is listed first.
                   Assert.Equal({"ASRL3::INSTR", "TCPIP0::localhost::2268::SOCKET"}, Ui.Find(Of ListBox)(main.oConn, "availableResourcesListBox").Items.Cast(Of String)())
                   ' Mode 1 means a serial session; a TCP session gives 2.
                   Assert.Equal(1, main.oConn.iConnedMode)
                   Assert.Equal("01.20", main.FirmwareVer)
                   ' The main window has read the supply's ranges and polls it.
                   Assert.Equal("33.000", main.rangeOVP.Text)
                   Assert.True(main.TimerQuery.Enabled)

                   Ui.ConnectConfig(main)
                   Ui.Click(main.oConn, "closeSessionButton")
                   Ui.Click(main.oConn, "btnCancel")
                   ' The title changes some time after Cancel, so it is waited for rather than
                   ' asserted at once.
                   Ui.WaitFor(Function() main.Text.EndsWith(" Disconnected"), "the main window to disconnect")
                   Assert.False(main.rangeVoltage.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub J2_WrongNameShowsAnErrorAndDoesNotConnect()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Start()
                   Ui.ConnectConfig(main)
                   Dim name As TextBox = Ui.Find(Of TextBox)(main.oConn, "visaResourceNameTextBox")
                   name.Text = "ASRL9::INSTR"
                   ' Enter in the name box tries to open that resource. The failure shows a
                   ' message that carries the VISA status name.
                   Ui.Press(name, Keys.Enter)
                   Ui.WaitFor(Function() Ui.Messages.Count > 0, "an error message")
                   Assert.Contains("RSRC_NFOUND", Ui.Messages(0))
                   Assert.False(main.oConn.bDevConnected)
               End Sub)
    End Sub

    <Fact>
    Public Sub J2_TcpConnectionKeepsLanConfigDisabled()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect("TCPIP0::localhost::2268::SOCKET")
                   Assert.Equal(2, main.oConn.iConnedMode)
                   ' A socket session turns off the termination character on reads.
                   Assert.False(main.oConn.dev488.IO.TerminationCharacterEnabled)
                   ' LAN settings stay disabled while connected over LAN; the other configuration
                   ' buttons are enabled.
                   Assert.False(main.btnLANCfg.Enabled)
                   Assert.True(main.btnIVCfg.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub J2_DoubleClickedResourceLeavesTheDialogReusable()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Start()
                   Ui.ConnectConfig(main)
                   Ui.Click(main.oConn, "openSessionButton")
                   Dim list As ListBox = Ui.Find(Of ListBox)(main.oConn, "availableResourcesListBox")
                   list.SelectedItem = "ASRL3::INSTR"
                   ' OnDoubleClick is protected, so it is called by reflection to raise
                   ' DoubleClick on the list.
                   GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
                   Ui.WaitFor(Function() main.Text.EndsWith(" Connected"), "the main window to connect")
                   Ui.ConnectConfig(main)
                   ' The dialog still shows after a double-click connection, so it was hidden, not
                   ' closed.
                   Assert.True(main.oConn.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub J2_ConnectConfigOpenedAgainWhileConnectedResumesPolling()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   Ui.ConnectConfig(main)
                   ' OK closes the dialog while the session stays open.
                   Ui.Click(main.oConn, "btnOK")
                   Ui.WaitFor(Function() Form.ActiveForm Is main, "the main window to be active")
                   main.swOutput.Value = True
                   ' The new output state reaches the supply only if polling runs again after the
                   ' dialog.
                   Ui.WaitFor(Function() main.oConn.getCmd("OUTP?") = "1", "OUTP? to answer 1")
               End Sub)
    End Sub

    <Fact>
    Public Sub J3_TypedQueryShowsTheReply()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect(setup:={"VOLT 2.5"})
                   Ui.ConnectConfig(main)
                   Dim write As TextBox = Ui.Find(Of TextBox)(main.oConn, "writeTextBox")
                   Dim read As TextBox = Ui.Find(Of TextBox)(main.oConn, "readTextBox")
                   ' A lower-case query is accepted, and the reply ends with the literal "\n".
                   write.Text = "volt?\n"
                   Ui.Click(main.oConn, "queryButton")
                   Assert.Equal("2.5\n", read.Text)
                   write.Text = ":VOLTage:PROTection? MAX\n"
                   ' Write and read are separate steps here. The long-form, mixed-case query with
                   ' MAX returns "33.00".
                   Ui.Click(main.oConn, "writeButton")
                   Ui.Click(main.oConn, "readButton")
                   Assert.Equal("33.00\n", read.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub J4_EditedResourceStringIsProbedAgain()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Start()
                   Ui.ConnectConfig(main)
                   Ui.Click(main.oConn, "openSessionButton")
                   Dim name As TextBox = Ui.Find(Of TextBox)(main.oConn, "visaResourceNameTextBox")
                   ' The name is typed but not opened, so the edit dialog receives this text.
                   name.Text = "ASRL9::INSTR"
                   Dim given As String = Nothing
                   Ui.WhenShown(Of FrmGPIBCfg)(Sub(edit)
                                                   given = edit.txtResourceString.Text
                                                   edit.txtResourceString.Text = "ASRL3::INSTR"
                                                   edit.btnOK.PerformClick()
                                               End Sub)
                   Ui.Click(main.oConn, "btnEditResource")
                   Assert.Equal("ASRL9::INSTR", given)
                   ' OK writes the edited string back into the name box and connects with it.
                   Assert.Equal("ASRL3::INSTR", name.Text)
                   Assert.True(main.oConn.bDevConnected)
               End Sub)
    End Sub
End Class
