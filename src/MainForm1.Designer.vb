<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDispCurr = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDispVolt = New System.Windows.Forms.TextBox()
        Me.txtSendBuffer = New System.Windows.Forms.TextBox()
        Me.fpTESTlabel = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.rangeVoltage = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.rangeMinimumLabel = New System.Windows.Forms.Label()
        Me.rangeCurrent = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.rangeLableCurrent = New System.Windows.Forms.Label()
        Me.rangeOVP = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rangeOCP = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rangeResister = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnPwrOnCfg = New System.Windows.Forms.Button()
        Me.swBleeder = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swBuzzer = New NationalInstruments.UI.WindowsForms.Switch()
        Me.btnLANCfg = New System.Windows.Forms.Button()
        Me.btnIVCfg = New System.Windows.Forms.Button()
        Me.btnSysInfo = New System.Windows.Forms.Button()
        Me.btnConnCfg = New System.Windows.Forms.Button()
        Me.btnOuputDelayCfg = New System.Windows.Forms.Button()
        Me.TimerQuery = New System.Windows.Forms.Timer(Me.components)
        Me.swOutput = New NationalInstruments.UI.WindowsForms.Switch()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.btnDataLog = New System.Windows.Forms.Button()
        Me.btnScriptEditor = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NumericEdit1 = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.LabelEdit = New System.Windows.Forms.Label()
        Me.FpTestState = New System.Windows.Forms.TextBox()
        Me.FpNumProg = New System.Windows.Forms.TextBox()
        Me.fpProgLabel = New System.Windows.Forms.Label()
        Me.lblLoopNo = New System.Windows.Forms.TextBox()
        Me.lblSeqNo = New System.Windows.Forms.TextBox()
        Me.lblLoop = New System.Windows.Forms.Label()
        Me.lblSeq = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeOVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeOCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeResister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swBleeder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swBuzzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtDispCurr)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtDispVolt)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(136, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(427, 162)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Measurement"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(400, 111)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 22)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "A"
        '
        'txtDispCurr
        '
        Me.txtDispCurr.Font = New System.Drawing.Font("Calibri", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDispCurr.Location = New System.Drawing.Point(236, 78)
        Me.txtDispCurr.Name = "txtDispCurr"
        Me.txtDispCurr.Size = New System.Drawing.Size(158, 50)
        Me.txtDispCurr.TabIndex = 26
        Me.txtDispCurr.Text = "0.000"
        Me.txtDispCurr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(183, 111)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 19)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "V"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(271, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 31)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Current"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(61, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 31)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Voltage"
        '
        'txtDispVolt
        '
        Me.txtDispVolt.Font = New System.Drawing.Font("Calibri", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDispVolt.Location = New System.Drawing.Point(15, 77)
        Me.txtDispVolt.Name = "txtDispVolt"
        Me.txtDispVolt.Size = New System.Drawing.Size(162, 50)
        Me.txtDispVolt.TabIndex = 23
        Me.txtDispVolt.Text = "0.000"
        Me.txtDispVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSendBuffer
        '
        Me.txtSendBuffer.Location = New System.Drawing.Point(200, 434)
        Me.txtSendBuffer.Name = "txtSendBuffer"
        Me.txtSendBuffer.Size = New System.Drawing.Size(363, 22)
        Me.txtSendBuffer.TabIndex = 29
        Me.txtSendBuffer.Visible = False
        '
        'fpTESTlabel
        '
        Me.fpTESTlabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpTESTlabel.Location = New System.Drawing.Point(565, 12)
        Me.fpTESTlabel.Name = "fpTESTlabel"
        Me.fpTESTlabel.Size = New System.Drawing.Size(80, 22)
        Me.fpTESTlabel.TabIndex = 27
        Me.fpTESTlabel.Text = "Test State"
        Me.fpTESTlabel.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(29, 143)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 19)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "ISR"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(29, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 22)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "CC"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(29, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 28)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "DLY"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(29, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 19)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "CV"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(29, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 19)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "VSR"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Led5
        '
        Me.Led5.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.Led5.Location = New System.Drawing.Point(61, 138)
        Me.Led5.Name = "Led5"
        Me.Led5.Size = New System.Drawing.Size(45, 29)
        Me.Led5.TabIndex = 4
        '
        'Led3
        '
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.Led3.Location = New System.Drawing.Point(61, 80)
        Me.Led3.Name = "Led3"
        Me.Led3.Size = New System.Drawing.Size(45, 29)
        Me.Led3.TabIndex = 3
        '
        'Led4
        '
        Me.Led4.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.Led4.Location = New System.Drawing.Point(61, 109)
        Me.Led4.Name = "Led4"
        Me.Led4.OffColor = System.Drawing.Color.DarkRed
        Me.Led4.OnColor = System.Drawing.Color.Red
        Me.Led4.Size = New System.Drawing.Size(45, 29)
        Me.Led4.TabIndex = 2
        '
        'Led2
        '
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.Led2.Location = New System.Drawing.Point(61, 51)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(45, 29)
        Me.Led2.TabIndex = 1
        '
        'Led1
        '
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.Led1.Location = New System.Drawing.Point(61, 22)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(45, 29)
        Me.Led1.TabIndex = 0
        '
        'rangeVoltage
        '
        Me.rangeVoltage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeVoltage.Location = New System.Drawing.Point(22, 202)
        Me.rangeVoltage.Name = "rangeVoltage"
        Me.rangeVoltage.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceValue
        Me.rangeVoltage.Size = New System.Drawing.Size(100, 27)
        Me.rangeVoltage.TabIndex = 2
        Me.rangeVoltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rangeMinimumLabel
        '
        Me.rangeMinimumLabel.AutoSize = True
        Me.rangeMinimumLabel.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeMinimumLabel.Location = New System.Drawing.Point(22, 180)
        Me.rangeMinimumLabel.Name = "rangeMinimumLabel"
        Me.rangeMinimumLabel.Size = New System.Drawing.Size(55, 18)
        Me.rangeMinimumLabel.TabIndex = 1
        Me.rangeMinimumLabel.Text = "Voltage"
        '
        'rangeCurrent
        '
        Me.rangeCurrent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeCurrent.Location = New System.Drawing.Point(146, 202)
        Me.rangeCurrent.Name = "rangeCurrent"
        Me.rangeCurrent.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceValue
        Me.rangeCurrent.Size = New System.Drawing.Size(100, 27)
        Me.rangeCurrent.TabIndex = 4
        Me.rangeCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rangeLableCurrent
        '
        Me.rangeLableCurrent.AutoSize = True
        Me.rangeLableCurrent.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeLableCurrent.Location = New System.Drawing.Point(146, 180)
        Me.rangeLableCurrent.Name = "rangeLableCurrent"
        Me.rangeLableCurrent.Size = New System.Drawing.Size(55, 18)
        Me.rangeLableCurrent.TabIndex = 3
        Me.rangeLableCurrent.Text = "Current"
        '
        'rangeOVP
        '
        Me.rangeOVP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeOVP.Location = New System.Drawing.Point(270, 202)
        Me.rangeOVP.Name = "rangeOVP"
        Me.rangeOVP.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceValue
        Me.rangeOVP.Size = New System.Drawing.Size(100, 27)
        Me.rangeOVP.TabIndex = 6
        Me.rangeOVP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(270, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "OVP"
        '
        'rangeOCP
        '
        Me.rangeOCP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeOCP.Location = New System.Drawing.Point(394, 202)
        Me.rangeOCP.Name = "rangeOCP"
        Me.rangeOCP.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceValue
        Me.rangeOCP.Size = New System.Drawing.Size(100, 27)
        Me.rangeOCP.TabIndex = 8
        Me.rangeOCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(394, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "OCP"
        '
        'rangeResister
        '
        Me.rangeResister.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeResister.Location = New System.Drawing.Point(518, 202)
        Me.rangeResister.Name = "rangeResister"
        Me.rangeResister.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceValue
        Me.rangeResister.Size = New System.Drawing.Size(100, 27)
        Me.rangeResister.TabIndex = 10
        Me.rangeResister.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(518, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 19)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Resister"
        '
        'btnPwrOnCfg
        '
        Me.btnPwrOnCfg.FlatAppearance.BorderSize = 2
        Me.btnPwrOnCfg.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPwrOnCfg.Location = New System.Drawing.Point(3, 22)
        Me.btnPwrOnCfg.Name = "btnPwrOnCfg"
        Me.btnPwrOnCfg.Size = New System.Drawing.Size(92, 56)
        Me.btnPwrOnCfg.TabIndex = 11
        Me.btnPwrOnCfg.Text = "Power On Config"
        Me.btnPwrOnCfg.UseVisualStyleBackColor = True
        '
        'swBleeder
        '
        Me.swBleeder.BackColor = System.Drawing.SystemColors.Control
        Me.swBleeder.Caption = "Bleeder"
        Me.swBleeder.CaptionBackColor = System.Drawing.SystemColors.Control
        Me.swBleeder.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swBleeder.Location = New System.Drawing.Point(461, 260)
        Me.swBleeder.Name = "swBleeder"
        Me.swBleeder.OffColor = System.Drawing.SystemColors.ControlDark
        Me.swBleeder.OnColor = System.Drawing.Color.Lime
        Me.swBleeder.Size = New System.Drawing.Size(70, 70)
        Me.swBleeder.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swBleeder.TabIndex = 12
        '
        'swBuzzer
        '
        Me.swBuzzer.BackColor = System.Drawing.SystemColors.Control
        Me.swBuzzer.Caption = "Buzzer"
        Me.swBuzzer.CaptionBackColor = System.Drawing.SystemColors.Control
        Me.swBuzzer.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swBuzzer.Location = New System.Drawing.Point(461, 336)
        Me.swBuzzer.Name = "swBuzzer"
        Me.swBuzzer.OffColor = System.Drawing.SystemColors.ControlDark
        Me.swBuzzer.OnColor = System.Drawing.Color.Lime
        Me.swBuzzer.Size = New System.Drawing.Size(70, 70)
        Me.swBuzzer.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swBuzzer.TabIndex = 14
        '
        'btnLANCfg
        '
        Me.btnLANCfg.FlatAppearance.BorderSize = 2
        Me.btnLANCfg.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLANCfg.Location = New System.Drawing.Point(103, 22)
        Me.btnLANCfg.Name = "btnLANCfg"
        Me.btnLANCfg.Size = New System.Drawing.Size(80, 56)
        Me.btnLANCfg.TabIndex = 18
        Me.btnLANCfg.Text = "LAN Config"
        Me.btnLANCfg.UseVisualStyleBackColor = True
        '
        'btnIVCfg
        '
        Me.btnIVCfg.FlatAppearance.BorderSize = 2
        Me.btnIVCfg.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIVCfg.Location = New System.Drawing.Point(191, 22)
        Me.btnIVCfg.Name = "btnIVCfg"
        Me.btnIVCfg.Size = New System.Drawing.Size(99, 56)
        Me.btnIVCfg.TabIndex = 19
        Me.btnIVCfg.Text = " I-V  Config"
        Me.btnIVCfg.UseVisualStyleBackColor = True
        '
        'btnSysInfo
        '
        Me.btnSysInfo.FlatAppearance.BorderSize = 2
        Me.btnSysInfo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSysInfo.Location = New System.Drawing.Point(3, 98)
        Me.btnSysInfo.Name = "btnSysInfo"
        Me.btnSysInfo.Size = New System.Drawing.Size(92, 56)
        Me.btnSysInfo.TabIndex = 20
        Me.btnSysInfo.Text = "System Infomation"
        Me.btnSysInfo.UseVisualStyleBackColor = True
        '
        'btnConnCfg
        '
        Me.btnConnCfg.FlatAppearance.BorderSize = 2
        Me.btnConnCfg.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnCfg.Location = New System.Drawing.Point(103, 98)
        Me.btnConnCfg.Name = "btnConnCfg"
        Me.btnConnCfg.Size = New System.Drawing.Size(80, 56)
        Me.btnConnCfg.TabIndex = 21
        Me.btnConnCfg.Text = "Connect Config"
        Me.btnConnCfg.UseVisualStyleBackColor = True
        '
        'btnOuputDelayCfg
        '
        Me.btnOuputDelayCfg.FlatAppearance.BorderSize = 2
        Me.btnOuputDelayCfg.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOuputDelayCfg.Location = New System.Drawing.Point(191, 98)
        Me.btnOuputDelayCfg.Name = "btnOuputDelayCfg"
        Me.btnOuputDelayCfg.Size = New System.Drawing.Size(99, 56)
        Me.btnOuputDelayCfg.TabIndex = 22
        Me.btnOuputDelayCfg.Text = "Output Delay Config"
        Me.btnOuputDelayCfg.UseVisualStyleBackColor = True
        '
        'TimerQuery
        '
        Me.TimerQuery.Interval = 80
        '
        'swOutput
        '
        Me.swOutput.BackColor = System.Drawing.SystemColors.Control
        Me.swOutput.Caption = "Output"
        Me.swOutput.CaptionBackColor = System.Drawing.SystemColors.Control
        Me.swOutput.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swOutput.ForeColor = System.Drawing.SystemColors.Control
        Me.swOutput.Location = New System.Drawing.Point(541, 281)
        Me.swOutput.Name = "swOutput"
        Me.swOutput.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.swOutput.Size = New System.Drawing.Size(95, 123)
        Me.swOutput.SwitchStyle = NationalInstruments.UI.SwitchStyle.VerticalSlide3D
        Me.swOutput.TabIndex = 16
        '
        'btnAbout
        '
        Me.btnAbout.FlatAppearance.BorderSize = 2
        Me.btnAbout.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.Location = New System.Drawing.Point(387, 22)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(58, 56)
        Me.btnAbout.TabIndex = 24
        Me.btnAbout.Text = "About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnDataLog
        '
        Me.btnDataLog.FlatAppearance.BorderSize = 2
        Me.btnDataLog.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataLog.Location = New System.Drawing.Point(298, 22)
        Me.btnDataLog.Name = "btnDataLog"
        Me.btnDataLog.Size = New System.Drawing.Size(81, 56)
        Me.btnDataLog.TabIndex = 26
        Me.btnDataLog.Text = "Data Log"
        Me.btnDataLog.UseVisualStyleBackColor = True
        '
        'btnScriptEditor
        '
        Me.btnScriptEditor.AllowDrop = True
        Me.btnScriptEditor.FlatAppearance.BorderSize = 2
        Me.btnScriptEditor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScriptEditor.Location = New System.Drawing.Point(298, 98)
        Me.btnScriptEditor.Name = "btnScriptEditor"
        Me.btnScriptEditor.Size = New System.Drawing.Size(81, 56)
        Me.btnScriptEditor.TabIndex = 25
        Me.btnScriptEditor.Text = "Sequence Editor"
        Me.btnScriptEditor.UseVisualStyleBackColor = True
        Me.btnScriptEditor.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Led1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Led2)
        Me.GroupBox2.Controls.Add(Me.Led4)
        Me.GroupBox2.Controls.Add(Me.Led3)
        Me.GroupBox2.Controls.Add(Me.Led5)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(117, 164)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Status"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.btnDataLog)
        Me.GroupBox3.Controls.Add(Me.btnScriptEditor)
        Me.GroupBox3.Controls.Add(Me.btnAbout)
        Me.GroupBox3.Controls.Add(Me.btnOuputDelayCfg)
        Me.GroupBox3.Controls.Add(Me.btnConnCfg)
        Me.GroupBox3.Controls.Add(Me.btnSysInfo)
        Me.GroupBox3.Controls.Add(Me.btnIVCfg)
        Me.GroupBox3.Controls.Add(Me.btnLANCfg)
        Me.GroupBox3.Controls.Add(Me.btnPwrOnCfg)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 250)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(447, 163)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(387, 98)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 56)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Run Test"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'NumericEdit1
        '
        Me.NumericEdit1.Font = New System.Drawing.Font("PMingLiU", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.NumericEdit1.Location = New System.Drawing.Point(569, 410)
        Me.NumericEdit1.Name = "NumericEdit1"
        Me.NumericEdit1.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceValue
        Me.NumericEdit1.Size = New System.Drawing.Size(77, 27)
        Me.NumericEdit1.TabIndex = 28
        Me.NumericEdit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericEdit1.Visible = False
        '
        'LabelEdit
        '
        Me.LabelEdit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEdit.Location = New System.Drawing.Point(12, 437)
        Me.LabelEdit.Name = "LabelEdit"
        Me.LabelEdit.Size = New System.Drawing.Size(288, 17)
        Me.LabelEdit.TabIndex = 29
        Me.LabelEdit.Text = "Edit Mode:"
        Me.LabelEdit.Visible = False
        '
        'FpTestState
        '
        Me.FpTestState.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FpTestState.Location = New System.Drawing.Point(580, 62)
        Me.FpTestState.Name = "FpTestState"
        Me.FpTestState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FpTestState.Size = New System.Drawing.Size(65, 20)
        Me.FpTestState.TabIndex = 29
        Me.FpTestState.Visible = False
        '
        'FpNumProg
        '
        Me.FpNumProg.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FpNumProg.Location = New System.Drawing.Point(623, 37)
        Me.FpNumProg.Name = "FpNumProg"
        Me.FpNumProg.Size = New System.Drawing.Size(22, 20)
        Me.FpNumProg.TabIndex = 29
        Me.FpNumProg.Visible = False
        '
        'fpProgLabel
        '
        Me.fpProgLabel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpProgLabel.Location = New System.Drawing.Point(575, 38)
        Me.fpProgLabel.Name = "fpProgLabel"
        Me.fpProgLabel.Size = New System.Drawing.Size(61, 23)
        Me.fpProgLabel.TabIndex = 27
        Me.fpProgLabel.Text = "Prog #"
        Me.fpProgLabel.Visible = False
        '
        'lblLoopNo
        '
        Me.lblLoopNo.Location = New System.Drawing.Point(580, 106)
        Me.lblLoopNo.Name = "lblLoopNo"
        Me.lblLoopNo.Size = New System.Drawing.Size(65, 22)
        Me.lblLoopNo.TabIndex = 30
        '
        'lblSeqNo
        '
        Me.lblSeqNo.Location = New System.Drawing.Point(580, 157)
        Me.lblSeqNo.Name = "lblSeqNo"
        Me.lblSeqNo.Size = New System.Drawing.Size(65, 22)
        Me.lblSeqNo.TabIndex = 31
        '
        'lblLoop
        '
        Me.lblLoop.AutoSize = True
        Me.lblLoop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLoop.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoop.Location = New System.Drawing.Point(575, 89)
        Me.lblLoop.Name = "lblLoop"
        Me.lblLoop.Size = New System.Drawing.Size(71, 14)
        Me.lblLoop.TabIndex = 206
        Me.lblLoop.Text = "Cycle Count:"
        Me.lblLoop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeq
        '
        Me.lblSeq.AutoSize = True
        Me.lblSeq.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblSeq.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeq.Location = New System.Drawing.Point(575, 138)
        Me.lblSeq.Name = "lblSeq"
        Me.lblSeq.Size = New System.Drawing.Size(51, 14)
        Me.lblSeq.TabIndex = 205
        Me.lblSeq.Text = "Seq No.:"
        Me.lblSeq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MainForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(650, 464)
        Me.Controls.Add(Me.NumericEdit1)
        Me.Controls.Add(Me.lblLoop)
        Me.Controls.Add(Me.lblSeq)
        Me.Controls.Add(Me.lblSeqNo)
        Me.Controls.Add(Me.lblLoopNo)
        Me.Controls.Add(Me.txtSendBuffer)
        Me.Controls.Add(Me.FpNumProg)
        Me.Controls.Add(Me.FpTestState)
        Me.Controls.Add(Me.fpProgLabel)
        Me.Controls.Add(Me.fpTESTlabel)
        Me.Controls.Add(Me.LabelEdit)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.swOutput)
        Me.Controls.Add(Me.swBuzzer)
        Me.Controls.Add(Me.swBleeder)
        Me.Controls.Add(Me.rangeResister)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rangeOCP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rangeOVP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rangeCurrent)
        Me.Controls.Add(Me.rangeLableCurrent)
        Me.Controls.Add(Me.rangeVoltage)
        Me.Controls.Add(Me.rangeMinimumLabel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm1"
        Me.Text = "CYDAREL PSW Application"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeVoltage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeOVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeOCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeResister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swBleeder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swBuzzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.NumericEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents rangeVoltage As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents rangeMinimumLabel As System.Windows.Forms.Label
    Friend WithEvents rangeCurrent As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents rangeLableCurrent As System.Windows.Forms.Label
    Friend WithEvents rangeOVP As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rangeOCP As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rangeResister As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnPwrOnCfg As System.Windows.Forms.Button
    Friend WithEvents swBleeder As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents swBuzzer As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents fpTESTlabel As System.Windows.Forms.Label
    Friend WithEvents txtDispCurr As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDispVolt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents btnLANCfg As System.Windows.Forms.Button
    Friend WithEvents btnIVCfg As System.Windows.Forms.Button
    Friend WithEvents btnSysInfo As System.Windows.Forms.Button
    Friend WithEvents btnConnCfg As System.Windows.Forms.Button
    Friend WithEvents btnOuputDelayCfg As System.Windows.Forms.Button
    Friend WithEvents TimerQuery As System.Windows.Forms.Timer
    Friend WithEvents txtSendBuffer As System.Windows.Forms.TextBox
    Friend WithEvents swOutput As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnDataLog As System.Windows.Forms.Button
    Friend WithEvents btnScriptEditor As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabelEdit As System.Windows.Forms.Label
    Friend WithEvents NumericEdit1 As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents FpTestState As System.Windows.Forms.TextBox
    Friend WithEvents FpNumProg As System.Windows.Forms.TextBox
    Friend WithEvents fpProgLabel As System.Windows.Forms.Label
    Friend WithEvents lblLoopNo As System.Windows.Forms.TextBox
    Friend WithEvents lblSeqNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents lblLoop As System.Windows.Forms.Label
    Private WithEvents lblSeq As System.Windows.Forms.Label

End Class
