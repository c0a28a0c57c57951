''' <summary>
''' Dialog that reads the power-on output mode and the four slew rates from the instrument and
''' writes each operator change straight back; the s* fields hold the last known value of each
''' setting.
''' </summary>
Public Class frmIVCfg
    Public oConn As frmVISAConn
    Public oParent As MainForm1
    Private sOutpMode As String
    Private sVolSlewUp As String
    Private sVolSlewDown As String
    Private sCurrSlewUp As String
    Private sCurrSlewDown As String
    ''' <summary>True while DoQryInit sets the controls from the device, so nothing is sent back.</summary>
    Private bRefreshMode As Boolean = False
    Private Sub frmIVCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnRefresh.Enabled = False
        ' oParent must be set; the parameterless constructor leaves it Nothing, and Load would
        ' then throw.
        If oParent.bConnected Then
            btnRefresh.Enabled = True
            DoQryInit()
            DoKeepSetting()
        End If
    End Sub
    Public Sub InitForm()

    End Sub
    Private Sub DoQryInit()
        ' load and initialize config from power supply
        If oParent.bConnected Then
            bRefreshMode = True
            ' Query output mode
            sOutpMode = oConn.getCmd(cmdQryOutpMode)
            ' The reply may be a code "0" to "3" or the mode name; any other reply leaves the
            ' current selection unchanged.
            Select Case sOutpMode
                Case "0", "CVHS"
                    optCVHS.Checked = True
                Case "1", "CCHS"
                    optCCHS.Checked = True
                Case "2", "CVLS"
                    optCVLS.Checked = True
                Case "3", "CCLS"
                    optCCLS.Checked = True
            End Select
            ' Query Voltage Slew Rate
            Dim r As New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryVoltSlewRisMin)), Val(oConn.getCmd(cmdQryVoltSlewRisMax)))
            ' The range must be set before the value because the control coerces to range, e.g. a
            ' reply of 2 with limits 0.1 to 1 shows 1. Val gives 0 for a non-numeric limit reply.
            rangeVolSlewUp.Range = r
            sVolSlewUp = oConn.getCmd(cmdQryVoltSlewRis)
            ' The reply is read with "." as the decimal point whatever the PC locale, so a
            ' non-numeric reply throws FormatException.
            rangeVolSlewUp.Value = Double.Parse(sVolSlewUp, System.Globalization.CultureInfo.InvariantCulture)

            r = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryVoltSlewFallMin)), Val(oConn.getCmd(cmdQryVoltSlewFallMax)))
            rangeVolSlewDown.Range = r
            sVolSlewDown = oConn.getCmd(cmdQryVoltSlewFall)
            rangeVolSlewDown.Value = Double.Parse(sVolSlewDown, System.Globalization.CultureInfo.InvariantCulture)

            ' Query Current Slew Rate
            r = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryCurrSlewRisMin)), Val(oConn.getCmd(cmdQryCurrSlewRisMax)))
            rangeCurrSlewUp.Range = r
            sCurrSlewUp = oConn.getCmd(cmdQryCurrSlewRis)
            rangeCurrSlewUp.Value = Double.Parse(sCurrSlewUp, System.Globalization.CultureInfo.InvariantCulture)

            r = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryCurrSlewFallMin)), Val(oConn.getCmd(cmdQryCurrSlewFallMax)))
            rangeCurrSlewDown.Range = r
            sCurrSlewDown = oConn.getCmd(cmdQryCurrSlewFall)
            rangeCurrSlewDown.Value = Double.Parse(sCurrSlewDown, System.Globalization.CultureInfo.InvariantCulture)
            bRefreshMode = False
        End If
    End Sub

    Private Sub btnRefresh_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
                Handles btnRefresh.Click
        DoQryInit()
    End Sub

    Private Sub btnOK_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btnOK.Click
        ' The result ends the dialog without disposing it, so the same instance and its fields are
        ' kept for the next show. Hide() left the main window disabled under Mono.
        Me.DialogResult = DialogResult.OK
        oParent.Activate()
    End Sub

    Private Sub optCVHS_CheckedChanged( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
                Handles optCVHS.CheckedChanged
        ' The mode is sent only while the form is visible and not being read from the device, so
        ' Checked set from code is not written back.
        If Me.Visible And Not bRefreshMode Then
            oConn.sendCmd(cmdSetOutpMode & " " & "CVHS")
            sOutpMode = "0"
        End If
    End Sub

    Private Sub optCCHS_CheckedChanged( _
                    ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) _
                    Handles optCCHS.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            oConn.sendCmd(cmdSetOutpMode & " " & "CCHS")
            sOutpMode = "1"
        End If
    End Sub

    Private Sub optCVLS_CheckedChanged( _
                    ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) _
                    Handles optCVLS.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            oConn.sendCmd(cmdSetOutpMode & " " & "CVLS")
            sOutpMode = "2"
        End If
    End Sub

    Private Sub optCCLS_CheckedChanged( _
                    ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) _
                    Handles optCCLS.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            oConn.sendCmd(cmdSetOutpMode & " " & "CCLS")
            sOutpMode = "3"
        End If
    End Sub

    Private Sub rangeVolSlewUp_AfterChangeValue( _
                    ByVal sender As System.Object, _
                    ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) _
                    Handles rangeVolSlewUp.AfterChangeValue
        ' No separator is added here, unlike the mode commands, so the command constant must carry
        ' its own. Any change but one made while reading the device is sent, with "." as the
        ' decimal point whatever the PC locale.
        If bRefreshMode Then Exit Sub
        oConn.sendCmd(cmdSetVoltSlewRis & rangeVolSlewUp.Value.ToString(System.Globalization.CultureInfo.InvariantCulture))
        sVolSlewUp = rangeVolSlewUp.Value.ToString
    End Sub

    Private Sub rangeVolSlewDown_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeVolSlewDown.AfterChangeValue
        If bRefreshMode Then Exit Sub
        oConn.sendCmd(cmdSetVoltSlewFall & rangeVolSlewDown.Value.ToString(System.Globalization.CultureInfo.InvariantCulture))
        sVolSlewDown = rangeVolSlewDown.Value.ToString
    End Sub

    Private Sub rangeCurrSlewUp_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeCurrSlewUp.AfterChangeValue
        If bRefreshMode Then Exit Sub
        oConn.sendCmd(cmdSetCurrSlewRis & rangeCurrSlewUp.Value.ToString(System.Globalization.CultureInfo.InvariantCulture))
        sCurrSlewUp = rangeCurrSlewUp.Value.ToString
    End Sub

    Private Sub rangeCurrSlewDown_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeCurrSlewDown.AfterChangeValue
        If bRefreshMode Then Exit Sub
        oConn.sendCmd(cmdSetCurrSlewFall & rangeCurrSlewDown.Value.ToString(System.Globalization.CultureInfo.InvariantCulture))
        sCurrSlewDown = rangeCurrSlewDown.Value.ToString
    End Sub

    Public Sub New()
        ' This call must be the first statement in the method
        InitializeComponent()
    End Sub

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' The codes match DoQryInit, and CCLS is assumed when no option is checked.
    ''' </summary>
    Private Sub DoKeepSetting()
        ' keep setting before refreshing from control
        If optCVHS.Checked Then
            sOutpMode = "0"
        ElseIf optCCHS.Checked Then
            sOutpMode = "1"
        ElseIf optCVLS.Checked Then
            sOutpMode = "2"
        Else
            sOutpMode = "3"
        End If

        sVolSlewUp = rangeVolSlewUp.Value
        sVolSlewDown = rangeVolSlewDown.Value
        sCurrSlewUp = rangeCurrSlewUp.Value
        sCurrSlewDown = rangeCurrSlewDown.Value
    End Sub
    ''' <summary>
    ''' Any code other than "0" to "2", including an empty one, selects CCLS.
    ''' </summary>
    Private Sub ReloadOuputMode()
        ' refresh output mode for previous and current setting
        If sOutpMode = "0" Then
            optCVHS.Checked = True
        ElseIf sOutpMode = "1" Then
            optCCHS.Checked = True
        ElseIf sOutpMode = "2" Then
            optCVLS.Checked = True
        Else
            optCCLS.Checked = True
        End If

    End Sub
End Class
