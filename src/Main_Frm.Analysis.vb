' Handles the analysis actions of the main form: opening a recorded event for editing or print
' preview, finding the peak vector sum in a CSV export, building half-cycle peak and frequency
' lists for a graph form, and numeric differentiation and integration. Grid column 12 supplies the
' record path that ReadFile loads for the edit, preview and graph paths. ConvertData drives
' AnalData, which works through tempcsv.csv in the startup folder and leaves its results in
' dConvertTime and dConvertVecSum. DPM_Open feeds each geophone axis through DPM, which relies on
' MaxElement. The Panel2 handlers let the window be dragged or maximized.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports NationalInstruments.UI


Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    Private Sub btEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btEdit.Click
        ' Column 12 of the selected grid row holds the record's file path, so the edit form
        ' receives both the parsed record and the path it came from.
        FileEdit_Frm.rData = ReadFile(dvList.CurrentRow.Cells(12).Value, False)
        FileEdit_Frm.FileName = dvList.CurrentRow.Cells(12).Value
        FileEdit_Frm.Show()
    End Sub

    Private Sub grpSpecZ_PlotDataChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles grpSpecZ.PlotDataChanged

    End Sub
    Private Sub TabControl1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged
        ResizeForm()
    End Sub

    Private Sub grpZ_PlotDataChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles grpZ.PlotDataChanged

    End Sub

    Private Sub dvList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dvList.CellContentClick

    End Sub
    Private Sub MenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
    Private Sub Panel2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A double-click toggles between maximized and normal, then ResizeForm lays the controls
        ' out again for the new size.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ResizeForm()
    End Sub
    Private Sub Panel2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The grab offset is relative to the panel and is used by the MouseMove handler below.
        DefaultLocation = e.Location
    End Sub
    Private Sub Panel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Subtracting the grab offset from the screen cursor position keeps the grabbed point
            ' under the cursor while the left button is held.
            Me.Location = Control.MousePosition - CType(DefaultLocation, Size)
        End If
    End Sub
    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Public Function AnalData(ByRef outVector As Double, ByVal bUseFile As Boolean) As Boolean
        ' With bUseFile False the existing tempcsv.csv is read as is. ReadAllLines sits outside
        ' the Try, so a missing file throws to the caller.
        If bUseFile Then Call Save_File(Application.StartupPath & "\\tempcsv.csv", False)
        Dim csvLines() As String = System.IO.File.ReadAllLines(Application.StartupPath & "\\tempcsv.csv")
        Try
            ' Row 5, field 1 holds the sample count. Row 4, field 3 holds the total sample time,
            ' with its first space-separated token taken as the number.
            Dim fSampleNum As Double = Convert.ToDouble(csvLines(5).Split(",")(1))
            Dim fSampleTime As Double = Convert.ToDouble(csvLines(4).Split(",")(3).Split(" ")(0))
            Dim fV(fSampleNum - 1) As Double
            Dim fT(fSampleNum - 1) As Double
            Dim x, y, z As Double
            Dim vMax As Double = -1 * 9999999

            Dim iMaxNO As Integer = -1
            ' Sample rows start at row 13, one x,y,z triple per row.
            For iNo As Integer = 13 To 13 + fSampleNum - 1
                If iNo - 13 = 0 Then
                    ' Time accumulates in equal steps, so fT(k) = (k + 1) * fSampleTime /
                    ' fSampleNum. With a time of 1 and 1000 samples, index 4 gives 0.005.
                    fT(iNo - 13) = fSampleTime / fSampleNum
                Else
                    fT(iNo - 13) = fSampleTime / fSampleNum + fT(iNo - 13 - 1)
                End If
                x = Convert.ToDouble(csvLines(iNo).Split(",")(0))
                y = Convert.ToDouble(csvLines(iNo).Split(",")(1))
                z = Convert.ToDouble(csvLines(iNo).Split(",")(2))
                ' Each sample's vector sum is the magnitude of its three components.
                fV(iNo - 13) = Math.Sqrt(Math.Pow(x, 2) + Math.Pow(y, 2) + Math.Pow(z, 2))
                ' The strict comparison keeps the first index when several samples share the peak.
                If vMax < fV(iNo - 13) Then
                    vMax = fV(iNo - 13)
                    iMaxNO = iNo - 13
                End If
            Next
            ' iMaxNO stays -1 only when no samples were read, such as a sample count of 0, because
            ' every magnitude exceeds the starting vMax.
            If iMaxNO = -1 Then Return False

            If iMaxNO > -1 Then
                ' The peak time is stored in milliseconds. The 0.005 from the example above
                ' becomes 5.
                dConvertTime = fT(iMaxNO) * 1000
                dConvertVecSum = fV(iMaxNO)
                outVector = dConvertVecSum
            End If
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function
    Public Function ConvertData(ByVal inTitle As String) As Boolean
        Dim dTemp As Double
        ' GEOTRIG and MANUAL both regenerate the CSV before analysis. Any other title returns
        ' False and leaves the file and the result fields untouched.
        If inTitle = "GEOTRIG" Then
            Return AnalData(dTemp, True)
        End If
        If inTitle = "MANUAL" Then
            Return AnalData(dTemp, True)
        End If
        Return False
    End Function

    Private Sub btPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPreview.Click
        Me.Cursor = Cursors.WaitCursor
        If TabControl1.SelectedIndex = 5 Then
            Call PrintData_ECO(ReadFile(dvList.CurrentRow.Cells(12).Value, True))
        ElseIf TabControl1.SelectedIndex = 2 Then
            Call PrintData_Histogram(ReadFile(dvList.CurrentRow.Cells(12).Value, True))
        ElseIf TabControl1.SelectedIndex = 3 Then
            ' The max-velocity preview reads the first grid row rather than the selected one.
            Call PrintData_MaxVelocity(ReadFile(dvList.Rows(0).Cells(12).Value, True))
        Else
            Call PrintData(ReadFile(dvList.CurrentRow.Cells(12).Value, True))
        End If


        Me.Cursor = Cursors.Default
    End Sub
    Private Function DPM(ByVal rData() As Double, ByVal fScale As Integer, ByVal vScale As Double) As List(Of stDpm)
        Dim stDpmList As New List(Of stDpm)
        Dim iLen As Integer = rData.Length
        ' The extra trailing zero keeps rData(iLen) valid. VB's And does not short-circuit, so the
        ' While test below still reads that index when halfCycleEnd reaches iLen.
        ReDim Preserve rData(iLen)
        For ix = 1 To iLen - 1
            ' A zero crossing happens only on a strict sign change. A zero sample never starts or
            ' ends a half-cycle.
            If rData(ix - 1) * rData(ix) < 0 Then
                Dim halfCycleEnd As Integer = ix + 1
                While halfCycleEnd < iLen And rData(halfCycleEnd - 1) * rData(halfCycleEnd) > 0
                    halfCycleEnd = halfCycleEnd + 1
                End While
                ' A half-cycle with no later crossing is dropped. For {1, -2, -3, 4}, the crossing
                ' at 1 ends at 3 and gives peak 4 with Freq fScale/2, while the crossing at 3 runs
                ' to the end and is dropped.
                If halfCycleEnd < iLen Then
                    Dim DpmItem As stDpm
                    ' The peak is the largest absolute value from ix to halfCycleEnd inclusive.
                    Dim dMax As Double = MaxElement(ix, halfCycleEnd, rData)
                    ' halfCycleEnd - ix is the sample count of one half-cycle.
                    DpmItem.Freq = fScale / (halfCycleEnd - ix)
                    DpmItem.Value = dMax
                    stDpmList.Add(DpmItem)
                End If
            End If
        Next
        Return stDpmList
    End Function
    Private Function MaxElement(ByVal StartIndex As Double, EndIndex As Double, ByVal rData() As Double) As Double
        Dim Max As Double
        ' Max starts at 0, so an empty range returns 0. The result is the largest absolute value.
        For i As Integer = StartIndex To EndIndex Step 1
            If Math.Abs(rData(i)) >= Max Then
                Max = Math.Abs(rData(i))
            End If
        Next
        Return Max
    End Function
    Private Sub DPM_Open(ByVal rData As stEventHead)
        ' USBM (0) and DGMS (2) clear GraphDIN; any other index, including -1 with nothing
        ' selected, sets it. DGMS also gets its own limit curves and their legend.
        If cmbDPM.SelectedIndex = 0 Or cmbDPM.SelectedIndex = 2 Then
            ReportGraph_Frm.GraphDIN = False
        Else
            ReportGraph_Frm.GraphDIN = True
        End If
        ReportGraph_Frm.GraphDGMS = cmbDPM.SelectedIndex = 2
        ReportGraph_Frm.Legend2.Visible = ReportGraph_Frm.GraphDGMS
        ' fScale is Length / rec / 2, rounded to Integer. With 2048 samples and a rec value of 2
        ' it is 512, so a half-cycle spanning 8 samples gives Freq 64.
        ReportGraph_Frm.rDataX = DPM(rData.RawData.Geo_X, rData.RawData.Geo_X.Length / Val(fromREC(rData.Result.rec)) / 2, 1)
        ReportGraph_Frm.rDataY = DPM(rData.RawData.Geo_Y, rData.RawData.Geo_Y.Length / Val(fromREC(rData.Result.rec)) / 2, 1)
        ReportGraph_Frm.rDataZ = DPM(rData.RawData.Geo_Z, rData.RawData.Geo_Z.Length / Val(fromREC(rData.Result.rec)) / 2, 1)
        ReportGraph_Frm.Show()
        ' All flags and axis lists are set before DrawGraph, which draws from them.
        ReportGraph_Frm.DrawGraph()

    End Sub

    Private Function Differential(ByVal Value() As Double, ByVal RecTime As Double) As Double()
        Dim fValue(Value.Length - 1) As Double
        Dim deltaT As Double = RecTime / Value.Length
        Dim i As Integer
        'Middle
        For i = 1 To Value.Length - 2
            ' This is a central difference with deltaT = RecTime / N.
            fValue(i) = (Value(i + 1) - Value(i - 1)) / (2 * deltaT)
        Next
        'UpBound and Downbound
        fValue(0) = fValue(1)
        ' After the loop i equals Length - 1, so the last output copies the last interior value.
        ' Inputs of two samples give all zeros, and a single sample throws on fValue(1).
        fValue(fValue.Length - 1) = fValue(i - 1)

        Return fValue

    End Function
    Private Function Integrate(ByVal Value() As Double, ByVal RecTime As Double) As Double()
        Dim fValue(Value.Length - 1) As Double
        Dim deltaT As Double = RecTime / Value.Length
        ' The running sum includes the first sample, so fValue(k) = deltaT * (Value(0) + … +
        ' Value(k)). For {2, 2, 2} with RecTime 3 the result is {2, 4, 6}. An empty input throws
        ' here.
        fValue(0) = Value(0) * deltaT
        For i = 1 To Value.Length - 1
            fValue(i) = fValue(i - 1) + Value(i) * deltaT
        Next
        Return fValue
    End Function
End Class
