<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIVCfg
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optCCLS = New System.Windows.Forms.RadioButton
        Me.optCVLS = New System.Windows.Forms.RadioButton
        Me.optCCHS = New System.Windows.Forms.RadioButton
        Me.optCVHS = New System.Windows.Forms.RadioButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.rangeVolSlewDown = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.rangeVolSlewUp = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.rangeCurrSlewDown = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.rangeCurrSlewUp = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.rangeVolSlewDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeVolSlewUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeCurrSlewDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeCurrSlewUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optCCLS)
        Me.GroupBox1.Controls.Add(Me.optCVLS)
        Me.GroupBox1.Controls.Add(Me.optCCHS)
        Me.GroupBox1.Controls.Add(Me.optCVHS)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(18, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(318, 50)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "I-V Mode"
        '
        'optCCLS
        '
        Me.optCCLS.AutoSize = True
        Me.optCCLS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCCLS.Location = New System.Drawing.Point(252, 17)
        Me.optCCLS.Name = "optCCLS"
        Me.optCCLS.Size = New System.Drawing.Size(55, 22)
        Me.optCCLS.TabIndex = 3
        Me.optCCLS.Text = "CCLS"
        Me.optCCLS.UseVisualStyleBackColor = True
        '
        'optCVLS
        '
        Me.optCVLS.AutoSize = True
        Me.optCVLS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCVLS.Location = New System.Drawing.Point(172, 17)
        Me.optCVLS.Name = "optCVLS"
        Me.optCVLS.Size = New System.Drawing.Size(56, 22)
        Me.optCVLS.TabIndex = 2
        Me.optCVLS.Text = "CVLS"
        Me.optCVLS.UseVisualStyleBackColor = True
        '
        'optCCHS
        '
        Me.optCCHS.AutoSize = True
        Me.optCCHS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCCHS.Location = New System.Drawing.Point(90, 17)
        Me.optCCHS.Name = "optCCHS"
        Me.optCCHS.Size = New System.Drawing.Size(58, 22)
        Me.optCCHS.TabIndex = 1
        Me.optCCHS.Text = "CCHS"
        Me.optCCHS.UseVisualStyleBackColor = True
        '
        'optCVHS
        '
        Me.optCVHS.AutoSize = True
        Me.optCVHS.Checked = True
        Me.optCVHS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCVHS.Location = New System.Drawing.Point(7, 17)
        Me.optCVHS.Name = "optCVHS"
        Me.optCVHS.Size = New System.Drawing.Size(59, 22)
        Me.optCVHS.TabIndex = 0
        Me.optCVHS.TabStop = True
        Me.optCVHS.Text = "CVHS"
        Me.optCVHS.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(113, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(162, 27)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Power ON Config"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape14, Me.LineShape13, Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(373, 419)
        Me.ShapeContainer1.TabIndex = 38
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape14
        '
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 190
        Me.LineShape14.X2 = 204
        Me.LineShape14.Y1 = 295
        Me.LineShape14.Y2 = 295
        '
        'LineShape13
        '
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 203
        Me.LineShape13.X2 = 211
        Me.LineShape13.Y1 = 296
        Me.LineShape13.Y2 = 311
        '
        'LineShape12
        '
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 210
        Me.LineShape12.X2 = 223
        Me.LineShape12.Y1 = 311
        Me.LineShape12.Y2 = 311
        '
        'LineShape11
        '
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 213
        Me.LineShape11.X2 = 226
        Me.LineShape11.Y1 = 199
        Me.LineShape11.Y2 = 199
        '
        'LineShape10
        '
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 206
        Me.LineShape10.X2 = 214
        Me.LineShape10.Y1 = 184
        Me.LineShape10.Y2 = 199
        '
        'LineShape9
        '
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 193
        Me.LineShape9.X2 = 207
        Me.LineShape9.Y1 = 183
        Me.LineShape9.Y2 = 183
        '
        'LineShape8
        '
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 31
        Me.LineShape8.X2 = 41
        Me.LineShape8.Y1 = 199
        Me.LineShape8.Y2 = 199
        '
        'LineShape7
        '
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 42
        Me.LineShape7.X2 = 50
        Me.LineShape7.Y1 = 199
        Me.LineShape7.Y2 = 184
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 50
        Me.LineShape6.X2 = 61
        Me.LineShape6.Y1 = 184
        Me.LineShape6.Y2 = 184
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 43
        Me.LineShape5.X2 = 54
        Me.LineShape5.Y1 = 295
        Me.LineShape5.Y2 = 295
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 35
        Me.LineShape4.X2 = 43
        Me.LineShape4.Y1 = 310
        Me.LineShape4.Y2 = 295
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 24
        Me.LineShape3.X2 = 34
        Me.LineShape3.Y1 = 310
        Me.LineShape3.Y2 = 310
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 21
        Me.LineShape2.X2 = 335
        Me.LineShape2.Y1 = 224
        Me.LineShape2.Y2 = 224
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 18
        Me.LineShape1.X2 = 339
        Me.LineShape1.Y1 = 118
        Me.LineShape1.Y2 = 118
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(28, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(247, 23)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Voltage Slewrate Config (For CVLS)"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(242, 163)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 22)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Down"
        '
        'rangeVolSlewDown
        '
        Me.rangeVolSlewDown.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeVolSlewDown.Location = New System.Drawing.Point(245, 185)
        Me.rangeVolSlewDown.Name = "rangeVolSlewDown"
        Me.rangeVolSlewDown.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeVolSlewDown.Size = New System.Drawing.Size(88, 26)
        Me.rangeVolSlewDown.TabIndex = 42
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(96, 163)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 22)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Up"
        '
        'rangeVolSlewUp
        '
        Me.rangeVolSlewUp.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeVolSlewUp.Location = New System.Drawing.Point(72, 185)
        Me.rangeVolSlewUp.Name = "rangeVolSlewUp"
        Me.rangeVolSlewUp.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeVolSlewUp.Size = New System.Drawing.Size(88, 26)
        Me.rangeVolSlewUp.TabIndex = 40
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(242, 269)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 22)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Down"
        '
        'rangeCurrSlewDown
        '
        Me.rangeCurrSlewDown.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeCurrSlewDown.Location = New System.Drawing.Point(245, 291)
        Me.rangeCurrSlewDown.Name = "rangeCurrSlewDown"
        Me.rangeCurrSlewDown.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeCurrSlewDown.Size = New System.Drawing.Size(88, 26)
        Me.rangeCurrSlewDown.TabIndex = 47
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(96, 269)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 22)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Up"
        '
        'rangeCurrSlewUp
        '
        Me.rangeCurrSlewUp.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rangeCurrSlewUp.Location = New System.Drawing.Point(72, 291)
        Me.rangeCurrSlewUp.Name = "rangeCurrSlewUp"
        Me.rangeCurrSlewUp.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeCurrSlewUp.Size = New System.Drawing.Size(88, 26)
        Me.rangeCurrSlewUp.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(28, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(247, 24)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Current Slewrate Config (For CCLS)"
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderSize = 2
        Me.btnOK.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(194, 364)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(146, 47)
        Me.btnOK.TabIndex = 49
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatAppearance.BorderSize = 2
        Me.btnRefresh.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(28, 364)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(132, 47)
        Me.btnRefresh.TabIndex = 50
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmIVCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(373, 419)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rangeCurrSlewDown)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.rangeCurrSlewUp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rangeVolSlewDown)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.rangeVolSlewUp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmIVCfg"
        Me.Text = "CYDAREL PSW IV Config"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.rangeVolSlewDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeVolSlewUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeCurrSlewDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeCurrSlewUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optCCLS As System.Windows.Forms.RadioButton
    Friend WithEvents optCVLS As System.Windows.Forms.RadioButton
    Friend WithEvents optCCHS As System.Windows.Forms.RadioButton
    Friend WithEvents optCVHS As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rangeVolSlewDown As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rangeVolSlewUp As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rangeCurrSlewDown As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rangeCurrSlewUp As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LineShape14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
