Imports System.Math                             ' generic math functions
Imports System.Data                             ' ADO.NET data access
Imports System.Data.OleDb                       ' OLEDB functions to link to Access
Imports System.Data.SqlClient
Imports System.IO
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments
Imports NationalInstruments.Analysis
Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.Analysis.Dsp.Filters
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.SpectralMeasurements


Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

#Region "Vector & Peak Finding"
#Region "Signal Cone"
    Private Sub FindPeakVector(ByVal inpath As String)
        ' The low starting value lets any real sample above it become the maximum.
        Dim SignalInstVmax As Double = -999999.0
        Dim Signaltmax As Integer
        Dim SumVmax As Double = -999999.0
        Signaltmax = -1
        For i = 1 To dvList.RowCount
        Next
        ' Minus one means no peak index was recorded, so the grid cell keeps its previous value.
        If Signaltmax <= -1 Then Exit Sub
        ' Math.Round uses banker's rounding by default, so 0.125 to 2 places gives 0.12, not 0.13.
        dvMaxV.Rows(0).Cells(4).Value = Format(Math.Round(SignalInstVmax, RoundPoint), "")
    End Sub
#End Region
#End Region

#Region "File"

    Private Sub OpenPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPathToolStripMenuItem.Click
        Dim fd As New FolderBrowserDialog
        fd.SelectedPath = INIControl.toGetINI("MAIN", "DEFAULTPATH")
        ' Cancel leaves FilePath and the stored default unchanged.
        If fd.ShowDialog = DialogResult.OK Then
            FilePath = fd.SelectedPath
            ' The path is stored before the search runs.
            INIControl.SetINI("MAIN", "DEFAULTPATH", FilePath)
            SearchDir(FilePath)
        End If

    End Sub
#End Region
#Region "Designer Form Items"
#End Region
End Class
