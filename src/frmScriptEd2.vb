''' <summary>
''' Sequence editor: runs, pauses and stops the program loaded in the supply. The data log's
''' sequence group calls the same handlers and copies the Enabled state of these buttons.
''' </summary>
Public Class frmScriptEd2
    Public oConn As frmVISAConn
    Public oParent As MainForm1

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sends the program state. Run is enabled while stopped or paused; Stop, Pause and StopSeq
    ''' while running.
    ''' </summary>
    Private Sub SetProgState(ByVal sState As String, ByVal bRunning As Boolean)
        oConn.sendCmd("PROG:STAT " + sState)
        btnProgRun.Enabled = Not bRunning
        btnProgStop.Enabled = bRunning
        btnProgPaused.Enabled = bRunning
        btnProgStopSeq.Enabled = bRunning
    End Sub

    Public Sub btnProgRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgRun.Click
        SetProgState("RUN", True)
    End Sub

    Public Sub btnProgStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgStop.Click
        SetProgState("STOP", False)
    End Sub

    Public Sub btnProgPaused_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgPaused.Click
        SetProgState("PAUSE", False)
    End Sub

    Public Sub btnProgStopSeq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgStopSeq.Click
        SetProgState("STOP", False)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The result ends the dialog without disposing it, so the one instance the main window
        ' keeps is shown again.
        Me.DialogResult = DialogResult.OK
        oParent.Activate()
    End Sub
End Class
