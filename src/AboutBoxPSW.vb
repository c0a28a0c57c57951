''' <summary>
''' About box: the application's name and version, and the connected supply's firmware version.
''' OK closes it by its DialogResult.
''' </summary>
Public Class AboutBoxPSW
    Public oParent As MainForm1

    Private Sub AboutBoxPSW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAppVersion.Text = "Application Version: " + oParent.ApplicationVer
        lblFirmwareVersion.Text = "Firmware Version: " + oParent.FirmwareVer
    End Sub
End Class
