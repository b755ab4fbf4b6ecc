''' <summary>
''' Reads the logger's WCDMA time interval and IP/port settings, and sends edited values back over
''' Main_Frm's LAN connection. Load requests both settings and starts ReadTimer. The timer polls the
''' WCDMAInfo flags and copies each answered setting into its boxes.
''' </summary>
Public Class WCDMASetup_Frm

    Private Sub WCDMASetup_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flags are cleared before asking, so only the logger's answers fill the boxes.
        WCDMAInfo.TI_ReadFlag = False
        WCDMAInfo.IP_ReadFlag = False
        Main_Frm.LanControl.COMMAND_RETURN_WCDMA_TI()
        Main_Frm.LanControl.COMMAND_RETURN_WCDMA_IP()
        ReadTimer.Enabled = True
    End Sub

    Private Sub ReadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadTimer.Tick
        ' The timer is never switched off here, so each flag is cleared when used; a later answer
        ' for the same setting refills its boxes.
        If WCDMAInfo.TI_ReadFlag Then
            WCDMAInfo.TI_ReadFlag = False
            txtTI.Text = WCDMAInfo.TI
        End If
        If WCDMAInfo.IP_ReadFlag Then
            WCDMAInfo.IP_ReadFlag = False
            txtIP.Text = WCDMAInfo.IP
            txtPort.Text = WCDMAInfo.PORT
        End If
    End Sub

    Private Sub btSendTI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendTI.Click
        ' The box text is sent as typed, with nothing checked first.
        Main_Frm.LanControl.COMMAND_SET_WCDMA_TI(txtTI.Text)
    End Sub

    Private Sub btSendIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendIP.Click
        Main_Frm.LanControl.COMMAND_SET_WCDMA_IP(txtIP.Text, txtPort.Text)
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub
End Class
