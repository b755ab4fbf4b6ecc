Partial Class Main_Frm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSpectrumHistogramTabs()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.HistoryCapacity = 1000000
        Me.ScatterPlot4.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot4.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot4.LineWidth = 2.0!
        Me.ScatterPlot4.XAxis = Me.XAxis4
        Me.ScatterPlot4.YAxis = Me.YAxis4
        '
        'YAxis4
        '
        Me.YAxis4.Caption = "Mic (dB A)"
        '
        'ScatterPlot12
        '
        Me.ScatterPlot12.HistoryCapacity = 1000000
        Me.ScatterPlot12.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot12.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot12.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot12.XAxis = Me.XAxis4
        Me.ScatterPlot12.YAxis = Me.YAxis4
        '
        'ScatterPlot38
        '
        Me.ScatterPlot38.HistoryCapacity = 1000000
        Me.ScatterPlot38.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot38.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot38.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot38.XAxis = Me.XAxis4
        Me.ScatterPlot38.YAxis = Me.YAxis4
        '
        'grpX
        '
        Me.grpX.Border = NationalInstruments.UI.Border.None
        Me.grpX.CaptionBackColor = System.Drawing.Color.White
        Me.grpX.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpX.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor3})
        Me.grpX.Location = New System.Drawing.Point(6, 369)
        Me.grpX.Name = "grpX"
        Me.grpX.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpX.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpX.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot3, Me.ScatterPlot11, Me.ScatterPlot37})
        Me.grpX.Size = New System.Drawing.Size(1252, 133)
        Me.grpX.TabIndex = 3
        Me.grpX.UseColorGenerator = True
        Me.grpX.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis3})
        Me.grpX.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis3})
        '
        'XyCursor3
        '
        Me.XyCursor3.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor3.Plot = Me.ScatterPlot3
        Me.XyCursor3.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor3.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.HistoryCapacity = 1000000
        Me.ScatterPlot3.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot3.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot3.LineWidth = 2.0!
        Me.ScatterPlot3.XAxis = Me.XAxis3
        Me.ScatterPlot3.YAxis = Me.YAxis3
        '
        'YAxis3
        '
        Me.YAxis3.Caption = "Trans. (X) (mm/s)"
        '
        'ScatterPlot11
        '
        Me.ScatterPlot11.HistoryCapacity = 1000000
        Me.ScatterPlot11.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot11.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot11.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot11.XAxis = Me.XAxis3
        Me.ScatterPlot11.YAxis = Me.YAxis3
        '
        'ScatterPlot37
        '
        Me.ScatterPlot37.HistoryCapacity = 1000000
        Me.ScatterPlot37.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot37.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot37.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot37.XAxis = Me.XAxis3
        Me.ScatterPlot37.YAxis = Me.YAxis3
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(6, 315)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1483, 689)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dvSpectrumMax)
        Me.TabPage2.Controls.Add(Me.grpSpecS)
        Me.TabPage2.Controls.Add(Me.grpSpecX)
        Me.TabPage2.Controls.Add(Me.grpSpecY)
        Me.TabPage2.Controls.Add(Me.grpSpecZ)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1475, 663)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Spectrum"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dvSpectrumMax
        '
        Me.dvSpectrumMax.AllowUserToAddRows = False
        Me.dvSpectrumMax.AllowUserToDeleteRows = False
        Me.dvSpectrumMax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvSpectrumMax.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvSpectrumMax.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dvSpectrumMax.ColumnHeadersHeight = 35
        Me.dvSpectrumMax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvSpectrumMax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.dvSpectrumMax.Location = New System.Drawing.Point(3, 6)
        Me.dvSpectrumMax.Name = "dvSpectrumMax"
        Me.dvSpectrumMax.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvSpectrumMax.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dvSpectrumMax.RowTemplate.Height = 23
        Me.dvSpectrumMax.Size = New System.Drawing.Size(1466, 75)
        Me.dvSpectrumMax.TabIndex = 9
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.HeaderText = "Vert.(Z) (Hz)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.HeaderText = "Long.(Y) (Hz)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Trans.(X) (Hz)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.HeaderText = "Mic"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'grpSpecS
        '
        Me.grpSpecS.Border = NationalInstruments.UI.Border.None
        Me.grpSpecS.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecS.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpSpecS.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor5})
        Me.grpSpecS.Location = New System.Drawing.Point(6, 478)
        Me.grpSpecS.Name = "grpSpecS"
        Me.grpSpecS.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpSpecS.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpSpecS.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot13, Me.ScatterPlot14, Me.ScatterPlot42})
        Me.grpSpecS.Size = New System.Drawing.Size(1252, 133)
        Me.grpSpecS.TabIndex = 8
        Me.grpSpecS.UseColorGenerator = True
        Me.grpSpecS.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis9})
        Me.grpSpecS.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis9})
        '
        'XyCursor5
        '
        Me.XyCursor5.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor5.Plot = Me.ScatterPlot13
        Me.XyCursor5.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor5.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot13
        '
        Me.ScatterPlot13.HistoryCapacity = 1000000
        Me.ScatterPlot13.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot13.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot13.LineWidth = 2.0!
        Me.ScatterPlot13.XAxis = Me.XAxis9
        Me.ScatterPlot13.YAxis = Me.YAxis9
        '
        'XAxis9
        '
        Me.XAxis9.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis9.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis9
        '
        Me.YAxis9.Caption = "Mic"
        '
        'ScatterPlot14
        '
        Me.ScatterPlot14.HistoryCapacity = 1000000
        Me.ScatterPlot14.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot14.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot14.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot14.XAxis = Me.XAxis9
        Me.ScatterPlot14.YAxis = Me.YAxis9
        '
        'ScatterPlot42
        '
        Me.ScatterPlot42.HistoryCapacity = 1000000
        Me.ScatterPlot42.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot42.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot42.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot42.XAxis = Me.XAxis9
        Me.ScatterPlot42.YAxis = Me.YAxis9
        '
        'grpSpecX
        '
        Me.grpSpecX.Border = NationalInstruments.UI.Border.None
        Me.grpSpecX.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecX.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpSpecX.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor6})
        Me.grpSpecX.Location = New System.Drawing.Point(6, 339)
        Me.grpSpecX.Name = "grpSpecX"
        Me.grpSpecX.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpSpecX.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpSpecX.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot15, Me.ScatterPlot16, Me.ScatterPlot41})
        Me.grpSpecX.Size = New System.Drawing.Size(1252, 133)
        Me.grpSpecX.TabIndex = 7
        Me.grpSpecX.UseColorGenerator = True
        Me.grpSpecX.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis10})
        Me.grpSpecX.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis10})
        '
        'XyCursor6
        '
        Me.XyCursor6.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor6.Plot = Me.ScatterPlot15
        Me.XyCursor6.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor6.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot15
        '
        Me.ScatterPlot15.HistoryCapacity = 1000000
        Me.ScatterPlot15.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot15.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot15.LineWidth = 2.0!
        Me.ScatterPlot15.XAxis = Me.XAxis10
        Me.ScatterPlot15.YAxis = Me.YAxis10
        '
        'XAxis10
        '
        Me.XAxis10.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis10.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis10
        '
        Me.YAxis10.Caption = "Trans. (X)"
        '
        'ScatterPlot16
        '
        Me.ScatterPlot16.HistoryCapacity = 1000000
        Me.ScatterPlot16.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot16.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot16.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot16.XAxis = Me.XAxis10
        Me.ScatterPlot16.YAxis = Me.YAxis10
        '
        'ScatterPlot41
        '
        Me.ScatterPlot41.HistoryCapacity = 1000000
        Me.ScatterPlot41.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot41.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot41.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot41.XAxis = Me.XAxis10
        Me.ScatterPlot41.YAxis = Me.YAxis10
        '
        'grpSpecY
        '
        Me.grpSpecY.Border = NationalInstruments.UI.Border.None
        Me.grpSpecY.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecY.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpSpecY.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor7})
        Me.grpSpecY.Location = New System.Drawing.Point(6, 200)
        Me.grpSpecY.Name = "grpSpecY"
        Me.grpSpecY.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpSpecY.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpSpecY.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot17, Me.ScatterPlot18, Me.ScatterPlot40})
        Me.grpSpecY.Size = New System.Drawing.Size(1252, 133)
        Me.grpSpecY.TabIndex = 6
        Me.grpSpecY.UseColorGenerator = True
        Me.grpSpecY.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis11})
        Me.grpSpecY.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis11})
        '
        'XyCursor7
        '
        Me.XyCursor7.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor7.Plot = Me.ScatterPlot17
        Me.XyCursor7.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor7.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot17
        '
        Me.ScatterPlot17.HistoryCapacity = 1000000
        Me.ScatterPlot17.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot17.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot17.LineWidth = 2.0!
        Me.ScatterPlot17.XAxis = Me.XAxis11
        Me.ScatterPlot17.YAxis = Me.YAxis11
        '
        'XAxis11
        '
        Me.XAxis11.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis11.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis11
        '
        Me.YAxis11.Caption = "Long. (Y)"
        '
        'ScatterPlot18
        '
        Me.ScatterPlot18.HistoryCapacity = 1000000
        Me.ScatterPlot18.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot18.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot18.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot18.XAxis = Me.XAxis11
        Me.ScatterPlot18.YAxis = Me.YAxis11
        '
        'ScatterPlot40
        '
        Me.ScatterPlot40.HistoryCapacity = 1000000
        Me.ScatterPlot40.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot40.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot40.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot40.XAxis = Me.XAxis11
        Me.ScatterPlot40.YAxis = Me.YAxis11
        '
        'grpSpecZ
        '
        Me.grpSpecZ.Border = NationalInstruments.UI.Border.None
        Me.grpSpecZ.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecZ.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpSpecZ.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor8})
        Me.grpSpecZ.Location = New System.Drawing.Point(6, 61)
        Me.grpSpecZ.Name = "grpSpecZ"
        Me.grpSpecZ.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpSpecZ.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpSpecZ.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot19, Me.ScatterPlot20, Me.ScatterPlot39})
        Me.grpSpecZ.Size = New System.Drawing.Size(1252, 133)
        Me.grpSpecZ.TabIndex = 5
        Me.grpSpecZ.UseColorGenerator = True
        Me.grpSpecZ.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis12})
        Me.grpSpecZ.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis12})
        '
        'XyCursor8
        '
        Me.XyCursor8.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor8.Plot = Me.ScatterPlot19
        Me.XyCursor8.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor8.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot19
        '
        Me.ScatterPlot19.HistoryCapacity = 1000000
        Me.ScatterPlot19.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot19.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot19.LineWidth = 2.0!
        Me.ScatterPlot19.XAxis = Me.XAxis12
        Me.ScatterPlot19.YAxis = Me.YAxis12
        '
        'XAxis12
        '
        Me.XAxis12.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis12.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis12
        '
        Me.YAxis12.Caption = "Vert. (Z)"
        Me.YAxis12.CaptionForeColor = System.Drawing.Color.Black
        '
        'ScatterPlot20
        '
        Me.ScatterPlot20.HistoryCapacity = 1000000
        Me.ScatterPlot20.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot20.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot20.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot20.XAxis = Me.XAxis12
        Me.ScatterPlot20.YAxis = Me.YAxis12
        '
        'ScatterPlot39
        '
        Me.ScatterPlot39.HistoryCapacity = 1000000
        Me.ScatterPlot39.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot39.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot39.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot39.XAxis = Me.XAxis12
        Me.ScatterPlot39.YAxis = Me.YAxis12
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grpHistoS)
        Me.TabPage3.Controls.Add(Me.grpHistoX)
        Me.TabPage3.Controls.Add(Me.grpHistoY)
        Me.TabPage3.Controls.Add(Me.grpHistoZ)
        Me.TabPage3.Controls.Add(Me.dvHistoMax)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1475, 663)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Histogram"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'grpHistoS
        '
        Me.grpHistoS.Border = NationalInstruments.UI.Border.None
        Me.grpHistoS.CaptionBackColor = System.Drawing.Color.White
        Me.grpHistoS.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpHistoS.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor25})
        Me.grpHistoS.Location = New System.Drawing.Point(6, 572)
        Me.grpHistoS.Name = "grpHistoS"
        Me.grpHistoS.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpHistoS.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpHistoS.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot77, Me.ScatterPlot78, Me.ScatterPlot79})
        Me.grpHistoS.Size = New System.Drawing.Size(1252, 133)
        Me.grpHistoS.TabIndex = 22
        Me.grpHistoS.UseColorGenerator = True
        Me.grpHistoS.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis29})
        Me.grpHistoS.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis29})
        '
        'XyCursor25
        '
        Me.XyCursor25.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor25.Plot = Me.ScatterPlot77
        Me.XyCursor25.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor25.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor25.Visible = False
        '
        'ScatterPlot77
        '
        Me.ScatterPlot77.FillMode = NationalInstruments.UI.PlotFillMode.FillToBase
        Me.ScatterPlot77.FillToBaseColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot77.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot77.HistoryCapacity = 1000000
        Me.ScatterPlot77.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot77.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot77.LineStep = NationalInstruments.UI.LineStep.Histogram
        Me.ScatterPlot77.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot77.LineToBaseColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot77.LineToBaseWidth = 10.0!
        Me.ScatterPlot77.XAxis = Me.XAxis29
        Me.ScatterPlot77.YAxis = Me.YAxis29
        '
        'XAxis29
        '
        Me.XAxis29.Mode = NationalInstruments.UI.AxisMode.GrowOnly
        Me.XAxis29.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis29
        '
        Me.YAxis29.Caption = "Sound (dB A)"
        '
        'ScatterPlot78
        '
        Me.ScatterPlot78.HistoryCapacity = 1000000
        Me.ScatterPlot78.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot78.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot78.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot78.XAxis = Me.XAxis29
        Me.ScatterPlot78.YAxis = Me.YAxis29
        '
        'ScatterPlot79
        '
        Me.ScatterPlot79.HistoryCapacity = 1000000
        Me.ScatterPlot79.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot79.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot79.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot79.XAxis = Me.XAxis29
        Me.ScatterPlot79.YAxis = Me.YAxis29
        '
        'grpHistoX
        '
        Me.grpHistoX.Border = NationalInstruments.UI.Border.None
        Me.grpHistoX.CaptionBackColor = System.Drawing.Color.White
        Me.grpHistoX.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpHistoX.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor10})
        Me.grpHistoX.Location = New System.Drawing.Point(4, 419)
        Me.grpHistoX.Name = "grpHistoX"
        Me.grpHistoX.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpHistoX.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpHistoX.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot23, Me.ScatterPlot24, Me.ScatterPlot45})
        Me.grpHistoX.Size = New System.Drawing.Size(1252, 133)
        Me.grpHistoX.TabIndex = 21
        Me.grpHistoX.UseColorGenerator = True
        Me.grpHistoX.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis14})
        Me.grpHistoX.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis14})
        '
        'XyCursor10
        '
        Me.XyCursor10.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor10.Plot = Me.ScatterPlot23
        Me.XyCursor10.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor10.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor10.Visible = False
        '
        'ScatterPlot23
        '
        Me.ScatterPlot23.FillMode = NationalInstruments.UI.PlotFillMode.FillToBase
        Me.ScatterPlot23.FillToBaseColor = System.Drawing.Color.Blue
        Me.ScatterPlot23.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot23.HistoryCapacity = 1000000
        Me.ScatterPlot23.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot23.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot23.LineStep = NationalInstruments.UI.LineStep.Histogram
        Me.ScatterPlot23.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot23.LineToBaseColor = System.Drawing.Color.Blue
        Me.ScatterPlot23.LineToBaseWidth = 10.0!
        Me.ScatterPlot23.XAxis = Me.XAxis14
        Me.ScatterPlot23.YAxis = Me.YAxis14
        '
        'XAxis14
        '
        Me.XAxis14.Mode = NationalInstruments.UI.AxisMode.GrowOnly
        Me.XAxis14.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis14
        '
        Me.YAxis14.Caption = "Trans. (X)"
        '
        'ScatterPlot24
        '
        Me.ScatterPlot24.HistoryCapacity = 1000000
        Me.ScatterPlot24.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot24.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot24.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot24.XAxis = Me.XAxis14
        Me.ScatterPlot24.YAxis = Me.YAxis14
        '
        'ScatterPlot45
        '
        Me.ScatterPlot45.HistoryCapacity = 1000000
        Me.ScatterPlot45.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot45.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot45.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot45.XAxis = Me.XAxis14
        Me.ScatterPlot45.YAxis = Me.YAxis14
        '
        'grpHistoY
        '
        Me.grpHistoY.Border = NationalInstruments.UI.Border.None
        Me.grpHistoY.CaptionBackColor = System.Drawing.Color.White
        Me.grpHistoY.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpHistoY.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor11})
        Me.grpHistoY.Location = New System.Drawing.Point(4, 280)
        Me.grpHistoY.Name = "grpHistoY"
        Me.grpHistoY.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpHistoY.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpHistoY.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot25, Me.ScatterPlot26, Me.ScatterPlot44})
        Me.grpHistoY.Size = New System.Drawing.Size(1252, 133)
        Me.grpHistoY.TabIndex = 20
        Me.grpHistoY.UseColorGenerator = True
        Me.grpHistoY.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis15})
        Me.grpHistoY.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis15})
        '
        'XyCursor11
        '
        Me.XyCursor11.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor11.Plot = Me.ScatterPlot25
        Me.XyCursor11.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor11.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor11.Visible = False
        '
        'ScatterPlot25
        '
        Me.ScatterPlot25.FillMode = NationalInstruments.UI.PlotFillMode.FillToBase
        Me.ScatterPlot25.FillToBaseColor = System.Drawing.Color.Black
        Me.ScatterPlot25.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot25.HistoryCapacity = 1000000
        Me.ScatterPlot25.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot25.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot25.LineStep = NationalInstruments.UI.LineStep.Histogram
        Me.ScatterPlot25.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot25.LineToBaseColor = System.Drawing.Color.Black
        Me.ScatterPlot25.LineToBaseWidth = 10.0!
        Me.ScatterPlot25.XAxis = Me.XAxis15
        Me.ScatterPlot25.YAxis = Me.YAxis15
        '
        'XAxis15
        '
        Me.XAxis15.Mode = NationalInstruments.UI.AxisMode.GrowOnly
        Me.XAxis15.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis15
        '
        Me.YAxis15.Caption = "Long. (Y)"
        '
        'ScatterPlot26
        '
        Me.ScatterPlot26.HistoryCapacity = 1000000
        Me.ScatterPlot26.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot26.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot26.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot26.XAxis = Me.XAxis15
        Me.ScatterPlot26.YAxis = Me.YAxis15
        '
        'ScatterPlot44
        '
        Me.ScatterPlot44.HistoryCapacity = 1000000
        Me.ScatterPlot44.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot44.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot44.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot44.XAxis = Me.XAxis15
        Me.ScatterPlot44.YAxis = Me.YAxis15
        '
        'grpHistoZ
        '
        Me.grpHistoZ.Border = NationalInstruments.UI.Border.None
        Me.grpHistoZ.CaptionBackColor = System.Drawing.Color.White
        Me.grpHistoZ.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpHistoZ.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor12})
        Me.grpHistoZ.Location = New System.Drawing.Point(6, 149)
        Me.grpHistoZ.Name = "grpHistoZ"
        Me.grpHistoZ.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpHistoZ.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpHistoZ.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot27, Me.ScatterPlot28, Me.ScatterPlot43})
        Me.grpHistoZ.Size = New System.Drawing.Size(1252, 133)
        Me.grpHistoZ.TabIndex = 19
        Me.grpHistoZ.UseColorGenerator = True
        Me.grpHistoZ.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis16})
        Me.grpHistoZ.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis16})
        '
        'XyCursor12
        '
        Me.XyCursor12.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor12.Plot = Me.ScatterPlot27
        Me.XyCursor12.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor12.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor12.Visible = False
        '
        'ScatterPlot27
        '
        Me.ScatterPlot27.FillMode = NationalInstruments.UI.PlotFillMode.FillToBase
        Me.ScatterPlot27.FillToBaseColor = System.Drawing.Color.Red
        Me.ScatterPlot27.FillToBaseStyle = NationalInstruments.UI.FillStyle.None
        Me.ScatterPlot27.HistoryCapacity = 1000000
        Me.ScatterPlot27.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot27.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot27.LineStep = NationalInstruments.UI.LineStep.Histogram
        Me.ScatterPlot27.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot27.LineToBaseColor = System.Drawing.Color.Red
        Me.ScatterPlot27.LineToBaseWidth = 10.0!
        Me.ScatterPlot27.ToolTipsEnabled = True
        Me.ScatterPlot27.XAxis = Me.XAxis16
        Me.ScatterPlot27.YAxis = Me.YAxis16
        '
        'XAxis16
        '
        Me.XAxis16.Mode = NationalInstruments.UI.AxisMode.GrowOnly
        Me.XAxis16.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis16
        '
        Me.YAxis16.Caption = "Vert. (Z)"
        Me.YAxis16.CaptionForeColor = System.Drawing.Color.Black
        '
        'ScatterPlot28
        '
        Me.ScatterPlot28.HistoryCapacity = 1000000
        Me.ScatterPlot28.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot28.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot28.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot28.XAxis = Me.XAxis16
        Me.ScatterPlot28.YAxis = Me.YAxis16
        '
        'ScatterPlot43
        '
        Me.ScatterPlot43.HistoryCapacity = 1000000
        Me.ScatterPlot43.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot43.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot43.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot43.XAxis = Me.XAxis16
        Me.ScatterPlot43.YAxis = Me.YAxis16
        '
        'dvHistoMax
        '
        Me.dvHistoMax.AllowUserToAddRows = False
        Me.dvHistoMax.AllowUserToDeleteRows = False
        Me.dvHistoMax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvHistoMax.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvHistoMax.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dvHistoMax.ColumnHeadersHeight = 35
        Me.dvHistoMax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvHistoMax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column28, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Column31, Me.Column30})
        Me.dvHistoMax.Location = New System.Drawing.Point(3, 5)
        Me.dvHistoMax.Name = "dvHistoMax"
        Me.dvHistoMax.RowHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvHistoMax.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dvHistoMax.RowTemplate.Height = 23
        Me.dvHistoMax.Size = New System.Drawing.Size(1466, 138)
        Me.dvHistoMax.TabIndex = 18
        '
        'Column28
        '
        Me.Column28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column28.FillWeight = 60.0!
        Me.Column28.HeaderText = ""
        Me.Column28.Name = "Column28"
        Me.Column28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.HeaderText = "Vert.(Z) (mm/s)"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Long.(Y) (mm/s)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Trans.(X) (mm/s)"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column31
        '
        Me.Column31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column31.HeaderText = "Mic"
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        Me.Column31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column30
        '
        Me.Column30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column30.HeaderText = "Vector Sum (mm/sec)"
        Me.Column30.Name = "Column30"
        Me.Column30.ReadOnly = True
        Me.Column30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grpMaxV_Y)
        Me.TabPage4.Controls.Add(Me.dvMaxV)
        Me.TabPage4.Controls.Add(Me.grpMaxV_Mic)
        Me.TabPage4.Controls.Add(Me.grpMaxV_X)
        Me.TabPage4.Controls.Add(Me.grpMaxV_Z)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1475, 663)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Max Velocity"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'grpMaxV_Y
        '
        Me.grpMaxV_Y.Border = NationalInstruments.UI.Border.None
        Me.grpMaxV_Y.CaptionBackColor = System.Drawing.Color.White
        Me.grpMaxV_Y.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpMaxV_Y.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor14})
        Me.grpMaxV_Y.Location = New System.Drawing.Point(6, 239)
        Me.grpMaxV_Y.Name = "grpMaxV_Y"
        Me.grpMaxV_Y.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpMaxV_Y.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpMaxV_Y.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot31, Me.ScatterPlot32, Me.ScatterPlot47})
    End Sub

End Class
