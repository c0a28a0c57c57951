''' <summary>
''' A dialog that reads the LAN settings of a connected instrument through oConn and sends each
''' change back as a command. On Load, if oParent reports a connection, DoQryInit fills the boxes
''' and radio buttons from query replies, and DoKeepSetting then copies them into the fields, which
''' hold the last accepted values. Radio buttons send their command as soon as they change, and text
''' boxes send on Enter through doSetting. While oParent.bOutputMode is set, both kinds put back the
''' saved value instead of sending. The fields survive between showings because closing the dialog
''' only sets DialogResult.
''' </summary>
Public Class frmLANCfg
    ''' <summary>
    ''' Carries every query and set command. Only the two-argument constructor assigns it, and it
    ''' does so before InitializeComponent.
    ''' </summary>
    Public oConn As frmVISAConn
    ''' <summary>
    ''' Untyped, so bConnected, bOutputMode and Activate are late-bound calls. Load needs it set,
    ''' which only the two-argument constructor does.
    ''' </summary>
    Public oParent
    Dim bLoadFirst As Boolean = True
    ''' <summary>
    ''' Each string field holds the text last read or sent for its box, and Escape or output mode
    ''' puts the box back to it.
    ''' </summary>
    Dim sMACAddr As String
    Dim sHostName As String
    ''' <summary>
    ''' The integer fields hold 1 or 0 to mirror their radio pair, and a handler in output mode uses
    ''' them to reset Checked.
    ''' </summary>
    Dim iLanEnable As Integer
    Dim iLanDHCP As Integer
    Dim sIPAddr As String
    Dim sSubnetMask As String
    Dim sGateway As String
    Dim sDNS As String
    Dim iSocket As Integer
    Dim iWeb As Integer
    Dim iPassword As Integer
    ''' <summary>
    ''' The password is never queried, so this value comes only from DoKeepSetting or from a
    ''' password sent with Enter.
    ''' </summary>
    Dim sPassword As String = ""
    ''' <summary>True while DoQryInit sets the radio buttons from the device, so nothing is sent back.</summary>
    Dim bRefreshMode As Boolean = False

    


    ''' <summary>
    ''' Refresh stays disabled when there is no connection, and the controls then keep their
    ''' designer values.
    ''' </summary>
    Private Sub frmLANCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnRefresh.Enabled = False

        If oParent.bConnected Then
            btnRefresh.Enabled = True
            DoQryInit()
            ' Must run after DoQryInit, so the saved values match the instrument rather than the
            ' designer defaults.
            DoKeepSetting()
        End If
    End Sub

    ''' <summary>
    ''' Issues the queries in a fixed order. A reply other than 1 or 0 matches no Case, so that
    ''' radio pair keeps its earlier state.
    ''' </summary>
    Private Sub DoQryInit()
        If oParent.bConnected Then
            bRefreshMode = True
            Me.txtMACAddr.Text = oConn.getCmd(modCommand.cmdQryCommLanMac)
            Me.txtHostName.Text = oConn.getCmd(modCommand.cmdQryCommLanHost)
            Me.iLanEnable = oConn.getCmd(modCommand.cmdQryCommEnableLan)
            Select Case iLanEnable
                Case 1
                    Me.rdoLanEnable.Checked = True
                Case 0
                    Me.rdoLanDisable.Checked = True
            End Select
            Me.iLanDHCP = oConn.getCmd(modCommand.cmdQryCommLanDhcp)
            Select Case iLanDHCP
                Case 1
                    Me.rdoDHCPEnable.Checked = True
                Case 0
                    Me.rdoDHCPDisable.Checked = True
            End Select
            Me.txtIPAddr.Text = oConn.getCmd(modCommand.cmdQryCommLanIpad)
            Me.txtSubnetMask.Text = oConn.getCmd(modCommand.cmdQryCommLanSmas)
            Me.txtGateway.Text = oConn.getCmd(modCommand.cmdQryCommLanGate)
            Me.txtDNS.Text = oConn.getCmd(modCommand.cmdQryCommLanDns)
            iSocket = oConn.getCmd(modCommand.cmdQryCommEnableSock)
            Select Case iSocket
                Case 1
                    Me.rdoSocketEnable.Checked = True
                Case 0
                    Me.rdoSocketDisable.Checked = True
            End Select
            iWeb = oConn.getCmd(modCommand.cmdQryCommEnableWeb)
            Select Case iWeb
                Case 1
                    Me.rdoWebEnable.Checked = True
                Case 0
                    Me.rdoWebDisable.Checked = True
            End Select
            iPassword = oConn.getCmd(modCommand.cmdQryCommLanWebPact)
            Select Case iPassword
                Case 1
                    Me.rdoPasswordEnable.Checked = True
                Case 0
                    Me.rdoPasswordDisable.Checked = True
            End Select
            ' Cleared only after every Checked assignment, so the CheckedChanged events those
            ' assignments raise return early.
            bRefreshMode = False
        End If
    End Sub


    ''' <summary>
    ''' Re-queries without calling DoKeepSetting. The integer fields are overwritten inside
    ''' DoQryInit, but the string fields keep their older values, so Escape in a text box returns
    ''' the text from before the refresh.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        DoQryInit()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The result ends the dialog without disposing it, so the instance and its saved values are
        ' kept for the next time it is shown. ControlBox is off, so this button is the only way to
        ' dismiss the form.
        Me.DialogResult = DialogResult.OK
        ' Hands focus back to the main window.
        oParent.Activate()
    End Sub

    Private Sub txtMACAddr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMACAddr.KeyDown
        Me.doSetting(cmdSetCommLanMac, txtMACAddr, sMACAddr, e)
    End Sub

    Private Sub rdoLanEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoLanEnable.CheckedChanged
        ' bRefreshMode keeps the Checked changes made by DoQryInit, on Load or Refresh, from being
        ' sent back to the instrument.
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                ' Only the LAN enable command carries ",LAN" after the value, so it sends
                ' cmdSetCommEnableLan & " 1,LAN".
                oConn.sendCmd(cmdSetCommEnableLan & " 1" & ",LAN")
                Me.iLanEnable = 1
            Else
                ' In output mode the click is undone by setting Checked from the saved value. For
                ' example, with iLanEnable = 0 this clears rdoLanEnable again.
                Me.rdoLanEnable.Checked = (iLanEnable = 1)
            End If
        End If
    End Sub


    Private Sub rdoLanDisable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoLanDisable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommEnableLan & " 0" & ",LAN")
                Me.iLanEnable = 0
            Else
                ' Same restore for the other button of the pair. When the selection moves, both
                ' buttons raise CheckedChanged, so together they return the pair to the last
                ' accepted state.
                Me.rdoLanDisable.Checked = (iLanEnable = 0)
            End If
        End If
    End Sub

    Private Sub rdoDHCPEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDHCPEnable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                ' A space separates the command from the value, unlike the text settings sent by
                ' doSetting.
                Me.oConn.sendCmd(cmdSetCommLanDhcp & " 1")
                Me.iLanDHCP = 1
            Else
                Me.rdoDHCPEnable.Checked = (iLanDHCP = 1)
            End If
        End If
    End Sub

    Private Sub rdoDHCPDisable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDHCPDisable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                Me.oConn.sendCmd(cmdSetCommLanDhcp & " 0")
                Me.iLanDHCP = 0
            Else
                ' With iLanDHCP = 1, a click on Disable is reversed here.
                Me.rdoDHCPDisable.Checked = (iLanDHCP = 0)
            End If
        End If
    End Sub

    Private Sub txtHostName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHostName.KeyDown
        Me.doSetting(cmdSetCommLanHost, txtHostName, sHostName, e)
    End Sub

    Private Sub txtIPAddr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIPAddr.KeyDown
        Me.doSetting(cmdSetCommLanIpad, txtIPAddr, sIPAddr, e)
    End Sub

    Private Sub txtSubnetMask_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubnetMask.KeyDown
        Me.doSetting(cmdSetCommLanSmas, txtSubnetMask, sSubnetMask, e)
    End Sub

    Private Sub txtGateway_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGateway.KeyDown
        Me.doSetting(cmdSetCommLanGate, txtGateway, sGateway, e)
    End Sub

    Private Sub txtDNS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDNS.KeyDown
        Me.doSetting(cmdSetCommLanDns, txtDNS, sDNS, e)
    End Sub

    ''' <summary>
    ''' Follows the LAN pair, without the ",LAN" suffix.
    ''' </summary>
    Private Sub rdoSocketEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSocketEnable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                Me.oConn.sendCmd(cmdSetCommEnableSock & " 1")
                Me.iSocket = 1
            Else
                Me.rdoSocketEnable.Checked = (iSocket = 1)
            End If
        End If
    End Sub

    Private Sub rdoSocketDisable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSocketDisable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                Me.oConn.sendCmd(cmdSetCommEnableSock & " 0")
                Me.iSocket = 0
            Else
                Me.rdoSocketDisable.Checked = (iSocket = 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Web server pair, same pattern, backed by iWeb.
    ''' </summary>
    Private Sub rdoWebEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoWebEnable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                Me.oConn.sendCmd(cmdSetCommEnableWeb & " 1")
                Me.iWeb = 1
            Else
                Me.rdoWebEnable.Checked = (iWeb = 1)
            End If
        End If
    End Sub

    Private Sub rdoWebDisable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoWebDisable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                Me.oConn.sendCmd(cmdSetCommEnableWeb & " 0")
                Me.iWeb = 0
            Else
                Me.rdoWebDisable.Checked = (iWeb = 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Web password protection on or off. The password text itself goes through txtPassword and
    ''' doSetting.
    ''' </summary>
    Private Sub rdoPasswordEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPasswordEnable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                Me.oConn.sendCmd(cmdSetCommLanWebPact & " 1")
                Me.iPassword = 1
            Else
                Me.rdoPasswordEnable.Checked = (iPassword = 1)
            End If
        End If
    End Sub

    Private Sub rdoPasswordDisable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPasswordDisable.CheckedChanged
        If Me.Visible And Not bRefreshMode Then
            If Not oParent.bOutputMode Then
                Me.oConn.sendCmd(cmdSetCommLanWebPact & " 0")
                Me.iPassword = 0
            Else
                Me.rdoPasswordDisable.Checked = (iPassword = 0)
            End If
        End If
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        Me.doSetting(cmdSetCommLanWebPass, txtPassword, sPassword, e)
    End Sub

    ''' <summary>
    ''' The designer constructor leaves oParent and oConn unset, so Load cannot run its late-bound
    ''' check on this instance.
    ''' </summary>
    Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    ''' <summary>
    ''' Both references are stored before InitializeComponent, so they are in place before any form
    ''' event can use them.
    ''' </summary>
    Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)

        ' 此為設計工具所需的呼叫。
        oParent = oForm
        oConn = oConnection
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub
    ''' <summary>
    ''' Snapshots what is shown into the saved fields. IIf maps Checked to 1 or 0, so a pair with
    ''' neither button checked records 0.
    ''' </summary>
    Private Sub DoKeepSetting()

        sMACAddr = Me.txtMACAddr.Text
        sHostName = Me.txtHostName.Text
        iLanEnable = IIf(Me.rdoLanEnable.Checked, 1, 0)
        iLanDHCP = IIf(Me.rdoDHCPEnable.Checked, 1, 0)
        sIPAddr = Me.txtIPAddr.Text
        sSubnetMask = Me.txtSubnetMask.Text
        sGateway = Me.txtGateway.Text
        sDNS = Me.txtDNS.Text
        iSocket = IIf(Me.rdoSocketEnable.Checked, 1, 0)
        iWeb = IIf(Me.rdoWebEnable.Checked, 1, 0)
        iPassword = IIf(Me.rdoPasswordEnable.Checked, 1, 0)
        sPassword = txtPassword.Text
    End Sub

    ''' <summary>
    ''' Runs on every key in the address, host and password boxes. Any key but Enter or Escape turns
    ''' the box yellow to mark an unsent edit, and both Enter and Escape turn it white again. txtBox
    ''' is Object, so TextBox and MaskedTextBox share this path through late binding. Unlike the
    ''' radio handlers, no space is put between sCmd and the value. The IP, mask, gateway and DNS
    ''' boxes are checked as addresses; a value sent becomes the box's saved value, sOld.
    ''' </summary>
    Private Sub doSetting(ByVal sCmd As String, ByRef txtBox As Object, ByRef sOld As String, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                If Not oParent.bOutputMode Then
                    ' Reference comparison picks out the four address boxes, which get validation
                    ' and quoting.
                    If txtBox Is txtIPAddr Or txtBox Is txtSubnetMask Or txtBox Is txtGateway Or txtBox Is txtDNS Then
                        ' When the check fails, nothing is sent and sOld stays as it was. The box
                        ' keeps the rejected text but still turns white below, and Escape brings
                        ' back the old value.
                        If chkIPFmt(txtBox.Text) Then
                            Me.oConn.sendCmd(sCmd & """" + txtBox.Text.trim + """")
                            sOld = txtBox.Text
                        End If
                    Else
                        ' The MAC, host and password values go out raw, with no quotes and no
                        ' trim.
                        Me.oConn.sendCmd(sCmd + txtBox.Text)
                        sOld = txtBox.Text
                    End If
                Else
                    ' In output mode the edit is thrown away rather than sent.
                    txtBox.Text = sOld
                End If
                txtBox.BackColor = Color.White
            Case Keys.Escape
                txtBox.Text = sOld
                txtBox.BackColor = Color.White
            Case Else
                txtBox.BackColor = Color.Yellow
        End Select
    End Sub

    Private Function chkIPFmt(ByVal sAddr As String) As Boolean
        ' bMsg is never set True, so bIsOK And bMsg always yields False and acts as a plain
        ' failure flag.
        Dim bMsg As Boolean = False
        Dim bIsOK As Boolean = True

        Dim aIPAddr() As String = Split(sAddr, ".")
        ' Parts are read as Double, so out-of-range values such as 300 or -1 compare without
        ' overflow.
        Dim iParam As Double
        If aIPAddr.Count = 4 Then
            For i As Integer = 0 To 3
                If IsNumeric(aIPAddr(i)) Then
                    ' The implicit conversion from String to Double is valid here because
                    ' IsNumeric has already accepted the text.
                    iParam = aIPAddr(i)
                    If iParam < 0 Or iParam > 255 Then
                        bIsOK = bIsOK And bMsg
                        MsgBox("Each one of IP,Mask,Gateway,DNS value must be between 0 and 255!")
                    End If
                Else
                    bIsOK = bIsOK And bMsg
                    MsgBox("IP,Mask,Gateway,DNS need numbers format")
                End If
            Next
        Else
            bIsOK = False
            MsgBox("IP,Mask,Gateway,DNS need 4 numbers. Each of value is between 0 and 255!")
        End If
        Return bIsOK
    End Function

End Class
