' Shows an error dialog whose two labels are chosen from the numeric code passed to the
' three-argument constructor, and whose clear button sends a protection-clear command over the
' passed connection. The parameterless constructor leaves the code at 0, so the dialog shows the
' generic software message and the clear button does nothing.
Option Explicit On
Option Strict On
Option Infer On

Public Class frmError

    Public oConn As frmVISAConn
    Public oParent As MainForm1
    ''' <summary>
    ''' Stays 0 unless the three-argument constructor sets it; any value outside 1 to 5 reaches Case
    ''' Else.
    ''' </summary>
    Private iMessage As Int64 = 0

    Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case iMessage

            Case 1
                lblErrType.Text = "OVP ERROR!"
                lblErrMsg.Text = "Overvoltage protection has been activated."
            Case 2
                lblErrType.Text = "OCP ERROR!"
                lblErrMsg.Text = "Overcurrent protection has been activated."
            Case 3
                lblErrType.Text = "OTP ERROR!"
                lblErrMsg.Text = "Overvheat protection has been activated."
            Case 4
                lblErrType.Text = "Shutdown!"
                lblErrMsg.Text = "The POWER switch was turned off."
            Case 5
                lblErrType.Text = "AC Power OFF!"
                lblErrMsg.Text = "The POWER switch is off."
            Case Else
                lblErrType.Text = "Software ERROR!"
                lblErrMsg.Text = "The program happened error."
        End Select

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn, ByVal iErrorType As Int64)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        oParent = oForm
        oConn = oConnection
        iMessage = iErrorType

    End Sub

    Private Sub btnProtectClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProtectClean.Click

        Select Case iMessage

            ' Only the protection codes (overvoltage, overcurrent, overheat) send the clear
            ' command; codes 4, 5 and any other value leave the instrument untouched.
            Case 1, 2, 3
                oConn.sendCmd("OUTP:PROT:CLE")

        End Select

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' The dialog closes first, then focus returns to the main form.
        Me.Close()
        oParent.Activate()

    End Sub

End Class
