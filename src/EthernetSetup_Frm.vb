''' <summary>
''' Edits speed and acceleration settings for the X, Y and Z axes, kept under the SETUP section
''' through Main_Module.INIControl. LoadINI runs when the form loads. Button1 writes the settings
''' back and has Main_Frm reload them before closing, while Button2 closes without saving. Ctrl+M
''' enables fmMain and reveals btSend, which sends the chosen sensor mode and its three axis values
''' through Main_Frm.LanControl.
''' </summary>
Public Class EthernetSetup_Frm

    Private Sub EthernetSetup_Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.Control) Then
            If (e.KeyCode = Keys.M) Then
                fmMain.Enabled = True
                btSend.Visible = True
            End If
        End If
    End Sub

    Private Sub EthernetSetup_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadINI()
    End Sub

    ''' <summary>
    ''' Uses the same SETUP keys as SaveINI, so a new setting needs a matching key in both methods.
    ''' </summary>
    Private Sub LoadINI()
        Main_Module.INIControl.GetINI("SETUP", "SPEED", optSpeed.Checked)
        Main_Module.INIControl.GetINI("SETUP", "ACC", optACC.Checked)
        Main_Module.INIControl.GetINI("SETUP", "SPEEDX", txtSpeedX.Text)
        Main_Module.INIControl.GetINI("SETUP", "SPEEDY", txtSpeedY.Text)
        Main_Module.INIControl.GetINI("SETUP", "SPEEDZ", txtSpeedZ.Text)
        Main_Module.INIControl.GetINI("SETUP", "ACCX", txtAccX.Text)
        Main_Module.INIControl.GetINI("SETUP", "ACCY", txtAccY.Text)
        Main_Module.INIControl.GetINI("SETUP", "ACCZ", txtAccZ.Text)
    End Sub

    Private Sub SaveINI()
        Main_Module.INIControl.SetINI("SETUP", "SPEED", optSpeed.Checked)
        Main_Module.INIControl.SetINI("SETUP", "ACC", optACC.Checked)
        Main_Module.INIControl.SetINI("SETUP", "SPEEDX", txtSpeedX.Text)
        Main_Module.INIControl.SetINI("SETUP", "SPEEDY", txtSpeedY.Text)
        Main_Module.INIControl.SetINI("SETUP", "SPEEDZ", txtSpeedZ.Text)
        Main_Module.INIControl.SetINI("SETUP", "ACCX", txtAccX.Text)
        Main_Module.INIControl.SetINI("SETUP", "ACCY", txtAccY.Text)
        Main_Module.INIControl.SetINI("SETUP", "ACCZ", txtAccZ.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveINI()
        ' Follows SaveINI so that Main_Frm reloads only after the new values are written.
        Main_Frm.LoadINI()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub btSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSend.Click
        ' If both options are checked, acceleration wins; if neither is, nothing is sent. The
        ' sensor code goes out before its parameters.
        If (optACC.Checked) Then
            Main_Frm.LanControl.COMMAND_SET_SENSOR("A")
            ' Val turns non-numeric text into 0 and reads only the leading number, so "12abc"
            ' becomes 12.
            Main_Frm.LanControl.COMMAND_SET_ACC_PARA(Val(txtAccX.Text), Val(txtAccY.Text), Val(txtAccZ.Text))
        ElseIf (optSpeed.Checked) Then
            Main_Frm.LanControl.COMMAND_SET_SENSOR("V")
            Main_Frm.LanControl.COMMAND_SET_SPEED_PARA(Val(txtSpeedX.Text), Val(txtSpeedY.Text), Val(txtSpeedZ.Text))
        End If

    End Sub

End Class
