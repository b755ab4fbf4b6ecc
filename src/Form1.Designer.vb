<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dvSpectrumMax = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpSpecS = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor5 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot13 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis9 = New NationalInstruments.UI.XAxis()
        Me.YAxis9 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot14 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot42 = New NationalInstruments.UI.ScatterPlot()
        Me.grpSpecX = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor6 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot15 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis10 = New NationalInstruments.UI.XAxis()
        Me.YAxis10 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot16 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot41 = New NationalInstruments.UI.ScatterPlot()
        Me.grpSpecY = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor7 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot17 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis11 = New NationalInstruments.UI.XAxis()
        Me.YAxis11 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot18 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot40 = New NationalInstruments.UI.ScatterPlot()
        Me.grpSpecZ = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor8 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot19 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis12 = New NationalInstruments.UI.XAxis()
        Me.YAxis12 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot20 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot39 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterGraph1 = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor1 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot2 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot3 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterGraph2 = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor2 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot4 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot5 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot6 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterGraph3 = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor3 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot7 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis3 = New NationalInstruments.UI.XAxis()
        Me.YAxis3 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot8 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot9 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterGraph4 = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor4 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot10 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis4 = New NationalInstruments.UI.XAxis()
        Me.YAxis4 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot11 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot12 = New NationalInstruments.UI.ScatterPlot()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmbDPM = New System.Windows.Forms.ComboBox()
        CType(Me.dvSpectrumMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScatterGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScatterGraph2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScatterGraph3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScatterGraph4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.DataGridViewTextBoxColumn8.HeaderText = "소음 (Hz)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'grpSpecS
        '
        Me.grpSpecS.Border = NationalInstruments.UI.Border.None
        Me.grpSpecS.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecS.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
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
        Me.ScatterPlot13.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot13.XAxis = Me.XAxis9
        Me.ScatterPlot13.YAxis = Me.YAxis9
        '
        'XAxis9
        '
        Me.XAxis9.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis9.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis9
        '
        Me.YAxis9.Caption = "Mic"
        '
        'ScatterPlot14
        '
        Me.ScatterPlot14.HistoryCapacity = 1000000
        Me.ScatterPlot14.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot14.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot14.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot14.XAxis = Me.XAxis9
        Me.ScatterPlot14.YAxis = Me.YAxis9
        '
        'ScatterPlot42
        '
        Me.ScatterPlot42.HistoryCapacity = 1000000
        Me.ScatterPlot42.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot42.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot42.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot42.XAxis = Me.XAxis9
        Me.ScatterPlot42.YAxis = Me.YAxis9
        '
        'grpSpecX
        '
        Me.grpSpecX.Border = NationalInstruments.UI.Border.None
        Me.grpSpecX.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecX.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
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
        Me.ScatterPlot15.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot15.XAxis = Me.XAxis10
        Me.ScatterPlot15.YAxis = Me.YAxis10
        '
        'XAxis10
        '
        Me.XAxis10.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis10.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis10
        '
        Me.YAxis10.Caption = "Trans. (X)"
        '
        'ScatterPlot16
        '
        Me.ScatterPlot16.HistoryCapacity = 1000000
        Me.ScatterPlot16.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot16.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot16.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot16.XAxis = Me.XAxis10
        Me.ScatterPlot16.YAxis = Me.YAxis10
        '
        'ScatterPlot41
        '
        Me.ScatterPlot41.HistoryCapacity = 1000000
        Me.ScatterPlot41.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot41.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot41.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot41.XAxis = Me.XAxis10
        Me.ScatterPlot41.YAxis = Me.YAxis10
        '
        'grpSpecY
        '
        Me.grpSpecY.Border = NationalInstruments.UI.Border.None
        Me.grpSpecY.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecY.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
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
        Me.ScatterPlot17.XAxis = Me.XAxis11
        Me.ScatterPlot17.YAxis = Me.YAxis11
        '
        'XAxis11
        '
        Me.XAxis11.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis11.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'YAxis11
        '
        Me.YAxis11.Caption = "Long. (Y)"
        '
        'ScatterPlot18
        '
        Me.ScatterPlot18.HistoryCapacity = 1000000
        Me.ScatterPlot18.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot18.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot18.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot18.XAxis = Me.XAxis11
        Me.ScatterPlot18.YAxis = Me.YAxis11
        '
        'ScatterPlot40
        '
        Me.ScatterPlot40.HistoryCapacity = 1000000
        Me.ScatterPlot40.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot40.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot40.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot40.XAxis = Me.XAxis11
        Me.ScatterPlot40.YAxis = Me.YAxis11
        '
        'grpSpecZ
        '
        Me.grpSpecZ.Border = NationalInstruments.UI.Border.None
        Me.grpSpecZ.CaptionBackColor = System.Drawing.Color.White
        Me.grpSpecZ.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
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
        Me.ScatterPlot19.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot19.XAxis = Me.XAxis12
        Me.ScatterPlot19.YAxis = Me.YAxis12
        '
        'XAxis12
        '
        Me.XAxis12.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis12.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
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
        Me.ScatterPlot20.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot20.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot20.XAxis = Me.XAxis12
        Me.ScatterPlot20.YAxis = Me.YAxis12
        '
        'ScatterPlot39
        '
        Me.ScatterPlot39.HistoryCapacity = 1000000
        Me.ScatterPlot39.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot39.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot39.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot39.XAxis = Me.XAxis12
        Me.ScatterPlot39.YAxis = Me.YAxis12
        '
        'ScatterGraph1
        '
        Me.ScatterGraph1.Border = NationalInstruments.UI.Border.None
        Me.ScatterGraph1.CaptionBackColor = System.Drawing.Color.White
        Me.ScatterGraph1.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
        Me.ScatterGraph1.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor1})
        Me.ScatterGraph1.Location = New System.Drawing.Point(12, 429)
        Me.ScatterGraph1.Name = "ScatterGraph1"
        Me.ScatterGraph1.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.ScatterGraph1.PlotAreaColor = System.Drawing.Color.Transparent
        Me.ScatterGraph1.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot2, Me.ScatterPlot3})
        Me.ScatterGraph1.Size = New System.Drawing.Size(1252, 133)
        Me.ScatterGraph1.TabIndex = 12
        Me.ScatterGraph1.UseColorGenerator = True
        Me.ScatterGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.ScatterGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'XyCursor1
        '
        Me.XyCursor1.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor1.Plot = Me.ScatterPlot1
        Me.XyCursor1.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor1.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.HistoryCapacity = 1000000
        Me.ScatterPlot1.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot1.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot1.XAxis = Me.XAxis1
        Me.ScatterPlot1.YAxis = Me.YAxis1
        '
        'XAxis1
        '
        Me.XAxis1.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis1.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis1
        '
        Me.YAxis1.Caption = "Mic"
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.HistoryCapacity = 1000000
        Me.ScatterPlot2.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot2.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot2.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot2.XAxis = Me.XAxis1
        Me.ScatterPlot2.YAxis = Me.YAxis1
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.HistoryCapacity = 1000000
        Me.ScatterPlot3.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot3.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot3.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot3.XAxis = Me.XAxis1
        Me.ScatterPlot3.YAxis = Me.YAxis1
        '
        'ScatterGraph2
        '
        Me.ScatterGraph2.Border = NationalInstruments.UI.Border.None
        Me.ScatterGraph2.CaptionBackColor = System.Drawing.Color.White
        Me.ScatterGraph2.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
        Me.ScatterGraph2.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor2})
        Me.ScatterGraph2.Location = New System.Drawing.Point(12, 290)
        Me.ScatterGraph2.Name = "ScatterGraph2"
        Me.ScatterGraph2.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.ScatterGraph2.PlotAreaColor = System.Drawing.Color.Transparent
        Me.ScatterGraph2.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot4, Me.ScatterPlot5, Me.ScatterPlot6})
        Me.ScatterGraph2.Size = New System.Drawing.Size(1252, 133)
        Me.ScatterGraph2.TabIndex = 11
        Me.ScatterGraph2.UseColorGenerator = True
        Me.ScatterGraph2.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.ScatterGraph2.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2})
        '
        'XyCursor2
        '
        Me.XyCursor2.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor2.Plot = Me.ScatterPlot4
        Me.XyCursor2.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor2.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.HistoryCapacity = 1000000
        Me.ScatterPlot4.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot4.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot4.XAxis = Me.XAxis2
        Me.ScatterPlot4.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis2.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "Trans. (X)"
        '
        'ScatterPlot5
        '
        Me.ScatterPlot5.HistoryCapacity = 1000000
        Me.ScatterPlot5.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot5.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot5.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot5.XAxis = Me.XAxis2
        Me.ScatterPlot5.YAxis = Me.YAxis2
        '
        'ScatterPlot6
        '
        Me.ScatterPlot6.HistoryCapacity = 1000000
        Me.ScatterPlot6.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot6.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot6.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot6.XAxis = Me.XAxis2
        Me.ScatterPlot6.YAxis = Me.YAxis2
        '
        'ScatterGraph3
        '
        Me.ScatterGraph3.Border = NationalInstruments.UI.Border.None
        Me.ScatterGraph3.CaptionBackColor = System.Drawing.Color.White
        Me.ScatterGraph3.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
        Me.ScatterGraph3.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor3})
        Me.ScatterGraph3.Location = New System.Drawing.Point(12, 151)
        Me.ScatterGraph3.Name = "ScatterGraph3"
        Me.ScatterGraph3.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.ScatterGraph3.PlotAreaColor = System.Drawing.Color.Transparent
        Me.ScatterGraph3.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot7, Me.ScatterPlot8, Me.ScatterPlot9})
        Me.ScatterGraph3.Size = New System.Drawing.Size(1252, 133)
        Me.ScatterGraph3.TabIndex = 10
        Me.ScatterGraph3.UseColorGenerator = True
        Me.ScatterGraph3.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis3})
        Me.ScatterGraph3.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis3})
        '
        'XyCursor3
        '
        Me.XyCursor3.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor3.Plot = Me.ScatterPlot7
        Me.XyCursor3.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor3.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot7
        '
        Me.ScatterPlot7.HistoryCapacity = 1000000
        Me.ScatterPlot7.XAxis = Me.XAxis3
        Me.ScatterPlot7.YAxis = Me.YAxis3
        '
        'XAxis3
        '
        Me.XAxis3.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis3.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis3
        '
        Me.YAxis3.Caption = "Long. (Y)"
        '
        'ScatterPlot8
        '
        Me.ScatterPlot8.HistoryCapacity = 1000000
        Me.ScatterPlot8.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot8.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot8.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot8.XAxis = Me.XAxis3
        Me.ScatterPlot8.YAxis = Me.YAxis3
        '
        'ScatterPlot9
        '
        Me.ScatterPlot9.HistoryCapacity = 1000000
        Me.ScatterPlot9.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot9.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot9.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot9.XAxis = Me.XAxis3
        Me.ScatterPlot9.YAxis = Me.YAxis3
        '
        'ScatterGraph4
        '
        Me.ScatterGraph4.Border = NationalInstruments.UI.Border.None
        Me.ScatterGraph4.CaptionBackColor = System.Drawing.Color.White
        Me.ScatterGraph4.CaptionPosition = NationalInstruments.UI.CaptionPosition.TopLeft
        Me.ScatterGraph4.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor4})
        Me.ScatterGraph4.Location = New System.Drawing.Point(12, 12)
        Me.ScatterGraph4.Name = "ScatterGraph4"
        Me.ScatterGraph4.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.ScatterGraph4.PlotAreaColor = System.Drawing.Color.Transparent
        Me.ScatterGraph4.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot10, Me.ScatterPlot11, Me.ScatterPlot12})
        Me.ScatterGraph4.Size = New System.Drawing.Size(1252, 133)
        Me.ScatterGraph4.TabIndex = 9
        Me.ScatterGraph4.UseColorGenerator = True
        Me.ScatterGraph4.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis4})
        Me.ScatterGraph4.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis4})
        '
        'XyCursor4
        '
        Me.XyCursor4.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor4.Plot = Me.ScatterPlot10
        Me.XyCursor4.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor4.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot10
        '
        Me.ScatterPlot10.HistoryCapacity = 1000000
        Me.ScatterPlot10.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot10.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot10.XAxis = Me.XAxis4
        Me.ScatterPlot10.YAxis = Me.YAxis4
        '
        'XAxis4
        '
        Me.XAxis4.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis4.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis4
        '
        Me.YAxis4.Caption = "Vert. (Z)"
        Me.YAxis4.CaptionForeColor = System.Drawing.Color.Black
        '
        'ScatterPlot11
        '
        Me.ScatterPlot11.HistoryCapacity = 1000000
        Me.ScatterPlot11.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot11.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot11.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot11.XAxis = Me.XAxis4
        Me.ScatterPlot11.YAxis = Me.YAxis4
        '
        'ScatterPlot12
        '
        Me.ScatterPlot12.HistoryCapacity = 1000000
        Me.ScatterPlot12.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot12.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot12.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot12.XAxis = Me.XAxis4
        Me.ScatterPlot12.YAxis = Me.YAxis4
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(36, 592)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(166, 603)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Label1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(253, 592)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "FFT"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(506, 592)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(603, 592)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(705, 592)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(816, 592)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Label5"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(367, 592)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "DPM"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmbDPM
        '
        Me.cmbDPM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDPM.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.cmbDPM.ForeColor = System.Drawing.Color.Black
        Me.cmbDPM.FormattingEnabled = True
        Me.cmbDPM.Items.AddRange(New Object() {"USBM RJ8507 & OSMR", "DIN4150"})
        Me.cmbDPM.Location = New System.Drawing.Point(977, 584)
        Me.cmbDPM.Name = "cmbDPM"
        Me.cmbDPM.Size = New System.Drawing.Size(153, 20)
        Me.cmbDPM.TabIndex = 21
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1270, 641)
        Me.Controls.Add(Me.cmbDPM)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ScatterGraph1)
        Me.Controls.Add(Me.ScatterGraph2)
        Me.Controls.Add(Me.ScatterGraph3)
        Me.Controls.Add(Me.ScatterGraph4)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.dvSpectrumMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScatterGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScatterGraph2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScatterGraph3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScatterGraph4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dvSpectrumMax As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpSpecS As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor5 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot13 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis9 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis9 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot14 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot42 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents grpSpecX As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor6 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot15 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis10 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis10 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot16 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot41 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents grpSpecY As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor7 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot17 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis11 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis11 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot18 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot40 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents grpSpecZ As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor8 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot19 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis12 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis12 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot20 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot39 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterGraph1 As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor1 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot3 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterGraph2 As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor2 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot4 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot5 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot6 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterGraph3 As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor3 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot7 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis3 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis3 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot8 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot9 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterGraph4 As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor4 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot10 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis4 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis4 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot11 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot12 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmbDPM As System.Windows.Forms.ComboBox

End Class
