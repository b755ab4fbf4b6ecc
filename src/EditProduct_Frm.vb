''' <summary>
''' Lets the user view and change the product number and calibration value kept under the INI
''' section SETUP, and send either one through Main_Frm.LanControl. Loading the form reads both keys
''' into the text boxes. OK writes them back and makes Main_Frm reload the INI; Cancel closes
''' without writing.
''' </summary>
Public Class EditProduct_Frm

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' Write before Main_Frm.LoadINI so the main form rereads the values just saved.
        Call SaveINI()

        Main_Frm.LoadINI()
        Me.Close()
    End Sub

    Private Sub LoadINI()
        Call INIControl.GetINI("SETUP", "PRODUCTNO", Me.txtProduct.Text)
        Call INIControl.GetINI("SETUP", "CALIBRATE", Me.txtCalibrate.Text)
    End Sub
    Private Sub SaveINI()
        Call INIControl.SetINI("SETUP", "PRODUCTNO", Me.txtProduct.Text)
        Call INIControl.SetINI("SETUP", "CALIBRATE", Me.txtCalibrate.Text)
    End Sub
    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub EditProduct_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadINI()
    End Sub

    Private Sub btSendSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendSerial.Click
        ' Sends the text as typed, so the device can differ from the INI until OK is pressed.
        Main_Frm.LanControl.COMMAND_SET_NUMBER(Me.txtProduct.Text)
    End Sub

    Private Sub btSendCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendCalib.Click
        ' An empty box gets today's date as an eight-digit year, month and day string, which stays
        ' in the box and is saved on OK.
        If txtCalibrate.Text = "" Then txtCalibrate.Text = Format(Now(), "yyyyMMdd")
        Main_Frm.LanControl.COMMAND_SET_CALIBRATION(txtCalibrate.Text)
    End Sub
End Class
