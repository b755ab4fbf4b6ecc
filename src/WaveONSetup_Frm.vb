''' <summary>
''' Shows the logger's status and settings, and sends the site info, clock and recording parameters
''' back over Main_Frm's LAN connection. Load sends an info request and starts ReadTimer. When
''' ReturnInfo.ReadFlag is set, the tick fills the summary box and the editable boxes once. Each
''' send button passes the current box text, so the boxes hold the logger's values, or edits of
''' them, only after that answer has arrived.
''' </summary>
Public Class WaveONSetup_Frm

    Private Sub WaveONSetup_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is cleared before asking, so only the logger's answer fills the form.
        ReturnInfo.ReadFlag = False
        Main_Frm.LanControl.COMMAND_INFO()
        ReadTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns itself off after the first answer, like Main_Frm's ReadTimer, so it does not take the
    ''' flag of a later real-time start.
    ''' </summary>
    Private Sub ReadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadTimer.Tick
        If ReturnInfo.ReadFlag Then
            ReturnInfo.ReadFlag = False
            ReadTimer.Enabled = False
            ' The summary puts one status field on each line, joined with CRLF. It is for display
            ' only, and no button sends it back.
            txtInfo.Text = "Time: " & ReturnInfo.dTime & vbCrLf & "Battery: " & ReturnInfo.Battery & vbCrLf & _
                "USB Size: " & ReturnInfo.USBSize & vbCrLf & "Used USB: " & ReturnInfo.UsedUSB & vbCrLf & _
                "Events: " & ReturnInfo.USBEventCount & vbCrLf & "IP: " & ReturnInfo.IP & vbCrLf & "Port: " & ReturnInfo.Port & vbCrLf & _
                "Self Test X/Y/Z/Mic: " & ReturnInfo.SelfX & " / " & ReturnInfo.SelfY & " / " & ReturnInfo.SelfZ & " / " & ReturnInfo.SelfMic
            ' Site fields are trimmed, so padding in the logger's answer reaches neither the boxes
            ' nor a later site send.
            txtProject.Text = Trim(ReturnInfo.ProjectName)
            txtCompany.Text = Trim(ReturnInfo.CompanyName)
            txtUser.Text = Trim(ReturnInfo.UserName)
            txtLocation.Text = Trim(ReturnInfo.Location)
            txtRecordTime.Text = ReturnInfo.RecordTime
            txtMeasureMode.Text = ReturnInfo.MeasureMode
            txtUnit.Text = ReturnInfo.Unit
            txtGeoTrigger.Text = ReturnInfo.GeoTrigger
            txtEcoTrigger.Text = ReturnInfo.EcoTrigger
            txtMicTrigger.Text = ReturnInfo.MicTrigger
            txtTi.Text = ReturnInfo.Ti
            txtSampling.Text = ReturnInfo.Sampling
        End If
    End Sub

    Private Sub btSendTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendTime.Click
        ' The PC's local clock is sent in zero-padded 24-hour year-month-day form to set the
        ' logger's time.
        Main_Frm.LanControl.COMMAND_SET_TIME(Format(Now, "yyyy-MM-dd HH:mm:ss"))
    End Sub

    Private Sub btSendSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendSite.Click
        Main_Frm.LanControl.COMMAND_SET_SITEINFO(txtProject.Text, txtCompany.Text, txtUser.Text, txtLocation.Text)
    End Sub

    Private Sub btSendParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendParam.Click
        ' All eight values go as raw text in this order, with no range checks here.
        Main_Frm.LanControl.COMMAND_SET_PARAMETER(txtRecordTime.Text, txtMeasureMode.Text, txtUnit.Text, txtGeoTrigger.Text, _
            txtEcoTrigger.Text, txtMicTrigger.Text, txtTi.Text, txtSampling.Text)
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub
End Class
