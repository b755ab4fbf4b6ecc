''' <summary>
''' Edits the project, company, user and location fields of one event file. The caller must set
''' rData and FileName before showing the form, because Load fills the text boxes from rData and OK
''' writes edits to FileName.
''' </summary>
Public Class FileEdit_Frm

    Friend rData As stEventHead
    Public FileName As String

    Private Sub FileEdit_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Values are trimmed here and in the OK checks, so padding in a stored field never counts
        ' as a change.
        txtProject.Text = Trim(rData.parameter.project)
        txtCompany.Text = Trim(rData.parameter.company)
        txtUser.Text = Trim(rData.parameter.user)
        txtLocation.Text = Trim(rData.parameter.location)
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' Only the fields the user changed are written back into the event file.
        If txtProject.Text <> Trim(rData.parameter.project) Then SetProject(FileName, txtProject.Text)
        If txtCompany.Text <> Trim(rData.parameter.company) Then SetCompany(FileName, txtCompany.Text)
        If txtUser.Text <> Trim(rData.parameter.user) Then SetUserName(FileName, txtUser.Text)
        If txtLocation.Text <> Trim(rData.parameter.location) Then SetLocation(FileName, txtLocation.Text)

        ' Runs even when no field changed.
        Main_Frm.RefreshDir()
        Me.Close()
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub
End Class
