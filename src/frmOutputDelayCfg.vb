' Dialog that reads and sets an instrument's output on and off delays over a connection object. On
' load and on Refresh, if the parent reports a connection, it queries both delays and shows them
' in two numeric controls. Each change to a control sends the matching set command. The stored
' delay strings feed a flag that is true when either delay is nonzero.
Imports System.Globalization

Public Class frmOutputDelayCfg
    Public oConn As frmVISAConn
    Public oParent As Object

    Public ReadOnly Property bDlyFlag() As Boolean
        Get
            ' Val reads the leading number of each string, so the "0" defaults give False until a
            ' query or DoKeepSetting fills them.
            If (Val(sOnDelay) <> 0 Or Val(sOffDelay) <> 0) Then
                bDlyFlag = True
            Else
                bDlyFlag = False
            End If
        End Get
    End Property

    Private Sub frmOutputDelayCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnRefresh.Enabled = False

        ' Refresh stays disabled while disconnected, so no query runs without a link.
        If oParent.bConnected Then
            btnRefresh.Enabled = True
            DoQryInit()
        End If
    End Sub

    Private Sub DoQryInit()
        If oParent.bConnected Then
            sOnDelay = oConn.getCmd(modCommand.cmdQryDelOn)
            ' Invariant culture reads a dot decimal the same under every locale, and Double.Parse
            ' throws if the reply is not numeric.
            rangeOnDelay.Value = Double.Parse(sOnDelay, CultureInfo.InvariantCulture)

            sOffDelay = oConn.getCmd(modCommand.cmdQryDelOff)
            rangeOffDelay.Value = Double.Parse(sOffDelay, CultureInfo.InvariantCulture)
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        DoQryInit()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Ending the dialog by its result keeps this instance and its values for reuse.
        Me.DialogResult = DialogResult.OK
        oParent.Activate()
    End Sub

    Private Sub rangeOnDelay_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOnDelay.AfterChangeValue
        ' The value is formatted with invariant culture, so 1.5 is sent as "1.5" even where the
        ' local separator is a comma.
        oConn.sendCmd(cmdSetDelOn & rangeOnDelay.Value.ToString(CultureInfo.InvariantCulture))
    End Sub

    Private Sub rangeOffDelay_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOffDelay.AfterChangeValue
        oConn.sendCmd(cmdSetDelOff & rangeOffDelay.Value.ToString(CultureInfo.InvariantCulture))
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection

        InitializeComponent()
    End Sub

    Private sOnDelay As String = "0"
    Private sOffDelay As String = "0"
    Private Sub DoKeepSetting()
        sOnDelay = rangeOnDelay.Value
        sOffDelay = rangeOffDelay.Value
    End Sub
End Class
