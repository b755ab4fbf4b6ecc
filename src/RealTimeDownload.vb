''' <summary>
''' Lets the user view and change the real-time interval kept in the INI file. The stored value is
''' shown on load, written back on OK and dropped on Cancel.
''' </summary>
Public Class RealTimeDownload

    Private Sub RealTimeDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The INI text goes into the box unchecked, and OK writes it back exactly as typed.
        Call INIControl.GetINI("REALTIME", "INTERAVL", Me.txtInterval.Text)
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' Saved under the key Main_Frm.LoadINI reads, then reloaded so RealTime_Timer uses it.
        Call INIControl.SetINI("REALTIME", "INTERAVL", Me.txtInterval.Text)
        Main_Frm.LoadINI()
        Me.Close()
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub
End Class
