<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScaleDistance_Frm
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dvMain = New System.Windows.Forms.DataGridView
        Me.btPPV = New System.Windows.Forms.Button
        Me.btdB = New System.Windows.Forms.Button
        Me.btSave = New System.Windows.Forms.Button
        Me.btLoad = New System.Windows.Forms.Button
        Me.Number = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransPeak = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VertPeak = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LongPeak = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Airblast = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PPV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChargeWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Distance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Discription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScaledDistance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dvMain
        '
        Me.dvMain.AllowUserToAddRows = False
        Me.dvMain.AllowUserToDeleteRows = False
        Me.dvMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvMain.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dvMain.ColumnHeadersHeight = 55
        Me.dvMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Number, Me.dDate, Me.TransPeak, Me.VertPeak, Me.LongPeak, Me.Airblast, Me.PPV, Me.ChargeWeight, Me.Distance, Me.Discription, Me.ScaledDistance, Me.dLocation})
        Me.dvMain.Location = New System.Drawing.Point(7, 56)
        Me.dvMain.Name = "dvMain"
        Me.dvMain.RowHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvMain.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dvMain.RowTemplate.Height = 23
        Me.dvMain.Size = New System.Drawing.Size(944, 348)
        Me.dvMain.TabIndex = 9
        '
        'btPPV
        '
        Me.btPPV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPPV.Location = New System.Drawing.Point(777, 12)
        Me.btPPV.Name = "btPPV"
        Me.btPPV.Size = New System.Drawing.Size(84, 38)
        Me.btPPV.TabIndex = 11
        Me.btPPV.Text = "PPV Chart"
        Me.btPPV.UseVisualStyleBackColor = True
        '
        'btdB
        '
        Me.btdB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btdB.Location = New System.Drawing.Point(867, 12)
        Me.btdB.Name = "btdB"
        Me.btdB.Size = New System.Drawing.Size(84, 38)
        Me.btdB.TabIndex = 12
        Me.btdB.Text = "Mic Chart"
        Me.btdB.UseVisualStyleBackColor = True
        '
        'btSave
        '
        Me.btSave.Location = New System.Drawing.Point(12, 12)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(84, 38)
        Me.btSave.TabIndex = 13
        Me.btSave.Text = "Save Data"
        Me.btSave.UseVisualStyleBackColor = True
        '
        'btLoad
        '
        Me.btLoad.Location = New System.Drawing.Point(102, 12)
        Me.btLoad.Name = "btLoad"
        Me.btLoad.Size = New System.Drawing.Size(84, 38)
        Me.btLoad.TabIndex = 14
        Me.btLoad.Text = "Load Data"
        Me.btLoad.UseVisualStyleBackColor = True
        '
        'Number
        '
        Me.Number.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Number.HeaderText = "Serial No."
        Me.Number.Name = "Number"
        Me.Number.ReadOnly = True
        Me.Number.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dDate
        '
        Me.dDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dDate.FillWeight = 160.0!
        Me.dDate.HeaderText = "Date Time"
        Me.dDate.Name = "dDate"
        Me.dDate.ReadOnly = True
        Me.dDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TransPeak
        '
        Me.TransPeak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TransPeak.HeaderText = "Tran Peak (mm/s)"
        Me.TransPeak.Name = "TransPeak"
        Me.TransPeak.ReadOnly = True
        Me.TransPeak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'VertPeak
        '
        Me.VertPeak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VertPeak.HeaderText = "Vert Peak (mm/s)"
        Me.VertPeak.Name = "VertPeak"
        Me.VertPeak.ReadOnly = True
        Me.VertPeak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LongPeak
        '
        Me.LongPeak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LongPeak.HeaderText = "Long Peak (mm/s)"
        Me.LongPeak.Name = "LongPeak"
        Me.LongPeak.ReadOnly = True
        Me.LongPeak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Airblast
        '
        Me.Airblast.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Airblast.HeaderText = "Mic Peak (pa./dB)"
        Me.Airblast.Name = "Airblast"
        Me.Airblast.ReadOnly = True
        Me.Airblast.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PPV
        '
        Me.PPV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PPV.HeaderText = "PPV (mm/s)"
        Me.PPV.Name = "PPV"
        Me.PPV.ReadOnly = True
        Me.PPV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ChargeWeight
        '
        Me.ChargeWeight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ChargeWeight.HeaderText = "Weight (kg)"
        Me.ChargeWeight.Name = "ChargeWeight"
        Me.ChargeWeight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Distance
        '
        Me.Distance.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Distance.HeaderText = "Distance (m)"
        Me.Distance.Name = "Distance"
        Me.Distance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Discription
        '
        Me.Discription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Discription.HeaderText = "Discription"
        Me.Discription.Name = "Discription"
        Me.Discription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ScaledDistance
        '
        Me.ScaledDistance.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ScaledDistance.HeaderText = "Scaled Distance (m/kg₃)"
        Me.ScaledDistance.Name = "ScaledDistance"
        Me.ScaledDistance.ReadOnly = True
        Me.ScaledDistance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dLocation
        '
        Me.dLocation.HeaderText = "Location"
        Me.dLocation.Name = "dLocation"
        Me.dLocation.Visible = False
        '
        'ScaleDistance_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(956, 408)
        Me.Controls.Add(Me.btLoad)
        Me.Controls.Add(Me.btSave)
        Me.Controls.Add(Me.btdB)
        Me.Controls.Add(Me.btPPV)
        Me.Controls.Add(Me.dvMain)
        Me.Name = "ScaleDistance_Frm"
        Me.Text = "Scaled Distance"
        CType(Me.dvMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dvMain As System.Windows.Forms.DataGridView
    Friend WithEvents btPPV As System.Windows.Forms.Button
    Friend WithEvents btdB As System.Windows.Forms.Button
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents btLoad As System.Windows.Forms.Button
    Friend WithEvents Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransPeak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VertPeak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongPeak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Airblast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PPV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChargeWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Distance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScaledDistance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dLocation As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
