<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScriptEd2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnProgRun = New System.Windows.Forms.Button()
        Me.btnProgPaused = New System.Windows.Forms.Button()
        Me.btnProgStop = New System.Windows.Forms.Button()
        Me.btnProgStopSeq = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnProgRun
        '
        Me.btnProgRun.Image = My.Resources.Resources.runIconSamll1
        Me.btnProgRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProgRun.Location = New System.Drawing.Point(12, 12)
        Me.btnProgRun.Name = "btnProgRun"
        Me.btnProgRun.Size = New System.Drawing.Size(120, 40)
        Me.btnProgRun.Text = "Run"
        '
        'btnProgPaused
        '
        Me.btnProgPaused.Enabled = False
        Me.btnProgPaused.Image = My.Resources.Resources.Pause
        Me.btnProgPaused.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProgPaused.Location = New System.Drawing.Point(138, 12)
        Me.btnProgPaused.Name = "btnProgPaused"
        Me.btnProgPaused.Size = New System.Drawing.Size(120, 40)
        Me.btnProgPaused.Text = "Pause"
        '
        'btnProgStop
        '
        Me.btnProgStop.Enabled = False
        Me.btnProgStop.Image = My.Resources.Resources._Stop
        Me.btnProgStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProgStop.Location = New System.Drawing.Point(12, 58)
        Me.btnProgStop.Name = "btnProgStop"
        Me.btnProgStop.Size = New System.Drawing.Size(120, 40)
        Me.btnProgStop.Text = "Stop"
        '
        'btnProgStopSeq
        '
        Me.btnProgStopSeq.Enabled = False
        Me.btnProgStopSeq.Image = My.Resources.Resources._Stop
        Me.btnProgStopSeq.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProgStopSeq.Location = New System.Drawing.Point(138, 58)
        Me.btnProgStopSeq.Name = "btnProgStopSeq"
        Me.btnProgStopSeq.Size = New System.Drawing.Size(120, 40)
        Me.btnProgStopSeq.Text = "Stop Seq"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(138, 110)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(120, 40)
        Me.btnOK.Text = "OK"
        '
        'frmScriptEd2
        '
        Me.ClientSize = New System.Drawing.Size(272, 162)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnProgRun)
        Me.Controls.Add(Me.btnProgPaused)
        Me.Controls.Add(Me.btnProgStop)
        Me.Controls.Add(Me.btnProgStopSeq)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmScriptEd2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CYDAREL PSW Sequence Editor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnProgRun As System.Windows.Forms.Button
    Friend WithEvents btnProgPaused As System.Windows.Forms.Button
    Friend WithEvents btnProgStop As System.Windows.Forms.Button
    Friend WithEvents btnProgStopSeq As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
