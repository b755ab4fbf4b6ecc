' Once the form loads, the report viewer switches to print layout, fits the zoom to page width and
' renders the report, while the binding-source and viewer load handlers do nothing.
Imports Microsoft.Reporting.WinForms
Public Class ReportView_Frm
    Private Sub ReportView_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rvMain.SetDisplayMode(DisplayMode.PrintLayout)
        rvMain.ZoomMode = ZoomMode.PageWidth
        rvMain.RefreshReport()

    End Sub

    Private Sub ReportBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportBindingSource.CurrentChanged

    End Sub

    Private Sub rvMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rvMain.Load

    End Sub
End Class
