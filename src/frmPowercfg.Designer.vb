<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPowerCfg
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
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoCVExtRFall = New System.Windows.Forms.RadioButton()
        Me.rdoCVExtRRise = New System.Windows.Forms.RadioButton()
        Me.rdoCVExtV = New System.Windows.Forms.RadioButton()
        Me.rdoCVLocal = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoSS = New System.Windows.Forms.RadioButton()
        Me.rdoSP = New System.Windows.Forms.RadioButton()
        Me.rdoMP2 = New System.Windows.Forms.RadioButton()
        Me.rdoMP1 = New System.Windows.Forms.RadioButton()
        Me.rdoMLocal = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoCCExtRFall = New System.Windows.Forms.RadioButton()
        Me.rdoCCExtRRise = New System.Windows.Forms.RadioButton()
        Me.rdoCCExtV = New System.Windows.Forms.RadioButton()
        Me.rdoCCLocal = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rdoBreakerOn = New System.Windows.Forms.RadioButton()
        Me.rdoBreakerOff = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rdoPwrOn = New System.Windows.Forms.RadioButton()
        Me.rdoPwrOff = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rdoExternalOutOn = New System.Windows.Forms.RadioButton()
        Me.rdoExternalOutOff = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(120, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(164, 24)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Power ON Config"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoCVExtRFall)
        Me.GroupBox1.Controls.Add(Me.rdoCVExtRRise)
        Me.GroupBox1.Controls.Add(Me.rdoCVExtV)
        Me.GroupBox1.Controls.Add(Me.rdoCVLocal)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(165, 127)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        '
        'rdoCVExtRFall
        '
        Me.rdoCVExtRFall.AutoSize = True
        Me.rdoCVExtRFall.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCVExtRFall.Location = New System.Drawing.Point(13, 90)
        Me.rdoCVExtRFall.Name = "rdoCVExtRFall"
        Me.rdoCVExtRFall.Size = New System.Drawing.Size(102, 22)
        Me.rdoCVExtRFall.TabIndex = 3
        Me.rdoCVExtRFall.TabStop = True
        Me.rdoCVExtRFall.Text = "Ext-R-falling"
        Me.rdoCVExtRFall.UseVisualStyleBackColor = True
        '
        'rdoCVExtRRise
        '
        Me.rdoCVExtRRise.AutoSize = True
        Me.rdoCVExtRRise.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCVExtRRise.Location = New System.Drawing.Point(13, 68)
        Me.rdoCVExtRRise.Name = "rdoCVExtRRise"
        Me.rdoCVExtRRise.Size = New System.Drawing.Size(97, 22)
        Me.rdoCVExtRRise.TabIndex = 2
        Me.rdoCVExtRRise.TabStop = True
        Me.rdoCVExtRRise.Text = "Ext-R-rising"
        Me.rdoCVExtRRise.UseVisualStyleBackColor = True
        '
        'rdoCVExtV
        '
        Me.rdoCVExtV.AutoSize = True
        Me.rdoCVExtV.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCVExtV.Location = New System.Drawing.Point(13, 43)
        Me.rdoCVExtV.Name = "rdoCVExtV"
        Me.rdoCVExtV.Size = New System.Drawing.Size(59, 22)
        Me.rdoCVExtV.TabIndex = 1
        Me.rdoCVExtV.TabStop = True
        Me.rdoCVExtV.Text = "Ext-V"
        Me.rdoCVExtV.UseVisualStyleBackColor = True
        '
        'rdoCVLocal
        '
        Me.rdoCVLocal.AutoSize = True
        Me.rdoCVLocal.Checked = True
        Me.rdoCVLocal.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCVLocal.Location = New System.Drawing.Point(13, 21)
        Me.rdoCVLocal.Name = "rdoCVLocal"
        Me.rdoCVLocal.Size = New System.Drawing.Size(57, 22)
        Me.rdoCVLocal.TabIndex = 0
        Me.rdoCVLocal.TabStop = True
        Me.rdoCVLocal.Text = "Local"
        Me.rdoCVLocal.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 19)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "CV Control"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoSS)
        Me.GroupBox2.Controls.Add(Me.rdoSP)
        Me.GroupBox2.Controls.Add(Me.rdoMP2)
        Me.GroupBox2.Controls.Add(Me.rdoMP1)
        Me.GroupBox2.Controls.Add(Me.rdoMLocal)
        Me.GroupBox2.Location = New System.Drawing.Point(214, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(154, 142)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        '
        'rdoSS
        '
        Me.rdoSS.AutoSize = True
        Me.rdoSS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSS.Location = New System.Drawing.Point(13, 115)
        Me.rdoSS.Name = "rdoSS"
        Me.rdoSS.Size = New System.Drawing.Size(109, 22)
        Me.rdoSS.TabIndex = 4
        Me.rdoSS.TabStop = True
        Me.rdoSS.Text = "Slave / Series"
        Me.rdoSS.UseVisualStyleBackColor = True
        '
        'rdoSP
        '
        Me.rdoSP.AutoSize = True
        Me.rdoSP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSP.Location = New System.Drawing.Point(13, 90)
        Me.rdoSP.Name = "rdoSP"
        Me.rdoSP.Size = New System.Drawing.Size(118, 22)
        Me.rdoSP.TabIndex = 3
        Me.rdoSP.TabStop = True
        Me.rdoSP.Text = "Slave / Parallel"
        Me.rdoSP.UseVisualStyleBackColor = True
        '
        'rdoMP2
        '
        Me.rdoMP2.AutoSize = True
        Me.rdoMP2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoMP2.Location = New System.Drawing.Point(13, 68)
        Me.rdoMP2.Name = "rdoMP2"
        Me.rdoMP2.Size = New System.Drawing.Size(140, 22)
        Me.rdoMP2.TabIndex = 2
        Me.rdoMP2.TabStop = True
        Me.rdoMP2.Text = "Master / Parallel-2"
        Me.rdoMP2.UseVisualStyleBackColor = True
        '
        'rdoMP1
        '
        Me.rdoMP1.AutoSize = True
        Me.rdoMP1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoMP1.Location = New System.Drawing.Point(13, 43)
        Me.rdoMP1.Name = "rdoMP1"
        Me.rdoMP1.Size = New System.Drawing.Size(140, 22)
        Me.rdoMP1.TabIndex = 1
        Me.rdoMP1.TabStop = True
        Me.rdoMP1.Text = "Master / Parallel-1"
        Me.rdoMP1.UseVisualStyleBackColor = True
        '
        'rdoMLocal
        '
        Me.rdoMLocal.AutoSize = True
        Me.rdoMLocal.Checked = True
        Me.rdoMLocal.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoMLocal.Location = New System.Drawing.Point(13, 21)
        Me.rdoMLocal.Name = "rdoMLocal"
        Me.rdoMLocal.Size = New System.Drawing.Size(112, 22)
        Me.rdoMLocal.TabIndex = 0
        Me.rdoMLocal.TabStop = True
        Me.rdoMLocal.Text = "Master / Local"
        Me.rdoMLocal.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(228, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 19)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Master / Slave"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoCCExtRFall)
        Me.GroupBox3.Controls.Add(Me.rdoCCExtRRise)
        Me.GroupBox3.Controls.Add(Me.rdoCCExtV)
        Me.GroupBox3.Controls.Add(Me.rdoCCLocal)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 223)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(165, 127)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        '
        'rdoCCExtRFall
        '
        Me.rdoCCExtRFall.AutoSize = True
        Me.rdoCCExtRFall.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCCExtRFall.Location = New System.Drawing.Point(13, 90)
        Me.rdoCCExtRFall.Name = "rdoCCExtRFall"
        Me.rdoCCExtRFall.Size = New System.Drawing.Size(102, 22)
        Me.rdoCCExtRFall.TabIndex = 3
        Me.rdoCCExtRFall.TabStop = True
        Me.rdoCCExtRFall.Text = "Ext-R-falling"
        Me.rdoCCExtRFall.UseVisualStyleBackColor = True
        '
        'rdoCCExtRRise
        '
        Me.rdoCCExtRRise.AutoSize = True
        Me.rdoCCExtRRise.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCCExtRRise.Location = New System.Drawing.Point(13, 68)
        Me.rdoCCExtRRise.Name = "rdoCCExtRRise"
        Me.rdoCCExtRRise.Size = New System.Drawing.Size(97, 22)
        Me.rdoCCExtRRise.TabIndex = 2
        Me.rdoCCExtRRise.TabStop = True
        Me.rdoCCExtRRise.Text = "Ext-R-rising"
        Me.rdoCCExtRRise.UseVisualStyleBackColor = True
        '
        'rdoCCExtV
        '
        Me.rdoCCExtV.AutoSize = True
        Me.rdoCCExtV.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCCExtV.Location = New System.Drawing.Point(13, 43)
        Me.rdoCCExtV.Name = "rdoCCExtV"
        Me.rdoCCExtV.Size = New System.Drawing.Size(59, 22)
        Me.rdoCCExtV.TabIndex = 1
        Me.rdoCCExtV.TabStop = True
        Me.rdoCCExtV.Text = "Ext-V"
        Me.rdoCCExtV.UseVisualStyleBackColor = True
        '
        'rdoCCLocal
        '
        Me.rdoCCLocal.AutoSize = True
        Me.rdoCCLocal.Checked = True
        Me.rdoCCLocal.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCCLocal.Location = New System.Drawing.Point(13, 21)
        Me.rdoCCLocal.Name = "rdoCCLocal"
        Me.rdoCCLocal.Size = New System.Drawing.Size(57, 22)
        Me.rdoCCLocal.TabIndex = 0
        Me.rdoCCLocal.TabStop = True
        Me.rdoCCLocal.Text = "Local"
        Me.rdoCCLocal.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(25, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 19)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "CC Control"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rdoBreakerOn)
        Me.GroupBox4.Controls.Add(Me.rdoBreakerOff)
        Me.GroupBox4.Location = New System.Drawing.Point(214, 246)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(154, 62)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        '
        'rdoBreakerOn
        '
        Me.rdoBreakerOn.AutoSize = True
        Me.rdoBreakerOn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBreakerOn.Location = New System.Drawing.Point(13, 36)
        Me.rdoBreakerOn.Name = "rdoBreakerOn"
        Me.rdoBreakerOn.Size = New System.Drawing.Size(46, 22)
        Me.rdoBreakerOn.TabIndex = 1
        Me.rdoBreakerOn.Text = "ON"
        Me.rdoBreakerOn.UseVisualStyleBackColor = True
        '
        'rdoBreakerOff
        '
        Me.rdoBreakerOff.AutoSize = True
        Me.rdoBreakerOff.Checked = True
        Me.rdoBreakerOff.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBreakerOff.Location = New System.Drawing.Point(13, 11)
        Me.rdoBreakerOff.Name = "rdoBreakerOff"
        Me.rdoBreakerOff.Size = New System.Drawing.Size(50, 22)
        Me.rdoBreakerOff.TabIndex = 0
        Me.rdoBreakerOff.TabStop = True
        Me.rdoBreakerOff.Text = "OFF"
        Me.rdoBreakerOff.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(228, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 19)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Breaker Trip"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rdoPwrOn)
        Me.GroupBox5.Controls.Add(Me.rdoPwrOff)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 375)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(164, 62)
        Me.GroupBox5.TabIndex = 42
        Me.GroupBox5.TabStop = False
        '
        'rdoPwrOn
        '
        Me.rdoPwrOn.AutoSize = True
        Me.rdoPwrOn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPwrOn.Location = New System.Drawing.Point(13, 36)
        Me.rdoPwrOn.Name = "rdoPwrOn"
        Me.rdoPwrOn.Size = New System.Drawing.Size(46, 22)
        Me.rdoPwrOn.TabIndex = 1
        Me.rdoPwrOn.Text = "ON"
        Me.rdoPwrOn.UseVisualStyleBackColor = True
        '
        'rdoPwrOff
        '
        Me.rdoPwrOff.AutoSize = True
        Me.rdoPwrOff.Checked = True
        Me.rdoPwrOff.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPwrOff.Location = New System.Drawing.Point(13, 11)
        Me.rdoPwrOff.Name = "rdoPwrOff"
        Me.rdoPwrOff.Size = New System.Drawing.Size(50, 22)
        Me.rdoPwrOff.TabIndex = 0
        Me.rdoPwrOff.TabStop = True
        Me.rdoPwrOff.Text = "OFF"
        Me.rdoPwrOff.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 353)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 19)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Power-ON Output"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rdoExternalOutOn)
        Me.GroupBox6.Controls.Add(Me.rdoExternalOutOff)
        Me.GroupBox6.Location = New System.Drawing.Point(214, 375)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(154, 62)
        Me.GroupBox6.TabIndex = 44
        Me.GroupBox6.TabStop = False
        '
        'rdoExternalOutOn
        '
        Me.rdoExternalOutOn.AutoSize = True
        Me.rdoExternalOutOn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoExternalOutOn.Location = New System.Drawing.Point(13, 36)
        Me.rdoExternalOutOn.Name = "rdoExternalOutOn"
        Me.rdoExternalOutOn.Size = New System.Drawing.Size(122, 22)
        Me.rdoExternalOutOn.TabIndex = 1
        Me.rdoExternalOutOn.Text = "Low  Output On"
        Me.rdoExternalOutOn.UseVisualStyleBackColor = True
        '
        'rdoExternalOutOff
        '
        Me.rdoExternalOutOff.AutoSize = True
        Me.rdoExternalOutOff.Checked = True
        Me.rdoExternalOutOff.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoExternalOutOff.Location = New System.Drawing.Point(13, 11)
        Me.rdoExternalOutOff.Name = "rdoExternalOutOff"
        Me.rdoExternalOutOff.Size = New System.Drawing.Size(122, 22)
        Me.rdoExternalOutOff.TabIndex = 0
        Me.rdoExternalOutOff.TabStop = True
        Me.rdoExternalOutOff.Text = "High Output On"
        Me.rdoExternalOutOff.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(228, 353)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 19)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "External Output Logic"
        '
        'btnOk
        '
        Me.btnOk.FlatAppearance.BorderSize = 2
        Me.btnOk.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(231, 443)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(137, 40)
        Me.btnOk.TabIndex = 45
        Me.btnOk.Text = "Save and Exit APP"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatAppearance.BorderSize = 2
        Me.btnRefresh.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(72, 443)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(132, 40)
        Me.btnRefresh.TabIndex = 47
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmPowerCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(409, 488)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label13)
        Me.MaximizeBox = False
        Me.Name = "frmPowerCfg"
        Me.Text = "CYDAREL PSW Power ON Config"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoCVExtV As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCVLocal As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoCVExtRFall As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCVExtRRise As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSS As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSP As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMP2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMP1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMLocal As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoCCExtRFall As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCCExtRRise As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCCExtV As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCCLocal As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoBreakerOn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBreakerOff As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPwrOn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPwrOff As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoExternalOutOn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoExternalOutOff As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
