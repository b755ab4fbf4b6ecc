' Lets the user search for a firing-delay combination that keeps the summed three-axis vibration
' lowest, using one recorded event. The caller fills readData and FileName, and btCalc then runs
' CalcData. CalcData reads a grid of delay settings from the text boxes. For each combination it
' adds time-shifted copies of the raw X/Y/Z waveforms into sum arrays and stores their
' peak-to-peak values. It then plots and labels the combinations with the smallest values. btPrint
' reads those charts and labels, so it shows stale or designer values unless CalcData has finished
' first.
Imports NationalInstruments.Analysis.SignalGeneration

Public Class SHAChart_Frm
    ''' <summary>
    ''' Event record shared by CalcData and btPrint. Its sampling code, event count, raw Geo_X/Y/Z
    ''' arrays and header fields must be set before either button is used.
    ''' </summary>
    Friend readData As Main_Module.stEventHead
    Friend FileName As String

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Shows the file name, then recalculates everything from readData. Every click clears the grid
    ''' and charts first, so nothing from an earlier run accumulates.
    ''' </summary>
    Private Sub btCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCalc.Click
        lbFIleName.Text = FileName
        GC.Collect()
        Call CalcData(readData)


        Debug.Print(grpZ.Plots.Count)
    End Sub

    ''' <summary>
    ''' Builds one summed waveform set per combination of row delay (outer loop) and column time
    ''' (inner loop). It keeps the combinations as stSumData in PPVData, then picks minima, draws
    ''' charts, fills labels and runs FFT_Calc on chart data. Any runtime error jumps to
    ''' ErrorHandler, leaving the charts partly drawn.
    ''' </summary>
    Private Sub CalcData(ByVal rData As Main_Module.stEventHead)
        On Error GoTo ErrorHandler
        Dim zMinIndex As Integer, yMinIndex As Integer, xMinIndex As Integer
        Dim z As Integer, y As Integer, x As Integer
        Dim SamplingNumber As Double
        Dim i As Integer, j As Integer, k, l, m, n, o, p, q, r As Integer
        Dim Hole As Integer
        Dim zFFT As Double, yFFT As Double, xFFT As Double, SecPerSample As Double
        Dim TimeSec As Double

        Dim RowNumber, RowTime_ms, RowEnd_ms, EndNumber, nIncNum As Integer
        Dim HRD_HolesPerRow, HRD_Start, HRD_End, HRD_IncNum, HRD_Row As Integer

        Dim RowSampleCnt As Integer

        ' The TextBox text is converted to Integer. Non-numeric text raises an error, which On
        ' Error sends to ErrorHandler.
        RowNumber = txtIRD_Row.Text           'row loop
        RowTime_ms = txtIRD_Start.Text
        RowEnd_ms = txtIRD_End.Text
        nIncNum = txtIRD_Inc.Text

        HRD_HolesPerRow = txtHR_Delay.Text
        HRD_Start = txtHR_Start.Text
        HRD_End = txtHR_End.Text
        HRD_IncNum = txtHR_Inc.Text
        HRD_Row = txtHR_Row.Text

        Dim nPeakData(5) As Integer
        Dim RampData As Double()
        Dim RawData_X As Double()
        Dim RawData_Y As Double()
        Dim RawData_Z As Double()
        Dim MaxArrayData As Double
        Dim PPVData As List(Of stSumData)

        Dim SUM_X As Double()
        Dim SUM_Y As Double()
        Dim SUM_Z As Double()
        Dim VectorMax As Double()
        Dim VectorChart As Double()

        Dim PPVTemp As stSumData

        Dim sumIndex As Integer

        ' Only sampling codes 0, 1 and 2 are mapped, to 1024, 2048 and 4096 samples per second.
        ' TimeSec is the record length in seconds; for example, 4096 events at code 1 give 2 s.
        SamplingNumber = Val(rData.parameter.sampling)
        If SamplingNumber = 0 Then
            TimeSec = rData.geo_z_NumOfEvents / 1024
            RowSampleCnt = 1024
        ElseIf SamplingNumber = 1 Then
            TimeSec = rData.geo_z_NumOfEvents / 2048
            RowSampleCnt = 2048
        ElseIf SamplingNumber = 2 Then
            TimeSec = rData.geo_z_NumOfEvents / 4096
            RowSampleCnt = 4096
        End If

        Me.Cursor = Cursors.WaitCursor

        grpBackup.Plots(0).HistoryCapacity = rData.geo_z_NumOfEvents

        dvMain.Rows.Clear()
        grpRawZ.ClearData()
        grpRawY.ClearData()
        grpRawX.ClearData()

        grpZ.ClearData()
        grpY.ClearData()
        grpX.ClearData()
        grpFinal.ClearData()
        ' Lets the cleared grid and charts repaint before the long loop blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()

        ' Starting upper bound for the sum arrays. It only grows inside the loops and is never
        ' reset between combinations, so later combinations get arrays at least as long as the
        ' longest needed so far.
        MaxArrayData = rData.geo_z_NumOfEvents

        SecPerSample = 1 / RowSampleCnt
        PPVData = New List(Of stSumData)

        RawData_X = rData.RawData.Geo_X
        RawData_Y = rData.RawData.Geo_Y
        RawData_Z = rData.RawData.Geo_Z


        ' SHA Count 
        Dim Count As Integer = RowNumber * HRD_Row


        '' Calc Row 
        For r = 0 To HRD_Row - 1
            ' nPeakData layout: 0 is a running copy counter, 1 the row delay, 2 the column time, 3
            ' the hole index n, 4 the 1-based inner count, and 5 the resulting time offset in ms.
            ' Element 1 here is r*HRD_IncNum + HRD_Start.
            nPeakData(1) = r * HRD_IncNum + HRD_Start                           ' Delay

            '' Calc column
            For c = 0 To RowNumber - 1
                nPeakData(2) = (c * nIncNum + RowTime_ms)

                ' ReDim without Preserve allocates fresh zeroed arrays, so each combination starts
                ' from empty sums. The PPVData entry added below keeps its own arrays rather than
                ' sharing them with the next combination.
                ReDim SUM_Z(MaxArrayData)
                ReDim SUM_Y(MaxArrayData)
                ReDim SUM_X(MaxArrayData)

                '' Calc Hole'
                For n = 1 To RowNumber - 1
                    nPeakData(3) = n
                    'Loop number
                    For k = 0 To HRD_HolesPerRow - 1
                        nPeakData(4) = k + 1
                        ' Time offset in ms of this copy. Example: delay 17, column time 25,
                        ' nIncNum 5, n=2, k=1 gives 25+5+17+17 = 64 ms. With n=1 and k=0 every
                        ' term is 0, so the first copy is unshifted.
                        nPeakData(5) = nPeakData(2) * (nPeakData(3) - 1) + nIncNum * (nPeakData(3) - 1) + nPeakData(1) * (nPeakData(4) - 1) + nPeakData(1) * (nPeakData(3) - 1)


                        ' Logs every shifted copy to the grid before it is summed.
                        Call AddRow(nPeakData)

                        ' Time axis for this copy, in seconds, starting at the offset. Its last
                        ' value is taken as the copy's end time.
                        RampData = PatternGeneration.Ramp(RawData_Z.Count, nPeakData(5) / 1000, TimeSec + (nPeakData(5) / 1000))

                        ' Grows the sums so the shifted copy fits. Example: 2 s at 2048 samples/s
                        ' with a 0.064 s offset needs about 2.064*2048 ≈ 4227 elements. Preserve
                        ' keeps the sums already added.
                        If MaxArrayData < RampData.Last * RowSampleCnt Then
                            MaxArrayData = RampData.Last * RowSampleCnt
                            ReDim Preserve SUM_Z(MaxArrayData)
                            ReDim Preserve SUM_Y(MaxArrayData)
                            ReDim Preserve SUM_X(MaxArrayData)
                        End If


                        For i = 0 To RampData.Count - 1
                            ' Sample position of raw sample i after the shift. Fix truncates, so
                            ' 64 ms at 2048 samples/s gives 131.072, which becomes 131.
                            sumIndex = Fix(nPeakData(5) / 1000 / SecPerSample) + i
                            SUM_Z(sumIndex) = SUM_Z(sumIndex) + RawData_Z(i)
                            SUM_Y(sumIndex) = SUM_Y(sumIndex) + RawData_Y(i)
                            SUM_X(sumIndex) = SUM_X(sumIndex) + RawData_X(i)
                        Next

                        ' Counts all copies added. AddRow never shows element 0.
                        nPeakData(0) = nPeakData(0) + 1

                    Next
                Next

                '' PPV Calc  
                PPVTemp.HoleNum = nPeakData(1)
                ' HoleNum stores the row delay and RowNumber stores the column time, so the two
                ' labels filled from them later show the delays of the chosen combination.
                PPVTemp.RowNumber = nPeakData(2)

                PPVTemp.xData = SUM_X
                PPVTemp.yData = SUM_Y
                PPVTemp.zData = SUM_Z
                ' Peak-to-peak of each summed axis, which is the value the minimum search
                ' compares.
                PPVTemp.PPVX = SUM_X.Max - SUM_X.Min
                PPVTemp.PPVY = SUM_Y.Max - SUM_Y.Min
                PPVTemp.PPVZ = SUM_Z.Max - SUM_Z.Min
                PPVData.Add(PPVTemp)
            Next
        Next

        Dim PPVMin_X, PPVMin_Y, PPVMin_Z As Double

        ' Index 0 is the starting minimum. The minimum indices stay 0 when no later entry is smaller.
        ' An empty list makes PPVData(0) raise, which ends at ErrorHandler.
        x = 0
        PPVMin_X = PPVData(x).PPVX
        PPVMin_Y = PPVData(x).PPVY
        PPVMin_Z = PPVData(x).PPVZ

        ' Each axis gets its own minimum index, so the X, Y and Z summed charts may show different
        ' combinations. A strict < keeps the earliest entry on ties.
        For x = 1 To PPVData.Count - 1
            If PPVData(x).PPVX < PPVMin_X Then
                PPVMin_X = PPVData(x).PPVX
                xMinIndex = x
            End If
            If PPVData(x).PPVY < PPVMin_Y Then
                PPVMin_Y = PPVData(x).PPVY
                yMinIndex = x
            End If
            If PPVData(x).PPVZ < PPVMin_Z Then
                PPVMin_Z = PPVData(x).PPVZ
                zMinIndex = x
            End If
        Next

        ' i picks the combination used for the vector-sum chart and the result labels: the one
        ' with the smallest of the three minima.
        i = IIf(PPVData(xMinIndex).PPVX < PPVData(yMinIndex).PPVY, xMinIndex, yMinIndex)
        ' Example: minima X 3.1, Y 2.5, Z 2.8 select Y's index. If X equals Y, Y wins. If the
        ' smaller of X and Y equals Z, Z wins.
        i = IIf(Math.Min(PPVData(xMinIndex).PPVX, PPVData(yMinIndex).PPVY) < PPVData(zMinIndex).PPVZ, i, zMinIndex)

        Debug.Print(xMinIndex & "/" & yMinIndex & "/" & zMinIndex)

        MaxArrayData = RawData_Z.Count
        ' Time axis for the raw charts, from 0 to the record duration in seconds.
        RampData = PatternGeneration.Ramp(RawData_Z.Count, 0, MaxArrayData / RowSampleCnt)

        grpRawZ.Plots(0).PlotXY(RampData, RawData_Z)
        grpRawZ.Plots(0).LineWidth = 1
        grpRawY.Plots(0).PlotXY(RampData, RawData_Y)
        grpRawY.Plots(0).LineWidth = 1
        grpRawX.Plots(0).PlotXY(RampData, RawData_X)
        grpRawX.Plots(0).LineWidth = 1

        ' Overwrites the copy counter with the chart count. Later code does not read it.
        nPeakData(0) = grpZ.Plots.Count              ' chart number

        ' Each summed chart gets a time axis matching its own array length, because arrays of
        ' different combinations may differ in length.
        MaxArrayData = PPVData(zMinIndex).zData.Count
        RampData = PatternGeneration.Ramp(PPVData(zMinIndex).zData.Count, 0, MaxArrayData / RowSampleCnt)
        grpZ.Plots(0).PlotXY(RampData, PPVData(zMinIndex).zData)

        MaxArrayData = PPVData(yMinIndex).yData.Count
        RampData = PatternGeneration.Ramp(PPVData(yMinIndex).yData.Count, 0, MaxArrayData / RowSampleCnt)
        grpY.Plots(0).PlotXY(RampData, PPVData(yMinIndex).yData)

        MaxArrayData = PPVData(xMinIndex).xData.Count
        RampData = PatternGeneration.Ramp(PPVData(xMinIndex).xData.Count, 0, MaxArrayData / RowSampleCnt)
        grpX.Plots(0).PlotXY(RampData, PPVData(xMinIndex).xData)

        Dim XMaxValue As Double
        ' Common X range taken from the X summed chart's end time, truncated to 0.1 s; for
        ' example, 2.0638 s becomes 2.0. It is applied to all seven charts so they share one time
        ' scale.
        XMaxValue = Fix(RampData.Last * 10) / 10

        grpRawZ.Plots(0).XAxis.Range = New NationalInstruments.UI.Range(0, XMaxValue)
        grpRawY.Plots(0).XAxis.Range = New NationalInstruments.UI.Range(0, XMaxValue)
        grpRawX.Plots(0).XAxis.Range = New NationalInstruments.UI.Range(0, XMaxValue)
        grpZ.Plots(0).XAxis.Range = New NationalInstruments.UI.Range(0, XMaxValue)
        grpY.Plots(0).XAxis.Range = New NationalInstruments.UI.Range(0, XMaxValue)
        grpX.Plots(0).XAxis.Range = New NationalInstruments.UI.Range(0, XMaxValue)

        grpRawZ.Plots(0).XAxis.Visible = False
        grpRawY.Plots(0).XAxis.Visible = False
        grpRawX.Plots(0).XAxis.Visible = False
        grpZ.Plots(0).XAxis.Visible = False
        grpY.Plots(0).XAxis.Visible = False
        grpX.Plots(0).XAxis.Visible = False

        ' Sample-by-sample magnitude sqrt(z²+y²+x²) for combination i. The three arrays were
        ' resized together, so they have the same length.
        VectorChart = New Double(PPVData(i).zData.Count - 1) {}
        For o = 0 To PPVData(i).zData.Count - 1
            VectorChart(o) = Math.Sqrt((Math.Pow(PPVData(i).zData(o), 2) + Math.Pow(PPVData(i).yData(o), 2) + Math.Pow(PPVData(i).xData(o), 2)))
        Next

        grpFinal.ClearData()

        MaxArrayData = PPVData(i).zData.Count
        RampData = PatternGeneration.Ramp(PPVData(i).zData.Count, 0, MaxArrayData / RowSampleCnt)
        grpFinal.Plots(0).PlotXY(RampData, VectorChart)
        grpFinal.Plots(0).XAxis.Range = New NationalInstruments.UI.Range(0, XMaxValue)

        lbHoleNumber.Text = PPVData(i).HoleNum
        lbRowNumber.Text = PPVData(i).RowNumber

        ' Peak-to-peak of the unshifted raw record, shown next to the summed values for
        ' comparison.
        lbZPPV.Text = Math.Round(RawData_Z.Max - RawData_Z.Min, RoundPoint)
        lbYPPV.Text = Math.Round(RawData_Y.Max - RawData_Y.Min, RoundPoint)
        lbXPPV.Text = Math.Round(RawData_X.Max - RawData_X.Min, RoundPoint)

        lbZPPVSum.Text = Math.Round(PPVData(i).PPVZ, RoundPoint)
        lbYPPVSum.Text = Math.Round(PPVData(i).PPVY, RoundPoint)
        lbXPPVSum.Text = Math.Round(PPVData(i).PPVX, RoundPoint)

        lbVectorSum.Text = Math.Round(VectorChart.Max, RoundPoint)

        ' The FFT reads the Y data back from the charts, so the plots above must be drawn before
        ' these calls.
        zFFT = FFT_Calc(grpRawZ.Plots(0).GetYData.ToArray, EnDecord_Module.fromSampling(rData.parameter.sampling))
        yFFT = FFT_Calc(grpRawY.Plots(0).GetYData.ToArray, EnDecord_Module.fromSampling(rData.parameter.sampling))
        xFFT = FFT_Calc(grpRawX.Plots(0).GetYData.ToArray, EnDecord_Module.fromSampling(rData.parameter.sampling))

        lbFFTZ.Text = zFFT
        lbFFTY.Text = yFFT
        lbFFTX.Text = xFFT

        ' These spectra come from each axis's own minimum combination, not from combination i.
        zFFT = FFT_Calc(grpZ.Plots(0).GetYData.ToArray, EnDecord_Module.fromSampling(rData.parameter.sampling))
        yFFT = FFT_Calc(grpY.Plots(0).GetYData.ToArray, EnDecord_Module.fromSampling(rData.parameter.sampling))
        xFFT = FFT_Calc(grpX.Plots(0).GetYData.ToArray, EnDecord_Module.fromSampling(rData.parameter.sampling))

        lbFFTZSum.Text = zFFT
        lbFFTYSum.Text = yFFT
        lbFFTXSum.Text = xFFT

        Me.Cursor = Cursors.Default

        MsgBox("Calculation Complete...")
        Debug.Print(MaxArrayData)
        Exit Sub
' Restores the cursor and reports the error text. Whatever was plotted before the error stays on
' screen.
ErrorHandler:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Grid row: a running number from the current row count, then nPeakData elements 1 to 5.
    ''' </summary>
    Private Sub AddRow(ByVal Data() As Integer)
        dvMain.Rows.Add(dvMain.RowCount + 1, Data(1), Data(2), Data(3), Data(4), Data(5))
    End Sub

    Private Sub txtIRD_Row_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIRD_Row.KeyDown
        On Error Resume Next
        If (e.KeyCode = Keys.Enter) Then
            ' End = start + inc*(rows-1); for example, start 20, inc 5 and 4 rows give 35.
            txtIRD_End.Text = Val(txtIRD_Start.Text) + (Val(txtIRD_Inc.Text) * (Val(txtIRD_Row.Text) - 1))
        End If
    End Sub

    Private Sub txtIRD_Row_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIRD_Row.TextChanged

    End Sub

    Private Sub SHAChart_Frm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        GC.Collect()
    End Sub

    Private Sub SHAChart_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GC.Collect()
    End Sub

    Private Sub txtHR_Row_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHR_Row.KeyDown
        On Error Resume Next
        If (e.KeyCode = Keys.Enter) Then
            ' Same end-value formula for the row-delay fields, applied on Enter.
            txtHR_End.Text = Val(txtHR_Start.Text) + (Val(txtHR_Inc.Text) * (Val(txtHR_Row.Text) - 1))
        End If
    End Sub

    Private Sub txtHR_Row_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHR_Row.TextChanged

    End Sub

    ''' <summary>
    ''' Writes the seven charts to fixed PNG paths first, because the report parameters below point
    ''' to those files. Every value comes from labels filled by CalcData.
    ''' </summary>
    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click

        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph1.png", grpRawZ, New Point(3500, 500))
        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpRawY, New Point(3500, 500))
        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpRawX, New Point(3500, 500))

        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpZ, New Point(3500, 500))
        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph5.png", grpY, New Point(3500, 500))
        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph6.png", grpX, New Point(3500, 500))

        Main_Frm.GRAPH_PNG_SAVE("c:\wavecall\graph7.png", grpFinal, New Point(3500, 500))

        Dim paramList As New List(Of Microsoft.Reporting.WinForms.ReportParameter)


        'Head
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProductVer", "WAVE ONRe V 1.5"))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SoftwareVer", "1.5"))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LoggerID", EnDecord_Module.fromIP(readData.parameter.ip)))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProductSN", readData.ProductNo))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("CalibrationDate", readData.CalibrationDate))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Project", readData.parameter.project))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("UserName", readData.parameter.user))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Company", readData.parameter.company))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Location", readData.parameter.location))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateTime", EnDecord_Module.fromEventTime(readData.Result.EventTime, True, True, True)))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Measuring", EnDecord_Module.fromMeasureMode(readData.parameter.measmode)))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("RecordTime", EnDecord_Module.fromREC(readData.Result.rec)))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SamplingRate", EnDecord_Module.fromSampling(readData.parameter.sampling)))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TimeInterval", EnDecord_Module.fromTi(readData.parameter.ti)))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TrigLevel", Math.Round(readData.parameter.geotrig, RoundPoint)))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("BatteryLevel", readData.battery))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Chart1", "file://" & "c:\wavecall\" & "graph1.png"))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Chart2", "file://" & "c:\wavecall\" & "graph2.png"))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Chart3", "file://" & "c:\wavecall\" & "graph3.png"))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Chart4", "file://" & "c:\wavecall\" & "graph4.png"))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Chart5", "file://" & "c:\wavecall\" & "graph5.png"))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Chart6", "file://" & "c:\wavecall\" & "graph6.png"))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Chart7", "file://" & "c:\wavecall\" & "graph7.png"))


        ' Raw, summed, FFT and vector values are copied as the label text, already rounded, not
        ' recomputed.
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_PPV", lbZPPV.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_PPV", lbYPPV.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_PPV", lbXPPV.Text))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_SPPV", lbZPPVSum.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_SPPV", lbYPPVSum.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_SPPV", lbXPPVSum.Text))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_FFT", lbFFTZ.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_FFT", lbFFTY.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_FFT", lbFFTX.Text))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_SFFT", lbFFTZSum.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_SFFT", lbFFTYSum.Text))
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_SFFT", lbFFTXSum.Text))

        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("VectorSum", lbVectorSum.Text))

        ' Joins the chosen combination's row delay and column time with a dash.
        paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("HoleRow", lbHoleNumber.Text & "-" & lbRowNumber.Text))


        ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptSHA.rdlc"

        ReportView_Frm.rvMain.LocalReport.EnableExternalImages = True
        ' Parameter names must match those defined in the embedded rptSHA report, or SetParameters
        ' throws. The resource is therefore set first.
        ReportView_Frm.rvMain.LocalReport.SetParameters(paramList)
        ReportView_Frm.rvMain.AutoSize = True
        ReportView_Frm.Show()
        ReportView_Frm.rvMain.RefreshReport()
    End Sub

    ''' <summary>
    ''' Returns the frequency, in Hz, of the largest spectral magnitude between about 3 and 100 Hz.
    ''' Magnitudes come from a real FFT scaled by 1/N.
    ''' </summary>
    Private Function FFT_Calc(ByVal RawData As Double(), ByVal SamplingRate As Integer) As Double
        Dim RecLen As Integer = RawData.Length
        Dim binWidth As Double
        Dim n As Integer

        ' Only the first half of the spectrum is kept. The Double quotient is rounded to Integer,
        ' which matters for odd record lengths.
        n = RecLen / 2

        Dim f(n - 1) As Double
        Dim amp(n - 1) As Double
        Dim phs(n - 1) As Double

        Dim cnv() As NationalInstruments.ComplexDouble
        Dim ampTmp(), winTmp(), phsTmp() As Double

        Dim ampScale As Double
        Dim ampChart As Double()
        Dim phsChart As Double()

        Dim maxValue As Double

        Dim i As Long

        ampTmp = Nothing
        winTmp = Nothing
        phsTmp = Nothing

        '' Calc FFT
        cnv = NationalInstruments.Analysis.Dsp.Transforms.RealFft(RawData)

        ReDim ampChart(cnv.Length - 1)
        ReDim winTmp(cnv.Length - 1)

        ' Splits the complex spectrum into magnitude (ampTmp) and phase (phsTmp) arrays.
        NationalInstruments.ComplexDouble.DecomposeArrayPolar(cnv, ampTmp, phsTmp)

        ' Amplitudes are scaled by 1/N. binWidth is the bin width in Hz. Example: 1024 samples/s
        ' over 2048 samples gives 0.5 Hz.
        ampScale = 1 / RecLen
        binWidth = SamplingRate * ampScale
        ' Bin 0 is the DC term; f(0) stays 0.
        amp(0) = ampTmp(0) * ampScale
        For i = 1 To n - 1
            f(i) = binWidth * i
            amp(i) = ampTmp(i) * ampScale * Math.Sqrt(1)
            phs(i) = phsTmp(i)
        Next

        ' Search window is 3 to 100 Hz. The bounds are rounded to bin indices, for example bins 6
        ' to 200 at 0.5 Hz per bin. The record must hold more than 100/binWidth bins.
        For i = 3 / binWidth To 100 / binWidth
            ' maxValue starts at 0 and magnitudes are never negative. An all-zero window therefore
            ' leaves it 0.
            If maxValue < amp(i) Then maxValue = amp(i)
        Next

        ' IndexOf scans the whole amp array, so an equal magnitude in an earlier bin outside the
        ' window would be matched first. Example: a peak at bin 40 with 0.5 Hz bins returns 20 Hz.
        FFT_Calc = Math.Round(f(Array.IndexOf(amp, maxValue)), RoundPoint)
    End Function

    ''' <summary>
    ''' One entry per row-delay and column-time combination, holding its summed X/Y/Z waveforms and
    ''' their peak-to-peak values.
    ''' </summary>
    Public Structure stSumData

        Public HoleNum As Integer
        Public RowNumber As Integer
        Public xData As Double()
        Public yData As Double()
        Public zData As Double()
        Public PPVX As Double
        Public PPVY As Double
        Public PPVZ As Double
    End Structure

End Class
