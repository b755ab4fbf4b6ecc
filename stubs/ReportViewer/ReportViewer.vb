' Stand-in for a report renderer: Microsoft ReportViewer's WinForms control (Microsoft.Reporting.WinForms),
' holding only the members WaveCall calls. RefreshReport shows the report plainly on a scrolling white page.
Public Enum DisplayMode
    PrintLayout
End Enum

Public Enum ZoomMode
    FullPage
    PageWidth
End Enum

Public Class ReportViewer
    Inherits UserControl

    Public ReadOnly Property LocalReport As New LocalReport
    Public Property ZoomMode As ZoomMode
    Private ReadOnly page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.White}

    Public Sub New()
        Controls.Add(page)
    End Sub

    ' The page is always shown as laid out in the report, so the mode changes nothing.
    Public Sub SetDisplayMode(ByVal mode As DisplayMode)
    End Sub

    Public Sub RefreshReport()
        Do While page.Controls.Count > 0
            page.Controls(0).Dispose()
        Loop
        page.Controls.AddRange(LocalReport.Render())
    End Sub
End Class
