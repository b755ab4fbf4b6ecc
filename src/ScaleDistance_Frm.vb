''' <summary>
''' Shows one grid row per record in ReturnData, lets the user type values into columns 7 and 8, and
''' computes column 10 from them. Either graph button first copies columns 10 and 6 back into
''' ReturnData by row index and hands the list to ScaledDistanceGraph_Frm. It then saves the chart
''' and legend as PNG files, draws the legend onto the chart and opens ReportView_Frm with the grid
''' as the "ResultData" table. Save writes the grid as comma-separated lines under a header line.
''' Load skips that header and rebuilds both the grid and ReturnData, so grid row i always matches
''' ReturnData(i).
''' </summary>
Public Class ScaleDistance_Frm
    Dim MaxVelocity As New List(Of stMax_Velocity)
    ''' <summary>
    ''' Set by the caller before LoadData runs; its order must match the grid rows, because
    ''' Calc_Data pairs them by index.
    ''' </summary>
    Friend ReturnData As New List(Of stSD)

    Dim sd() As Double = {36.8403149864039, 40.5243464850443, 33.73730661207, 47.892409482325, 39.360191047415, 55.2604724796058, 37.1327106689022, 62.6285354768866, 55.0279275719184, 56.0271758906088, 63.6662735691547, 70, 81.0486929700885, 84.7327244687289, 88.4167559673693, 92.1007874660097, 95.7848189646501, 99.4688504632905, 103.152881961931, 106.836913460571}
    Dim maxppv() As Double = {25, 55, 30, 22, 25, 20.5, 32, 19.5, 36, 25, 18, 17, 16, 15, 14, 25, 28, 30, 22, 32}
    Private Sub ScaleDistance_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Friend Sub LoadData()
        ' Each row gets 12 cells. Column 0 is a 1-based counter, not the record's Serial, and
        ' columns 7 to 10 start empty for user entry.
        dvMain.Rows.Clear()
        For i As Integer = 0 To ReturnData.Count - 1
            Dim MRow(11) As Object
            MRow(0) = i + 1
            MRow(1) = ReturnData(i).dDate
            MRow(2) = ReturnData(i).TranPeak
            MRow(3) = ReturnData(i).VertPeak
            MRow(4) = ReturnData(i).LongPeak
            MRow(5) = ReturnData(i).MicPeak
            MRow(6) = ReturnData(i).PPV
            MRow(7) = ""
            MRow(8) = ""
            MRow(9) = ""
            MRow(10) = ""
            MRow(11) = ReturnData(i).Location
            dvMain.Rows.Add(MRow)
        Next

    End Sub

    Private Sub dvMain_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dvMain.CellContentClick
    End Sub

    Private Sub dvMain_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dvMain.CellEndEdit
        ' Runs after any cell edit, not only edits to columns 7 and 8. Column 10 becomes column 8
        ' divided by the cube root of column 7, rounded to RoundPoint digits; for example 100 and
        ' 1000 give 100 / 10 = 10. Val turns empty or non-numeric text into 0.
        dvMain.Rows(e.RowIndex).Cells(10).Value = Math.Round(Val(dvMain.Rows(e.RowIndex).Cells(8).Value) / (Val(dvMain.Rows(e.RowIndex).Cells(7).Value) ^ (1 / 3)), RoundPoint)
    End Sub

    Private Sub Calc_Data()


        Dim temp As New stSD
        ' Assumes the grid has at least as many rows as ReturnData. Each record is read, changed
        ' and stored back at the same index.
        For i As Integer = 0 To ReturnData.Count - 1
            temp = ReturnData(i)
            temp.SD = dvMain.Rows(i).Cells(10).Value
            temp.PPV = dvMain.Rows(i).Cells(6).Value
            ReturnData(i) = temp
        Next
    End Sub

    Private Sub btPPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPPV.Click
        Calc_Data()
        ' The graph form gets the same list object, not a copy made here.
        ScaledDistanceGraph_Frm.SD_DATA = ReturnData
        ' True draws the PPV (ground) graph, and the same flag later picks the report title.
        ScaledDistanceGraph_Frm.Draw_Graph(True)
        Call PrintData(True)
    End Sub

    Private Sub btdB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdB.Click
        Calc_Data()
        ScaledDistanceGraph_Frm.SD_DATA = ReturnData
        ScaledDistanceGraph_Frm.Draw_Graph(False)
        Call PrintData(False)
    End Sub

    Private Sub PrintData(ByVal PPV As Boolean)
        ' Both images are saved before the graph form is disposed, because its controls are the
        ' source of the pictures.
        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph_L.png", ScaledDistanceGraph_Frm.Legend1, New Point(876, 54))
        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graphScaled.png", ScaledDistanceGraph_Frm.grpMain, New Point(3500, 2250))
        ScaledDistanceGraph_Frm.Dispose()

        Dim BMP_main As New Bitmap("c:\wavecall\graphScaled.png")
        Dim BMP_Legend As New Bitmap("c:\wavecall\graph_L.png")
        Dim draw_g As Graphics = Graphics.FromImage(BMP_main)
        ' The legend is painted at its own size, 100 pixels from the left and 20 from the top of
        ' the chart, and the result is saved as graph1.png.
        draw_g.DrawImage(BMP_Legend, 100, 20, BMP_Legend.Width, BMP_Legend.Height)
        BMP_main.Save("c:\wavecall\graph1.png")
        draw_g.Dispose()
        BMP_main.Dispose()
        BMP_Legend.Dispose()

        Dim resultData As New DataSet
        Dim dt As DataTable
        dt = GetDataTableFromDGV(dvMain)
        Me.Cursor = Cursors.WaitCursor
        resultData.Tables.Add(dt)
        ' The table name must match the "ResultData" data source name given to the report below.
        resultData.Tables(0).TableName = "ResultData"

        Dim rDV As DataView = resultData.Tables(0).DefaultView

        ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptScaledDistance.rdlc"
        ReportView_Frm.rvMain.LocalReport.DataSources.Clear()
        ReportView_Frm.rvMain.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("ResultData", rDV))
        Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SDFile", ""))
        If PPV Then
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Title", "Scaled Distance Chart_Ground"))
        Else
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Title", "Scaled Distance Chart_Air"))
        End If
        ' Lets the report load images from outside its embedded resources.
        ReportView_Frm.rvMain.LocalReport.EnableExternalImages = True
        ReportView_Frm.rvMain.LocalReport.SetParameters(parameters)
        ReportView_Frm.rvMain.AutoSize = True
        ReportView_Frm.Show()
        ReportView_Frm.rvMain.RefreshReport()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        Dim MSave As New SaveFileDialog
        MSave.Filter = "WaveCall SD file (*.wsdf)|*.wsdf"
        If MSave.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Call SaveData(MSave.FileName)
        End If

    End Sub

    Private Sub SaveData(ByVal FileName As String)
        Dim outData As String = ""
        ' False overwrites any existing file rather than appending to it.
        Dim csvWriter As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.UTF8)
        For Each column As DataGridViewColumn In dvMain.Columns
            outData &= column.HeaderText & ","
        Next
        ' Drops the trailing comma left by the loop.
        outData = Microsoft.VisualBasic.Left(outData, outData.Count - 1)
        csvWriter.WriteLine(outData)
        Debug.Print(outData)
        outData = ""
        For Each row As DataGridViewRow In dvMain.Rows
            For Each cell As DataGridViewCell In row.Cells
                Debug.Print(cell.Value)
                ' A value holding a comma or a quote is written in quotes, its quotes doubled, so
                ' that ReadData reads it back as one field.
                Dim cellText As String = "" & cell.Value
                ' For example, a,b is written as "a,b", and a"b is written as "a""b".
                If cellText.Contains(",") Or cellText.Contains("""") Then cellText = """" & cellText.Replace("""", """""") & """"
                outData &= cellText & ","
            Next
            outData = Microsoft.VisualBasic.Left(outData, outData.Count - 1)
            csvWriter.WriteLine(outData)
            outData = ""
        Next
        csvWriter.Close()

    End Sub

    Private Sub btLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLoad.Click
        Dim MOpen As New OpenFileDialog
        MOpen.Filter = "WaveCall SD file (*.wsdf)|*.wsdf"
        MOpen.Multiselect = False
        If MOpen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Call ReadData(MOpen.FileName)
        End If
    End Sub

    Private Sub ReadData(ByVal FileName As String)
        Using sr As New System.IO.StreamReader(FileName)
        Dim strData As String
        Dim tempData As New stSD
        Dim BackData As New List(Of stSD)
        Dim rowIndex As Integer
        dvMain.Rows.Clear()
        ' The first line read is the column header line, which is discarded; the second is the
        ' first data row.
        strData = sr.ReadLine
        strData = sr.ReadLine
        Do Until strData Is Nothing
            ' The fields, quoted ones unquoted, fill the columns by position, in the order SaveData
            ' wrote them.
            Dim fields As New FileIO.TextFieldParser(New System.IO.StringReader(strData)) With {.Delimiters = {","}, .TrimWhiteSpace = False}
            ' Rows.Add returns the index of the new row, which is used to read its cells back.
            rowIndex = dvMain.Rows.Add(fields.ReadFields())
            tempData.dDate = dvMain.Rows(rowIndex).Cells(1).Value
            ' Serial takes the row counter from column 0, because that is what SaveData wrote
            ' there.
            tempData.Serial = dvMain.Rows(rowIndex).Cells(0).Value
            tempData.TranPeak = dvMain.Rows(rowIndex).Cells(2).Value
            tempData.VertPeak = dvMain.Rows(rowIndex).Cells(3).Value
            tempData.LongPeak = dvMain.Rows(rowIndex).Cells(4).Value
            tempData.MicPeak = dvMain.Rows(rowIndex).Cells(5).Value
            tempData.PPV = dvMain.Rows(rowIndex).Cells(6).Value
            tempData.Location = dvMain.Rows(rowIndex).Cells(11).Value
            BackData.Add(tempData)
            strData = sr.ReadLine
        Loop
        ' The whole list is replaced, so rows from an earlier LoadData are gone. Columns 7 to 10
        ' are restored in the grid but not copied into the records until Calc_Data runs.
        ReturnData = BackData
        sr.Close()
        End Using
    End Sub

End Class
