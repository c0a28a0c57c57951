' A dialog that reads six integer settings from a connected instrument, shows each one as a
' checked radio button, and sends a new value when the user clicks a different button. DoQryInit
' fills the integer fields from oConn.getCmd queries and checks the matching radios. Each Click
' handler either undoes the click through a Reload method or passes the new value to
' PwrOnChangeState. PwrOnChangeState asks once for restart consent, sends the set command and
' records the value. Once consent is given, bChanged makes btnOk either reboot the device and end
' the application, or ask for a manual restart and close the connection.
Imports pswapp.modCommand

Public Class frmPowerCfg
    ''' <summary>
    ''' Every query, set command, reboot and close goes through this connection. Load reads
    ''' oConn.bDevConnected, so it must be set before the form loads.
    ''' </summary>
    Public oConn As frmVISAConn
    ''' <summary>
    ''' Supplies bConnected, bOutputMode and FirmwareVer, and is re-activated when OK is pressed.
    ''' </summary>
    Public oParent As MainForm1
    ''' <summary>
    ''' Hold the last value read from or sent to the device, one per radio group. Each value indexes
    ''' a button in its group, for example iMsl 0 to 4 maps to rdoMLocal, rdoMP1, rdoMP2, rdoSP,
    ''' rdoSS. A value outside a group's cases checks nothing, so the group keeps its current
    ''' selection.
    ''' </summary>
    Dim iVoltCtrl, iCurrCtrl, iOutpPon, iMsl, iBtrProt, iOutpExtMode As Integer
    ''' <summary>
    ''' True only while Load runs DoQryInit. Every Click handler does nothing while it is set.
    ''' </summary>
    Dim bRefreshMode As Boolean = False
    ''' <summary>
    ''' Set when the user answers Yes to the restart prompt and kept until OK is pressed. While it
    ''' is True, further clicks send their commands without asking again, and OK starts the restart
    ''' path.
    ''' </summary>
    Dim bChanged As Boolean = False

    Private Sub frmPowerCfg_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated


    End Sub

    Private Sub frmPowerCfg_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The button first follows the device connection state, then is forced on below when the
        ' parent reports a connection.
        btnRefresh.Enabled = oConn.bDevConnected
        If oParent.bConnected Then
            btnRefresh.Enabled = True
            bRefreshMode = True
            ' bRefreshMode is raised around the query so radio changes made while loading are not
            ' treated as user choices.
            DoQryInit()
            bRefreshMode = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the six settings in a fixed order: voltage control, current control, power-on output,
    ''' MSL, breaker, external output mode. Each setting is stored first and then its radio is
    ''' checked. If the parent is not connected, nothing is queried and the fields and radios keep
    ''' their previous state.
    ''' </summary>
    Private Sub DoQryInit()
        If oParent.bConnected Then
            ' For example, a reply of 2 stores iVoltCtrl = 2 and checks rdoCVExtRRise.
            iVoltCtrl = CType(oConn.getCmd(cmdQryConfVoltCtrl), Integer)
            Select Case iVoltCtrl
                Case 0 : rdoCVLocal.Checked = True
                Case 1 : rdoCVExtV.Checked = True
                Case 2 : rdoCVExtRRise.Checked = True
                Case 3 : rdoCVExtRFall.Checked = True
            End Select

            iCurrCtrl = CType(oConn.getCmd(cmdQryConfCurrCtrl), Integer)
            Select Case iCurrCtrl
                Case 0 : rdoCCLocal.Checked = True
                Case 1 : rdoCCExtV.Checked = True
                Case 2 : rdoCCExtRRise.Checked = True
                Case 3 : rdoCCExtRFall.Checked = True
            End Select

            iOutpPon = CType(oConn.getCmd(cmdQryConfOutpPon), Integer)
            Select Case iOutpPon
                Case 0 : rdoPwrOff.Checked = True
                Case 1 : rdoPwrOn.Checked = True
            End Select

            iMsl = CType(oConn.getCmd(cmdQryConfMsl), Integer)
            Select Case iMsl
                Case 0 : rdoMLocal.Checked = True
                Case 1 : rdoMP1.Checked = True
                Case 2 : rdoMP2.Checked = True
                Case 3 : rdoSP.Checked = True
                Case 4 : rdoSS.Checked = True
            End Select

            iBtrProt = CType(oConn.getCmd(cmdQryConfBtrProt), Integer)
            Select Case iBtrProt
                Case 0 : rdoBreakerOff.Checked = True
                Case 1 : rdoBreakerOn.Checked = True
            End Select

            iOutpExtMode = CType(oConn.getCmd(cmdQryConfOutpExtMode), Integer)
            Select Case iOutpExtMode
                Case 0 : rdoExternalOutOff.Checked = True
                Case 1 : rdoExternalOutOn.Checked = True
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Rereads all six settings from the device. Unlike Load, it does not change bRefreshMode.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        'update configs from device upon entry  
        DoQryInit()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only acts when a change was confirmed and sent during this dialog session and the form
        ' is not loading.
        If Not bRefreshMode And bChanged Then
            bChanged = False
            ' Mid drops the first character of the version string and Val parses the leading
            ' number that follows. For example, a remainder of "1.20" gives 1.2, which is above
            ' 1.18 and takes the reboot path; a remainder of "1.18" is not greater, so the user is
            ' asked to restart by hand.
            If Val(Mid(oParent.FirmwareVer, 2)) > 1.18 Then
                ' The reboot is sent without reading a reply. The one-second pause gives it time
                ' to go out before End terminates the whole process, so DevClose below runs only
                ' in the manual-restart branch.
                oConn.SendCmd(":syst:reb") 'do not wait resp
                Threading.Thread.Sleep(1000)
                End 'close the application
            Else
                MsgBox("Please Restart PSW device!", vbOKOnly + vbInformation)
            End If
            oConn.DevClose()
        End If
        ' The result ends the dialog without disposing it, so its stored values and the bChanged
        ' flag carry over to the next time it is shown.
        Me.DialogResult = DialogResult.OK
        ' Brings the main form back to the front after the dialog result is set.
        oParent.Activate()

    End Sub

#Region "rdoCV checked"
    ''' <summary>
    ''' The CheckedChanged handlers are empty; the Click handlers below do all of the device work.
    ''' </summary>
    Private Sub rdoCVLocal_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoCVLocal.CheckedChanged

    End Sub

    Private Sub rdoCVExtV_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoCVExtV.CheckedChanged

    End Sub

    Private Sub rdoCVExtRRise_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoCVExtRRise.CheckedChanged

    End Sub

    Private Sub rdoCVExtRFall_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoCVExtRFall.CheckedChanged

    End Sub
#End Region

#Region "rdoCC checked"
    Private Sub rdoCCLocal_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoCCLocal.CheckedChanged

    End Sub

    ''' <summary>
    ''' This is the pattern every Click handler follows. It ignores clicks while the form is hidden
    ''' or loading. While the parent's output mode is on, it puts the radio back to the stored
    ''' value. Otherwise it hands the new value to PwrOnChangeState.
    ''' </summary>
    Private Sub rdoCCExtV_Click(sender As Object, e As System.EventArgs) Handles rdoCCExtV.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfCurrCtrl, "1", iCurrCtrl)
            Else
                ReloadCCCtrl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' reload out pon after changed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReloadOutpPon()
        ' Also serves as the fallback in PwrOnChangeState for any command not matched there, which
        ' covers the power-on output command.
        Select Case iOutpPon
            Case 0
                rdoPwrOff.Checked = True
            Case 1
                rdoPwrOn.Checked = True
        End Select
    End Sub

    Private Sub rdoCCExtRRise_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoCCExtRRise.CheckedChanged

    End Sub

    Private Sub rdoCCExtRFall_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoCCExtRFall.CheckedChanged

    End Sub
#End Region

    Private Sub rdoPwrOff_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoPwrOff.CheckedChanged

    End Sub

    Private Sub rdoPwrOn_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoPwrOn.CheckedChanged

    End Sub

#Region "Breaker Trip / Output Mode settings"

    Private Sub rdoBreakerOff_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoBreakerOff.CheckedChanged

    End Sub

    Private Sub rdoBreakerOn_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoBreakerOn.CheckedChanged

    End Sub

    Private Sub rdoExternalOutOff_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoExternalOutOff.CheckedChanged

    End Sub

    Private Sub rdoExternalOutOn_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoExternalOutOn.CheckedChanged

    End Sub
#End Region

#Region "MSL --Master System and Slave"

    Private Sub rdoMLocal_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoMLocal.CheckedChanged

    End Sub

    Private Sub rdoMP1_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoMP1.CheckedChanged

    End Sub

    Private Sub rdoMP2_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoMP2.CheckedChanged

    End Sub

    Private Sub rdoSP_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoSP.CheckedChanged

    End Sub

    Private Sub rdoSS_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoSS.CheckedChanged

    End Sub

#End Region

    ''' <summary>
    ''' This constructor leaves oParent and oConn as Nothing. Load dereferences both, so a caller
    ''' using it must assign the public fields before showing the form.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(oForm As MainForm1, oConnection As frmVISAConn)
        ' The references are stored before InitializeComponent builds the controls, so they are
        ' already set when Load runs.
        oParent = oForm : oConn = oConnection
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Puts the voltage-control radios back to iVoltCtrl, undoing a click that was refused or not
    ''' confirmed. It uses the same mapping as DoQryInit.
    ''' </summary>
    Private Sub ReloadCVCtrl()
        Select Case iVoltCtrl
            Case 0
                rdoCVLocal.Checked = True
            Case 1
                rdoCVExtV.Checked = True
            Case 2
                rdoCVExtRRise.Checked = True
            Case 3
                rdoCVExtRFall.Checked = True
        End Select

    End Sub
    ''' <summary>
    ''' Reload state from var(device) after changed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReloadCCCtrl()
        ' Same mapping as DoQryInit: 0 to 3 select rdoCCLocal, rdoCCExtV, rdoCCExtRRise,
        ' rdoCCExtRFall.
        Select Case iCurrCtrl
            Case 0
                rdoCCLocal.Checked = True
            Case 1
                rdoCCExtV.Checked = True
            Case 2
                rdoCCExtRRise.Checked = True
            Case 3
                rdoCCExtRFall.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Reload state from var(device) after changed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReloadOutpExtMode()
        ' 0 checks rdoExternalOutOff and 1 checks rdoExternalOutOn. Any other value leaves the
        ' group as it is.
        Select Case iOutpExtMode
            Case 0
                rdoExternalOutOff.Checked = True
            Case 1
                rdoExternalOutOn.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Reload state from var(device) after changed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReloadBtrProt()
        ' 0 checks rdoBreakerOff and 1 checks rdoBreakerOn, matching the values sent by the
        ' breaker Click handlers.
        Select Case iBtrProt
            Case 0
                rdoBreakerOff.Checked = True
            Case 1
                rdoBreakerOn.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Reload state from var(device) after changed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReloadMsl()


        ' 0 to 4 map to the five MSL radios in the order DoQryInit uses.
        Select Case iMsl
            Case 0
                rdoMLocal.Checked = True
            Case 1
                rdoMP1.Checked = True
            Case 2
                rdoMP2.Checked = True
            Case 3
                rdoSP.Checked = True
            Case 4
                rdoSS.Checked = True
        End Select


    End Sub

    ''' <summary>
    ''' Central step for every user change. The prompt appears only while bChanged is False, and
    ''' answering Yes sets it for the rest of the session. On consent, it sends the command followed
    ''' by a space and the mode, then stores the mode in the field passed ByRef. If the user
    ''' declines, the setting is not sent and the Select picks the Reload method for that command to
    ''' undo the radio click.
    ''' </summary>
    Private Sub PwrOnChangeState(sCommand As String, sMode As String, ByRef iSetting As Integer)
        If bChanged = False Then
            If MsgBoxResult.Yes = MsgBox("Need Restart PSW and Exit application!", vbYesNo) Then
                bChanged = True
            End If
        End If
        If bChanged Then
            ' For example, cmdSetConfCurrCtrl with "2" sends the command text, a space and 2.
            oConn.sendCmd(sCommand + " " + sMode)
            ' Because iSetting is ByRef, this writes straight into the form field passed in, such
            ' as iCurrCtrl. Later Reload calls then restore the newly sent value rather than the
            ' value originally read.
            iSetting = CType(sMode, Integer)
        Else
            ' Select Case compares the command strings by value. Any command not listed falls to
            ' ReloadOutpPon.
            Select Case sCommand
                Case cmdSetConfVoltCtrl : ReloadCVCtrl()
                Case cmdSetConfCurrCtrl : ReloadCCCtrl()
                Case cmdSetConfMsl : ReloadMsl()
                Case cmdSetConfBtrProt : ReloadBtrProt()
                Case cmdSetConfOutpExtMode : ReloadOutpExtMode()
                Case Else : ReloadOutpPon()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' change selection if any
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub rdoPwrOn_Click(sender As Object, e As EventArgs) Handles rdoPwrOn.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                ' Power-on output uses 1 here and 0 in rdoPwrOff_Click, matching the DoQryInit
                ' mapping.
                PwrOnChangeState(cmdSetConfOutpPon, "1", iOutpPon)
            Else
                ReloadOutpPon()
            End If
        End If
    End Sub
    Private Sub rdoPwrOff_Click(sender As Object, e As EventArgs) Handles rdoPwrOff.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfOutpPon, "0", iOutpPon)
            Else
                ReloadOutpPon()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Voltage-control handlers send 0 to 3 in the same order DoQryInit uses to check these radios.
    ''' </summary>
    Private Sub rdoCVExtV_Click(sender As Object, e As EventArgs) Handles rdoCVExtV.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfVoltCtrl, "1", iVoltCtrl)
            Else
                ReloadCVCtrl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends 0, which DoQryInit maps back to rdoCVLocal.
    ''' </summary>
    Private Sub rdoCVLocal_Click(sender As Object, e As EventArgs) Handles rdoCVLocal.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfVoltCtrl, "0", iVoltCtrl)
            Else
                ReloadCVCtrl()
            End If
        End If

    End Sub

    Private Sub rdoCVExtRRise_Click(sender As Object, e As EventArgs) Handles rdoCVExtRRise.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfVoltCtrl, "2", iVoltCtrl)
            Else
                ReloadCVCtrl()
            End If
        End If

    End Sub

    Private Sub rdoCVExtRFall_Click(sender As Object, e As EventArgs) Handles rdoCVExtRFall.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfVoltCtrl, "3", iVoltCtrl)
            Else
                ReloadCVCtrl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Current-control handlers send 0 to 3, matching ReloadCCCtrl.
    ''' </summary>
    Private Sub rdoCCLocal_Click(sender As Object, e As EventArgs) Handles rdoCCLocal.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfCurrCtrl, "0", iCurrCtrl)
            Else
                ReloadCCCtrl()
            End If
        End If
    End Sub

    Private Sub rdoCCExtRFall_Click(sender As Object, e As EventArgs) Handles rdoCCExtRFall.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfCurrCtrl, "3", iCurrCtrl)
            Else
                ReloadCCCtrl()
            End If
        End If
    End Sub

    Private Sub rdoCCExtRRise_Click(sender As Object, e As EventArgs) Handles rdoCCExtRRise.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfCurrCtrl, "2", iCurrCtrl)
            Else
                ReloadCCCtrl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' MSL handlers send 0 to 4 and undo the click with ReloadMsl while the parent's output mode is
    ''' on.
    ''' </summary>
    Private Sub rdoMLocal_Click(sender As Object, e As EventArgs) Handles rdoMLocal.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfMsl, "0", iMsl)
            Else
                ReloadMsl()
            End If
        End If
    End Sub

    Private Sub rdoMP1_Click(sender As Object, e As EventArgs) Handles rdoMP1.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfMsl, "1", iMsl)
            Else
                ReloadMsl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends 3, which ReloadMsl maps to rdoSP; rdoSS below sends 4 and rdoMP2 sends 2.
    ''' </summary>
    Private Sub rdoSP_Click(sender As Object, e As EventArgs) Handles rdoSP.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfMsl, "3", iMsl)
            Else
                ReloadMsl()
            End If
        End If
    End Sub

    Private Sub rdoSS_Click(sender As Object, e As EventArgs) Handles rdoSS.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfMsl, "4", iMsl)
            Else
                ReloadMsl()
            End If
        End If
    End Sub

    Private Sub rdoMP2_Click(sender As Object, e As EventArgs) Handles rdoMP2.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfMsl, "2", iMsl)
            Else
                ReloadMsl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Breaker handlers send 0 or 1 and fall back to ReloadBtrProt.
    ''' </summary>
    Private Sub rdoBreakerOff_Click(sender As Object, e As EventArgs) Handles rdoBreakerOff.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfBtrProt, "0", iBtrProt)
            Else
                ReloadBtrProt()
            End If
        End If
    End Sub

    Private Sub rdoBreakerOn_Click(sender As Object, e As EventArgs) Handles rdoBreakerOn.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfBtrProt, "1", iBtrProt)
            Else
                ReloadBtrProt()
            End If
        End If
    End Sub

    ''' <summary>
    ''' External output mode handlers send 0 or 1 and fall back to ReloadOutpExtMode.
    ''' </summary>
    Private Sub rdoExternalOutOff_Click(sender As Object, e As EventArgs) Handles rdoExternalOutOff.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfOutpExtMode, "0", iOutpExtMode)
            Else
                ReloadOutpExtMode()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends 1, which ReloadOutpExtMode maps back to rdoExternalOutOn.
    ''' </summary>
    Private Sub rdoExternalOutOn_Click(sender As Object, e As EventArgs) Handles rdoExternalOutOn.Click
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then 'system cannot remote change this while output is enable
                PwrOnChangeState(cmdSetConfOutpExtMode, "1", iOutpExtMode)
            Else
                ReloadOutpExtMode()
            End If
        End If
    End Sub

End Class
