' Runs the main window of a power supply front panel. On connection it reads voltage, current,
' protection and resistance limits from the instrument through oConn, and sets the ranges and
' decimal places of the numeric controls from them. A timer then calls DoQryTimer, which runs one
' step of a nine-step rotation per tick to update readings, set-points, switches and LEDs. User
' edits never reach the instrument directly: each handler writes one command into txtSendBuffer,
' and the next DoQryTimer call sends it instead of polling. Each modal dialog opened by these
' handlers stops the timer first and restores its earlier state afterwards.
Option Explicit On

Imports System.Math
Imports System.Threading
Imports NationalInstruments.UI



Public Class MainForm1

    ''' <summary>
    ''' Form's copy of the connection state. Activated compares it with oConn.bDevConnected to spot
    ''' a change, and FormClosing closes the device only when it is True.
    ''' </summary>
    Public bConnected As Boolean = False
    ''' <summary>
    ''' Mirrors the output switch. It is set by the switch handler and by poll step 4, and
    ''' btnPwrOnCfg_Click reads it to decide whether to ask before turning output off.
    ''' </summary>
    Public bOutputMode As Boolean = False
    ''' <summary>
    ''' Last reply to the status query in poll step 0; only a reply of 0 lets the rotation move on.
    ''' </summary>
    Public sErrMsg As String = ""
    Public FirmwareVer As String = ""
    ''' <summary>
    ''' Shown in the window title by Main1_Activated.
    ''' </summary>
    Public ApplicationVer As String = "1.3.2.0"

    Private sVar As String
    ''' <summary>
    ''' Poll step counter. DoQryTimer runs step iCount Mod 9 and advances it only after a step
    ''' completes normally.
    ''' </summary>
    Private iCount As Integer = 0
    ''' <summary>
    ''' Created with the form and handed to every dialog, so each of them reaches the instrument
    ''' through this same object.
    ''' </summary>
    Public oConn As frmVISAConn = New frmVISAConn
    ''' <summary>
    ''' Configuration dialogs are created on first use and kept, so a later click shows the same
    ''' instance again.
    ''' </summary>
    Private oPwrConfig As frmPowerCfg
    Private oLanConfig As frmLANCfg
    Private oIVConfig As frmIVCfg
    Private oOutputDelayCfg As frmOutputDelayCfg
    Private oSysInfo As frmSysInfo
    Public oScriptEd As frmScriptEd2
    Public oDataLog As frmDataLog
    ''' <summary>
    ''' Decimal digit counts from GetPrecision on the MAX replies; 2 applies until DoQryInit has
    ''' queried the instrument.
    ''' </summary>
    Private iVolDigi As Integer = 2
    Private iCurrDigi As Integer = 2
    Private iResDigi As Integer = 2

    ''' <summary>
    ''' Cuts a formatted reading to as many characters as FormatNumber produces for the remainder at
    ''' the stored digit count, so kept digits come from the text, not from rounding. Example:
    ''' '12.3456' with iVolDigi 2 gives rest '2.34560000'; FormatNumber(2.3456, 2) is '2.35', length
    ''' 4; the result is '1' + '2.34' = '12.34'. The zero padding keeps Substring in range when the
    ''' formatted text is longer than the digits left. An empty string is returned unchanged.
    ''' </summary>
    Private Function ShowMeasure(ByVal sVal As String, ByVal iType As Integer) As String
        Dim iDigi As Integer = 1
        Dim sUnit As String
        Dim sVal1 As String
        Dim dVal As Double
        ShowMeasure = sVal
        If sVal.Length > 0 Then
            ' A leading minus sign lands in sUnit, so '-1.2345' gives rest '1.23450000', formatted
            ' '1.23', and result '-1.23'.
            sUnit = sVal.Substring(0, 1)
            sVal1 = Mid(sVal, 2) + "0000"
            dVal = Val(sVal1)
            If iType = 1 Then
                iDigi = iVolDigi
            Else
                iDigi = iCurrDigi
            End If
            Dim sValue As String = FormatNumber(dVal, iDigi, TriState.UseDefault)
            ShowMeasure = sUnit + sVal1.Substring(0, sValue.Length)

        End If
    End Function

    ''' <summary>
    ''' Returns 4 minus the number of characters before the decimal point, plus one when the first
    ''' character is not a digit, such as a sign. '30.000' gives 2, '6.000' gives 3, and '-1.5'
    ''' gives 4 - 2 + 1 = 3. Text with no point, or with the point first, gives 1. Five or more
    ''' characters before the point give zero or less.
    ''' </summary>
    Private Function GetPrecision(ByVal s As String, Optional ByVal iType As Integer = 1) As Integer
        GetPrecision = 1
        Dim nfi As System.Globalization.NumberFormatInfo = _
        System.Globalization.CultureInfo.InvariantCulture.NumberFormat
        Dim val As String
        Dim pos As Integer
        s = s.Trim()
        ' The invariant culture separator is a point, matching the way replies are parsed
        ' elsewhere.
        pos = s.IndexOf(nfi.NumberDecimalSeparator)
        val = s.Substring(0, 1)
        If pos > 0 Then
            GetPrecision = 4 - pos + IIf(IsNumeric(val), 0, 1)
        End If
    End Function

    '''  Initial form base on connected power supply id
    Private Sub initForm()
        ' Runs the same limit queries as DoQryInit, without the program status, switch and
        ' control-source reads, then hands oConn to frmIVCfg and calls its InitForm. A reply that
        ' is not a number makes Double.Parse raise an exception, and the controls not yet reached
        ' keep their old settings.
        Dim dVMin As Double
        Dim dVMax As Double
        Dim sV As String
        'Get voltage range setting
        sV = oConn.getCmd("VOLT? MAX")
        ' Parsing with the invariant culture reads a point decimal whatever the Windows regional
        ' settings are.
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("VOLT? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        'set range index
        Dim riVolt As NationalInstruments.UI.Range = New NationalInstruments.UI.Range(dVMin, dVMax)
        Me.rangeVoltage.Range = riVolt
        iVolDigi = GetPrecision(sV)
        ' Voltage controls show one decimal more than GetPrecision returns and snap to that step.
        ' A 'VOLT? MAX' reply of '30.000' gives iVolDigi 2, three decimals and CoercionInterval
        ' 0.001.
        Me.rangeVoltage.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iVolDigi + 1)
        rangeVoltage.CoercionInterval = 1 / Math.Pow(10, iVolDigi + 1)

        ' Get current range setting
        sV = oConn.getCmd("CURR? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("CURR? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        Dim riCurr As NationalInstruments.UI.Range = New NationalInstruments.UI.Range(dVMin, dVMax)
        iCurrDigi = GetPrecision(sV, 2)
        Me.rangeCurrent.Range = riCurr
        ' Current controls use iCurrDigi without the extra digit; a reply of '5.000' gives 3
        ' decimals and a step of 0.001.
        Me.rangeCurrent.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iCurrDigi)
        rangeCurrent.CoercionInterval = 1 / Math.Pow(10, iCurrDigi)

        'OVP range from min to voltage range max
        sV = oConn.getCmd("VOLT:PROT? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("VOLT:PROT? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        Dim riVoltProt As NationalInstruments.UI.Range = New NationalInstruments.UI.Range(dVMin, dVMax)
        Me.rangeOVP.Range = riVoltProt
        ' OVP takes the voltage digit count and OCP the current one, so each limit shows the same
        ' decimals as the set-point it relates to.
        Me.rangeOVP.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iVolDigi + 1)
        rangeOVP.CoercionInterval = 1 / Math.Pow(10, iVolDigi + 1)
        Me.rangeOVP.Value = Double.Parse(oConn.getCmd("VOLT:PROT?"), System.Globalization.CultureInfo.InvariantCulture)

        ' OCP range from min to current range max
        sV = oConn.getCmd("CURR:PROT? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("CURR:PROT? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        Dim riCurrProt As NationalInstruments.UI.Range = New NationalInstruments.UI.Range(dVMin, dVMax)
        Me.rangeOCP.Range = riCurrProt
        Me.rangeOCP.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iCurrDigi)
        rangeOCP.CoercionInterval = 1 / Math.Pow(10, iCurrDigi)
        Me.rangeOCP.Value = Double.Parse(oConn.getCmd("CURR:PROT?"), System.Globalization.CultureInfo.InvariantCulture)


        'Resistor range from min to res range max
        sV = oConn.getCmd("RES? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("RES? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        Dim riRes As NationalInstruments.UI.Range = New NationalInstruments.UI.Range(dVMin, dVMax)
        iResDigi = GetPrecision(sV, 2)
        Me.rangeResister.Range = riRes
        Me.rangeResister.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iResDigi + 1)
        rangeResister.CoercionInterval = 1 / Math.Pow(10, iResDigi + 1)
        Me.rangeResister.Value = Double.Parse(oConn.getCmd("RES?"), System.Globalization.CultureInfo.InvariantCulture)

        ' frmIVCfg is reached here through its class name, which is a different object from the
        ' oIVConfig instance that btnIVCfg_Click creates.
        frmIVCfg.oConn = oConn
        frmIVCfg.InitForm()


    End Sub

    ' connect menu handler
    Public Sub menuConnect()
        ' Polling stops while the connect window is open. Activated restarts it once the window is
        ' hidden and the supply is connected.
        TimerQuery.Enabled = False
        oConn.oParent = Me
        oConn.Show()
    End Sub

    Private Sub btnConnCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnCfg.Click
        menuConnect()
    End Sub

    ''' <summary>
    ''' Runs each time the form regains focus, including after the modeless connect window closes.
    ''' Ranges and state are reloaded only when the connection flag has changed to connected since
    ''' the last activation. The timer runs again whenever the supply is connected and the connect
    ''' window is hidden.
    ''' </summary>
    Private Sub Main1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim bDevIni As Boolean = False
        ' bDevIni is set on a change in either direction; only a change to connected reloads the
        ' limits.
        If Me.bConnected <> Me.oConn.bDevConnected Then
            bDevIni = True
        End If
        bConnected = oConn.bDevConnected
        ' Runs on every activation, which also re-enables the controls once the data log window
        ' has been hidden.
        SetupControlState(bConnected)
        If bConnected And bDevIni Then
            Me.Text = "CYDAREL PSW Application Version:" + ApplicationVer + " Connected"
            Me.DoQryInit()
            TimerQuery.Enabled = True
        End If
        If bConnected And Not oConn.Visible Then TimerQuery.Enabled = True
        If Not bConnected Then
            Me.Text = "CYDAREL PSW Application Version:" + ApplicationVer + " Disconnected"
        End If
    End Sub

    Private Sub MainForm1_AutoSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.AutoSizeChanged

    End Sub

    Private Sub Main1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Uses the flag from the last activation to decide whether to close the device.
        If Me.bConnected Then
            oConn.DevClose()
        End If

    End Sub

    Private Sub Main1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitPswCmd()
        ' Controls start disabled; the first activation after a connection enables them.
        bConnected = False
        SetupControlState(bConnected)

    End Sub

    '   set control state base on connection 
    Private Sub SetupControlState(ByVal bConnected As Boolean)
        ' The parameter hides the field of the same name, so the value passed in decides the
        ' state. While the data log window is visible, bFlag keeps every instrument control
        ' disabled even when connected.
        Dim bFlag As Boolean = True
        If Not oDataLog Is Nothing Then
            bFlag = Not oDataLog.Visible
        End If

        btnPwrOnCfg.Enabled = bConnected And bFlag
        btnLANCfg.Enabled = bConnected And bFlag
        If bConnected Then
            ' Connection mode 2 keeps the LAN button disabled.
            If oConn.iConnedMode = 2 Then
                btnLANCfg.Enabled = False
            End If
        End If
        btnIVCfg.Enabled = bConnected And bFlag
        btnSysInfo.Enabled = bConnected And bFlag
        btnOuputDelayCfg.Enabled = bConnected And bFlag
        rangeVoltage.Enabled = bConnected And bFlag
        rangeCurrent.Enabled = bConnected And bFlag
        rangeOVP.Enabled = bConnected And bFlag
        rangeOCP.Enabled = bConnected And bFlag
        rangeResister.Enabled = bConnected And bFlag
        swOutput.Enabled = bConnected And bFlag
        swBleeder.Enabled = bConnected And bFlag
        swBuzzer.Enabled = bConnected And bFlag
        ' Sequence items are shown or hidden from the SeqAcive setting, whether or not a supply is
        ' connected.
        btnScriptEditor.Visible = My.Settings.SeqAcive
        btnScriptEditor.Enabled = bConnected And bFlag
        fpTESTlabel.Visible = My.Settings.SeqAcive
        FpNumProg.Visible = My.Settings.SeqAcive

        fpProgLabel.Visible = My.Settings.SeqAcive
        FpTestState.Visible = My.Settings.SeqAcive

        Me.lblLoopNo.Visible = My.Settings.SeqAcive
        Me.lblSeqNo.Visible = My.Settings.SeqAcive
        Me.lblLoop.Visible = My.Settings.SeqAcive
        Me.lblSeq.Visible = My.Settings.SeqAcive

    End Sub

    ''' <summary>
    ''' Reloads what the poll rotation does not cover: program status when sequences are on, all
    ''' limit ranges with their digit counts, protection and resistance values, the three switches
    ''' and the control-source labels. Main1_Activated calls it once per change to connected, before
    ''' starting the timer, so the digit counts are set before the first reading is shown.
    ''' </summary>
    Public Sub DoQryInit()
        Dim sV As String
        Dim dVMin As Double
        Dim dVMax As Double
        Dim riVolt As NationalInstruments.UI.Range
        If My.Settings.SeqAcive Then
            sV = oConn.getCmd(":PROG:STAT?")
            ' An empty reply splits into one empty field and leaves the labels alone. Otherwise a
            ' second field must exist. A reply such as 1,"2" gives state 1 and, once the quotes
            ' become spaces and are trimmed, program 2; an empty program field shows 1.
            Dim asState As String() = sV.Split(",")
            If asState(0) = String.Empty Then

            Else
                FpTestState.Text = asState(0)
                Dim sProgNum As String = Trim(asState(1).Replace("""", " "))
                If sProgNum <> String.Empty Then
                    FpNumProg.Text = sProgNum

                Else
                    FpNumProg.Text = "1"
                End If
            End If
        End If

        'Get voltage range setting
        sV = oConn.getCmd("VOLT? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)

        dVMin = Double.Parse(oConn.getCmd("VOLT? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        'set range index
        riVolt = New NationalInstruments.UI.Range(dVMin, dVMax)
        Me.rangeVoltage.Range = riVolt
        iVolDigi = GetPrecision(sV)
        Me.rangeVoltage.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iVolDigi + 1)
        rangeVoltage.CoercionInterval = 1 / Math.Pow(10, iVolDigi + 1)

        ' Get current range setting
        sV = oConn.getCmd("CURR? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("CURR? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        riVolt = New NationalInstruments.UI.Range(dVMin, dVMax)
        iCurrDigi = GetPrecision(sV, 2)
        Me.rangeCurrent.Range = riVolt
        Me.rangeCurrent.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iCurrDigi)
        rangeCurrent.CoercionInterval = 1 / Math.Pow(10, iCurrDigi)

        'OVP range from min to voltage range max
        sV = oConn.getCmd("VOLT:PROT? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("VOLT:PROT? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        riVolt = New NationalInstruments.UI.Range(dVMin, dVMax)
        Me.rangeOVP.Range = riVolt
        Me.rangeOVP.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iVolDigi + 1)
        rangeOVP.CoercionInterval = 1 / Math.Pow(10, iVolDigi + 1)
        Me.rangeOVP.Value = Double.Parse(oConn.getCmd("VOLT:PROT?"), System.Globalization.CultureInfo.InvariantCulture)

        ' OCP range from min to current range max
        sV = oConn.getCmd("CURR:PROT? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("CURR:PROT? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        riVolt = New NationalInstruments.UI.Range(dVMin, dVMax)
        Me.rangeOCP.Range = riVolt
        Me.rangeOCP.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iCurrDigi)
        rangeOCP.CoercionInterval = 1 / Math.Pow(10, iCurrDigi)
        Me.rangeOCP.Value = Double.Parse(oConn.getCmd("CURR:PROT?"), System.Globalization.CultureInfo.InvariantCulture)


        'Resistor range from min to res range max
        sV = oConn.getCmd("RES? MAX")
        dVMax = Double.Parse(sV, System.Globalization.CultureInfo.InvariantCulture)
        dVMin = Double.Parse(oConn.getCmd("RES? MIN"), System.Globalization.CultureInfo.InvariantCulture)
        riVolt = New NationalInstruments.UI.Range(dVMin, dVMax)
        Me.rangeResister.Range = riVolt
        iResDigi = GetPrecision(sV, 2)
        Me.rangeResister.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(iResDigi + 1)
        rangeResister.CoercionInterval = 1 / Math.Pow(10, iResDigi + 1)
        Me.rangeResister.Value = Double.Parse(oConn.getCmd("RES?"), System.Globalization.CultureInfo.InvariantCulture)

        ' Each switch is on only for the exact reply 1.
        swOutput.Value = (oConn.getCmd(cmdQryOutp) = "1")
        swBleeder.Value = (oConn.getCmd(cmdQryConfBleederStat) = "1")
        swBuzzer.Value = (oConn.getCmd(cmdQryConfBeepStat) = "1")

        ' The replies are converted to Integer implicitly, so a non-numeric reply raises an
        ' exception here.
        Dim iV As Integer = oConn.getCmd(cmdQryConfVoltCtrl)
        Dim iC As Integer = oConn.getCmd(cmdQryConfCurrCtrl)
        ' bFlag stays True only when both control-source replies are 0; any other value disables
        ' all five numeric controls below.
        Dim bFlag As Boolean = True
        If 0 <> iV Then
            bFlag = False
        End If
        If bFlag AndAlso 0 <> iC Then
            bFlag = False
        End If
        ' Values outside 0 to 3 leave the label text unchanged.
        Select Case (iV)
            Case (0)
                rangeMinimumLabel.Text = "Voltage"
            Case (1)
                rangeMinimumLabel.Text = "Voltage(Ext-V)"
            Case (2)
                rangeMinimumLabel.Text = "Voltage(Ext-R-rising)"
            Case (3)
                rangeMinimumLabel.Text = "Voltage(Ext-R-falling)"
        End Select
        ' iC is queried again before its label is chosen.
        iC = oConn.getCmd(cmdQryConfCurrCtrl)
        Select Case (iC)
            Case (0)
                rangeLableCurrent.Text = "Current"
            Case (1)
                rangeLableCurrent.Text = "Current(Ext-V)"
            Case (2)
                rangeLableCurrent.Text = "Current(Ext-R-rising)"
            Case (3)
                rangeLableCurrent.Text = "Current(Ext-R-falling)"
        End Select
        ' These lines run after SetupControlState in Main1_Activated, so they decide the final
        ' enabled state of the numeric controls after a connect.
        rangeVoltage.Enabled = bFlag
        rangeCurrent.Enabled = bFlag
        rangeOVP.Enabled = bFlag
        rangeOCP.Enabled = bFlag
        rangeResister.Enabled = bFlag

    End Sub

    ''' <summary>
    ''' Each call does one thing. With the buffer empty and the supply connected it runs poll step
    ''' iCount Mod 9. Otherwise it sends the buffered text and clears the buffer without advancing
    ''' iCount, so polling resumes at the same step. Handlers also call it directly to flush a
    ''' pending command, which works because a non-empty buffer always takes the send branch.
    ''' </summary>
    Private Sub DoQryTimer()
        ' update if no test lock send buffer
        If (txtSendBuffer.Text = String.Empty) And oConn.bDevConnected Then
            Dim iM As Integer = iCount Mod 9
            Dim sCmd As String
            Dim sVal As String
            Select Case (iM)
                Case 0
                    ' The rotation moves past step 0 only when the register reads 0. A non-zero or
                    ' non-numeric reply leaves iCount unchanged, so the same query repeats on each
                    ' tick and each set bit opens its dialog again until the register reads 0.
                    sErrMsg = oConn.getCmd("STAT:QUES:COND?")
                    If sErrMsg = "0" Then
                        iCount = iCount + 1
                        ' The wrap is done only here. 10001 becomes 0, so step 0 runs again
                        ' instead of step 2 (10001 Mod 9).
                        If iCount > 10000 Then
                            iCount = 0
                        End If

                    ElseIf IsNumeric(sErrMsg) Then
                        ' Call error handling form
                        Dim iVal As Integer = sErrMsg
                        ' Each step takes the low bit, then moves the remaining value down by a
                        ' division (an integer one where bits are skipped). Every tested bit that is
                        ' set opens its own modal error dialog with the mode number beside it, so
                        ' several set bits give several dialogs one after another.
                        Dim iRet As Integer = iVal Mod 2
                        ' Tested bits and their modes: bit 0 gives 1, bit 1 gives 2, bit 3 gives
                        ' 5, bit 4 gives 3, bit 8 gives 1, bit 9 gives 2, bit 11 gives 4 and bit
                        ' 12 gives 5; other bits open nothing. A reply of 17 (bits 0 and 4) opens
                        ' mode 1, then mode 3.
                        If iRet = 1 Then
                            CallCleanErrForm(1)
                        End If
                        ' The operand is always even, so the / division is exact before it goes
                        ' back into an Integer.
                        iVal = (iVal - iRet) / 2
                        iRet = iVal Mod 2
                        If iRet = 1 Then
                            CallCleanErrForm(2)
                        End If
                        ' Dividing by 4 after the earlier shift skips bit 2.
                        iVal = (iVal - iRet) \ 4
                        iRet = iVal Mod 2
                        If iRet = 1 Then
                            CallCleanErrForm(5)
                        End If
                        iVal = (iVal - iRet) / 2
                        iRet = iVal Mod 2
                        If iRet = 1 Then
                            CallCleanErrForm(3)
                        End If
                        ' Dividing by 16 here skips bits 5 to 7.
                        iVal = (iVal - iRet) \ 16
                        iRet = iVal Mod 2
                        If iRet = 1 Then
                            CallCleanErrForm(1)
                        End If
                        iVal = (iVal - iRet) / 2
                        iRet = iVal Mod 2
                        If iRet = 1 Then
                            CallCleanErrForm(2)
                        End If
                        ' Dividing by 4 here skips bit 10.
                        iVal = (iVal - iRet) \ 4
                        iRet = iVal Mod 2
                        If iRet = 1 Then
                            CallCleanErrForm(4)
                        End If
                        iVal = (iVal - iRet) / 2
                        iRet = iVal Mod 2
                        If iRet = 1 Then
                            CallCleanErrForm(5)
                        End If

                    End If
                Case 1 ' measure volatage
                    Dim dVolt As Double = Double.Parse(oConn.getCmd("MEAS:VOLT?"), System.Globalization.CultureInfo.InvariantCulture)
                    ' Format gives four decimals, and ShowMeasure then cuts the text; a reading of
                    ' 12.3456 with iVolDigi 2 shows as 12.34.
                    txtDispVolt.Text = Me.ShowMeasure(Format(dVolt, "0.0000"), 1)
                    iCount = iCount + 1
                Case 2 ' measure current
                    Dim dCurr As Double = Double.Parse(oConn.getCmd("MEAS:CURR?"), System.Globalization.CultureInfo.InvariantCulture)
                    txtDispCurr.Text = Me.ShowMeasure(Format(dCurr, "0.0000"), 2)
                    iCount = iCount + 1
                Case 3
                    Led2.Value = False
                    Led4.Value = False
                    ' Only these three exact replies light LEDs. Any other value, including one
                    ' with further bits set beside these, leaves Led2 and Led4 off.
                    sVal = oConn.getCmd("STAT:OPER:COND?")
                    Select Case (sVal)
                        Case "256" ' cv
                            Led2.Value = True
                        Case "1024" ' cc
                            Led4.Value = True
                        Case "1280" ' cv & cc
                            Led2.Value = True
                            Led4.Value = True
                    End Select
                    iCount = iCount + 1
                Case 4
                    ' set switch base on output status
                    swOutput.Value = (oConn.getCmd(cmdQryOutp) = "1")
                    ' Kept in step with the instrument so btnPwrOnCfg_Click knows whether to ask
                    ' before opening its dialog.
                    bOutputMode = swOutput.Value
                    iCount = iCount + 1
                Case 5
                    Dim dVolt As Double = Double.Parse(oConn.getCmd("VOLT?"), System.Globalization.CultureInfo.InvariantCulture)
                    ' Read-backs overwrite the set-point controls on each rotation. Typing stops
                    ' the timer (see the KeyPress handler), so a value being typed is not
                    ' replaced.
                    rangeVoltage.Value = dVolt
                    iCount = iCount + 1
                Case 6
                    Dim dCurr As Double = Double.Parse(oConn.getCmd("CURR?"), System.Globalization.CultureInfo.InvariantCulture)
                    rangeCurrent.Value = dCurr
                    iCount = iCount + 1
                Case 7
                    ' Led3 is on when either delay query gives a non-zero number; Val reads a
                    ' non-numeric reply as 0.
                    If Val(oConn.getCmd(cmdQryDelOn)) <> 0 Or Val(oConn.getCmd(cmdQryDelOff)) <> 0 Then
                        Led3.Value = True
                    Else
                        Led3.Value = False
                    End If

                    ' The code belows are add to check Output mode change, if cycle running reset the LED of 5, 1 to fault status
                    sVal = oConn.getCmd(cmdQryOutpMode)

                    ' Val gives a Double and the string literal is converted to a number for the
                    ' comparison, so replies of 2 and 2.0 both light Led1.
                    If Val(sVal) = "2" Then
                        Led1.Value = True
                    Else
                        Led1.Value = False
                    End If

                    If Val(sVal) = "3" Then
                        Led5.Value = True
                    Else
                        Led5.Value = False
                    End If

                    iCount = iCount + 1
                Case 8
                    ' batch mode update
                    Dim asSeq As String()
                    ' The reply needs at least three comma-separated fields: the second goes to
                    ' the sequence label and the third to the loop label. This step runs whether
                    ' or not SeqAcive shows those labels.
                    sCmd = oConn.getCmd("PROG:SEQ:STAT?")
                    asSeq = sCmd.Split(",")
                    lblLoopNo.Text = asSeq(2)
                    lblSeqNo.Text = asSeq(1)
                    iCount = iCount + 1
                Case Else


            End Select
        Else
            oConn.sendCmd(txtSendBuffer.Text)
            txtSendBuffer.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Each tick does one poll step or one send. With no commands pending and the status register
    ''' at 0, a full rotation takes nine ticks.
    ''' </summary>
    Private Sub TimerQuery_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerQuery.Tick
        DoQryTimer()
    End Sub


    ' Power on configuration handler
    Private Sub btnPwrOnCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPwrOnCfg.Click
        ' Remembers whether polling was running, so after the dialog closes it is restored rather
        ' than forced on.
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If
        If oPwrConfig Is Nothing Then
            oPwrConfig = New frmPowerCfg(Me, oConn)
        End If
        ' Declining leaves the dialog unopened. Setting the switch only fills the send buffer, so
        ' with the timer paused the off command is sent here, before the dialog opens.
        If bOutputMode Then
            If MsgBoxResult.Yes = MsgBox("PSW Output mode will Turn OFF!", MsgBoxStyle.YesNo) Then
                Me.swOutput.Value = 0
                DoQryTimer()
                oPwrConfig.ShowDialog()
            End If
        Else
            oPwrConfig.ShowDialog()
        End If
        TimerQuery.Enabled = bFlag
    End Sub

    Private Sub btnLANCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLANCfg.Click
        ' Uses the same pause-and-restore pattern as btnPwrOnCfg_Click; the dialog is created on
        ' first use and reused.
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If

        If oLanConfig Is Nothing Then
            oLanConfig = New frmLANCfg(Me, oConn)
        End If
        oLanConfig.ShowDialog()
        TimerQuery.Enabled = bFlag
    End Sub

    Private Sub btnIVCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIVCfg.Click
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If
        If oIVConfig Is Nothing Then
            oIVConfig = New frmIVCfg(Me, oConn)
        End If
        oIVConfig.ShowDialog()
        TimerQuery.Enabled = bFlag
    End Sub

    Private Sub btnOuputDelayCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOuputDelayCfg.Click
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If
        If oOutputDelayCfg Is Nothing Then
            oOutputDelayCfg = New frmOutputDelayCfg(Me, oConn)
        End If
        oOutputDelayCfg.ShowDialog()
        TimerQuery.Enabled = bFlag
    End Sub

    Private Sub btnSysInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysInfo.Click
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If
        If oSysInfo Is Nothing Then
            oSysInfo = New frmSysInfo(Me, oConn)
        End If
        oSysInfo.ShowDialog()
        TimerQuery.Enabled = bFlag
    End Sub

    ' call switch base on query error
    Private Sub CallCleanErrForm(ByVal iMode As Integer)
        ' Opens a new modal frmError for the given mode on each call, with polling paused. When it
        ' is called from a poll tick the timer was running, so it restarts after the dialog closes
        ' and step 0 queries the register again.
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If
        Dim oErr As frmError
        oErr = New frmError(Me, oConn, iMode)
        oErr.ShowDialog()
        TimerQuery.Enabled = bFlag

    End Sub


    Private Sub swBleeder_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swBleeder.StateChanged
        If txtSendBuffer.Text <> String.Empty Then
            ' Example: a voltage command still pending when the bleeder switch changes is sent
            ' here first, and the buffer is then left holding only the bleeder command.
            If Not txtSendBuffer.Text.StartsWith(cmdSetConfBleederStat) Then DoQryTimer()
        End If
        txtSendBuffer.Text = cmdSetConfBleederStat + IIf(swBleeder.Value, "1", "0")
    End Sub

    Private Sub swBuzzer_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swBuzzer.StateChanged
        If txtSendBuffer.Text <> String.Empty Then
            If Not txtSendBuffer.Text.StartsWith(cmdSetConfBeepStat) Then DoQryTimer()
        End If
        txtSendBuffer.Text = cmdSetConfBeepStat + IIf(swBuzzer.Value, "1", "0")
    End Sub

    ' set output state
    Private Sub swOutput_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swOutput.StateChanged
        If txtSendBuffer.Text <> String.Empty Then
            If Not txtSendBuffer.Text.StartsWith(cmdSetOutp) Then DoQryTimer()
        End If
        txtSendBuffer.Text = cmdSetOutp + IIf(swOutput.Value, "1", "0")
        ' bOutputMode follows the switch at once, before the command goes out on the next tick.
        bOutputMode = swOutput.Value

    End Sub

    '   set voltage range
    Private Sub rangeVoltage_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeVoltage.AfterChangeValue
        ' The buffer holds one command for the next tick. A newer value of the same setting
        ' replaces one not yet sent; a command for another setting is sent first.
        If txtSendBuffer.Text <> String.Empty Then
            If Not txtSendBuffer.Text.StartsWith(cmdSetVolt) Then DoQryTimer()
        End If
        ' The invariant culture keeps a point as the decimal separator in the command text,
        ' whatever the regional settings.
        txtSendBuffer.Text = cmdSetVolt + rangeVoltage.Value.ToString(System.Globalization.CultureInfo.InvariantCulture)
        ' Only voltage edits set this label here; the KeyPress handler sets it for typing in any
        ' of the five controls.
        Me.LabelEdit.Text = "Edit Mode:Edited"

    End Sub

    Private Sub rangeCurrent_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeCurrent.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            If Not txtSendBuffer.Text.StartsWith(cmdSetCurr) Then DoQryTimer()
        End If

        txtSendBuffer.Text = cmdSetCurr + rangeCurrent.Value.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub rangeOVP_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOVP.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            If Not txtSendBuffer.Text.StartsWith(cmdSetVoltProt) Then DoQryTimer()
        End If
        txtSendBuffer.Text = cmdSetVoltProt + rangeOVP.Value.ToString(System.Globalization.CultureInfo.InvariantCulture)

    End Sub

    Private Sub rangeOCP_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOCP.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            If Not txtSendBuffer.Text.StartsWith(cmdSetCurrProt) Then DoQryTimer()
        End If
        txtSendBuffer.Text = cmdSetCurrProt + rangeOCP.Value.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub rangeResister_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeResister.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            If Not txtSendBuffer.Text.StartsWith(cmdSetRes) Then DoQryTimer()
        End If
        txtSendBuffer.Text = cmdSetRes + rangeResister.Value.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Sub

    Public Sub menuAbout()
        ' A new About box is made on each call, unlike the cached configuration dialogs.
        Dim oAbout As New AboutBoxPSW()
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If
        oAbout.oParent = Me
        oAbout.ShowDialog()
        TimerQuery.Enabled = bFlag
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        menuAbout()
    End Sub

    Private Sub btnScriptEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScriptEditor.Click
        Dim bFlag As Boolean = False
        If TimerQuery.Enabled Then
            bFlag = True
            TimerQuery.Enabled = False
        End If
        If oScriptEd Is Nothing Then
            oScriptEd = New frmScriptEd2(Me, oConn)
        Else
            ' A reused editor is given oConn again before it reopens.
            oScriptEd.oConn = oConn

        End If
        oScriptEd.ShowDialog()
        TimerQuery.Enabled = bFlag

    End Sub

    ' Data Log
    Public Sub DataLogDisable(ByVal bFlag As Boolean)
        ' With False, every listed control is disabled; with True, each follows bConnected.
        ' btnDataLog_Click passes False before the log window appears.
        btnPwrOnCfg.Enabled = bFlag And bConnected
        btnLANCfg.Enabled = bFlag And bConnected
        btnIVCfg.Enabled = bFlag And bConnected
        btnSysInfo.Enabled = bFlag And bConnected
        btnOuputDelayCfg.Enabled = bFlag And bConnected
        btnScriptEditor.Enabled = bFlag And bConnected
        rangeVoltage.Enabled = bFlag And bConnected
        rangeCurrent.Enabled = bFlag And bConnected
        rangeOVP.Enabled = bFlag And bConnected
        rangeOCP.Enabled = bFlag And bConnected
        rangeResister.Enabled = bFlag And bConnected
        swBleeder.Enabled = bFlag And bConnected
        swBuzzer.Enabled = bFlag And bConnected
        swOutput.Enabled = bFlag And bConnected

    End Sub


    Private Sub btnDataLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataLog.Click
        ' The log window is modeless and polling keeps running. The window is created once and
        ' afterwards only made visible again. While it is visible, SetupControlState also keeps
        ' the controls disabled on each activation.
        DataLogDisable(False)
        If oDataLog Is Nothing Then
            oDataLog = New frmDataLog(Me, oConn)
            oDataLog.Show()
        Else
            oDataLog.Visible = True

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Applies sample precisions: '123.45' gives 1 decimal, '12.345' gives 2, '1.2345' gives 3,
        ' '0.12345' gives 3, and '12.345' gives 2.
        Dim sTest As String = "123.45"
        rangeVoltage.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(GetPrecision(sTest, 1))
        sTest = "12.345"
        rangeCurrent.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(GetPrecision(sTest, 2))
        sTest = "1.2345"
        rangeOVP.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(GetPrecision(sTest, 1))
        sTest = "0.12345"
        rangeOCP.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(GetPrecision(sTest, 2))
        sTest = "12.345"
        rangeResister.FormatMode = NumericFormatMode.CreateSimpleDoubleMode(GetPrecision(sTest, 2))

    End Sub

    Private Sub rangeCurrent_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rangeCurrent.Validating, rangeOCP.Validating, rangeOVP.Validating, rangeResister.Validating, rangeVoltage.Validating

    End Sub

    Private Sub rangeCurrent_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles rangeCurrent.Validated, rangeOCP.Validated, rangeOVP.Validated, rangeResister.Validated, rangeVoltage.Validated

    End Sub

    Private Sub rangeVoltage_BeforeChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.BeforeChangeNumericValueEventArgs) Handles rangeVoltage.BeforeChangeValue

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.txtDispVolt.Text = (Convert.ToDouble(Me.txtDispVolt.Text) + 1).ToString

    End Sub


    Private Sub NumericEdit1_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles NumericEdit1.AfterChangeValue

    End Sub

    Private Sub NumericEdit1_BeforeChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.BeforeChangeNumericValueEventArgs) Handles NumericEdit1.BeforeChangeValue

    End Sub
    Private TimerCounter As Integer = 0
    Private bTimer As Boolean
    ' pause query timer if edit number input on control
    Private Sub rangeVoltage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rangeResister.KeyPress, rangeOVP.KeyPress, rangeOCP.KeyPress, rangeCurrent.KeyPress, rangeVoltage.KeyPress
        ' Any key other than Enter stops polling, so read-back steps 5 and 6 cannot overwrite a
        ' value being typed; the send buffer also waits until the timer runs again. Enter restarts
        ' polling only while the supply is connected.
        If e.KeyChar = vbCr Then
            If oConn.bDevConnected Then
                Me.TimerQuery.Enabled = True
            End If
        Else
            Me.TimerQuery.Enabled = False

        End If
        Me.LabelEdit.Text = "Edit Mode:Edited"
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
