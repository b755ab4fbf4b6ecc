<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SHAChart_Frm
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtIRD_Inc = New System.Windows.Forms.TextBox()
        Me.txtIRD_End = New System.Windows.Forms.TextBox()
        Me.txtIRD_Start = New System.Windows.Forms.TextBox()
        Me.txtIRD_Row = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtHR_Row = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtHR_Inc = New System.Windows.Forms.TextBox()
        Me.txtHR_End = New System.Windows.Forms.TextBox()
        Me.txtHR_Start = New System.Windows.Forms.TextBox()
        Me.txtHR_Delay = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dvMain = New System.Windows.Forms.DataGridView()
        Me.Number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransPeak = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VertPeak = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btCalc = New System.Windows.Forms.Button()
        Me.grpZ = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.grpBackup = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot2 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.grpY = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot74 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis28 = New NationalInstruments.UI.XAxis()
        Me.YAxis28 = New NationalInstruments.UI.YAxis()
        Me.grpX = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot3 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis3 = New NationalInstruments.UI.XAxis()
        Me.YAxis3 = New NationalInstruments.UI.YAxis()
        Me.grpFinal = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot7 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis4 = New NationalInstruments.UI.XAxis()
        Me.YAxis4 = New NationalInstruments.UI.YAxis()
        Me.grpRawY = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot8 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis5 = New NationalInstruments.UI.XAxis()
        Me.YAxis5 = New NationalInstruments.UI.YAxis()
        Me.grpRawX = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot9 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis6 = New NationalInstruments.UI.XAxis()
        Me.YAxis6 = New NationalInstruments.UI.YAxis()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btPrint = New System.Windows.Forms.Button()
        Me.lbXPPVSum = New System.Windows.Forms.Label()
        Me.lbXPPV = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbYPPVSum = New System.Windows.Forms.Label()
        Me.lbYPPV = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbVectorSum = New System.Windows.Forms.Label()
        Me.lbZPPVSum = New System.Windows.Forms.Label()
        Me.lbZPPV = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbRowNumber = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbHoleNumber = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbFIleName = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ScatterPlot10 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis7 = New NationalInstruments.UI.XAxis()
        Me.YAxis7 = New NationalInstruments.UI.YAxis()
        Me.grpRawZ = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot4 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis8 = New NationalInstruments.UI.XAxis()
        Me.YAxis8 = New NationalInstruments.UI.YAxis()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbFFTZ = New System.Windows.Forms.Label()
        Me.lbFFTY = New System.Windows.Forms.Label()
        Me.lbFFTX = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lbFFTZSum = New System.Windows.Forms.Label()
        Me.lbFFTYSum = New System.Windows.Forms.Label()
        Me.lbFFTXSum = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRawY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRawX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grpRawZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtIRD_Inc)
        Me.GroupBox1.Controls.Add(Me.txtIRD_End)
        Me.GroupBox1.Controls.Add(Me.txtIRD_Start)
        Me.GroupBox1.Controls.Add(Me.txtIRD_Row)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(251, 180)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inter Row Delay"
        '
        'txtIRD_Inc
        '
        Me.txtIRD_Inc.Location = New System.Drawing.Point(122, 138)
        Me.txtIRD_Inc.Name = "txtIRD_Inc"
        Me.txtIRD_Inc.Size = New System.Drawing.Size(100, 21)
        Me.txtIRD_Inc.TabIndex = 1
        Me.txtIRD_Inc.Text = "5"
        '
        'txtIRD_End
        '
        Me.txtIRD_End.Location = New System.Drawing.Point(122, 100)
        Me.txtIRD_End.Name = "txtIRD_End"
        Me.txtIRD_End.Size = New System.Drawing.Size(100, 21)
        Me.txtIRD_End.TabIndex = 1
        Me.txtIRD_End.Text = "135"
        '
        'txtIRD_Start
        '
        Me.txtIRD_Start.Location = New System.Drawing.Point(122, 62)
        Me.txtIRD_Start.Name = "txtIRD_Start"
        Me.txtIRD_Start.Size = New System.Drawing.Size(100, 21)
        Me.txtIRD_Start.TabIndex = 1
        Me.txtIRD_Start.Text = "100"
        '
        'txtIRD_Row
        '
        Me.txtIRD_Row.Location = New System.Drawing.Point(122, 24)
        Me.txtIRD_Row.Name = "txtIRD_Row"
        Me.txtIRD_Row.Size = New System.Drawing.Size(100, 21)
        Me.txtIRD_Row.TabIndex = 1
        Me.txtIRD_Row.Text = "8"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Increment"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "End"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Start"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Row"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtHR_Row)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtHR_Inc)
        Me.GroupBox2.Controls.Add(Me.txtHR_End)
        Me.GroupBox2.Controls.Add(Me.txtHR_Start)
        Me.GroupBox2.Controls.Add(Me.txtHR_Delay)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(269, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(270, 180)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Inter Hole Delay"
        '
        'txtHR_Row
        '
        Me.txtHR_Row.Location = New System.Drawing.Point(151, 54)
        Me.txtHR_Row.Name = "txtHR_Row"
        Me.txtHR_Row.Size = New System.Drawing.Size(100, 21)
        Me.txtHR_Row.TabIndex = 3
        Me.txtHR_Row.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Row"
        '
        'txtHR_Inc
        '
        Me.txtHR_Inc.Location = New System.Drawing.Point(151, 137)
        Me.txtHR_Inc.Name = "txtHR_Inc"
        Me.txtHR_Inc.Size = New System.Drawing.Size(100, 21)
        Me.txtHR_Inc.TabIndex = 1
        Me.txtHR_Inc.Text = "5"
        '
        'txtHR_End
        '
        Me.txtHR_End.Location = New System.Drawing.Point(151, 109)
        Me.txtHR_End.Name = "txtHR_End"
        Me.txtHR_End.Size = New System.Drawing.Size(100, 21)
        Me.txtHR_End.TabIndex = 1
        Me.txtHR_End.Text = "25"
        '
        'txtHR_Start
        '
        Me.txtHR_Start.Location = New System.Drawing.Point(151, 81)
        Me.txtHR_Start.Name = "txtHR_Start"
        Me.txtHR_Start.Size = New System.Drawing.Size(100, 21)
        Me.txtHR_Start.TabIndex = 1
        Me.txtHR_Start.Text = "15"
        '
        'txtHR_Delay
        '
        Me.txtHR_Delay.Location = New System.Drawing.Point(151, 27)
        Me.txtHR_Delay.Name = "txtHR_Delay"
        Me.txtHR_Delay.Size = New System.Drawing.Size(100, 21)
        Me.txtHR_Delay.TabIndex = 1
        Me.txtHR_Delay.Text = "12"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Increment"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "End"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Start"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(36, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Hole Per Row"
        '
        'dvMain
        '
        Me.dvMain.AllowUserToAddRows = False
        Me.dvMain.AllowUserToDeleteRows = False
        Me.dvMain.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dvMain.ColumnHeadersHeight = 55
        Me.dvMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Number, Me.Column1, Me.TransPeak, Me.dDate, Me.Column2, Me.VertPeak})
        Me.dvMain.Location = New System.Drawing.Point(12, 198)
        Me.dvMain.Name = "dvMain"
        Me.dvMain.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvMain.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dvMain.RowTemplate.Height = 23
        Me.dvMain.Size = New System.Drawing.Size(527, 291)
        Me.dvMain.TabIndex = 10
        '
        'Number
        '
        Me.Number.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Number.HeaderText = "Number"
        Me.Number.Name = "Number"
        Me.Number.ReadOnly = True
        Me.Number.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "HoleDelay"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TransPeak
        '
        Me.TransPeak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TransPeak.HeaderText = "IRD_Delay"
        Me.TransPeak.Name = "TransPeak"
        Me.TransPeak.ReadOnly = True
        Me.TransPeak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dDate
        '
        Me.dDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dDate.HeaderText = "IRD_Row"
        Me.dDate.Name = "dDate"
        Me.dDate.ReadOnly = True
        Me.dDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Inter Hole Delay"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'VertPeak
        '
        Me.VertPeak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VertPeak.HeaderText = "Delay Time(ms)"
        Me.VertPeak.Name = "VertPeak"
        Me.VertPeak.ReadOnly = True
        Me.VertPeak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btCalc
        '
        Me.btCalc.Location = New System.Drawing.Point(437, 13)
        Me.btCalc.Name = "btCalc"
        Me.btCalc.Size = New System.Drawing.Size(84, 38)
        Me.btCalc.TabIndex = 14
        Me.btCalc.Text = "Calc"
        Me.btCalc.UseVisualStyleBackColor = True
        '
        'grpZ
        '
        Me.grpZ.Border = NationalInstruments.UI.Border.None
        Me.grpZ.CaptionBackColor = System.Drawing.Color.White
        Me.grpZ.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpZ.Location = New System.Drawing.Point(980, 11)
        Me.grpZ.Name = "grpZ"
        Me.grpZ.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpZ.PlotAreaColor = System.Drawing.Color.White
        Me.grpZ.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1})
        Me.grpZ.Size = New System.Drawing.Size(437, 180)
        Me.grpZ.TabIndex = 15
        Me.grpZ.UseColorGenerator = True
        Me.grpZ.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.grpZ.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.HistoryCapacity = 1000000
        Me.ScatterPlot1.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot1.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot1.XAxis = Me.XAxis1
        Me.ScatterPlot1.YAxis = Me.YAxis1
        '
        'YAxis1
        '
        Me.YAxis1.Caption = "Vert. (Z) (mm/s)"
        Me.YAxis1.MinimumWidth = 60
        '
        'grpBackup
        '
        Me.grpBackup.Border = NationalInstruments.UI.Border.None
        Me.grpBackup.CaptionBackColor = System.Drawing.Color.White
        Me.grpBackup.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpBackup.Location = New System.Drawing.Point(424, 164)
        Me.grpBackup.Name = "grpBackup"
        Me.grpBackup.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpBackup.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpBackup.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot2})
        Me.grpBackup.Size = New System.Drawing.Size(97, 54)
        Me.grpBackup.TabIndex = 16
        Me.grpBackup.UseColorGenerator = True
        Me.grpBackup.Visible = False
        Me.grpBackup.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.grpBackup.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2})
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.HistoryCapacity = 1000000
        Me.ScatterPlot2.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot2.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot2.XAxis = Me.XAxis2
        Me.ScatterPlot2.YAxis = Me.YAxis2
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "Vert. (Z) (mm/s)"
        '
        'grpY
        '
        Me.grpY.Border = NationalInstruments.UI.Border.None
        Me.grpY.CaptionBackColor = System.Drawing.Color.White
        Me.grpY.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpY.Location = New System.Drawing.Point(980, 197)
        Me.grpY.Name = "grpY"
        Me.grpY.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpY.PlotAreaColor = System.Drawing.Color.White
        Me.grpY.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot74})
        Me.grpY.Size = New System.Drawing.Size(437, 180)
        Me.grpY.TabIndex = 18
        Me.grpY.UseColorGenerator = True
        Me.grpY.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis28})
        Me.grpY.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis28})
        '
        'ScatterPlot74
        '
        Me.ScatterPlot74.HistoryCapacity = 1000000
        Me.ScatterPlot74.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot74.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot74.XAxis = Me.XAxis28
        Me.ScatterPlot74.YAxis = Me.YAxis28
        '
        'YAxis28
        '
        Me.YAxis28.Caption = "Long. (Y) (mm/s)"
        Me.YAxis28.MinimumWidth = 60
        '
        'grpX
        '
        Me.grpX.Border = NationalInstruments.UI.Border.None
        Me.grpX.CaptionBackColor = System.Drawing.Color.White
        Me.grpX.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpX.Location = New System.Drawing.Point(980, 380)
        Me.grpX.Name = "grpX"
        Me.grpX.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpX.PlotAreaColor = System.Drawing.Color.White
        Me.grpX.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot3})
        Me.grpX.Size = New System.Drawing.Size(437, 180)
        Me.grpX.TabIndex = 17
        Me.grpX.UseColorGenerator = True
        Me.grpX.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis3})
        Me.grpX.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis3})
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.HistoryCapacity = 1000000
        Me.ScatterPlot3.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot3.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot3.XAxis = Me.XAxis3
        Me.ScatterPlot3.YAxis = Me.YAxis3
        '
        'YAxis3
        '
        Me.YAxis3.Caption = "Trans. (X) (mm/s)"
        Me.YAxis3.MinimumWidth = 60
        '
        'grpFinal
        '
        Me.grpFinal.Border = NationalInstruments.UI.Border.None
        Me.grpFinal.CaptionBackColor = System.Drawing.Color.White
        Me.grpFinal.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpFinal.Location = New System.Drawing.Point(549, 575)
        Me.grpFinal.Name = "grpFinal"
        Me.grpFinal.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpFinal.PlotAreaColor = System.Drawing.Color.White
        Me.grpFinal.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot7})
        Me.grpFinal.Size = New System.Drawing.Size(868, 180)
        Me.grpFinal.TabIndex = 20
        Me.grpFinal.UseColorGenerator = True
        Me.grpFinal.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis4})
        Me.grpFinal.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis4})
        '
        'ScatterPlot7
        '
        Me.ScatterPlot7.HistoryCapacity = 1000000
        Me.ScatterPlot7.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot7.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot7.XAxis = Me.XAxis4
        Me.ScatterPlot7.YAxis = Me.YAxis4
        '
        'YAxis4
        '
        Me.YAxis4.Caption = "Vector Sum (mm/s)"
        Me.YAxis4.MinimumWidth = 60
        '
        'grpRawY
        '
        Me.grpRawY.Border = NationalInstruments.UI.Border.None
        Me.grpRawY.CaptionBackColor = System.Drawing.Color.White
        Me.grpRawY.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRawY.Location = New System.Drawing.Point(549, 197)
        Me.grpRawY.Name = "grpRawY"
        Me.grpRawY.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRawY.PlotAreaColor = System.Drawing.Color.White
        Me.grpRawY.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot8})
        Me.grpRawY.Size = New System.Drawing.Size(437, 180)
        Me.grpRawY.TabIndex = 23
        Me.grpRawY.UseColorGenerator = True
        Me.grpRawY.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis5})
        Me.grpRawY.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis5})
        '
        'ScatterPlot8
        '
        Me.ScatterPlot8.HistoryCapacity = 1000000
        Me.ScatterPlot8.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot8.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot8.XAxis = Me.XAxis5
        Me.ScatterPlot8.YAxis = Me.YAxis5
        '
        'XAxis5
        '
        Me.XAxis5.Mode = NationalInstruments.UI.AxisMode.Fixed
        '
        'YAxis5
        '
        Me.YAxis5.Caption = "Raw Long. (Y) (mm/s)"
        Me.YAxis5.MinimumWidth = 60
        '
        'grpRawX
        '
        Me.grpRawX.Border = NationalInstruments.UI.Border.None
        Me.grpRawX.CaptionBackColor = System.Drawing.Color.White
        Me.grpRawX.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRawX.Location = New System.Drawing.Point(549, 380)
        Me.grpRawX.Name = "grpRawX"
        Me.grpRawX.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRawX.PlotAreaColor = System.Drawing.Color.White
        Me.grpRawX.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot9})
        Me.grpRawX.Size = New System.Drawing.Size(437, 180)
        Me.grpRawX.TabIndex = 22
        Me.grpRawX.UseColorGenerator = True
        Me.grpRawX.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis6})
        Me.grpRawX.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis6})
        '
        'ScatterPlot9
        '
        Me.ScatterPlot9.HistoryCapacity = 1000000
        Me.ScatterPlot9.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot9.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot9.XAxis = Me.XAxis6
        Me.ScatterPlot9.YAxis = Me.YAxis6
        '
        'XAxis6
        '
        Me.XAxis6.Mode = NationalInstruments.UI.AxisMode.Fixed
        '
        'YAxis6
        '
        Me.YAxis6.Caption = "Raw Trans. (X) (mm/s)"
        Me.YAxis6.MinimumWidth = 60
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btPrint)
        Me.GroupBox3.Controls.Add(Me.lbFFTXSum)
        Me.GroupBox3.Controls.Add(Me.lbXPPVSum)
        Me.GroupBox3.Controls.Add(Me.lbFFTX)
        Me.GroupBox3.Controls.Add(Me.lbXPPV)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.lbFFTYSum)
        Me.GroupBox3.Controls.Add(Me.lbYPPVSum)
        Me.GroupBox3.Controls.Add(Me.lbFFTY)
        Me.GroupBox3.Controls.Add(Me.lbYPPV)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.lbVectorSum)
        Me.GroupBox3.Controls.Add(Me.grpBackup)
        Me.GroupBox3.Controls.Add(Me.lbFFTZSum)
        Me.GroupBox3.Controls.Add(Me.lbZPPVSum)
        Me.GroupBox3.Controls.Add(Me.lbFFTZ)
        Me.GroupBox3.Controls.Add(Me.lbZPPV)
        Me.GroupBox3.Controls.Add(Me.btCalc)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.lbRowNumber)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.lbHoleNumber)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.lbFIleName)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 495)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(527, 256)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Result"
        '
        'btPrint
        '
        Me.btPrint.Location = New System.Drawing.Point(437, 57)
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(84, 38)
        Me.btPrint.TabIndex = 17
        Me.btPrint.Text = "Print"
        Me.btPrint.UseVisualStyleBackColor = True
        '
        'lbXPPVSum
        '
        Me.lbXPPVSum.AutoSize = True
        Me.lbXPPVSum.Location = New System.Drawing.Point(254, 193)
        Me.lbXPPVSum.Name = "lbXPPVSum"
        Me.lbXPPVSum.Size = New System.Drawing.Size(11, 12)
        Me.lbXPPVSum.TabIndex = 1
        Me.lbXPPVSum.Text = "0"
        '
        'lbXPPV
        '
        Me.lbXPPV.AutoSize = True
        Me.lbXPPV.Location = New System.Drawing.Point(254, 137)
        Me.lbXPPV.Name = "lbXPPV"
        Me.lbXPPV.Size = New System.Drawing.Size(11, 12)
        Me.lbXPPV.TabIndex = 1
        Me.lbXPPV.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(254, 105)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 12)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Trans"
        '
        'lbYPPVSum
        '
        Me.lbYPPVSum.AutoSize = True
        Me.lbYPPVSum.Location = New System.Drawing.Point(181, 193)
        Me.lbYPPVSum.Name = "lbYPPVSum"
        Me.lbYPPVSum.Size = New System.Drawing.Size(11, 12)
        Me.lbYPPVSum.TabIndex = 1
        Me.lbYPPVSum.Text = "0"
        '
        'lbYPPV
        '
        Me.lbYPPV.AutoSize = True
        Me.lbYPPV.Location = New System.Drawing.Point(181, 137)
        Me.lbYPPV.Name = "lbYPPV"
        Me.lbYPPV.Size = New System.Drawing.Size(11, 12)
        Me.lbYPPV.TabIndex = 1
        Me.lbYPPV.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(181, 105)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 12)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Long"
        '
        'lbVectorSum
        '
        Me.lbVectorSum.AutoSize = True
        Me.lbVectorSum.Location = New System.Drawing.Point(422, 193)
        Me.lbVectorSum.Name = "lbVectorSum"
        Me.lbVectorSum.Size = New System.Drawing.Size(11, 12)
        Me.lbVectorSum.TabIndex = 1
        Me.lbVectorSum.Text = "0"
        '
        'lbZPPVSum
        '
        Me.lbZPPVSum.AutoSize = True
        Me.lbZPPVSum.Location = New System.Drawing.Point(108, 193)
        Me.lbZPPVSum.Name = "lbZPPVSum"
        Me.lbZPPVSum.Size = New System.Drawing.Size(11, 12)
        Me.lbZPPVSum.TabIndex = 1
        Me.lbZPPVSum.Text = "0"
        '
        'lbZPPV
        '
        Me.lbZPPV.AutoSize = True
        Me.lbZPPV.Location = New System.Drawing.Point(108, 137)
        Me.lbZPPV.Name = "lbZPPV"
        Me.lbZPPV.Size = New System.Drawing.Size(11, 12)
        Me.lbZPPV.TabIndex = 1
        Me.lbZPPV.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(108, 105)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Vert"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(335, 193)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Vector Sum"
        '
        'lbRowNumber
        '
        Me.lbRowNumber.AutoSize = True
        Me.lbRowNumber.Location = New System.Drawing.Point(108, 77)
        Me.lbRowNumber.Name = "lbRowNumber"
        Me.lbRowNumber.Size = New System.Drawing.Size(37, 12)
        Me.lbRowNumber.TabIndex = 1
        Me.lbRowNumber.Text = "Value"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 193)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Sum PPV"
        '
        'lbHoleNumber
        '
        Me.lbHoleNumber.AutoSize = True
        Me.lbHoleNumber.Location = New System.Drawing.Point(108, 51)
        Me.lbHoleNumber.Name = "lbHoleNumber"
        Me.lbHoleNumber.Size = New System.Drawing.Size(37, 12)
        Me.lbHoleNumber.TabIndex = 1
        Me.lbHoleNumber.Text = "Value"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(21, 137)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "PPV"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Row Number"
        '
        'lbFIleName
        '
        Me.lbFIleName.AutoSize = True
        Me.lbFIleName.Location = New System.Drawing.Point(108, 26)
        Me.lbFIleName.Name = "lbFIleName"
        Me.lbFIleName.Size = New System.Drawing.Size(37, 12)
        Me.lbFIleName.TabIndex = 1
        Me.lbFIleName.Text = "Value"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Hole Number"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "FileName"
        '
        'ScatterPlot10
        '
        Me.ScatterPlot10.HistoryCapacity = 1000000
        Me.ScatterPlot10.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot10.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot10.XAxis = Me.XAxis7
        Me.ScatterPlot10.YAxis = Me.YAxis7
        '
        'YAxis7
        '
        Me.YAxis7.Caption = "Raw Vert. (Z) (mm/s)"
        Me.YAxis7.MinimumWidth = 70
        '
        'grpRawZ
        '
        Me.grpRawZ.Border = NationalInstruments.UI.Border.None
        Me.grpRawZ.CaptionBackColor = System.Drawing.Color.White
        Me.grpRawZ.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.grpRawZ.Location = New System.Drawing.Point(549, 11)
        Me.grpRawZ.Name = "grpRawZ"
        Me.grpRawZ.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpRawZ.PlotAreaColor = System.Drawing.Color.White
        Me.grpRawZ.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot4})
        Me.grpRawZ.Size = New System.Drawing.Size(437, 180)
        Me.grpRawZ.TabIndex = 25
        Me.grpRawZ.UseColorGenerator = True
        Me.grpRawZ.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis8})
        Me.grpRawZ.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis8})
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.HistoryCapacity = 1000000
        Me.ScatterPlot4.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot4.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot4.XAxis = Me.XAxis8
        Me.ScatterPlot4.YAxis = Me.YAxis8
        '
        'YAxis8
        '
        Me.YAxis8.Caption = "Raw Vert. (Z) (mm/s)"
        Me.YAxis8.MinimumWidth = 60
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "FFT"
        '
        'lbFFTZ
        '
        Me.lbFFTZ.AutoSize = True
        Me.lbFFTZ.Location = New System.Drawing.Point(108, 164)
        Me.lbFFTZ.Name = "lbFFTZ"
        Me.lbFFTZ.Size = New System.Drawing.Size(11, 12)
        Me.lbFFTZ.TabIndex = 1
        Me.lbFFTZ.Text = "0"
        '
        'lbFFTY
        '
        Me.lbFFTY.AutoSize = True
        Me.lbFFTY.Location = New System.Drawing.Point(181, 164)
        Me.lbFFTY.Name = "lbFFTY"
        Me.lbFFTY.Size = New System.Drawing.Size(11, 12)
        Me.lbFFTY.TabIndex = 1
        Me.lbFFTY.Text = "0"
        '
        'lbFFTX
        '
        Me.lbFFTX.AutoSize = True
        Me.lbFFTX.Location = New System.Drawing.Point(254, 164)
        Me.lbFFTX.Name = "lbFFTX"
        Me.lbFFTX.Size = New System.Drawing.Size(11, 12)
        Me.lbFFTX.TabIndex = 1
        Me.lbFFTX.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(21, 224)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Sum FFT"
        '
        'lbFFTZSum
        '
        Me.lbFFTZSum.AutoSize = True
        Me.lbFFTZSum.Location = New System.Drawing.Point(108, 224)
        Me.lbFFTZSum.Name = "lbFFTZSum"
        Me.lbFFTZSum.Size = New System.Drawing.Size(11, 12)
        Me.lbFFTZSum.TabIndex = 1
        Me.lbFFTZSum.Text = "0"
        '
        'lbFFTYSum
        '
        Me.lbFFTYSum.AutoSize = True
        Me.lbFFTYSum.Location = New System.Drawing.Point(181, 224)
        Me.lbFFTYSum.Name = "lbFFTYSum"
        Me.lbFFTYSum.Size = New System.Drawing.Size(11, 12)
        Me.lbFFTYSum.TabIndex = 1
        Me.lbFFTYSum.Text = "0"
        '
        'lbFFTXSum
        '
        Me.lbFFTXSum.AutoSize = True
        Me.lbFFTXSum.Location = New System.Drawing.Point(254, 224)
        Me.lbFFTXSum.Name = "lbFFTXSum"
        Me.lbFFTXSum.Size = New System.Drawing.Size(11, 12)
        Me.lbFFTXSum.TabIndex = 1
        Me.lbFFTXSum.Text = "0"
        '
        'SHAChart_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1421, 763)
        Me.Controls.Add(Me.grpRawZ)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grpRawY)
        Me.Controls.Add(Me.grpRawX)
        Me.Controls.Add(Me.grpFinal)
        Me.Controls.Add(Me.grpY)
        Me.Controls.Add(Me.grpX)
        Me.Controls.Add(Me.grpZ)
        Me.Controls.Add(Me.dvMain)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "SHAChart_Frm"
        Me.Text = "SHA Input Delay"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dvMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRawY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRawX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grpRawZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIRD_Inc As System.Windows.Forms.TextBox
    Friend WithEvents txtIRD_End As System.Windows.Forms.TextBox
    Friend WithEvents txtIRD_Start As System.Windows.Forms.TextBox
    Friend WithEvents txtIRD_Row As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHR_Inc As System.Windows.Forms.TextBox
    Friend WithEvents txtHR_End As System.Windows.Forms.TextBox
    Friend WithEvents txtHR_Start As System.Windows.Forms.TextBox
    Friend WithEvents txtHR_Delay As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dvMain As System.Windows.Forms.DataGridView
    Friend WithEvents btCalc As System.Windows.Forms.Button
    Friend WithEvents txtHR_Row As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grpZ As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Friend WithEvents grpBackup As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents grpY As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot74 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis28 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis28 As NationalInstruments.UI.YAxis
    Friend WithEvents grpX As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot3 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis3 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis3 As NationalInstruments.UI.YAxis
    Friend WithEvents grpFinal As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XAxis4 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis4 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot7 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents grpRawY As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot8 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis5 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis5 As NationalInstruments.UI.YAxis
    Friend WithEvents grpRawX As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot9 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis6 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis6 As NationalInstruments.UI.YAxis
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbFIleName As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransPeak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VertPeak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbHoleNumber As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbXPPVSum As System.Windows.Forms.Label
    Friend WithEvents lbXPPV As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbYPPVSum As System.Windows.Forms.Label
    Friend WithEvents lbYPPV As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbVectorSum As System.Windows.Forms.Label
    Friend WithEvents lbZPPVSum As System.Windows.Forms.Label
    Friend WithEvents lbZPPV As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbRowNumber As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btPrint As System.Windows.Forms.Button
    Friend WithEvents ScatterPlot10 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis7 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis7 As NationalInstruments.UI.YAxis
    Friend WithEvents grpRawZ As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot4 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis8 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis8 As NationalInstruments.UI.YAxis
    Friend WithEvents lbFFTXSum As System.Windows.Forms.Label
    Friend WithEvents lbFFTX As System.Windows.Forms.Label
    Friend WithEvents lbFFTYSum As System.Windows.Forms.Label
    Friend WithEvents lbFFTY As System.Windows.Forms.Label
    Friend WithEvents lbFFTZSum As System.Windows.Forms.Label
    Friend WithEvents lbFFTZ As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
