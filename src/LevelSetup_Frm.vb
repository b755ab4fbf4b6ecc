''' <summary>
''' Dialog for the level settings: on load it reads the LEVEL section of the INI into its fields; on
''' OK it writes them back and sets RoundPoint; on Cancel it closes and drops the edits.
''' </summary>
Public Class LevelSetup_Frm
    Private Sub btOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOK.Click
        SaveINI()           ' SAVE INI 
        Close()             ' CLOSE Level Setup Form
    End Sub

    Private Sub btCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Close()             ' CLOSE Level Setup Form without saving
    End Sub

    Private Sub LoadINI()
        INIControl.GetINI("LEVEL", "TRANS", txtTrans.Text)
        INIControl.GetINI("LEVEL", "LONG", txtLong.Text)
        INIControl.GetINI("LEVEL", "VERT", txtVert.Text)
        INIControl.GetINI("LEVEL", "SOUND", txtSound.Text)
        INIControl.GetINI("LEVEL", "PRECISION", cmbPrecision.SelectedIndex)


    End Sub
    Private Sub SaveINI()
        INIControl.SetINI("LEVEL", "TRANS", txtTrans.Text)
        INIControl.SetINI("LEVEL", "LONG", txtLong.Text)
        INIControl.SetINI("LEVEL", "VERT", txtVert.Text)
        INIControl.SetINI("LEVEL", "SOUND", txtSound.Text)
        ' Precision is stored as the combo's item index, not as the item text, so reordering
        ' cmbPrecision items changes what saved values mean.
        INIControl.SetINI("LEVEL", "PRECISION", CStr(cmbPrecision.SelectedIndex))
        ' RoundPoint receives the same index, so only OK updates the rounding setting.
        RoundPoint = cmbPrecision.SelectedIndex
    End Sub

    Private Sub LevelSetup_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SETTING DATA @ LEVEL_SETUP FORM 
        LoadINI()
    End Sub
End Class
