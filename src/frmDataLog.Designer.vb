<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataLog
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataLog))
        Me.cmbCapacity = New System.Windows.Forms.ComboBox
        Me.btnDeleteDataLog = New System.Windows.Forms.Button
        Me.XAxis1 = New NationalInstruments.UI.XAxis
        Me.YAxis1 = New NationalInstruments.UI.YAxis
        Me.WaveformPlot1 = New NationalInstruments.UI.WaveformPlot
        Me.WaveformPlot3 = New NationalInstruments.UI.WaveformPlot
        Me.YAxisSeq = New NationalInstruments.UI.YAxis
        Me.lstDataLog = New System.Windows.Forms.ListBox
        Me.WaveformGraph1 = New NationalInstruments.UI.WindowsForms.WaveformGraph
        Me.VCursor1 = New NationalInstruments.UI.XYCursor
        Me.ACursor2 = New NationalInstruments.UI.XYCursor
        Me.WaveformPlot2 = New NationalInstruments.UI.WaveformPlot
        Me.YAxis2 = New NationalInstruments.UI.YAxis
        Me.SeqCursor3 = New NationalInstruments.UI.XYCursor
        Me.LoopCursor4 = New NationalInstruments.UI.XYCursor
        Me.WaveformPlot4 = New NationalInstruments.UI.WaveformPlot
        Me.YAxisLoop = New NationalInstruments.UI.YAxis
        Me.btnOK = New System.Windows.Forms.Button
        Me.historyCapacityLabel = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.graphLegend = New NationalInstruments.UI.WindowsForms.Legend
        Me.plot1LegendItem = New NationalInstruments.UI.LegendItem
        Me.plot2LegendItem = New NationalInstruments.UI.LegendItem
        Me.LegendSeq = New NationalInstruments.UI.LegendItem
        Me.LegendLoop = New NationalInstruments.UI.LegendItem
        Me.TimerChkOutput = New System.Windows.Forms.Timer(Me.components)
        Me.rdoGraphMode1 = New System.Windows.Forms.RadioButton
        Me.rdoGraphMode2 = New System.Windows.Forms.RadioButton
        Me.V_Cursor_Mode = New System.Windows.Forms.RadioButton
        Me.A_Cursor_Mode = New System.Windows.Forms.RadioButton
        Me.LabelV = New System.Windows.Forms.Label
        Me.LabelA = New System.Windows.Forms.Label
        Me.LabelIdx = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.graphPrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.lblSeq = New System.Windows.Forms.Label
        Me.lblLoop = New System.Windows.Forms.Label
        Me.Seq_Cursor_Mode = New System.Windows.Forms.RadioButton
        Me.Loop_Cursor_Mode = New System.Windows.Forms.RadioButton
        Me.V_Waveform_Check = New System.Windows.Forms.CheckBox
        Me.A_Waveform_Check = New System.Windows.Forms.CheckBox
        Me.Seq_Waveform_Check = New System.Windows.Forms.CheckBox
        Me.Loop_Waveform_Check = New System.Windows.Forms.CheckBox
        Me.GroupBoxSeqCommand = New System.Windows.Forms.GroupBox
        Me.FpTestState = New System.Windows.Forms.TextBox
        Me.fpProgLabel = New System.Windows.Forms.Label
        Me.NumProg = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.lblSeqNo = New System.Windows.Forms.Label
        Me.lblLoopNo = New System.Windows.Forms.Label
        Me.btnProgLoad = New System.Windows.Forms.Button
        Me.btnProgRun = New System.Windows.Forms.Button
        Me.btnProgStopSeq = New System.Windows.Forms.Button
        Me.btnProgStop = New System.Windows.Forms.Button
        Me.btnProgPaused = New System.Windows.Forms.Button
        Me.btnDataReload = New System.Windows.Forms.Button
        Me.btnDataLogStop = New System.Windows.Forms.Button
        Me.btnDataLogRun = New System.Windows.Forms.Button
        Me.btnPrintDataLog = New System.Windows.Forms.Button
        Me.btnLoadDataLog = New System.Windows.Forms.Button
        Me.btnSaveDataLog = New System.Windows.Forms.Button
        Me.LogDisplayPanel = New System.Windows.Forms.Panel
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VCursor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ACursor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeqCursor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoopCursor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.graphLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSeqCommand.SuspendLayout()
        CType(Me.NumProg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogDisplayPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbCapacity
        '
        Me.cmbCapacity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCapacity.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCapacity.Items.AddRange(New Object() {"20", "50", "100", "200", "3600", "7200", "14400", "43200", "86400", ""})
        Me.cmbCapacity.Location = New System.Drawing.Point(480, 467)
        Me.cmbCapacity.Name = "cmbCapacity"
        Me.cmbCapacity.Size = New System.Drawing.Size(64, 27)
        Me.cmbCapacity.TabIndex = 24
        Me.cmbCapacity.Text = "20"
        '
        'btnDeleteDataLog
        '
        Me.btnDeleteDataLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteDataLog.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteDataLog.Location = New System.Drawing.Point(389, 541)
        Me.btnDeleteDataLog.Name = "btnDeleteDataLog"
        Me.btnDeleteDataLog.Size = New System.Drawing.Size(60, 60)
        Me.btnDeleteDataLog.TabIndex = 18
        Me.btnDeleteDataLog.Text = "Delete"
        Me.btnDeleteDataLog.UseVisualStyleBackColor = True
        Me.btnDeleteDataLog.Visible = False
        '
        'XAxis1
        '
        Me.XAxis1.AutoSpacing = False
        Me.XAxis1.BaseLineColor = System.Drawing.Color.Black
        Me.XAxis1.Caption = "Time (Sec)"
        Me.XAxis1.EditRangeDateTimeFormatMode = NationalInstruments.UI.DateTimeFormatMode.CreateLongTimeMode
        Me.XAxis1.EditRangeNumericFormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.XAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XAxis1.MajorDivisions.GridVisible = True
        Me.XAxis1.MajorDivisions.Interval = 2
        Me.XAxis1.MinorDivisions.Interval = 10
        Me.XAxis1.Mode = NationalInstruments.UI.AxisMode.StripChart
        Me.XAxis1.Range = New NationalInstruments.UI.Range(0, 120)
        '
        'YAxis1
        '
        Me.YAxis1.BaseLineColor = System.Drawing.Color.Yellow
        Me.YAxis1.Caption = "Voltage (V)"
        Me.YAxis1.CaptionBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.YAxis1.CaptionForeColor = System.Drawing.Color.Yellow
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.YAxis1.Range = New NationalInstruments.UI.Range(0, 80)
        '
        'WaveformPlot1
        '
        Me.WaveformPlot1.BasePlot = Me.WaveformPlot3
        Me.WaveformPlot1.LineColor = System.Drawing.Color.Yellow
        Me.WaveformPlot1.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot1.XAxis = Me.XAxis1
        Me.WaveformPlot1.YAxis = Me.YAxis1
        '
        'WaveformPlot3
        '
        Me.WaveformPlot3.LineColor = System.Drawing.Color.Yellow
        Me.WaveformPlot3.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot3.Visible = False
        Me.WaveformPlot3.XAxis = Me.XAxis1
        Me.WaveformPlot3.YAxis = Me.YAxisSeq
        '
        'YAxisSeq
        '
        Me.YAxisSeq.Caption = "Sequence"
        Me.YAxisSeq.CaptionPosition = NationalInstruments.UI.YAxisPosition.Right
        Me.YAxisSeq.Position = NationalInstruments.UI.YAxisPosition.Right
        Me.YAxisSeq.Visible = False
        '
        'lstDataLog
        '
        Me.lstDataLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstDataLog.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDataLog.FormattingEnabled = True
        Me.lstDataLog.ItemHeight = 14
        Me.lstDataLog.Location = New System.Drawing.Point(3, 541)
        Me.lstDataLog.Name = "lstDataLog"
        Me.lstDataLog.Size = New System.Drawing.Size(167, 130)
        Me.lstDataLog.TabIndex = 15
        '
        'WaveformGraph1
        '
        Me.WaveformGraph1.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.VCursor1, Me.ACursor2, Me.SeqCursor3, Me.LoopCursor4})
        Me.WaveformGraph1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaveformGraph1.Location = New System.Drawing.Point(0, 2)
        Me.WaveformGraph1.Name = "WaveformGraph1"
        Me.WaveformGraph1.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot1, Me.WaveformPlot2, Me.WaveformPlot3, Me.WaveformPlot4})
        Me.WaveformGraph1.Size = New System.Drawing.Size(658, 459)
        Me.WaveformGraph1.TabIndex = 14
        Me.WaveformGraph1.UseColorGenerator = True
        Me.WaveformGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.WaveformGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1, Me.YAxis2, Me.YAxisLoop, Me.YAxisSeq})
        '
        'VCursor1
        '
        Me.VCursor1.Color = System.Drawing.Color.Cyan
        Me.VCursor1.LineWidth = 2.0!
        Me.VCursor1.Plot = Me.WaveformPlot1
        Me.VCursor1.Visible = False
        '
        'ACursor2
        '
        Me.ACursor2.Color = System.Drawing.Color.Red
        Me.ACursor2.LineWidth = 2.0!
        Me.ACursor2.Plot = Me.WaveformPlot2
        Me.ACursor2.Visible = False
        '
        'WaveformPlot2
        '
        Me.WaveformPlot2.XAxis = Me.XAxis1
        Me.WaveformPlot2.YAxis = Me.YAxis2
        '
        'YAxis2
        '
        Me.YAxis2.BaseLineColor = System.Drawing.Color.Red
        Me.YAxis2.Caption = "Current (A)"
        Me.YAxis2.CaptionForeColor = System.Drawing.Color.Red
        Me.YAxis2.CaptionPosition = NationalInstruments.UI.YAxisPosition.Right
        Me.YAxis2.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.YAxis2.Position = NationalInstruments.UI.YAxisPosition.Right
        '
        'SeqCursor3
        '
        Me.SeqCursor3.LineWidth = 2.0!
        Me.SeqCursor3.Plot = Me.WaveformPlot3
        Me.SeqCursor3.Visible = False
        '
        'LoopCursor4
        '
        Me.LoopCursor4.Color = System.Drawing.Color.LimeGreen
        Me.LoopCursor4.LineWidth = 2.0!
        Me.LoopCursor4.Plot = Me.WaveformPlot4
        Me.LoopCursor4.Visible = False
        '
        'WaveformPlot4
        '
        Me.WaveformPlot4.LineColor = System.Drawing.Color.Chartreuse
        Me.WaveformPlot4.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot4.Visible = False
        Me.WaveformPlot4.XAxis = Me.XAxis1
        Me.WaveformPlot4.YAxis = Me.YAxisLoop
        '
        'YAxisLoop
        '
        Me.YAxisLoop.Caption = "Loop"
        Me.YAxisLoop.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(666, 541)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(121, 33)
        Me.btnOK.TabIndex = 28
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'historyCapacityLabel
        '
        Me.historyCapacityLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.historyCapacityLabel.AutoSize = True
        Me.historyCapacityLabel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.historyCapacityLabel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.historyCapacityLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.historyCapacityLabel.Location = New System.Drawing.Point(557, 476)
        Me.historyCapacityLabel.Name = "historyCapacityLabel"
        Me.historyCapacityLabel.Size = New System.Drawing.Size(94, 14)
        Me.historyCapacityLabel.TabIndex = 190
        Me.historyCapacityLabel.Text = "Time (Sec) / Div:"
        Me.historyCapacityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'graphLegend
        '
        Me.graphLegend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graphLegend.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphLegend.HorizontalScrollMode = NationalInstruments.UI.ScrollMode.None
        Me.graphLegend.Items.AddRange(New NationalInstruments.UI.LegendItem() {Me.plot1LegendItem, Me.plot2LegendItem, Me.LegendSeq, Me.LegendLoop})
        Me.graphLegend.Location = New System.Drawing.Point(692, 8)
        Me.graphLegend.Name = "graphLegend"
        Me.graphLegend.Size = New System.Drawing.Size(99, 140)
        Me.graphLegend.TabIndex = 192
        '
        'plot1LegendItem
        '
        Me.plot1LegendItem.Source = Me.WaveformPlot1
        Me.plot1LegendItem.Text = "Volt"
        '
        'plot2LegendItem
        '
        Me.plot2LegendItem.Source = Me.WaveformPlot2
        Me.plot2LegendItem.Text = "Curr"
        '
        'LegendSeq
        '
        Me.LegendSeq.Source = Me.WaveformPlot3
        Me.LegendSeq.Text = "Sequence"
        '
        'LegendLoop
        '
        Me.LegendLoop.Source = Me.WaveformPlot4
        Me.LegendLoop.Text = "Cycle"
        '
        'TimerChkOutput
        '
        Me.TimerChkOutput.Interval = 500
        '
        'rdoGraphMode1
        '
        Me.rdoGraphMode1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoGraphMode1.AutoSize = True
        Me.rdoGraphMode1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGraphMode1.Location = New System.Drawing.Point(18, 461)
        Me.rdoGraphMode1.Name = "rdoGraphMode1"
        Me.rdoGraphMode1.Size = New System.Drawing.Size(55, 18)
        Me.rdoGraphMode1.TabIndex = 193
        Me.rdoGraphMode1.TabStop = True
        Me.rdoGraphMode1.Text = "Zoom"
        Me.rdoGraphMode1.UseVisualStyleBackColor = True
        '
        'rdoGraphMode2
        '
        Me.rdoGraphMode2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoGraphMode2.AutoSize = True
        Me.rdoGraphMode2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGraphMode2.Location = New System.Drawing.Point(18, 479)
        Me.rdoGraphMode2.Name = "rdoGraphMode2"
        Me.rdoGraphMode2.Size = New System.Drawing.Size(45, 18)
        Me.rdoGraphMode2.TabIndex = 194
        Me.rdoGraphMode2.TabStop = True
        Me.rdoGraphMode2.Text = "Pan"
        Me.rdoGraphMode2.UseVisualStyleBackColor = True
        '
        'V_Cursor_Mode
        '
        Me.V_Cursor_Mode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.V_Cursor_Mode.AutoSize = True
        Me.V_Cursor_Mode.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V_Cursor_Mode.Location = New System.Drawing.Point(299, 463)
        Me.V_Cursor_Mode.Name = "V_Cursor_Mode"
        Me.V_Cursor_Mode.Size = New System.Drawing.Size(70, 18)
        Me.V_Cursor_Mode.TabIndex = 195
        Me.V_Cursor_Mode.TabStop = True
        Me.V_Cursor_Mode.Text = "Cursor-V"
        Me.V_Cursor_Mode.UseVisualStyleBackColor = True
        '
        'A_Cursor_Mode
        '
        Me.A_Cursor_Mode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.A_Cursor_Mode.AutoSize = True
        Me.A_Cursor_Mode.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A_Cursor_Mode.Location = New System.Drawing.Point(299, 481)
        Me.A_Cursor_Mode.Name = "A_Cursor_Mode"
        Me.A_Cursor_Mode.Size = New System.Drawing.Size(70, 18)
        Me.A_Cursor_Mode.TabIndex = 196
        Me.A_Cursor_Mode.TabStop = True
        Me.A_Cursor_Mode.Text = "Cursor-A"
        Me.A_Cursor_Mode.UseVisualStyleBackColor = True
        '
        'LabelV
        '
        Me.LabelV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelV.AutoSize = True
        Me.LabelV.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelV.Location = New System.Drawing.Point(252, 465)
        Me.LabelV.Name = "LabelV"
        Me.LabelV.Size = New System.Drawing.Size(13, 14)
        Me.LabelV.TabIndex = 197
        Me.LabelV.Text = "0"
        Me.LabelV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelA
        '
        Me.LabelA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelA.AutoSize = True
        Me.LabelA.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelA.Location = New System.Drawing.Point(252, 480)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(13, 14)
        Me.LabelA.TabIndex = 198
        Me.LabelA.Text = "0"
        Me.LabelA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelIdx
        '
        Me.LabelIdx.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelIdx.AutoSize = True
        Me.LabelIdx.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIdx.Location = New System.Drawing.Point(168, 465)
        Me.LabelIdx.Name = "LabelIdx"
        Me.LabelIdx.Size = New System.Drawing.Size(13, 14)
        Me.LabelIdx.TabIndex = 199
        Me.LabelIdx.Text = "0"
        Me.LabelIdx.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(90, 465)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 22)
        Me.Label1.TabIndex = 200
        Me.Label1.Text = "Index:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(182, 465)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 201
        Me.Label2.Text = "Voltage:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(185, 480)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 16)
        Me.Label3.TabIndex = 202
        Me.Label3.Text = "Current:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'graphPrintPreviewDialog
        '
        Me.graphPrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.graphPrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.graphPrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.graphPrintPreviewDialog.Enabled = True
        Me.graphPrintPreviewDialog.Icon = CType(resources.GetObject("graphPrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.graphPrintPreviewDialog.Name = "graphPrintPreviewDialog"
        Me.graphPrintPreviewDialog.Visible = False
        '
        'lblSeq
        '
        Me.lblSeq.AutoSize = True
        Me.lblSeq.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblSeq.Location = New System.Drawing.Point(8, 297)
        Me.lblSeq.Name = "lblSeq"
        Me.lblSeq.Size = New System.Drawing.Size(94, 15)
        Me.lblSeq.TabIndex = 203
        Me.lblSeq.Text = "Current Seq No.:"
        Me.lblSeq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoop
        '
        Me.lblLoop.AutoSize = True
        Me.lblLoop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLoop.Location = New System.Drawing.Point(4, 255)
        Me.lblLoop.Name = "lblLoop"
        Me.lblLoop.Size = New System.Drawing.Size(116, 15)
        Me.lblLoop.TabIndex = 204
        Me.lblLoop.Text = "Passed Cycle Count:"
        Me.lblLoop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Seq_Cursor_Mode
        '
        Me.Seq_Cursor_Mode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Seq_Cursor_Mode.AutoSize = True
        Me.Seq_Cursor_Mode.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seq_Cursor_Mode.Location = New System.Drawing.Point(385, 463)
        Me.Seq_Cursor_Mode.Name = "Seq_Cursor_Mode"
        Me.Seq_Cursor_Mode.Size = New System.Drawing.Size(83, 18)
        Me.Seq_Cursor_Mode.TabIndex = 205
        Me.Seq_Cursor_Mode.TabStop = True
        Me.Seq_Cursor_Mode.Text = "Cursor-Seq"
        Me.Seq_Cursor_Mode.UseVisualStyleBackColor = True
        '
        'Loop_Cursor_Mode
        '
        Me.Loop_Cursor_Mode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Loop_Cursor_Mode.AutoSize = True
        Me.Loop_Cursor_Mode.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loop_Cursor_Mode.Location = New System.Drawing.Point(385, 481)
        Me.Loop_Cursor_Mode.Name = "Loop_Cursor_Mode"
        Me.Loop_Cursor_Mode.Size = New System.Drawing.Size(89, 18)
        Me.Loop_Cursor_Mode.TabIndex = 206
        Me.Loop_Cursor_Mode.TabStop = True
        Me.Loop_Cursor_Mode.Text = "Cursor-Loop"
        Me.Loop_Cursor_Mode.UseVisualStyleBackColor = True
        '
        'V_Waveform_Check
        '
        Me.V_Waveform_Check.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.V_Waveform_Check.AutoSize = True
        Me.V_Waveform_Check.Checked = True
        Me.V_Waveform_Check.CheckState = System.Windows.Forms.CheckState.Checked
        Me.V_Waveform_Check.Location = New System.Drawing.Point(674, 17)
        Me.V_Waveform_Check.Name = "V_Waveform_Check"
        Me.V_Waveform_Check.Size = New System.Drawing.Size(15, 14)
        Me.V_Waveform_Check.TabIndex = 207
        Me.V_Waveform_Check.UseVisualStyleBackColor = True
        '
        'A_Waveform_Check
        '
        Me.A_Waveform_Check.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A_Waveform_Check.AutoSize = True
        Me.A_Waveform_Check.Checked = True
        Me.A_Waveform_Check.CheckState = System.Windows.Forms.CheckState.Checked
        Me.A_Waveform_Check.Location = New System.Drawing.Point(674, 44)
        Me.A_Waveform_Check.Name = "A_Waveform_Check"
        Me.A_Waveform_Check.Size = New System.Drawing.Size(15, 14)
        Me.A_Waveform_Check.TabIndex = 208
        Me.A_Waveform_Check.UseVisualStyleBackColor = True
        '
        'Seq_Waveform_Check
        '
        Me.Seq_Waveform_Check.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Seq_Waveform_Check.AutoSize = True
        Me.Seq_Waveform_Check.Checked = True
        Me.Seq_Waveform_Check.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Seq_Waveform_Check.Location = New System.Drawing.Point(674, 72)
        Me.Seq_Waveform_Check.Name = "Seq_Waveform_Check"
        Me.Seq_Waveform_Check.Size = New System.Drawing.Size(15, 14)
        Me.Seq_Waveform_Check.TabIndex = 209
        Me.Seq_Waveform_Check.UseVisualStyleBackColor = True
        '
        'Loop_Waveform_Check
        '
        Me.Loop_Waveform_Check.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Loop_Waveform_Check.AutoSize = True
        Me.Loop_Waveform_Check.Checked = True
        Me.Loop_Waveform_Check.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Loop_Waveform_Check.Location = New System.Drawing.Point(674, 99)
        Me.Loop_Waveform_Check.Margin = New System.Windows.Forms.Padding(1)
        Me.Loop_Waveform_Check.Name = "Loop_Waveform_Check"
        Me.Loop_Waveform_Check.Size = New System.Drawing.Size(15, 14)
        Me.Loop_Waveform_Check.TabIndex = 210
        Me.Loop_Waveform_Check.UseVisualStyleBackColor = True
        '
        'GroupBoxSeqCommand
        '
        Me.GroupBoxSeqCommand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSeqCommand.Controls.Add(Me.FpTestState)
        Me.GroupBoxSeqCommand.Controls.Add(Me.fpProgLabel)
        Me.GroupBoxSeqCommand.Controls.Add(Me.NumProg)
        Me.GroupBoxSeqCommand.Controls.Add(Me.lblSeqNo)
        Me.GroupBoxSeqCommand.Controls.Add(Me.lblLoopNo)
        Me.GroupBoxSeqCommand.Controls.Add(Me.btnProgLoad)
        Me.GroupBoxSeqCommand.Controls.Add(Me.btnProgRun)
        Me.GroupBoxSeqCommand.Controls.Add(Me.btnProgStopSeq)
        Me.GroupBoxSeqCommand.Controls.Add(Me.btnProgStop)
        Me.GroupBoxSeqCommand.Controls.Add(Me.btnProgPaused)
        Me.GroupBoxSeqCommand.Controls.Add(Me.lblLoop)
        Me.GroupBoxSeqCommand.Controls.Add(Me.lblSeq)
        Me.GroupBoxSeqCommand.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSeqCommand.Location = New System.Drawing.Point(670, 149)
        Me.GroupBoxSeqCommand.Name = "GroupBoxSeqCommand"
        Me.GroupBoxSeqCommand.Size = New System.Drawing.Size(119, 359)
        Me.GroupBoxSeqCommand.TabIndex = 215
        Me.GroupBoxSeqCommand.TabStop = False
        Me.GroupBoxSeqCommand.Text = "Sequence Control"
        '
        'FpTestState
        '
        Me.FpTestState.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FpTestState.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FpTestState.Location = New System.Drawing.Point(3, 76)
        Me.FpTestState.Name = "FpTestState"
        Me.FpTestState.Size = New System.Drawing.Size(53, 22)
        Me.FpTestState.TabIndex = 217
        '
        'fpProgLabel
        '
        Me.fpProgLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpProgLabel.Location = New System.Drawing.Point(8, 29)
        Me.fpProgLabel.Name = "fpProgLabel"
        Me.fpProgLabel.Size = New System.Drawing.Size(48, 23)
        Me.fpProgLabel.TabIndex = 220
        Me.fpProgLabel.Text = "Prog #"
        Me.fpProgLabel.Visible = False
        '
        'NumProg
        '
        Me.NumProg.Enabled = False
        Me.NumProg.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumProg.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.NumProg.Location = New System.Drawing.Point(62, 26)
        Me.NumProg.Name = "NumProg"
        Me.NumProg.Range = New NationalInstruments.UI.Range(1, 10)
        Me.NumProg.Size = New System.Drawing.Size(45, 23)
        Me.NumProg.TabIndex = 219
        Me.NumProg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumProg.Value = 1
        '
        'lblSeqNo
        '
        Me.lblSeqNo.AccessibleDescription = ""
        Me.lblSeqNo.AutoSize = True
        Me.lblSeqNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblSeqNo.Location = New System.Drawing.Point(38, 316)
        Me.lblSeqNo.Name = "lblSeqNo"
        Me.lblSeqNo.Size = New System.Drawing.Size(42, 15)
        Me.lblSeqNo.TabIndex = 216
        Me.lblSeqNo.Text = "12345"
        Me.lblSeqNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoopNo
        '
        Me.lblLoopNo.AutoSize = True
        Me.lblLoopNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLoopNo.Location = New System.Drawing.Point(38, 275)
        Me.lblLoopNo.Name = "lblLoopNo"
        Me.lblLoopNo.Size = New System.Drawing.Size(42, 15)
        Me.lblLoopNo.TabIndex = 215
        Me.lblLoopNo.Text = "12345"
        Me.lblLoopNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnProgLoad
        '
        Me.btnProgLoad.Enabled = False
        Me.btnProgLoad.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgLoad.Image = My.Resources.Resources.load
        Me.btnProgLoad.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnProgLoad.Location = New System.Drawing.Point(59, 62)
        Me.btnProgLoad.Name = "btnProgLoad"
        Me.btnProgLoad.Size = New System.Drawing.Size(56, 55)
        Me.btnProgLoad.TabIndex = 211
        Me.btnProgLoad.Text = "Load"
        Me.btnProgLoad.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnProgLoad.UseVisualStyleBackColor = True
        '
        'btnProgRun
        '
        Me.btnProgRun.Enabled = False
        Me.btnProgRun.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgRun.Image = My.Resources.Resources.runIconSamll1
        Me.btnProgRun.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnProgRun.Location = New System.Drawing.Point(0, 120)
        Me.btnProgRun.Name = "btnProgRun"
        Me.btnProgRun.Size = New System.Drawing.Size(56, 55)
        Me.btnProgRun.TabIndex = 211
        Me.btnProgRun.Text = "Run"
        Me.btnProgRun.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnProgRun.UseVisualStyleBackColor = True
        '
        'btnProgStopSeq
        '
        Me.btnProgStopSeq.Enabled = False
        Me.btnProgStopSeq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProgStopSeq.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgStopSeq.Image = My.Resources.Resources._Stop
        Me.btnProgStopSeq.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnProgStopSeq.Location = New System.Drawing.Point(59, 181)
        Me.btnProgStopSeq.Name = "btnProgStopSeq"
        Me.btnProgStopSeq.Size = New System.Drawing.Size(56, 55)
        Me.btnProgStopSeq.TabIndex = 214
        Me.btnProgStopSeq.Text = "Seq"
        Me.btnProgStopSeq.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnProgStopSeq.UseVisualStyleBackColor = True
        '
        'btnProgStop
        '
        Me.btnProgStop.Enabled = False
        Me.btnProgStop.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgStop.Image = My.Resources.Resources._Stop
        Me.btnProgStop.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnProgStop.Location = New System.Drawing.Point(59, 120)
        Me.btnProgStop.Name = "btnProgStop"
        Me.btnProgStop.Size = New System.Drawing.Size(56, 55)
        Me.btnProgStop.TabIndex = 212
        Me.btnProgStop.Text = "Prog"
        Me.btnProgStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnProgStop.UseVisualStyleBackColor = True
        '
        'btnProgPaused
        '
        Me.btnProgPaused.Enabled = False
        Me.btnProgPaused.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgPaused.Image = My.Resources.Resources.Pause
        Me.btnProgPaused.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnProgPaused.Location = New System.Drawing.Point(0, 181)
        Me.btnProgPaused.Name = "btnProgPaused"
        Me.btnProgPaused.Size = New System.Drawing.Size(56, 55)
        Me.btnProgPaused.TabIndex = 213
        Me.btnProgPaused.Text = "Pause"
        Me.btnProgPaused.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnProgPaused.UseVisualStyleBackColor = True
        '
        'btnDataReload
        '
        Me.btnDataReload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataReload.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataReload.Image = My.Resources.Resources.Reset
        Me.btnDataReload.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDataReload.Location = New System.Drawing.Point(457, 541)
        Me.btnDataReload.Name = "btnDataReload"
        Me.btnDataReload.Size = New System.Drawing.Size(60, 60)
        Me.btnDataReload.TabIndex = 191
        Me.btnDataReload.Text = "Reset"
        Me.btnDataReload.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDataReload.UseVisualStyleBackColor = True
        '
        'btnDataLogStop
        '
        Me.btnDataLogStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataLogStop.Enabled = False
        Me.btnDataLogStop.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataLogStop.Image = My.Resources.Resources.Stop2
        Me.btnDataLogStop.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDataLogStop.Location = New System.Drawing.Point(593, 541)
        Me.btnDataLogStop.Name = "btnDataLogStop"
        Me.btnDataLogStop.Size = New System.Drawing.Size(60, 60)
        Me.btnDataLogStop.TabIndex = 189
        Me.btnDataLogStop.Text = "Stop"
        Me.btnDataLogStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDataLogStop.UseVisualStyleBackColor = True
        '
        'btnDataLogRun
        '
        Me.btnDataLogRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDataLogRun.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataLogRun.Image = My.Resources.Resources.Output_RedBig
        Me.btnDataLogRun.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDataLogRun.Location = New System.Drawing.Point(525, 541)
        Me.btnDataLogRun.Name = "btnDataLogRun"
        Me.btnDataLogRun.Size = New System.Drawing.Size(60, 60)
        Me.btnDataLogRun.TabIndex = 188
        Me.btnDataLogRun.Text = "Record"
        Me.btnDataLogRun.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDataLogRun.UseVisualStyleBackColor = True
        '
        'btnPrintDataLog
        '
        Me.btnPrintDataLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrintDataLog.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintDataLog.Image = My.Resources.Resources.Print
        Me.btnPrintDataLog.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrintDataLog.Location = New System.Drawing.Point(321, 541)
        Me.btnPrintDataLog.Name = "btnPrintDataLog"
        Me.btnPrintDataLog.Size = New System.Drawing.Size(60, 60)
        Me.btnPrintDataLog.TabIndex = 20
        Me.btnPrintDataLog.Text = "Print"
        Me.btnPrintDataLog.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrintDataLog.UseVisualStyleBackColor = True
        '
        'btnLoadDataLog
        '
        Me.btnLoadDataLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLoadDataLog.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadDataLog.Image = My.Resources.Resources.load
        Me.btnLoadDataLog.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoadDataLog.Location = New System.Drawing.Point(253, 541)
        Me.btnLoadDataLog.Name = "btnLoadDataLog"
        Me.btnLoadDataLog.Size = New System.Drawing.Size(60, 60)
        Me.btnLoadDataLog.TabIndex = 17
        Me.btnLoadDataLog.Text = "Load"
        Me.btnLoadDataLog.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnLoadDataLog.UseVisualStyleBackColor = True
        '
        'btnSaveDataLog
        '
        Me.btnSaveDataLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveDataLog.Enabled = False
        Me.btnSaveDataLog.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDataLog.Image = My.Resources.Resources.save
        Me.btnSaveDataLog.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSaveDataLog.Location = New System.Drawing.Point(185, 541)
        Me.btnSaveDataLog.Name = "btnSaveDataLog"
        Me.btnSaveDataLog.Size = New System.Drawing.Size(60, 60)
        Me.btnSaveDataLog.TabIndex = 16
        Me.btnSaveDataLog.Text = "Save"
        Me.btnSaveDataLog.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSaveDataLog.UseVisualStyleBackColor = True
        '
        'LogDisplayPanel
        '
        Me.LogDisplayPanel.Controls.Add(Me.WaveformGraph1)
        Me.LogDisplayPanel.Controls.Add(Me.historyCapacityLabel)
        Me.LogDisplayPanel.Controls.Add(Me.cmbCapacity)
        Me.LogDisplayPanel.Controls.Add(Me.rdoGraphMode1)
        Me.LogDisplayPanel.Controls.Add(Me.rdoGraphMode2)
        Me.LogDisplayPanel.Controls.Add(Me.Label1)
        Me.LogDisplayPanel.Controls.Add(Me.Loop_Cursor_Mode)
        Me.LogDisplayPanel.Controls.Add(Me.LabelIdx)
        Me.LogDisplayPanel.Controls.Add(Me.Seq_Cursor_Mode)
        Me.LogDisplayPanel.Controls.Add(Me.Label2)
        Me.LogDisplayPanel.Controls.Add(Me.A_Cursor_Mode)
        Me.LogDisplayPanel.Controls.Add(Me.Label3)
        Me.LogDisplayPanel.Controls.Add(Me.V_Cursor_Mode)
        Me.LogDisplayPanel.Controls.Add(Me.LabelA)
        Me.LogDisplayPanel.Controls.Add(Me.LabelV)
        Me.LogDisplayPanel.Location = New System.Drawing.Point(3, 8)
        Me.LogDisplayPanel.Name = "LogDisplayPanel"
        Me.LogDisplayPanel.Size = New System.Drawing.Size(663, 500)
        Me.LogDisplayPanel.TabIndex = 216
        '
        'frmDataLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(794, 676)
        Me.ControlBox = False
        Me.Controls.Add(Me.LogDisplayPanel)
        Me.Controls.Add(Me.GroupBoxSeqCommand)
        Me.Controls.Add(Me.Loop_Waveform_Check)
        Me.Controls.Add(Me.Seq_Waveform_Check)
        Me.Controls.Add(Me.A_Waveform_Check)
        Me.Controls.Add(Me.V_Waveform_Check)
        Me.Controls.Add(Me.graphLegend)
        Me.Controls.Add(Me.btnDataReload)
        Me.Controls.Add(Me.btnDataLogStop)
        Me.Controls.Add(Me.btnDataLogRun)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnPrintDataLog)
        Me.Controls.Add(Me.btnDeleteDataLog)
        Me.Controls.Add(Me.btnLoadDataLog)
        Me.Controls.Add(Me.btnSaveDataLog)
        Me.Controls.Add(Me.lstDataLog)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 705)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 705)
        Me.Name = "frmDataLog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Log"
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VCursor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ACursor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeqCursor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoopCursor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.graphLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSeqCommand.ResumeLayout(False)
        Me.GroupBoxSeqCommand.PerformLayout()
        CType(Me.NumProg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogDisplayPanel.ResumeLayout(False)
        Me.LogDisplayPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCapacity As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrintDataLog As System.Windows.Forms.Button
    Friend WithEvents btnDeleteDataLog As System.Windows.Forms.Button
    Friend WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Friend WithEvents btnLoadDataLog As System.Windows.Forms.Button
    Friend WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Friend WithEvents btnSaveDataLog As System.Windows.Forms.Button
    Friend WithEvents WaveformPlot1 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents lstDataLog As System.Windows.Forms.ListBox
    Friend WithEvents WaveformGraph1 As NationalInstruments.UI.WindowsForms.WaveformGraph
    Friend WithEvents WaveformPlot2 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents btnDataLogStop As System.Windows.Forms.Button
    Friend WithEvents btnDataLogRun As System.Windows.Forms.Button
    Private WithEvents historyCapacityLabel As System.Windows.Forms.Label
    Friend WithEvents btnDataReload As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents graphLegend As NationalInstruments.UI.WindowsForms.Legend
    Friend WithEvents plot1LegendItem As NationalInstruments.UI.LegendItem
    Friend WithEvents plot2LegendItem As NationalInstruments.UI.LegendItem
    Friend WithEvents VCursor1 As NationalInstruments.UI.XYCursor
    Friend WithEvents ACursor2 As NationalInstruments.UI.XYCursor
    Friend WithEvents TimerChkOutput As System.Windows.Forms.Timer
    Friend WithEvents rdoGraphMode1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGraphMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents V_Cursor_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents A_Cursor_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents LabelV As System.Windows.Forms.Label
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents LabelIdx As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents graphPrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents WaveformPlot3 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents SeqCursor3 As NationalInstruments.UI.XYCursor
    Friend WithEvents LoopCursor4 As NationalInstruments.UI.XYCursor
    Friend WithEvents WaveformPlot4 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents LegendSeq As NationalInstruments.UI.LegendItem
    Friend WithEvents LegendLoop As NationalInstruments.UI.LegendItem
    Private WithEvents lblSeq As System.Windows.Forms.Label
    Private WithEvents lblLoop As System.Windows.Forms.Label
    Friend WithEvents Seq_Cursor_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents Loop_Cursor_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents YAxisSeq As NationalInstruments.UI.YAxis
    Friend WithEvents YAxisLoop As NationalInstruments.UI.YAxis
    Friend WithEvents V_Waveform_Check As System.Windows.Forms.CheckBox
    Friend WithEvents A_Waveform_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Seq_Waveform_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Loop_Waveform_Check As System.Windows.Forms.CheckBox
    Friend WithEvents btnProgStopSeq As System.Windows.Forms.Button
    Friend WithEvents btnProgPaused As System.Windows.Forms.Button
    Friend WithEvents btnProgStop As System.Windows.Forms.Button
    Friend WithEvents btnProgRun As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSeqCommand As System.Windows.Forms.GroupBox
    Private WithEvents lblSeqNo As System.Windows.Forms.Label
    Private WithEvents lblLoopNo As System.Windows.Forms.Label
    Friend WithEvents NumProg As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents fpProgLabel As System.Windows.Forms.Label
    Friend WithEvents FpTestState As System.Windows.Forms.TextBox
    Friend WithEvents btnProgLoad As System.Windows.Forms.Button
    Friend WithEvents LogDisplayPanel As System.Windows.Forms.Panel
    Private WithEvents btnOK As System.Windows.Forms.Button
End Class
