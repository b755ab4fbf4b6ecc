<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportView_Frm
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
        Me.components = New System.ComponentModel.Container
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportView_Frm))
        Me.ReportBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rvMain = New Microsoft.Reporting.WinForms.ReportViewer
        CType(Me.ReportBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportBindingSource
        '
        Me.ReportBindingSource.DataMember = "Report"
        '
        'rvMain
        '
        Me.rvMain.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "ResultData"
        ReportDataSource1.Value = Me.ReportBindingSource
        Me.rvMain.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptUSBM.rdlc"
        Me.rvMain.Location = New System.Drawing.Point(0, 0)
        Me.rvMain.Name = "rvMain"
        Me.rvMain.Size = New System.Drawing.Size(721, 786)
        Me.rvMain.TabIndex = 0
        Me.rvMain.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
        '
        'ReportView_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 786)
        Me.Controls.Add(Me.rvMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ReportView_Frm"
        Me.Text = "Print"
        CType(Me.ReportBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rvMain As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents ReportBindingSource As System.Windows.Forms.BindingSource
End Class
