<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSysInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSysInfo))
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtModule = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSerial = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFirmwareVer = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKeyboardVer = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAnalogCtrlVer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtKernelBuild = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTestCmdVer = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSoftwareVer = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(87, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 25)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "System Information"
        '
        'txtModule
        '
        Me.txtModule.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtModule.Location = New System.Drawing.Point(18, 70)
        Me.txtModule.Name = "txtModule"
        Me.txtModule.Size = New System.Drawing.Size(292, 25)
        Me.txtModule.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 22)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Module"
        Me.Label1.Visible = False
        '
        'txtSerial
        '
        Me.txtSerial.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtSerial.Location = New System.Drawing.Point(18, 127)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(292, 25)
        Me.txtSerial.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 22)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Serial Number"
        Me.Label2.Visible = False
        '
        'txtFirmwareVer
        '
        Me.txtFirmwareVer.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtFirmwareVer.Location = New System.Drawing.Point(15, 184)
        Me.txtFirmwareVer.Name = "txtFirmwareVer"
        Me.txtFirmwareVer.Size = New System.Drawing.Size(295, 25)
        Me.txtFirmwareVer.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(164, 22)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Firmware Version"
        Me.Label3.Visible = False
        '
        'txtKeyboardVer
        '
        Me.txtKeyboardVer.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtKeyboardVer.Location = New System.Drawing.Point(15, 243)
        Me.txtKeyboardVer.Name = "txtKeyboardVer"
        Me.txtKeyboardVer.Size = New System.Drawing.Size(295, 25)
        Me.txtKeyboardVer.TabIndex = 44
        Me.txtKeyboardVer.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 217)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 22)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Keyboard Control Version"
        Me.Label4.Visible = False
        '
        'txtAnalogCtrlVer
        '
        Me.txtAnalogCtrlVer.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtAnalogCtrlVer.Location = New System.Drawing.Point(15, 301)
        Me.txtAnalogCtrlVer.Name = "txtAnalogCtrlVer"
        Me.txtAnalogCtrlVer.Size = New System.Drawing.Size(295, 25)
        Me.txtAnalogCtrlVer.TabIndex = 46
        Me.txtAnalogCtrlVer.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 275)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 22)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Analog Control Version"
        Me.Label5.Visible = False
        '
        'txtKernelBuild
        '
        Me.txtKernelBuild.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtKernelBuild.Location = New System.Drawing.Point(15, 359)
        Me.txtKernelBuild.Name = "txtKernelBuild"
        Me.txtKernelBuild.Size = New System.Drawing.Size(295, 25)
        Me.txtKernelBuild.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 334)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(175, 22)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Kernel Build ON"
        Me.Label6.Visible = False
        '
        'txtTestCmdVer
        '
        Me.txtTestCmdVer.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtTestCmdVer.Location = New System.Drawing.Point(15, 413)
        Me.txtTestCmdVer.Name = "txtTestCmdVer"
        Me.txtTestCmdVer.Size = New System.Drawing.Size(200, 25)
        Me.txtTestCmdVer.TabIndex = 50
        Me.txtTestCmdVer.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 395)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(217, 22)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Test Command Version"
        Me.Label7.Visible = False
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(221, 425)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 64)
        Me.Button1.TabIndex = 51
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 446)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(185, 22)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Software Version"
        Me.Label8.Visible = False
        '
        'txtSoftwareVer
        '
        Me.txtSoftwareVer.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtSoftwareVer.Location = New System.Drawing.Point(15, 471)
        Me.txtSoftwareVer.Name = "txtSoftwareVer"
        Me.txtSoftwareVer.Size = New System.Drawing.Size(200, 25)
        Me.txtSoftwareVer.TabIndex = 53
        Me.txtSoftwareVer.Visible = False
        '
        'frmSysInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtSoftwareVer)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtTestCmdVer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtKernelBuild)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAnalogCtrlVer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtKeyboardVer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtFirmwareVer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtModule)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label13)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSysInfo"
        Me.Text = "CYDAREL PSW System Information"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtModule As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFirmwareVer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKeyboardVer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAnalogCtrlVer As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtKernelBuild As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTestCmdVer As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSoftwareVer As System.Windows.Forms.TextBox
End Class
