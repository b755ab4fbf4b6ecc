Partial Class Main_Frm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMaxVelocityRealTimeTabs()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'grpMaxV_Y
        '
        Me.grpMaxV_Y.Size = New System.Drawing.Size(1252, 133)
        Me.grpMaxV_Y.TabIndex = 10
        Me.grpMaxV_Y.UseColorGenerator = True
        Me.grpMaxV_Y.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis18})
        Me.grpMaxV_Y.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis18})
        '
        'XyCursor14
        '
        Me.XyCursor14.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor14.Plot = Me.ScatterPlot31
        Me.XyCursor14.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor14.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor14.Visible = False
        '
        'ScatterPlot31
        '
        Me.ScatterPlot31.FillMode = NationalInstruments.UI.PlotFillMode.FillAndLines
        Me.ScatterPlot31.FillToBaseColor = System.Drawing.Color.Black
        Me.ScatterPlot31.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot31.HistoryCapacity = 1000000
        Me.ScatterPlot31.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot31.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot31.LineStep = NationalInstruments.UI.LineStep.CenteredXYStep
        Me.ScatterPlot31.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot31.LineToBaseColor = System.Drawing.Color.Black
        Me.ScatterPlot31.LineToBaseWidth = 10.0!
        Me.ScatterPlot31.XAxis = Me.XAxis18
        Me.ScatterPlot31.YAxis = Me.YAxis18
        '
        'XAxis18
        '
        Me.XAxis18.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis18.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis18
        '
        Me.YAxis18.Caption = "Long. (Y)"
        '
        'ScatterPlot32
        '
        Me.ScatterPlot32.HistoryCapacity = 1000000
        Me.ScatterPlot32.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot32.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot32.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot32.XAxis = Me.XAxis18
        Me.ScatterPlot32.YAxis = Me.YAxis18
        '
        'ScatterPlot47
        '
        Me.ScatterPlot47.HistoryCapacity = 1000000
        Me.ScatterPlot47.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot47.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot47.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot47.XAxis = Me.XAxis18
        Me.ScatterPlot47.YAxis = Me.YAxis18
        '
        'dvMaxV
        '
        Me.dvMaxV.AllowUserToAddRows = False
        Me.dvMaxV.AllowUserToDeleteRows = False
        Me.dvMaxV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvMaxV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvMaxV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dvMaxV.ColumnHeadersHeight = 35
        Me.dvMaxV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvMaxV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Column29})
        Me.dvMaxV.Location = New System.Drawing.Point(3, 6)
        Me.dvMaxV.Name = "dvMaxV"
        Me.dvMaxV.RowHeadersVisible = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvMaxV.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dvMaxV.RowTemplate.Height = 23
        Me.dvMaxV.Size = New System.Drawing.Size(1466, 89)
        Me.dvMaxV.TabIndex = 13
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "Vert.(Z) (mm/s)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.HeaderText = "Long.(Y) (mm/s)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.HeaderText = "Trans.(X) (mm/s)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mic"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column29
        '
        Me.Column29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column29.HeaderText = "Vector (mm/s)"
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        Me.Column29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'grpMaxV_Mic
        '
        Me.grpMaxV_Mic.Border = NationalInstruments.UI.Border.None
        Me.grpMaxV_Mic.CaptionBackColor = System.Drawing.Color.White
        Me.grpMaxV_Mic.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpMaxV_Mic.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor9})
        Me.grpMaxV_Mic.Location = New System.Drawing.Point(6, 517)
        Me.grpMaxV_Mic.Name = "grpMaxV_Mic"
        Me.grpMaxV_Mic.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpMaxV_Mic.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpMaxV_Mic.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot21, Me.ScatterPlot22, Me.ScatterPlot49})
        Me.grpMaxV_Mic.Size = New System.Drawing.Size(1252, 133)
        Me.grpMaxV_Mic.TabIndex = 12
        Me.grpMaxV_Mic.UseColorGenerator = True
        Me.grpMaxV_Mic.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis13})
        Me.grpMaxV_Mic.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis13})
        '
        'XyCursor9
        '
        Me.XyCursor9.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor9.Plot = Me.ScatterPlot21
        Me.XyCursor9.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor9.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor9.Visible = False
        '
        'ScatterPlot21
        '
        Me.ScatterPlot21.FillMode = NationalInstruments.UI.PlotFillMode.FillAndLines
        Me.ScatterPlot21.FillToBaseColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot21.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot21.HistoryCapacity = 1000000
        Me.ScatterPlot21.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot21.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot21.LineStep = NationalInstruments.UI.LineStep.CenteredXYStep
        Me.ScatterPlot21.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot21.LineToBaseColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot21.LineToBaseWidth = 10.0!
        Me.ScatterPlot21.XAxis = Me.XAxis13
        Me.ScatterPlot21.YAxis = Me.YAxis13
        '
        'XAxis13
        '
        Me.XAxis13.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis13.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis13
        '
        Me.YAxis13.Caption = "Mic"
        '
        'ScatterPlot22
        '
        Me.ScatterPlot22.HistoryCapacity = 1000000
        Me.ScatterPlot22.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot22.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot22.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot22.XAxis = Me.XAxis13
        Me.ScatterPlot22.YAxis = Me.YAxis13
        '
        'ScatterPlot49
        '
        Me.ScatterPlot49.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot49.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot49.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot49.XAxis = Me.XAxis13
        Me.ScatterPlot49.YAxis = Me.YAxis13
        '
        'grpMaxV_X
        '
        Me.grpMaxV_X.Border = NationalInstruments.UI.Border.None
        Me.grpMaxV_X.CaptionBackColor = System.Drawing.Color.White
        Me.grpMaxV_X.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpMaxV_X.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor13})
        Me.grpMaxV_X.Location = New System.Drawing.Point(6, 378)
        Me.grpMaxV_X.Name = "grpMaxV_X"
        Me.grpMaxV_X.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpMaxV_X.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpMaxV_X.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot29, Me.ScatterPlot30, Me.ScatterPlot48})
        Me.grpMaxV_X.Size = New System.Drawing.Size(1252, 133)
        Me.grpMaxV_X.TabIndex = 11
        Me.grpMaxV_X.UseColorGenerator = True
        Me.grpMaxV_X.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis17})
        Me.grpMaxV_X.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis17})
        '
        'XyCursor13
        '
        Me.XyCursor13.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor13.Plot = Me.ScatterPlot29
        Me.XyCursor13.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor13.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor13.Visible = False
        '
        'ScatterPlot29
        '
        Me.ScatterPlot29.FillMode = NationalInstruments.UI.PlotFillMode.FillAndLines
        Me.ScatterPlot29.FillToBaseColor = System.Drawing.Color.Blue
        Me.ScatterPlot29.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot29.HistoryCapacity = 1000000
        Me.ScatterPlot29.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot29.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot29.LineStep = NationalInstruments.UI.LineStep.CenteredXYStep
        Me.ScatterPlot29.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot29.LineToBaseColor = System.Drawing.Color.Blue
        Me.ScatterPlot29.LineToBaseWidth = 10.0!
        Me.ScatterPlot29.XAxis = Me.XAxis17
        Me.ScatterPlot29.YAxis = Me.YAxis17
        '
        'XAxis17
        '
        Me.XAxis17.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis17.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis17
        '
        Me.YAxis17.Caption = "Trans. (X)"
        '
        'ScatterPlot30
        '
        Me.ScatterPlot30.HistoryCapacity = 1000000
        Me.ScatterPlot30.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot30.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot30.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot30.XAxis = Me.XAxis17
        Me.ScatterPlot30.YAxis = Me.YAxis17
        '
        'ScatterPlot48
        '
        Me.ScatterPlot48.HistoryCapacity = 1000000
        Me.ScatterPlot48.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot48.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot48.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot48.XAxis = Me.XAxis17
        Me.ScatterPlot48.YAxis = Me.YAxis17
        '
        'grpMaxV_Z
        '
        Me.grpMaxV_Z.Border = NationalInstruments.UI.Border.None
        Me.grpMaxV_Z.CaptionBackColor = System.Drawing.Color.White
        Me.grpMaxV_Z.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpMaxV_Z.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor15})
        Me.grpMaxV_Z.Location = New System.Drawing.Point(6, 100)
        Me.grpMaxV_Z.Name = "grpMaxV_Z"
        Me.grpMaxV_Z.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpMaxV_Z.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpMaxV_Z.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot33, Me.ScatterPlot34, Me.ScatterPlot46})
        Me.grpMaxV_Z.Size = New System.Drawing.Size(1252, 133)
        Me.grpMaxV_Z.TabIndex = 9
        Me.grpMaxV_Z.UseColorGenerator = True
        Me.grpMaxV_Z.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis19})
        Me.grpMaxV_Z.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis19})
        '
        'XyCursor15
        '
        Me.XyCursor15.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor15.Plot = Me.ScatterPlot33
        Me.XyCursor15.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor15.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor15.Visible = False
        '
        'ScatterPlot33
        '
        Me.ScatterPlot33.FillMode = NationalInstruments.UI.PlotFillMode.FillAndLines
        Me.ScatterPlot33.FillToBaseColor = System.Drawing.Color.Red
        Me.ScatterPlot33.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot33.HistoryCapacity = 1000000
        Me.ScatterPlot33.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot33.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot33.LineStep = NationalInstruments.UI.LineStep.CenteredXYStep
        Me.ScatterPlot33.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot33.LineToBaseColor = System.Drawing.Color.Red
        Me.ScatterPlot33.LineToBaseWidth = 10.0!
        Me.ScatterPlot33.PointColor = System.Drawing.Color.Blue
        Me.ScatterPlot33.ToolTipsEnabled = True
        Me.ScatterPlot33.XAxis = Me.XAxis19
        Me.ScatterPlot33.YAxis = Me.YAxis19
        '
        'XAxis19
        '
        Me.XAxis19.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis19.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis19
        '
        Me.YAxis19.Caption = "Vert. (Z)"
        Me.YAxis19.CaptionForeColor = System.Drawing.Color.Black
        '
        'ScatterPlot34
        '
        Me.ScatterPlot34.HistoryCapacity = 1000000
        Me.ScatterPlot34.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot34.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot34.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot34.XAxis = Me.XAxis19
        Me.ScatterPlot34.YAxis = Me.YAxis19
        '
        'ScatterPlot46
        '
        Me.ScatterPlot46.HistoryCapacity = 1000000
        Me.ScatterPlot46.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot46.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot46.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot46.XAxis = Me.XAxis19
        Me.ScatterPlot46.YAxis = Me.YAxis19
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lbFFT_S)
        Me.TabPage5.Controls.Add(Me.lbFFT_X)
        Me.TabPage5.Controls.Add(Me.lbFFT_Y)
        Me.TabPage5.Controls.Add(Me.lbFFT_Z)
        Me.TabPage5.Controls.Add(Me.grpRTG_S)
        Me.TabPage5.Controls.Add(Me.grpRTG_X)
        Me.TabPage5.Controls.Add(Me.grpRTG_Y)
        Me.TabPage5.Controls.Add(Me.grpRTG_Z)
        Me.TabPage5.Controls.Add(Me.dvInfo_RTG)
        Me.TabPage5.Controls.Add(Me.dvMax_RTG)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1475, 663)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Real Time (GEO)"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lbFFT_S
        '
        Me.lbFFT_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFFT_S.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbFFT_S.Location = New System.Drawing.Point(1319, 540)
        Me.lbFFT_S.Name = "lbFFT_S"
        Me.lbFFT_S.Size = New System.Drawing.Size(147, 124)
        Me.lbFFT_S.TabIndex = 12
        Me.lbFFT_S.Text = "00 Hz"
        Me.lbFFT_S.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFFT_X
        '
        Me.lbFFT_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFFT_X.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbFFT_X.Location = New System.Drawing.Point(1319, 416)
        Me.lbFFT_X.Name = "lbFFT_X"
        Me.lbFFT_X.Size = New System.Drawing.Size(147, 124)
        Me.lbFFT_X.TabIndex = 12
        Me.lbFFT_X.Text = "00 Hz"
        Me.lbFFT_X.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFFT_Y
        '
        Me.lbFFT_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFFT_Y.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbFFT_Y.Location = New System.Drawing.Point(1319, 292)
        Me.lbFFT_Y.Name = "lbFFT_Y"
        Me.lbFFT_Y.Size = New System.Drawing.Size(147, 124)
        Me.lbFFT_Y.TabIndex = 12
        Me.lbFFT_Y.Text = "00 Hz"
        Me.lbFFT_Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFFT_Z
        '
        Me.lbFFT_Z.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFFT_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbFFT_Z.Location = New System.Drawing.Point(1319, 168)
        Me.lbFFT_Z.Name = "lbFFT_Z"
        Me.lbFFT_Z.Size = New System.Drawing.Size(147, 124)
        Me.lbFFT_Z.TabIndex = 12
        Me.lbFFT_Z.Text = "00 Hz"
        Me.lbFFT_Z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpRTG_S
        '
        Me.grpRTG_S.Border = NationalInstruments.UI.Border.None
        Me.grpRTG_S.CaptionBackColor = System.Drawing.Color.White
        Me.grpRTG_S.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRTG_S.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor16})
        Me.grpRTG_S.Location = New System.Drawing.Point(4, 540)
        Me.grpRTG_S.Name = "grpRTG_S"
        Me.grpRTG_S.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRTG_S.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpRTG_S.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot50, Me.ScatterPlot51, Me.ScatterPlot52})
        Me.grpRTG_S.Size = New System.Drawing.Size(1252, 124)
        Me.grpRTG_S.TabIndex = 11
        Me.grpRTG_S.UseColorGenerator = True
        Me.grpRTG_S.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis20})
        Me.grpRTG_S.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis20})
        '
        'XyCursor16
        '
        Me.XyCursor16.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor16.Plot = Me.ScatterPlot50
        Me.XyCursor16.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor16.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot50
        '
        Me.ScatterPlot50.HistoryCapacity = 1000000
        Me.ScatterPlot50.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot50.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot50.LineWidth = 2.0!
        Me.ScatterPlot50.XAxis = Me.XAxis20
        Me.ScatterPlot50.YAxis = Me.YAxis20
        '
        'YAxis20
        '
        Me.YAxis20.Caption = "Mic (dB A)"
        '
        'ScatterPlot51
        '
        Me.ScatterPlot51.HistoryCapacity = 1000000
        Me.ScatterPlot51.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot51.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot51.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot51.XAxis = Me.XAxis20
        Me.ScatterPlot51.YAxis = Me.YAxis20
        '
        'ScatterPlot52
        '
        Me.ScatterPlot52.HistoryCapacity = 1000000
        Me.ScatterPlot52.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot52.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot52.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot52.XAxis = Me.XAxis20
        Me.ScatterPlot52.YAxis = Me.YAxis20
        '
        'grpRTG_X
        '
        Me.grpRTG_X.Border = NationalInstruments.UI.Border.None
        Me.grpRTG_X.CaptionBackColor = System.Drawing.Color.White
        Me.grpRTG_X.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRTG_X.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor17})
        Me.grpRTG_X.Location = New System.Drawing.Point(4, 416)
        Me.grpRTG_X.Name = "grpRTG_X"
        Me.grpRTG_X.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRTG_X.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpRTG_X.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot53, Me.ScatterPlot54, Me.ScatterPlot55})
        Me.grpRTG_X.Size = New System.Drawing.Size(1252, 124)
        Me.grpRTG_X.TabIndex = 10
        Me.grpRTG_X.UseColorGenerator = True
        Me.grpRTG_X.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis21})
        Me.grpRTG_X.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis21})
        '
        'XyCursor17
        '
        Me.XyCursor17.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor17.Plot = Me.ScatterPlot53
        Me.XyCursor17.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor17.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot53
        '
        Me.ScatterPlot53.HistoryCapacity = 1000000
        Me.ScatterPlot53.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot53.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot53.LineWidth = 2.0!
        Me.ScatterPlot53.XAxis = Me.XAxis21
        Me.ScatterPlot53.YAxis = Me.YAxis21
        '
        'YAxis21
        '
        Me.YAxis21.Caption = "Trans. (X) (mm/s)"
        '
        'ScatterPlot54
        '
        Me.ScatterPlot54.HistoryCapacity = 1000000
        Me.ScatterPlot54.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot54.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot54.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot54.XAxis = Me.XAxis21
        Me.ScatterPlot54.YAxis = Me.YAxis21
        '
        'ScatterPlot55
        '
        Me.ScatterPlot55.HistoryCapacity = 1000000
        Me.ScatterPlot55.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot55.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot55.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot55.XAxis = Me.XAxis21
        Me.ScatterPlot55.YAxis = Me.YAxis21
        '
        'grpRTG_Y
        '
        Me.grpRTG_Y.Border = NationalInstruments.UI.Border.None
        Me.grpRTG_Y.CaptionBackColor = System.Drawing.Color.White
        Me.grpRTG_Y.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRTG_Y.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor18})
        Me.grpRTG_Y.Location = New System.Drawing.Point(4, 292)
        Me.grpRTG_Y.Name = "grpRTG_Y"
        Me.grpRTG_Y.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRTG_Y.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpRTG_Y.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot56, Me.ScatterPlot57, Me.ScatterPlot58})
        Me.grpRTG_Y.Size = New System.Drawing.Size(1252, 124)
        Me.grpRTG_Y.TabIndex = 9
        Me.grpRTG_Y.UseColorGenerator = True
        Me.grpRTG_Y.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis22})
        Me.grpRTG_Y.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis22})
        '
        'XyCursor18
        '
        Me.XyCursor18.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor18.Plot = Me.ScatterPlot56
        Me.XyCursor18.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor18.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot56
        '
        Me.ScatterPlot56.HistoryCapacity = 1000000
        Me.ScatterPlot56.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot56.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot56.LineWidth = 2.0!
        Me.ScatterPlot56.XAxis = Me.XAxis22
        Me.ScatterPlot56.YAxis = Me.YAxis22
        '
        'YAxis22
        '
        Me.YAxis22.Caption = "Long. (Y) (mm/s)"
        '
        'ScatterPlot57
        '
        Me.ScatterPlot57.HistoryCapacity = 1000000
        Me.ScatterPlot57.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot57.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot57.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot57.XAxis = Me.XAxis22
        Me.ScatterPlot57.YAxis = Me.YAxis22
        '
        'ScatterPlot58
        '
        Me.ScatterPlot58.HistoryCapacity = 1000000
        Me.ScatterPlot58.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot58.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot58.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot58.XAxis = Me.XAxis22
        Me.ScatterPlot58.YAxis = Me.YAxis22
        '
        'grpRTG_Z
        '
        Me.grpRTG_Z.Border = NationalInstruments.UI.Border.None
        Me.grpRTG_Z.CaptionBackColor = System.Drawing.Color.White
        Me.grpRTG_Z.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRTG_Z.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor19})
        Me.grpRTG_Z.Location = New System.Drawing.Point(4, 168)
        Me.grpRTG_Z.Name = "grpRTG_Z"
        Me.grpRTG_Z.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRTG_Z.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpRTG_Z.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot59, Me.ScatterPlot60, Me.ScatterPlot61})
        Me.grpRTG_Z.Size = New System.Drawing.Size(1252, 124)
        Me.grpRTG_Z.TabIndex = 8
        Me.grpRTG_Z.UseColorGenerator = True
        Me.grpRTG_Z.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis23})
        Me.grpRTG_Z.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis23})
        '
        'XyCursor19
        '
        Me.XyCursor19.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor19.Plot = Me.ScatterPlot59
        Me.XyCursor19.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor19.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot59
        '
        Me.ScatterPlot59.HistoryCapacity = 1000000
        Me.ScatterPlot59.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot59.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot59.LineWidth = 2.0!
        Me.ScatterPlot59.XAxis = Me.XAxis23
        Me.ScatterPlot59.YAxis = Me.YAxis23
        '
        'YAxis23
        '
        Me.YAxis23.Caption = "Vert. (Z) (mm/s)"
        '
        'ScatterPlot60
        '
        Me.ScatterPlot60.HistoryCapacity = 1000000
        Me.ScatterPlot60.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot60.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot60.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot60.XAxis = Me.XAxis23
        Me.ScatterPlot60.YAxis = Me.YAxis23
        '
        'ScatterPlot61
        '
        Me.ScatterPlot61.HistoryCapacity = 1000000
        Me.ScatterPlot61.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot61.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot61.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot61.XAxis = Me.XAxis23
        Me.ScatterPlot61.YAxis = Me.YAxis23
        '
        'dvInfo_RTG
        '
        Me.dvInfo_RTG.AllowUserToAddRows = False
        Me.dvInfo_RTG.AllowUserToDeleteRows = False
        Me.dvInfo_RTG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvInfo_RTG.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvInfo_RTG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dvInfo_RTG.ColumnHeadersHeight = 35
        Me.dvInfo_RTG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvInfo_RTG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25})
        Me.dvInfo_RTG.Location = New System.Drawing.Point(3, 80)
        Me.dvInfo_RTG.Name = "dvInfo_RTG"
        Me.dvInfo_RTG.RowHeadersVisible = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvInfo_RTG.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dvInfo_RTG.RowTemplate.Height = 23
        Me.dvInfo_RTG.Size = New System.Drawing.Size(1466, 75)
        Me.dvInfo_RTG.TabIndex = 7
        '
        'Column18
        '
        Me.Column18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column18.HeaderText = "Mode"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column19
        '
        Me.Column19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column19.HeaderText = "Unit"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column20
        '
        Me.Column20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column20.HeaderText = "Geo Trig"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        Me.Column20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column21
        '
        Me.Column21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column21.HeaderText = "Eco Trig"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        Me.Column21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column22
        '
        Me.Column22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column22.HeaderText = "Mic Tric"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column23
        '
        Me.Column23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column23.HeaderText = "Ti"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column24
        '
        Me.Column24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column24.HeaderText = "Sampling"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        Me.Column24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column25
        '
        Me.Column25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column25.HeaderText = "Record Time"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        Me.Column25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dvMax_RTG
        '
        Me.dvMax_RTG.AllowUserToAddRows = False
        Me.dvMax_RTG.AllowUserToDeleteRows = False
        Me.dvMax_RTG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvMax_RTG.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvMax_RTG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dvMax_RTG.ColumnHeadersHeight = 35
        Me.dvMax_RTG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvMax_RTG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.dvMax_RTG.Location = New System.Drawing.Point(3, 6)
        Me.dvMax_RTG.Name = "dvMax_RTG"
        Me.dvMax_RTG.RowHeadersVisible = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvMax_RTG.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dvMax_RTG.RowTemplate.Height = 23
        Me.dvMax_RTG.Size = New System.Drawing.Size(1466, 75)
        Me.dvMax_RTG.TabIndex = 7
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.HeaderText = "Vert.(Z) (mm/s)"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.HeaderText = "Long.(Y) (mm/s)"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.HeaderText = "Trans.(X) (mm/s)"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn16.HeaderText = "Mic"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.grpRTE_S)
        Me.TabPage6.Controls.Add(Me.grpRTE_X)
        Me.TabPage6.Controls.Add(Me.grpRTE_Y)
        Me.TabPage6.Controls.Add(Me.grpRTE_Z)
        Me.TabPage6.Controls.Add(Me.dvSound)
        Me.TabPage6.Controls.Add(Me.dvVib)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1475, 663)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Acceleration (dBV)"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'grpRTE_S
        '
        Me.grpRTE_S.Border = NationalInstruments.UI.Border.None
        Me.grpRTE_S.CaptionBackColor = System.Drawing.Color.White
        Me.grpRTE_S.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRTE_S.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor20})
        Me.grpRTE_S.Location = New System.Drawing.Point(2, 544)
        Me.grpRTE_S.Name = "grpRTE_S"
        Me.grpRTE_S.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRTE_S.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpRTE_S.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot62, Me.ScatterPlot63, Me.ScatterPlot64})
        Me.grpRTE_S.Size = New System.Drawing.Size(1467, 107)
        Me.grpRTE_S.TabIndex = 16
        Me.grpRTE_S.UseColorGenerator = True
        Me.grpRTE_S.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis24})
        Me.grpRTE_S.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis24})
        '
        'XyCursor20
        '
        Me.XyCursor20.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor20.Plot = Me.ScatterPlot62
        Me.XyCursor20.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor20.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor20.Visible = False
        '
        'ScatterPlot62
        '
        Me.ScatterPlot62.FillMode = NationalInstruments.UI.PlotFillMode.FillAndLines
        Me.ScatterPlot62.FillToBaseColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot62.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot62.HistoryCapacity = 1000000
        Me.ScatterPlot62.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot62.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot62.LineStep = NationalInstruments.UI.LineStep.CenteredXYStep
        Me.ScatterPlot62.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot62.LineToBaseColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot62.LineToBaseWidth = 10.0!
        Me.ScatterPlot62.XAxis = Me.XAxis24
        Me.ScatterPlot62.YAxis = Me.YAxis24
        '
    End Sub
End Class
