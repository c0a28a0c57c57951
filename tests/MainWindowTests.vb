Imports System.Reflection

Public Class MainWindowTests
    <Fact>
    Public Sub J5_MonitorShowsTheMeasuredVoltageAndState()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect(setup:={"VOLT 5", "OUTP 1"})
                   Ui.WaitFor(Function() main.txtDispVolt.Text = "5.000", "the measured voltage")
                   ' Led2 lights in constant-voltage operation.
                   Ui.WaitFor(Function() main.Led2.Value, "the CV LED")
                   Ui.WaitFor(Function() main.rangeVoltage.Value = 5.0, "the voltage set-point")
                   Assert.True(main.swOutput.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub J6_TypedVoltageIsSentToTheSupply()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   main.rangeVoltage.Text = "3.3"
                   Ui.Press(main.rangeVoltage, Keys.Enter)
                   ' A second setting changed before the next tick does not replace the first.
                   main.rangeCurrent.Value = 1.5
                   Ui.WaitFor(Function() main.oConn.getCmd("VOLT?") = "3.3", "VOLT? to answer 3.3")
                   Ui.WaitFor(Function() main.oConn.getCmd("CURR?") = "1.5", "CURR? to answer 1.5")
               End Sub)
    End Sub

    <Fact>
    Public Sub J7_OutputSwitchTurnsTheOutputOn()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   main.swOutput.Value = True
                   Ui.WaitFor(Function() main.oConn.getCmd("OUTP?") = "1", "OUTP? to answer 1")
                   Assert.True(main.bOutputMode)
               End Sub)
    End Sub

    ''' <summary>Answers the next n error forms with Exit after clearing the condition, keeping their texts.</summary>
    Private Shared Function AnswerErrors(main As MainForm1, count As Integer, Optional clean As Boolean = False) As List(Of String)
        Dim shown As New List(Of String)
        For i As Integer = 1 To count
            Ui.WhenShown(Of frmError)(Sub(f)
                                          shown.Add(f.lblErrType.Text)
                                          ' With clean, the form's Protect Clean button clears the
                                          ' condition; otherwise the condition register is set to
                                          ' 0 directly.
                                          If clean Then f.btnProtectClean.PerformClick() Else main.oConn.sendCmd("STAT:QUES:COND 0")
                                          f.btnExit.PerformClick()
                                      End Sub)
        Next
        Return shown
    End Function

    <Fact>
    Public Sub J8_OvpTripShowsTheErrorAndProtectCleanClearsIt()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect(setup:={"VOLT 5", "OUTP 1"})
                   Dim shown As List(Of String) = AnswerErrors(main, 1, clean:=True)
                   ' A protection level of 4 V below the 5 V output trips OVP.
                   main.rangeOVP.Value = 4
                   Ui.WaitFor(Function() shown.Count = 1, "the error form")
                   Assert.Equal("OVP ERROR!", shown(0))
                   Assert.Equal("0", main.oConn.getCmd("STAT:QUES:COND?"))
                   ' After the trip the output stays off.
                   Assert.Equal("0", main.oConn.getCmd("OUTP?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ConditionBitsOpenOneErrorFormEach()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   Dim shown As List(Of String) = AnswerErrors(main, 2)
                   ' Bits 2, 3 and 4: bit 2 has no form, bit 3 is AC power off, bit 4 over-temperature.
                   main.oConn.sendCmd("STAT:QUES:COND 28")
                   Ui.WaitFor(Function() shown.Count = 2, "two error forms")
                   ' One form per bit that has one, in bit order.
                   Assert.Equal({"AC Power OFF!", "OTP ERROR!"}, shown)
               End Sub)
    End Sub

    Private Shared Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        ' Calls a private instance method by name.
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    <Fact>
    Public Sub PrecisionComesFromThePlaceOfThePoint()
        Using main As New MainForm1()
            ' Two digits before the point give 2 and three give 1. One digit after a sign gives 3,
            ' and with no point the result is 1, the value passed in.
            Assert.Equal(2, CallPrivate(main, "GetPrecision", "30.000", 1))
            Assert.Equal(1, CallPrivate(main, "GetPrecision", "123.45", 1))
            Assert.Equal(3, CallPrivate(main, "GetPrecision", "+5.000", 1))
            Assert.Equal(1, CallPrivate(main, "GetPrecision", "30", 1))
        End Using
    End Sub

    <Fact>
    Public Sub MeasureIsCutNotRounded()
        Using main As New MainForm1()
            ' "12.3456" becomes "12.34" with no rounding up; empty text stays empty.
            Assert.Equal("12.34", CallPrivate(main, "ShowMeasure", "12.3456", 1))
            Assert.Equal("", CallPrivate(main, "ShowMeasure", "", 1))
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareVersionIsMajorAndMinorOfAPswReply()
        ' The fourth field is cut to major.minor, but only when the second field is the expected
        ' prefix; otherwise the result is empty.
        Assert.Equal("1.23", modCommand.GetFirmVer("a,PSW,b,1.23.4"))
        Assert.Equal("", modCommand.GetFirmVer("a,XYZ,b,1.23.4"))
    End Sub

    <Fact>
    Public Sub J17_ClosingTheMainWindowClosesTheSession()
        Ui.Run(Sub()
                   Dim main As MainForm1 = Ui.Connect()
                   main.Close()
                   ' Closing the window ends the session and clears the firmware version.
                   Assert.False(main.oConn.bDevConnected)
                   Assert.Equal("", main.FirmwareVer)
               End Sub)
    End Sub
End Class
