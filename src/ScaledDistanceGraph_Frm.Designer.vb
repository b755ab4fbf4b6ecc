<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScaledDistanceGraph_Frm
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
        Me.grpMain = New NationalInstruments.UI.WindowsForms.ScatterGraph
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot
        Me.XAxis1 = New NationalInstruments.UI.XAxis
        Me.YAxis1 = New NationalInstruments.UI.YAxis
        Me.ScatterPlot2 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot3 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot4 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot5 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot6 = New NationalInstruments.UI.ScatterPlot
        Me.Legend1 = New NationalInstruments.UI.WindowsForms.Legend
        Me.LegendItem2 = New NationalInstruments.UI.LegendItem
        Me.LegendItem3 = New NationalInstruments.UI.LegendItem
        CType(Me.grpMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Legend1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpMain
        '
        Me.grpMain.Location = New System.Drawing.Point(9, 7)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.PlotAreaColor = System.Drawing.Color.White
        Me.grpMain.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot2, Me.ScatterPlot3, Me.ScatterPlot4, Me.ScatterPlot5, Me.ScatterPlot6})
        Me.grpMain.Size = New System.Drawing.Size(782, 594)
        Me.grpMain.TabIndex = 4
        Me.grpMain.UseColorGenerator = True
        Me.grpMain.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.grpMain.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.HistoryCapacity = 10000
        Me.ScatterPlot1.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot1.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot1.LineStyle = NationalInstruments.UI.LineStyle.DashDot
        Me.ScatterPlot1.XAxis = Me.XAxis1
        Me.ScatterPlot1.YAxis = Me.YAxis1
        '
        'XAxis1
        '
        Me.XAxis1.Caption = "Square Root Scaled Distance (m/kg₃)"
        Me.XAxis1.CaptionPosition = NationalInstruments.UI.XAxisPosition.Bottom
        CType(Me.XAxis1.MajorDivisions, NationalInstruments.UI.ScaleLabeledDivisions).LabelFont = New System.Drawing.Font("굴림", 18.0!)
        Me.XAxis1.Mode = NationalInstruments.UI.AxisMode.FixedFromZero
        Me.XAxis1.Position = NationalInstruments.UI.XAxisPosition.Bottom
        Me.XAxis1.Range = New NationalInstruments.UI.Range(0.0R, 1000.0R)
        '
        'YAxis1
        '
        Me.YAxis1.Caption = "Peak Particle Velocity (mm/s)"
        Me.YAxis1.CaptionPosition = NationalInstruments.UI.YAxisPosition.Left
        CType(Me.YAxis1.MajorDivisions, NationalInstruments.UI.ScaleLabeledDivisions).LabelFont = New System.Drawing.Font("굴림", 18.0!)
        Me.YAxis1.Mode = NationalInstruments.UI.AxisMode.FixedFromZero
        Me.YAxis1.Position = NationalInstruments.UI.YAxisPosition.Left
        Me.YAxis1.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.XAxis = Me.XAxis1
        Me.ScatterPlot2.YAxis = Me.YAxis1
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.LineStyle = NationalInstruments.UI.LineStyle.Dot
        Me.ScatterPlot3.XAxis = Me.XAxis1
        Me.ScatterPlot3.YAxis = Me.YAxis1
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.ScatterPlot4.PointColor = System.Drawing.Color.Red
        Me.ScatterPlot4.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot4.PointStyle = NationalInstruments.UI.PointStyle.SolidDiamond
        Me.ScatterPlot4.XAxis = Me.XAxis1
        Me.ScatterPlot4.YAxis = Me.YAxis1
        '
        'ScatterPlot5
        '
        Me.ScatterPlot5.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot5.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot5.PointColor = System.Drawing.Color.Black
        Me.ScatterPlot5.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot5.XAxis = Me.XAxis1
        Me.ScatterPlot5.YAxis = Me.YAxis1
        '
        'ScatterPlot6
        '
        Me.ScatterPlot6.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot6.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot6.LineWidth = 2.0!
        Me.ScatterPlot6.PointColor = System.Drawing.Color.Blue
        Me.ScatterPlot6.PointSize = New System.Drawing.Size(10, 10)
        Me.ScatterPlot6.XAxis = Me.XAxis1
        Me.ScatterPlot6.YAxis = Me.YAxis1
        '
        'Legend1
        '
        Me.Legend1.BackColor = System.Drawing.Color.White
        Me.Legend1.ItemLayoutMode = NationalInstruments.UI.LegendItemLayoutMode.Horizontal
        Me.Legend1.Items.AddRange(New NationalInstruments.UI.LegendItem() {Me.LegendItem2, Me.LegendItem3})
        Me.Legend1.Location = New System.Drawing.Point(47, 64)
        Me.Legend1.Name = "Legend1"
        Me.Legend1.Size = New System.Drawing.Size(292, 41)
        Me.Legend1.TabIndex = 5
        '
        'LegendItem2
        '
        Me.LegendItem2.Source = Me.ScatterPlot5
        Me.LegendItem2.Text = "Regression Line"
        '
        'LegendItem3
        '
        Me.LegendItem3.Source = Me.ScatterPlot6
        Me.LegendItem3.Text = "95% CL"
        '
        'ScaledDistanceGraph_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 604)
        Me.Controls.Add(Me.Legend1)
        Me.Controls.Add(Me.grpMain)
        Me.Name = "ScaledDistanceGraph_Frm"
        Me.Text = "ScaledDistanceGraph_Frm"
        CType(Me.grpMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Legend1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMain As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot3 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot4 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot5 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot6 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Friend WithEvents Legend1 As NationalInstruments.UI.WindowsForms.Legend
    Friend WithEvents LegendItem2 As NationalInstruments.UI.LegendItem
    Friend WithEvents LegendItem3 As NationalInstruments.UI.LegendItem
End Class
