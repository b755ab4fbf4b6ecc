<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportGraph_Frm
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
        Dim AxisCustomDivision1 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision2 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision3 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision4 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision5 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision6 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision7 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision8 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Me.grpMain = New NationalInstruments.UI.WindowsForms.ScatterGraph
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot
        Me.XAxis2 = New NationalInstruments.UI.XAxis
        Me.YAxis2 = New NationalInstruments.UI.YAxis
        Me.ScatterPlot2 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot3 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot4 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot5 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot6 = New NationalInstruments.UI.ScatterPlot
        Me.Legend1 = New NationalInstruments.UI.WindowsForms.Legend
        Me.LegendItem1 = New NationalInstruments.UI.LegendItem
        Me.ScatterPlot10 = New NationalInstruments.UI.ScatterPlot
        Me.XAxis1 = New NationalInstruments.UI.XAxis
        Me.YAxis1 = New NationalInstruments.UI.YAxis
        Me.LegendItem2 = New NationalInstruments.UI.LegendItem
        Me.ScatterPlot11 = New NationalInstruments.UI.ScatterPlot
        Me.LegendItem3 = New NationalInstruments.UI.LegendItem
        Me.ScatterPlot12 = New NationalInstruments.UI.ScatterPlot
        Me.grpDin = New NationalInstruments.UI.WindowsForms.ScatterGraph
        Me.ScatterPlot7 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot8 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot9 = New NationalInstruments.UI.ScatterPlot
        Me.Legend2 = New NationalInstruments.UI.WindowsForms.Legend
        Me.LegendItem4 = New NationalInstruments.UI.LegendItem
        Me.LegendItem5 = New NationalInstruments.UI.LegendItem
        Me.LegendItem6 = New NationalInstruments.UI.LegendItem
        CType(Me.grpMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Legend1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Legend2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpMain
        '
        Me.grpMain.Location = New System.Drawing.Point(12, 12)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.PlotAreaColor = System.Drawing.Color.White
        Me.grpMain.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot2, Me.ScatterPlot3, Me.ScatterPlot4, Me.ScatterPlot5, Me.ScatterPlot6})
        Me.grpMain.Size = New System.Drawing.Size(975, 775)
        Me.grpMain.TabIndex = 3
        Me.grpMain.UseColorGenerator = True
        Me.grpMain.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.grpMain.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2})
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.HistoryCapacity = 10000
        Me.ScatterPlot1.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot1.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot1.LineStyle = NationalInstruments.UI.LineStyle.DashDot
        Me.ScatterPlot1.XAxis = Me.XAxis2
        Me.ScatterPlot1.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.Caption = "Frequency (Hz)"
        AxisCustomDivision1.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision1.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision1.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision1.GridVisible = True
        AxisCustomDivision1.TickColor = System.Drawing.Color.Black
        AxisCustomDivision1.Value = 5
        AxisCustomDivision2.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision2.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision2.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision2.GridVisible = True
        AxisCustomDivision2.TickColor = System.Drawing.Color.Black
        AxisCustomDivision2.Value = 10
        AxisCustomDivision3.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision3.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision3.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision3.GridVisible = True
        AxisCustomDivision3.TickColor = System.Drawing.Color.Black
        AxisCustomDivision3.Value = 50
        Me.XAxis2.CustomDivisions.AddRange(New NationalInstruments.UI.AxisCustomDivision() {AxisCustomDivision1, AxisCustomDivision2, AxisCustomDivision3})
        Me.XAxis2.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis2.Range = New NationalInstruments.UI.Range(1, 100)
        Me.XAxis2.ScaleType = NationalInstruments.UI.ScaleType.Logarithmic
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "Velocity (mm/s)"
        AxisCustomDivision4.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision4.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision4.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision4.GridVisible = True
        AxisCustomDivision4.TickColor = System.Drawing.Color.Black
        AxisCustomDivision4.Value = 5
        AxisCustomDivision5.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision5.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision5.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision5.GridVisible = True
        AxisCustomDivision5.TickColor = System.Drawing.Color.Black
        AxisCustomDivision5.Value = 10
        AxisCustomDivision6.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision6.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision6.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision6.GridVisible = True
        AxisCustomDivision6.TickColor = System.Drawing.Color.Black
        AxisCustomDivision6.Value = 50
        AxisCustomDivision7.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision7.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision7.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision7.GridVisible = True
        AxisCustomDivision7.TickColor = System.Drawing.Color.Black
        AxisCustomDivision7.Value = 100
        AxisCustomDivision8.DisplayStyle = NationalInstruments.UI.CustomDivisionDisplayStyle.ValueAndTick
        AxisCustomDivision8.GridColor = System.Drawing.Color.Silver
        AxisCustomDivision8.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        AxisCustomDivision8.GridVisible = True
        AxisCustomDivision8.TickColor = System.Drawing.Color.Black
        AxisCustomDivision8.Value = 254
        Me.YAxis2.CustomDivisions.AddRange(New NationalInstruments.UI.AxisCustomDivision() {AxisCustomDivision4, AxisCustomDivision5, AxisCustomDivision6, AxisCustomDivision7, AxisCustomDivision8})
        Me.YAxis2.MajorDivisions.LabelVisible = False
        Me.YAxis2.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.YAxis2.OriginLineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.YAxis2.OriginLineVisible = True
        Me.YAxis2.Range = New NationalInstruments.UI.Range(1, 270)
        Me.YAxis2.ScaleType = NationalInstruments.UI.ScaleType.Logarithmic
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.XAxis = Me.XAxis2
        Me.ScatterPlot2.YAxis = Me.YAxis2
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.LineStyle = NationalInstruments.UI.LineStyle.Dot
        Me.ScatterPlot3.XAxis = Me.XAxis2
        Me.ScatterPlot3.YAxis = Me.YAxis2
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot4.PointColor = System.Drawing.Color.Red
        Me.ScatterPlot4.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot4.PointStyle = NationalInstruments.UI.PointStyle.SolidDiamond
        Me.ScatterPlot4.XAxis = Me.XAxis2
        Me.ScatterPlot4.YAxis = Me.YAxis2
        '
        'ScatterPlot5
        '
        Me.ScatterPlot5.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot5.PointColor = System.Drawing.Color.Lime
        Me.ScatterPlot5.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot5.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleDown
        Me.ScatterPlot5.XAxis = Me.XAxis2
        Me.ScatterPlot5.YAxis = Me.YAxis2
        '
        'ScatterPlot6
        '
        Me.ScatterPlot6.LineColor = System.Drawing.Color.Lime
        Me.ScatterPlot6.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot6.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot6.PointColor = System.Drawing.Color.Blue
        Me.ScatterPlot6.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot6.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.ScatterPlot6.XAxis = Me.XAxis2
        Me.ScatterPlot6.YAxis = Me.YAxis2
        '
        'Legend1
        '
        Me.Legend1.BackColor = System.Drawing.Color.White
        Me.Legend1.ItemLayoutMode = NationalInstruments.UI.LegendItemLayoutMode.LeftToRight
        Me.Legend1.Items.AddRange(New NationalInstruments.UI.LegendItem() {Me.LegendItem1, Me.LegendItem2, Me.LegendItem3})
        Me.Legend1.Location = New System.Drawing.Point(82, 24)
        Me.Legend1.Name = "Legend1"
        Me.Legend1.Size = New System.Drawing.Size(292, 41)
        Me.Legend1.TabIndex = 4
        '
        'LegendItem1
        '
        Me.LegendItem1.Source = Me.ScatterPlot10
        Me.LegendItem1.Text = "Vert. (Z)"
        '
        'ScatterPlot10
        '
        Me.ScatterPlot10.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot10.PointColor = System.Drawing.Color.Red
        Me.ScatterPlot10.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot10.PointStyle = NationalInstruments.UI.PointStyle.SolidDiamond
        Me.ScatterPlot10.XAxis = Me.XAxis1
        Me.ScatterPlot10.YAxis = Me.YAxis1
        '
        'XAxis1
        '
        Me.XAxis1.AutoSpacing = False
        Me.XAxis1.Caption = "Frequency (Hz)"
        Me.XAxis1.MajorDivisions.GridColor = System.Drawing.Color.Silver
        Me.XAxis1.MajorDivisions.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.XAxis1.MajorDivisions.GridVisible = True
        Me.XAxis1.MajorDivisions.Interval = 10
        Me.XAxis1.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis1.Range = New NationalInstruments.UI.Range(1, 100)
        '
        'YAxis1
        '
        Me.YAxis1.AutoSpacing = False
        Me.YAxis1.Caption = "Velocity (mm/s)"
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.Silver
        Me.YAxis1.MajorDivisions.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.MajorDivisions.Interval = 12
        Me.YAxis1.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.YAxis1.OriginLineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.YAxis1.OriginLineVisible = True
        Me.YAxis1.Range = New NationalInstruments.UI.Range(0, 60)
        '
        'LegendItem2
        '
        Me.LegendItem2.Source = Me.ScatterPlot11
        Me.LegendItem2.Text = "Long. (Y)"
        '
        'ScatterPlot11
        '
        Me.ScatterPlot11.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot11.PointColor = System.Drawing.Color.Lime
        Me.ScatterPlot11.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot11.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleDown
        Me.ScatterPlot11.XAxis = Me.XAxis1
        Me.ScatterPlot11.YAxis = Me.YAxis1
        '
        'LegendItem3
        '
        Me.LegendItem3.Source = Me.ScatterPlot12
        Me.LegendItem3.Text = "Trans. (X)"
        '
        'ScatterPlot12
        '
        Me.ScatterPlot12.LineColor = System.Drawing.Color.Lime
        Me.ScatterPlot12.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot12.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot12.PointColor = System.Drawing.Color.Blue
        Me.ScatterPlot12.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot12.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.ScatterPlot12.XAxis = Me.XAxis1
        Me.ScatterPlot12.YAxis = Me.YAxis1
        '
        'grpDin
        '
        Me.grpDin.Location = New System.Drawing.Point(12, 12)
        Me.grpDin.Name = "grpDin"
        Me.grpDin.PlotAreaColor = System.Drawing.Color.White
        Me.grpDin.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot7, Me.ScatterPlot8, Me.ScatterPlot9, Me.ScatterPlot10, Me.ScatterPlot11, Me.ScatterPlot12})
        Me.grpDin.Size = New System.Drawing.Size(975, 775)
        Me.grpDin.TabIndex = 5
        Me.grpDin.UseColorGenerator = True
        Me.grpDin.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.grpDin.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'ScatterPlot7
        '
        Me.ScatterPlot7.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot7.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlot7.LineStyle = NationalInstruments.UI.LineStyle.DashDot
        Me.ScatterPlot7.XAxis = Me.XAxis1
        Me.ScatterPlot7.YAxis = Me.YAxis1
        '
        'ScatterPlot8
        '
        Me.ScatterPlot8.XAxis = Me.XAxis1
        Me.ScatterPlot8.YAxis = Me.YAxis1
        '
        'ScatterPlot9
        '
        Me.ScatterPlot9.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot9.XAxis = Me.XAxis1
        Me.ScatterPlot9.YAxis = Me.YAxis1
        '
        'Legend2
        '
        Me.Legend2.BackColor = System.Drawing.Color.White
        Me.Legend2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Legend2.Items.AddRange(New NationalInstruments.UI.LegendItem() {Me.LegendItem4, Me.LegendItem5, Me.LegendItem6})
        Me.Legend2.Location = New System.Drawing.Point(82, 71)
        Me.Legend2.Name = "Legend2"
        Me.Legend2.Size = New System.Drawing.Size(292, 92)
        Me.Legend2.TabIndex = 4
        Me.Legend2.Visible = False
        '
        'LegendItem4
        '
        Me.LegendItem4.Source = Me.ScatterPlot7
        Me.LegendItem4.Text = "Industrial Bulding"
        '
        'LegendItem5
        '
        Me.LegendItem5.Source = Me.ScatterPlot8
        Me.LegendItem5.Text = "Domestic House/Structures"
        '
        'LegendItem6
        '
        Me.LegendItem6.Source = Me.ScatterPlot9
        Me.LegendItem6.Text = "Historic Object, Senstive Structures"
        '
        'ReportGraph_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 796)
        Me.Controls.Add(Me.Legend2)
        Me.Controls.Add(Me.Legend1)
        Me.Controls.Add(Me.grpMain)
        Me.Controls.Add(Me.grpDin)
        Me.Name = "ReportGraph_Frm"
        Me.Text = "ReportGraph_Frm"
        CType(Me.grpMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Legend1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Legend2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMain As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot3 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot4 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot5 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot6 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents Legend1 As NationalInstruments.UI.WindowsForms.Legend
    Friend WithEvents LegendItem1 As NationalInstruments.UI.LegendItem
    Friend WithEvents LegendItem2 As NationalInstruments.UI.LegendItem
    Friend WithEvents LegendItem3 As NationalInstruments.UI.LegendItem
    Friend WithEvents grpDin As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot7 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot8 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot9 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot10 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot11 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot12 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents Legend2 As NationalInstruments.UI.WindowsForms.Legend
    Friend WithEvents LegendItem4 As NationalInstruments.UI.LegendItem
    Friend WithEvents LegendItem5 As NationalInstruments.UI.LegendItem
    Friend WithEvents LegendItem6 As NationalInstruments.UI.LegendItem
End Class
