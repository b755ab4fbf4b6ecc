Partial Class Main_Frm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeButtonsTimersLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Frm))
        Me.btPreview.Location = New System.Drawing.Point(208, 20)
        Me.btPreview.Name = "btPreview"
        Me.btPreview.Size = New System.Drawing.Size(95, 93)
        Me.btPreview.TabIndex = 14
        Me.btPreview.Text = "Preview"
        Me.btPreview.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btPreview.UseVisualStyleBackColor = False
        '
        'btExport
        '
        Me.btExport.BackColor = System.Drawing.Color.White
        Me.btExport.BackgroundImage = CType(resources.GetObject("btExport.BackgroundImage"), System.Drawing.Image)
        Me.btExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btExport.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btExport.ForeColor = System.Drawing.Color.Black
        Me.btExport.Location = New System.Drawing.Point(107, 20)
        Me.btExport.Name = "btExport"
        Me.btExport.Size = New System.Drawing.Size(95, 93)
        Me.btExport.TabIndex = 13
        Me.btExport.Text = "Export"
        Me.btExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btExport.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Location = New System.Drawing.Point(0, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1496, 26)
        Me.Panel1.TabIndex = 14
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(25, 20)
        Me.AToolStripMenuItem.Text = "a"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 33)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(88, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1193, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'RealTime_Timer
        '
        Me.RealTime_Timer.Interval = 500
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1193, 83)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Real Start"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Request_Timer
        '
        Me.Request_Timer.Interval = 500
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1193, 120)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "Real Stop"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'ScatterPlot36
        '
        Me.ScatterPlot36.HistoryCapacity = 1000000
        Me.ScatterPlot36.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot36.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot36.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot36.XAxis = Me.XAxis2
        Me.ScatterPlot36.YAxis = Me.YAxis2
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "Long. (Y) (mm/s)"
        '
        'ScatterPlot10
        '
        Me.ScatterPlot10.HistoryCapacity = 1000000
        Me.ScatterPlot10.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot10.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot10.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot10.XAxis = Me.XAxis2
        Me.ScatterPlot10.YAxis = Me.YAxis2
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.HistoryCapacity = 1000000
        Me.ScatterPlot2.XAxis = Me.XAxis2
        Me.ScatterPlot2.YAxis = Me.YAxis2
        '
        'XyCursor2
        '
        Me.XyCursor2.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.Never
        Me.XyCursor2.Plot = Me.ScatterPlot2
        Me.XyCursor2.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor2.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.Never
        '
        'dvMaxVel
        '
        Me.dvMaxVel.AllowUserToAddRows = False
        Me.dvMaxVel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dvMaxVel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.fName, Me.dDate, Me.XValue, Me.YValue, Me.ZValue, Me.Vector, Me.Sound})
        Me.dvMaxVel.Location = New System.Drawing.Point(1206, 38)
        Me.dvMaxVel.Name = "dvMaxVel"
        Me.dvMaxVel.RowHeadersVisible = False
        Me.dvMaxVel.RowTemplate.Height = 23
        Me.dvMaxVel.Size = New System.Drawing.Size(283, 118)
        Me.dvMaxVel.TabIndex = 19
        Me.dvMaxVel.Visible = False
        '
        'fName
        '
        Me.fName.HeaderText = "fName"
        Me.fName.Name = "fName"
        '
        'dDate
        '
        Me.dDate.HeaderText = "dDate"
        Me.dDate.Name = "dDate"
        '
        'XValue
        '
        Me.XValue.HeaderText = "XValue"
        Me.XValue.Name = "XValue"
        '
        'YValue
        '
        Me.YValue.HeaderText = "YValue"
        Me.YValue.Name = "YValue"
        '
        'ZValue
        '
        Me.ZValue.HeaderText = "ZValue"
        Me.ZValue.Name = "ZValue"
        '
        'Vector
        '
        Me.Vector.HeaderText = "Vector"
        Me.Vector.Name = "Vector"
        '
        'Sound
        '
        Me.Sound.HeaderText = "Sound"
        Me.Sound.Name = "Sound"
        '
        'Main_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1496, 1031)
        Me.Controls.Add(Me.dvMaxVel)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.dvList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Main_Frm"
        Me.Text = "WaveCall Ver. 3.04A"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grpZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.grpY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fftDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fftX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fftY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fftZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpdb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dvSpectrumMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grpHistoS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHistoX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHistoY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHistoZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvHistoMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.grpMaxV_Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvMaxV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMaxV_Mic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMaxV_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMaxV_Z, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.grpRTG_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRTG_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRTG_Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRTG_Z, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvInfo_RTG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvMax_RTG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.grpRTE_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRTE_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRTE_Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRTE_Z, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvSound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvVib, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvMaxVel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
