<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVISAConn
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVISAConn))
        Me.stringToWriteLabel = New System.Windows.Forms.Label()
        Me.closeSessionButton = New System.Windows.Forms.Button()
        Me.clearButton = New System.Windows.Forms.Button()
        Me.readTextBox = New System.Windows.Forms.TextBox()
        Me.writeTextBox = New System.Windows.Forms.TextBox()
        Me.openSessionButton = New System.Windows.Forms.Button()
        Me.readButton = New System.Windows.Forms.Button()
        Me.writeButton = New System.Windows.Forms.Button()
        Me.queryButton = New System.Windows.Forms.Button()
        Me.ResourceStringLabel = New System.Windows.Forms.Label()
        Me.AvailableResourcesLabel = New System.Windows.Forms.Label()
        Me.visaResourceNameTextBox = New System.Windows.Forms.TextBox()
        Me.availableResourcesListBox = New System.Windows.Forms.ListBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEditResource = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'stringToWriteLabel
        '
        Me.stringToWriteLabel.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stringToWriteLabel.Location = New System.Drawing.Point(19, 182)
        Me.stringToWriteLabel.Name = "stringToWriteLabel"
        Me.stringToWriteLabel.Size = New System.Drawing.Size(91, 19)
        Me.stringToWriteLabel.TabIndex = 17
        Me.stringToWriteLabel.Text = "String to Write:"
        '
        'closeSessionButton
        '
        Me.closeSessionButton.Enabled = False
        Me.closeSessionButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeSessionButton.Location = New System.Drawing.Point(237, 3)
        Me.closeSessionButton.Name = "closeSessionButton"
        Me.closeSessionButton.Size = New System.Drawing.Size(167, 44)
        Me.closeSessionButton.TabIndex = 10
        Me.closeSessionButton.Text = "Close Connection"
        '
        'clearButton
        '
        Me.clearButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clearButton.Enabled = False
        Me.clearButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearButton.Location = New System.Drawing.Point(140, 215)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.Size = New System.Drawing.Size(81, 45)
        Me.clearButton.TabIndex = 16
        Me.clearButton.Text = "Clear"
        Me.clearButton.Visible = False
        '
        'readTextBox
        '
        Me.readTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.readTextBox.Location = New System.Drawing.Point(22, 272)
        Me.readTextBox.Multiline = True
        Me.readTextBox.Name = "readTextBox"
        Me.readTextBox.ReadOnly = True
        Me.readTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.readTextBox.Size = New System.Drawing.Size(373, 93)
        Me.readTextBox.TabIndex = 15
        Me.readTextBox.TabStop = False
        '
        'writeTextBox
        '
        Me.writeTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.writeTextBox.Enabled = False
        Me.writeTextBox.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.writeTextBox.Location = New System.Drawing.Point(130, 178)
        Me.writeTextBox.Name = "writeTextBox"
        Me.writeTextBox.Size = New System.Drawing.Size(250, 26)
        Me.writeTextBox.TabIndex = 11
        Me.writeTextBox.Text = "*IDN?\n"
        '
        'openSessionButton
        '
        Me.openSessionButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.openSessionButton.Location = New System.Drawing.Point(15, 3)
        Me.openSessionButton.Name = "openSessionButton"
        Me.openSessionButton.Size = New System.Drawing.Size(170, 44)
        Me.openSessionButton.TabIndex = 9
        Me.openSessionButton.Text = "Find Device"
        '
        'readButton
        '
        Me.readButton.Enabled = False
        Me.readButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.readButton.Location = New System.Drawing.Point(309, 215)
        Me.readButton.Name = "readButton"
        Me.readButton.Size = New System.Drawing.Size(83, 45)
        Me.readButton.TabIndex = 14
        Me.readButton.Text = "Read"
        '
        'writeButton
        '
        Me.writeButton.Enabled = False
        Me.writeButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.writeButton.Location = New System.Drawing.Point(221, 215)
        Me.writeButton.Name = "writeButton"
        Me.writeButton.Size = New System.Drawing.Size(88, 45)
        Me.writeButton.TabIndex = 13
        Me.writeButton.Text = "Write"
        '
        'queryButton
        '
        Me.queryButton.Enabled = False
        Me.queryButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.queryButton.Location = New System.Drawing.Point(22, 215)
        Me.queryButton.Name = "queryButton"
        Me.queryButton.Size = New System.Drawing.Size(118, 45)
        Me.queryButton.TabIndex = 12
        Me.queryButton.Text = "Query"
        '
        'ResourceStringLabel
        '
        Me.ResourceStringLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResourceStringLabel.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResourceStringLabel.Location = New System.Drawing.Point(19, 148)
        Me.ResourceStringLabel.Name = "ResourceStringLabel"
        Me.ResourceStringLabel.Size = New System.Drawing.Size(105, 22)
        Me.ResourceStringLabel.TabIndex = 21
        Me.ResourceStringLabel.Text = "Resource String:"
        '
        'AvailableResourcesLabel
        '
        Me.AvailableResourcesLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AvailableResourcesLabel.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvailableResourcesLabel.Location = New System.Drawing.Point(12, 62)
        Me.AvailableResourcesLabel.Name = "AvailableResourcesLabel"
        Me.AvailableResourcesLabel.Size = New System.Drawing.Size(75, 40)
        Me.AvailableResourcesLabel.TabIndex = 20
        Me.AvailableResourcesLabel.Text = "Available Resources:"
        '
        'visaResourceNameTextBox
        '
        Me.visaResourceNameTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.visaResourceNameTextBox.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visaResourceNameTextBox.Location = New System.Drawing.Point(130, 148)
        Me.visaResourceNameTextBox.Name = "visaResourceNameTextBox"
        Me.visaResourceNameTextBox.Size = New System.Drawing.Size(250, 26)
        Me.visaResourceNameTextBox.TabIndex = 19
        '
        'availableResourcesListBox
        '
        Me.availableResourcesListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.availableResourcesListBox.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.availableResourcesListBox.ItemHeight = 18
        Me.availableResourcesListBox.Location = New System.Drawing.Point(100, 51)
        Me.availableResourcesListBox.Name = "availableResourcesListBox"
        Me.availableResourcesListBox.Size = New System.Drawing.Size(304, 94)
        Me.availableResourcesListBox.TabIndex = 18
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(22, 384)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(175, 45)
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(213, 384)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(182, 45)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "Cancel"
        '
        'btnEditResource
        '
        Me.btnEditResource.Enabled = False
        Me.btnEditResource.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditResource.Location = New System.Drawing.Point(386, 148)
        Me.btnEditResource.Name = "btnEditResource"
        Me.btnEditResource.Size = New System.Drawing.Size(43, 29)
        Me.btnEditResource.TabIndex = 24
        Me.btnEditResource.Text = "Edit"
        '
        'frmVISAConn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(441, 443)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnEditResource)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.ResourceStringLabel)
        Me.Controls.Add(Me.AvailableResourcesLabel)
        Me.Controls.Add(Me.visaResourceNameTextBox)
        Me.Controls.Add(Me.availableResourcesListBox)
        Me.Controls.Add(Me.stringToWriteLabel)
        Me.Controls.Add(Me.closeSessionButton)
        Me.Controls.Add(Me.clearButton)
        Me.Controls.Add(Me.readTextBox)
        Me.Controls.Add(Me.writeTextBox)
        Me.Controls.Add(Me.openSessionButton)
        Me.Controls.Add(Me.readButton)
        Me.Controls.Add(Me.writeButton)
        Me.Controls.Add(Me.queryButton)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmVISAConn"
        Me.Text = "Connect Config"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents stringToWriteLabel As System.Windows.Forms.Label
    Private WithEvents closeSessionButton As System.Windows.Forms.Button
    Private WithEvents clearButton As System.Windows.Forms.Button
    Private WithEvents readTextBox As System.Windows.Forms.TextBox
    Private WithEvents writeTextBox As System.Windows.Forms.TextBox
    Private WithEvents openSessionButton As System.Windows.Forms.Button
    Private WithEvents readButton As System.Windows.Forms.Button
    Private WithEvents writeButton As System.Windows.Forms.Button
    Private WithEvents queryButton As System.Windows.Forms.Button
    Private WithEvents ResourceStringLabel As System.Windows.Forms.Label
    Private WithEvents AvailableResourcesLabel As System.Windows.Forms.Label
    Private WithEvents visaResourceNameTextBox As System.Windows.Forms.TextBox
    Private WithEvents availableResourcesListBox As System.Windows.Forms.ListBox
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnEditResource As System.Windows.Forms.Button
End Class
