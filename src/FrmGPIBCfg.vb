''' <summary>
''' Edits the connect dialog's VISA resource string. sResourceString holds the edited string after
''' OK, and the one given after Cancel.
''' </summary>
Public Class FrmGPIBCfg
    Public sResourceString As String

    Public Sub New(ByVal sResource As String)
        ' This call is required by the designer.
        InitializeComponent()

        sResourceString = sResource
        txtResourceString.Text = sResource
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        sResourceString = txtResourceString.Text.Trim()
        Me.Close()
    End Sub
End Class
