Public Class frmSysInfo
    Public oConn As frmVISAConn
    Public oParent As Object

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The result keeps the instance reusable; with ControlBox off, this button is the only way out.
        Me.DialogResult = DialogResult.OK
        oParent.Activate()

    End Sub

    Private Sub frmSysInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If oParent.bConnected Then
            Call DoQryInit()
        End If
    End Sub

    Private Sub DoQryInit()
        Dim sResp As String
        Dim sData() As String
        Dim iPos As Integer
        If oParent.bConnected Then
            sResp = oConn.getCmd(cmdQryInf)
            If sResp <> "" Then
                ' Indices 0 to 7 are read; a reply with fewer comma-separated fields leaves the
                ' missing ones empty.
                sData = sResp.Split(",")
                ReDim Preserve sData(7)
                txtModule.Text = sData(0)
                If txtModule.Text <> "" Then
                    ' InStr is 1-based; Mid keeps text from "CYDAREL" on, so "xxCYDAREL PSW"
                    ' becomes "CYDAREL PSW". A name without it stays as it is.
                    iPos = InStr(txtModule.Text, "CYDAREL")
                    If iPos > 0 Then txtModule.Text = Mid(txtModule.Text, iPos)
                End If
                txtSerial.Text = sData(1)
                txtFirmwareVer.Text = sData(2)
                txtKeyboardVer.Text = sData(3)
                txtAnalogCtrlVer.Text = sData(4)
                txtKernelBuild.Text = sData(5)
                txtTestCmdVer.Text = sData(6)
                txtSoftwareVer.Text = sData(7)
            End If
        End If
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
