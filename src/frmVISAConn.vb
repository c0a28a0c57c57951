' Hosts a connection dialog that lists VISA resources, opens a message-based session on the chosen
' one and exchanges text commands with the instrument. Choosing or typing a resource runs
' DoCheckConnection, which opens the session, sends the query in the write box and marks the
' device connected only if the reply contains "PSW". On success the parent gets a firmware string
' and a connection mode is recorded. Other code drives the instrument through getCmd and sendCmd,
' which fill the write box and reuse doQuery and doSend, so the text boxes double as the command
' buffer. A failed write or query closes the session through DevClose.
Option Strict Off
Option Explicit On

Imports Ivi.Visa.Interop
Public Class frmVISAConn
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Counts failed writes in doSend and is set back to 0 by any successful write, query or
    ''' accepted connection.
    ''' </summary>
    Dim iErrCount As Integer = 0
    ''' <summary>
    ''' Late bound under Option Strict Off, so FirmwareVer and Activate are resolved on the parent
    ''' at run time.
    ''' </summary>
    Public oParent As Object
    Public bDevConnected As Boolean = False
    ''' <summary>
    ''' Set by DoCheckConnection to 2 for a TCP resource, 1 for ASRL, 3 for any other accepted
    ''' resource and 0 when the reply is not accepted.
    ''' </summary>
    Public iConnedMode As Integer = 0
    Dim lastResourceString As String = Nothing
    ''' <summary>
    ''' Created once per form instance and reused for every FindRsrc and Open call.
    ''' </summary>
    Dim VisaRM As ResourceManager = New ResourceManager()
    Public dev488 As FormattedIO488
    ''' <summary>
    ''' True once termination has been configured for the current session.
    ''' </summary>
    Private bTermChar As Boolean = False

    ''' <summary>
    ''' Binds the name nispy_WriteTextEntry to the DLL export nispy_debug, with Auto choosing string
    ''' marshaling for the platform.
    ''' </summary>
    Private Declare Auto Function nispy_WriteTextEntry Lib "NiSpyLog.dll" Alias "nispy_debug" (ByVal MessageToLog As String) As Integer


    Private Sub frmVISAConn_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The box holds a literal backslash and n, which ReplaceCommonEscapeSequences turns into a
        ' line feed before sending. Any command typed earlier is overwritten each time the form is
        ' activated.
        writeTextBox.Text = "*IDN?\n"
    End Sub

    Private Sub FormVISAConn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts with only the open button usable until a session exists.
        Me.SetupControlState(False)
    End Sub

    Private Sub SelectResource()
        Try

            ' The "?*" pattern matches every resource. An exception, as when nothing matches,
            ' falls to the catch below and leaves the list empty.
            Dim resources() As String = VisaRM.FindRsrc("?*")
            For Each s As String In resources
                availableResourcesListBox.Items.Add(s)
            Next
        Catch exp As System.Exception
            MessageBox.Show("Cannot find any connected device!" & vbNewLine & exp.Message)
        End Try
    End Sub

    Private Sub availableResourcesListBox_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles availableResourcesListBox.DoubleClick
        Dim res As String
        res = availableResourcesListBox.SelectedItem
        visaResourceNameTextBox.Text = res

        ' The selection has already triggered a connection attempt through SelectedIndexChanged,
        ' so the double-click only confirms and hides the form.
        DialogResult = Windows.Forms.DialogResult.OK

        btnOK_Click(sender, e)
    End Sub

    Private Sub availableResourcesListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles availableResourcesListBox.SelectedIndexChanged
        Dim res As String
        res = availableResourcesListBox.SelectedItem
        visaResourceNameTextBox.Text = res
        ' Selecting an entry immediately tries to open it, closing any session held before.
        Me.DoCheckConnection(visaResourceNameTextBox.Text)
    End Sub

    Private Sub openSession_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSessionButton.Click
        Cursor.Current = Cursors.WaitCursor
        availableResourcesListBox.Items.Clear()
        visaResourceNameTextBox.Text = String.Empty
        SelectResource()
        btnEditResource.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub

    Public Sub DevClose()
        ' The session is closed, and the connection flag and firmware version are reset.
        If Not dev488 Is Nothing Then
            ' The interop type is cast to Object so Close is called late bound.
            CObj(dev488).Close()
            dev488 = Nothing
        End If
        ' Clearing the parent's firmware value signals that no device is attached.
        oParent.FirmwareVer = ""
        availableResourcesListBox.Items.Clear()
        visaResourceNameTextBox.Text = ""
        writeTextBox.Text = "*IDN?\n"
        readTextBox.Text = ""
        btnEditResource.Enabled = False
        bDevConnected = False
        Me.SetupControlState(False)
    End Sub

    Private Sub closeSession_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeSessionButton.Click
        DevClose()
    End Sub

    'Send a message to Device, add detect message string /n then response.
    Private Sub doQuery()
        Try
            Dim cmdSnd As String
            Dim resp As String

            ' For example "*IDN?\n" typed in the box becomes "*IDN?" followed by a line feed
            ' (&HA).
            cmdSnd = ReplaceCommonEscapeSequences(writeTextBox.Text)
            dev488.WriteString(cmdSnd, True)

            ' Termination is turned on once per session, after the first write and before the
            ' read. ReadString then stops at a line feed (&HA). DoCheckConnection clears
            ' bTermChar so each new session gets this again, but a TCP one, which keeps it off.
            If Me.bTermChar = False Then
                dev488.IO.TerminationCharacterEnabled = True
                dev488.IO.TerminationCharacter = &HA
                Me.bTermChar = True
            End If

            ' Without the termination setup above, this read can run until timeout rather than
            ' stopping at the line end.
            resp = dev488.ReadString

            ' The reply is shown with its control characters turned back into visible escapes,
            ' which getCmd later relies on.
            readTextBox.Text = InsertCommonEscapeSequences(resp)
            iErrCount = 0
        Catch exp As Exception
            ' Unlike doSend, a failed query does not increase iErrCount.
            bDevConnected = False
            MsgBox("Please Check Device is connected! " & vbNewLine & " Restart device and try again" & vbNewLine & "Caused by " & exp.Message, MsgBoxStyle.Critical)
            DevClose()
        End Try
    End Sub

    Private Sub query_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles queryButton.Click
        Cursor.Current = Cursors.WaitCursor
        doQuery()
        Cursor.Current = Cursors.Default
    End Sub

    'Send a message to Device
    Private Function doSend() As Boolean

        ' Returns True unless the write throws.
        doSend = True

        Try
            Dim cmdSnd As String
            cmdSnd = ReplaceCommonEscapeSequences(writeTextBox.Text)
            dev488.WriteString(cmdSnd, True)
            iErrCount = 0
        Catch exp As Exception
            iErrCount = iErrCount + 1
            doSend = False
            bDevConnected = False
            MsgBox("Please Check Device is connected! " & vbNewLine & " Restart device and try again" & vbNewLine & "Caused by " & exp.Message, MsgBoxStyle.Critical)
            ' The session is closed on any write failure, so callers must reconnect before sending
            ' again.
            DevClose()
        End Try

    End Function

    Private Sub write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles writeButton.Click
        doSend()
    End Sub

    'Detect response from connected device.
    Private Sub read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readButton.Click
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim resp As String
            ' Reads whatever the device has pending; errors are only reported and the session
            ' stays open.
            resp = dev488.ReadString
            readTextBox.Text = InsertCommonEscapeSequences(resp)
        Catch exp As System.Exception
            MessageBox.Show(exp.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearButton.Click
        readTextBox.Text = String.Empty
    End Sub

    'Set form control state after device is connected.
    Private Sub SetupControlState(ByVal isSessionOpen As Boolean)

        ' Open and close are kept mutually exclusive so a session cannot be opened twice from the
        ' form.
        openSessionButton.Enabled = Not isSessionOpen

        closeSessionButton.Enabled = isSessionOpen
        queryButton.Enabled = isSessionOpen
        writeButton.Enabled = isSessionOpen
        readButton.Enabled = isSessionOpen
        writeTextBox.Enabled = isSessionOpen
        clearButton.Enabled = isSessionOpen

        If isSessionOpen Then
            readTextBox.Text = String.Empty
            writeTextBox.Focus()
        End If
    End Sub

    Private Function ReplaceCommonEscapeSequences(ByVal s As String) As String
        ' Only the two-character texts \n and \r are converted; other backslash sequences pass
        ' through unchanged.
        Return s.Replace("\n", ControlChars.Lf).Replace("\r", ControlChars.Cr)
    End Function

    Private Function InsertCommonEscapeSequences(ByVal s As String) As String
        Return s.Replace(ControlChars.Lf, "\n").Replace(ControlChars.Cr, "\r")
    End Function

    Private Sub visaResourceNameTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles visaResourceNameTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.DoCheckConnection(visaResourceNameTextBox.Text)
        End If
    End Sub

    Private Sub visaResourceNameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles visaResourceNameTextBox.TextChanged

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Hides rather than closes, so the session and dev488 stay available to the parent.
        Me.Hide() ' Close with select on resource..
        oParent.Activate()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Hide() ' Close with select one resource...
        oParent.Activate()
    End Sub

    Public Function getCmd(ByVal sCmd As String) As String
        getCmd = ""
        ' Returns an empty string when no accepted device is connected or the command is empty.
        If bDevConnected And (sCmd <> String.Empty) Then
            readTextBox.Text = String.Empty
            ' A line feed terminator is appended in escaped form, for example "VOLT?" becomes
            ' "VOLT?\n" in the box.
            writeTextBox.Text = sCmd & "\n"
            doQuery()
            If readTextBox.Text <> String.Empty Then
                getCmd = readTextBox.Text
            End If
        End If
        ' Removes the escaped line feeds added by InsertCommonEscapeSequences, so a reply of "ABC"
        ' plus a line feed returns "ABC". An escaped \r is left in place.
        getCmd = getCmd.Replace("\n", "")
    End Function


    Public Function sendCmd(ByVal sCmd As String) As Boolean
        sendCmd = False
        If bDevConnected And (sCmd <> String.Empty) Then
            writeTextBox.Text = sCmd & "\n"
            ' doSend closes the session on failure, so a False result also means bDevConnected is
            ' now False.
            sendCmd = doSend()
        End If
    End Function


    Private Sub DoCheckConnection(ByVal sConnStr As String)
        ' Reset so the first query on the new session configures termination.
        bTermChar = False

        If Not dev488 Is Nothing Then
            ' Any earlier session is closed before a new one replaces dev488.
            CObj(dev488).Close()
            bDevConnected = False
        End If

        If sConnStr <> String.Empty Then
            oParent.FirmwareVer = ""
            lastResourceString = sConnStr
            Cursor.Current = Cursors.WaitCursor
            Try
                dev488 = New FormattedIO488()
                ' Assigning the opened session to IO throws InvalidCastException when the resource
                ' is not message-based, which the first catch reports.
                dev488.IO = VisaRM.Open(lastResourceString, AccessMode.NO_LOCK)
                SetupControlState(True)
                ' Disable Term char on TCPIP for USB on LAN for VSA-15C config. module to fix no response on Prologix ser/net 
                ' GPIB device.
                If InStr(visaResourceNameTextBox.Text, "TCP") > 0 Then
                    dev488.IO.TerminationCharacterEnabled = False
                    ' Marking termination as done stops doQuery from turning it back on for this
                    ' TCP session.
                    Me.bTermChar = True
                End If
                ' Sends the current write box contents, normally the identification query set on
                ' activation. doQuery handles its own errors and calls DevClose on failure.
                Me.query_Click(Me, System.EventArgs.Empty)
                ' Only a reply containing "PSW" is accepted. Otherwise the session stays open with
                ' controls enabled, but getCmd and sendCmd refuse to run. InStr is case-sensitive
                ' here, so "psw" would not match.
                If InStr(readTextBox.Text, "PSW") > 0 Then
                    bDevConnected = True
                    ' TCP is tested before ASRL, so a name containing both counts as TCP. For
                    ' example "ASRL3::INSTR" gives 1 and "USB0::INSTR" gives 3.
                    If InStr(visaResourceNameTextBox.Text, "TCP") <> 0 Then
                        iConnedMode = 2
                    ElseIf InStr(visaResourceNameTextBox.Text, "ASRL") <> 0 Then
                        iConnedMode = 1
                    Else
                        iConnedMode = 3
                    End If
                    oParent.FirmwareVer = modCommand.GetFirmVer(readTextBox.Text)
                    iErrCount = 0
                Else
                    bDevConnected = False
                    iConnedMode = 0
                End If
            Catch comInvalidCast As System.InvalidCastException
                MessageBox.Show("Resource selected must be a message-based session")
            Catch excError As System.Exception
                ' For TCP resources the raw error is replaced by setup guidance for a USB
                ' connection.
                If InStr(visaResourceNameTextBox.Text, "TCP") > 0 Then
                    MsgBox("Please try to connect the product to PC by USB port." & vbNewLine & "Config the PSW function as below:" & vbNewLine & "F-21: 2 (USB-CDC)" & vbNewLine & "F-22: 2 (USB-CDC)" & vbNewLine + "Restart the Application software." & vbNewLine & "Config the LAN setting by the [LAN Config] form.", MsgBoxStyle.Information)
                Else
                    MessageBox.Show(excError.Message)
                End If
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub frmVISAConn_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus

    End Sub

    Private Sub btnEditResource_Click(sender As Object, e As EventArgs) Handles btnEditResource.Click
        Dim frmCfg As FrmGPIBCfg
        frmCfg = New FrmGPIBCfg(visaResourceNameTextBox.Text)
        frmCfg.ShowDialog()
        ' The resource is reopened only when the dialog returns a different string; an unchanged
        ' one keeps the current session.
        If visaResourceNameTextBox.Text <> frmCfg.sResourceString Then
            visaResourceNameTextBox.Text = frmCfg.sResourceString
            DoCheckConnection(visaResourceNameTextBox.Text)
        End If
    End Sub
End Class
