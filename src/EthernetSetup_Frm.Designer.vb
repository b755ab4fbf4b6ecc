<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EthernetSetup_Frm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EthernetSetup_Frm))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.fmMain = New System.Windows.Forms.GroupBox
        Me.btSend = New System.Windows.Forms.Button
        Me.optSpeed = New System.Windows.Forms.RadioButton
        Me.optACC = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtAccZ = New System.Windows.Forms.TextBox
        Me.txtAccY = New System.Windows.Forms.TextBox
        Me.txtAccX = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtSpeedZ = New System.Windows.Forms.TextBox
        Me.txtSpeedY = New System.Windows.Forms.TextBox
        Me.txtSpeedX = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.fmMain.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(65, 194)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 44)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(160, 194)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 44)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'fmMain
        '
        Me.fmMain.Controls.Add(Me.btSend)
        Me.fmMain.Controls.Add(Me.optSpeed)
        Me.fmMain.Controls.Add(Me.optACC)
        Me.fmMain.Controls.Add(Me.GroupBox5)
        Me.fmMain.Controls.Add(Me.GroupBox4)
        Me.fmMain.Enabled = False
        Me.fmMain.Location = New System.Drawing.Point(10, 12)
        Me.fmMain.Name = "fmMain"
        Me.fmMain.Size = New System.Drawing.Size(298, 176)
        Me.fmMain.TabIndex = 2
        Me.fmMain.TabStop = False
        Me.fmMain.Text = "GEO Sensor Config"
        '
        'btSend
        '
        Me.btSend.Location = New System.Drawing.Point(112, 142)
        Me.btSend.Name = "btSend"
        Me.btSend.Size = New System.Drawing.Size(75, 28)
        Me.btSend.TabIndex = 7
        Me.btSend.Text = "Send"
        Me.btSend.UseVisualStyleBackColor = True
        Me.btSend.Visible = False
        '
        'optSpeed
        '
        Me.optSpeed.AutoSize = True
        Me.optSpeed.Location = New System.Drawing.Point(26, 21)
        Me.optSpeed.Name = "optSpeed"
        Me.optSpeed.Size = New System.Drawing.Size(103, 16)
        Me.optSpeed.TabIndex = 0
        Me.optSpeed.TabStop = True
        Me.optSpeed.Text = "Speed Sensor"
        Me.optSpeed.UseVisualStyleBackColor = True
        '
        'optACC
        '
        Me.optACC.AutoSize = True
        Me.optACC.Location = New System.Drawing.Point(167, 20)
        Me.optACC.Name = "optACC"
        Me.optACC.Size = New System.Drawing.Size(97, 16)
        Me.optACC.TabIndex = 0
        Me.optACC.TabStop = True
        Me.optACC.Text = "ACC. Sensor"
        Me.optACC.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtAccZ)
        Me.GroupBox5.Controls.Add(Me.txtAccY)
        Me.GroupBox5.Controls.Add(Me.txtAccX)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Location = New System.Drawing.Point(154, 20)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(131, 115)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        '
        'txtAccZ
        '
        Me.txtAccZ.Location = New System.Drawing.Point(30, 85)
        Me.txtAccZ.Name = "txtAccZ"
        Me.txtAccZ.Size = New System.Drawing.Size(84, 21)
        Me.txtAccZ.TabIndex = 5
        '
        'txtAccY
        '
        Me.txtAccY.Location = New System.Drawing.Point(30, 58)
        Me.txtAccY.Name = "txtAccY"
        Me.txtAccY.Size = New System.Drawing.Size(84, 21)
        Me.txtAccY.TabIndex = 5
        '
        'txtAccX
        '
        Me.txtAccX.Location = New System.Drawing.Point(30, 31)
        Me.txtAccX.Name = "txtAccX"
        Me.txtAccX.Size = New System.Drawing.Size(84, 21)
        Me.txtAccX.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "X"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Z"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Y"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtSpeedZ)
        Me.GroupBox4.Controls.Add(Me.txtSpeedY)
        Me.GroupBox4.Controls.Add(Me.txtSpeedX)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 20)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(131, 115)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'txtSpeedZ
        '
        Me.txtSpeedZ.Location = New System.Drawing.Point(30, 85)
        Me.txtSpeedZ.Name = "txtSpeedZ"
        Me.txtSpeedZ.Size = New System.Drawing.Size(84, 21)
        Me.txtSpeedZ.TabIndex = 5
        '
        'txtSpeedY
        '
        Me.txtSpeedY.Location = New System.Drawing.Point(30, 58)
        Me.txtSpeedY.Name = "txtSpeedY"
        Me.txtSpeedY.Size = New System.Drawing.Size(84, 21)
        Me.txtSpeedY.TabIndex = 5
        '
        'txtSpeedX
        '
        Me.txtSpeedX.Location = New System.Drawing.Point(30, 31)
        Me.txtSpeedX.Name = "txtSpeedX"
        Me.txtSpeedX.Size = New System.Drawing.Size(84, 21)
        Me.txtSpeedX.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "X"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Z"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Y"
        '
        'EthernetSetup_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 246)
        Me.Controls.Add(Me.fmMain)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "EthernetSetup_Frm"
        Me.Text = "Sensor Setup"
        Me.fmMain.ResumeLayout(False)
        Me.fmMain.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents fmMain As System.Windows.Forms.GroupBox
    Friend WithEvents optACC As System.Windows.Forms.RadioButton
    Friend WithEvents optSpeed As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAccZ As System.Windows.Forms.TextBox
    Friend WithEvents txtAccY As System.Windows.Forms.TextBox
    Friend WithEvents txtAccX As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSpeedZ As System.Windows.Forms.TextBox
    Friend WithEvents txtSpeedY As System.Windows.Forms.TextBox
    Friend WithEvents txtSpeedX As System.Windows.Forms.TextBox
    Friend WithEvents btSend As System.Windows.Forms.Button
End Class
