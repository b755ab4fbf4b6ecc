' Loads one recorded event into the histogram tab and computes the frequency of the strongest
' spectral peak for a signal. HistogramLoad first clears every graph. It then reads the four level
' limits from the INI file and builds a time axis from the event start time and its duration ti.
' Next it plots the X, Y and Z channels and one sound weighting, draws plus and minus level lines,
' and fills a four-row summary grid with each channel's extreme values and their times. FFT_GRAPH
' is separate: it plots a one-sided magnitude spectrum into the graph it is given and returns the
' frequency of its largest bin between about 3 and 100 Hz.
Imports System.Math
Imports NationalInstruments
Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form is disabled while the time axis is built. It is re-enabled before the vector-sum
    ''' pass, and the selected vector extreme indexes are kept in HistogramVectorMaxIndex and
    ''' HistogramVectorMinIndex.
    ''' </summary>
    Private Sub HistogramLoad(ByVal rData As stEventHead)
        ' Any statement that raises an error is skipped, and execution continues on the next line
        ' with whatever values are current at that point.
        On Error Resume Next
        Dim i As Int32
        Dim ConvertTime As Date
        Dim ConvertTimeIndex As Int32
        Dim CVert, CLong, CTran, CSound As Double
        Dim VectorMaxValue As Double
        Dim VectorMinValue As Double
        Dim VectorMaxValueIdx As Int32
        Dim VectorMinValueIdx As Int32
        Dim VectorSum As Double
        Dim GraphX1() As Double
        Dim DeltaTime As Double
        Dim ti As Int32

        ' An event with no histogram events shows a message and returns before any graph is
        ' cleared.
        If rData.histo_x_mms_NumOfEvents = 0 Then
            MsgBox("데이터를 열 수 없습니다.")
            Exit Sub
        End If
        grpHistoX.ClearData()
        grpHistoY.ClearData()
        grpHistoZ.ClearData()
        grpHistoS.ClearData()
        grpX.ClearData()
        grpY.ClearData()
        grpZ.ClearData()
        grpdb.ClearData()
        fftZ.ClearData()
        fftY.ClearData()
        fftX.ClearData()
        fftDB.ClearData()
        grpSpecX.ClearData()
        grpSpecY.ClearData()
        grpSpecZ.ClearData()
        grpSpecS.ClearData()
        grpRTG_S.ClearData()
        grpRTG_X.ClearData()
        grpRTG_Y.ClearData()
        grpRTG_X.ClearData()
        grpRTE_S.ClearData()
        grpRTE_Z.ClearData()
        grpRTE_Y.ClearData()
        grpRTE_X.ClearData()

        ' These limits are drawn as horizontal lines at plus and minus each value on the matching
        ' graph.
        Main_Module.INIControl.GetINI("LEVEL", "VERT", CVert)
        Main_Module.INIControl.GetINI("LEVEL", "LONG", CLong)
        Main_Module.INIControl.GetINI("LEVEL", "TRANS", CTran)
        Main_Module.INIControl.GetINI("LEVEL", "SOUND", CSound)

        ConvertTime = fromEventTime(rData.Result.EventTime, True, True, True)
        ti = fromTi_Value(rData.parameter.ti)
        ' Samples are spread evenly over the event duration; for example, ti = 60 with 600 Z
        ' samples gives 0.1 s per sample, so sample 25 sits 2.5 s after the start.
        DeltaTime = ti / rData.RawData.Histo_Z.Length

        ' X values are dates stored as doubles, so the axis labels must be formatted as date and
        ' time to be readable.
        grpHistoX.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
        grpHistoY.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
        grpHistoZ.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
        grpHistoS.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")

        ToolStripProgressBar1.Maximum = rData.RawData.Histo_X.Length - 1
        Me.Cursor = Cursors.WaitCursor
        ' Disabling the form keeps user input from reaching other controls while DoEvents below
        ' pumps messages; only the cancel flag is checked.
        Me.Enabled = False

        ' The time axis has one entry per Z sample, and the same axis is reused for every channel.
        ReDim GraphX1(rData.RawData.Histo_Z.Length - 1)

        For i = 0 To rData.RawData.Histo_Z.Length - 1
            ' DataConverter turns each DateTime into the double form the graph's DateTime label
            ' format expects.
            GraphX1(i) = DataConverter.Convert(ConvertTime.AddSeconds(DeltaTime * i), GetType(Double))
            ToolStripProgressBar1.Value = i
            ' DoEvents lets the progress bar repaint and lets a cancel request set LoadCancel
            ' while this loop runs.
            Application.DoEvents()
            ' LoadCancel is cleared here so the next load does not start cancelled. The time axis
            ' keeps only the entries filled so far, and the graphs plot only that many points.
            If LoadCancel = True Then
                LoadCancel = False
                ToolStripProgressBar1.Value = 0
                ReDim Preserve GraphX1(i)
                Exit For
            End If
        Next
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Maximum

        '01이 진도수 아니면 swap
        If rData.GeoMode = "01" Then
            grpHistoZ.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Eco_Z)
            grpHistoY.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Eco_Y)
            grpHistoX.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Eco_X)
        Else
            grpHistoZ.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Histo_Z)
            grpHistoY.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Histo_Y)
            grpHistoX.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Histo_X)
        End If

        ' The sound graph shows one weighting chosen by printer_option2: "00", "01" or "02" select
        ' Eco_dba, Eco_dbc or Eco_dbl; any other value leaves the sound data plot empty.
        Select Case rData.parameter.printer_option2

            Case "00"
                If GraphX1.Count <> rData.RawData.Eco_dba.Count Then
                    ' ReDim Preserve trims or zero-pads the series to the time axis length, so a
                    ' cancelled load still pairs one X value with each Y value.
                    ReDim Preserve rData.RawData.Eco_dba(GraphX1.Count - 1)
                End If
                grpHistoS.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Eco_dba)
            Case "01"

                If GraphX1.Count <> rData.RawData.Eco_dbc.Count Then
                    ReDim Preserve rData.RawData.Eco_dbc(GraphX1.Count - 1)
                End If

                grpHistoS.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Eco_dbc)
            Case "02"
                If GraphX1.Count <> rData.RawData.Eco_dbl.Count Then
                    ReDim Preserve rData.RawData.Eco_dbl(GraphX1.Count - 1)
                End If

                grpHistoS.Plots(0).PlotXYAppend(GraphX1, rData.RawData.Eco_dbl)

        End Select


        '종합진동수준과 레벨라인을 그려줌

        grpHistoZ.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CVert)
        grpHistoY.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CLong)
        grpHistoX.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CTran)
        grpHistoS.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CSound)


        ' Each level-line plot gets a second point at start plus ti, so with the start point above
        ' it forms a horizontal segment spanning the event.
        grpHistoZ.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CVert)
        grpHistoY.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CLong)
        grpHistoX.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CTran)
        grpHistoS.Plots(1).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CSound)


        ' Plots(2) repeats the same two-point segment at the negated level, giving a symmetric
        ' band around zero.
        grpHistoZ.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CVert * -1)
        grpHistoY.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CLong * -1)
        grpHistoX.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CTran * -1)
        grpHistoS.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime, GetType(Double)), CSound * -1)

        grpHistoZ.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CVert * -1)
        grpHistoY.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CLong * -1)
        grpHistoX.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CTran * -1)
        grpHistoS.Plots(2).PlotXYAppend(DataConverter.Convert(ConvertTime.AddSeconds(ti), GetType(Double)), CSound * -1)

        ' Four rows hold max value, its time, min value and its time; columns 1 to 5 are Z, Y, X,
        ' sound and vector sum.
        dvHistoMax.Rows.Clear()
        dvHistoMax.Rows.Add()
        dvHistoMax.Rows.Add()
        dvHistoMax.Rows.Add()
        dvHistoMax.Rows.Add()
        dvHistoMax.Rows(0).Cells(0).Value = "Max Value"
        dvHistoMax.Rows(1).Cells(0).Value = "Max Value Time"
        dvHistoMax.Rows(2).Cells(0).Value = "Min Value"
        dvHistoMax.Rows(3).Cells(0).Value = "Min Value TIme"

        'z-axis
        VectorMaxValue = grpHistoZ.Plots(0).GetYData.Max
        ' The maximum is chosen by magnitude but kept signed; for data [-5, 3, 4], Max is 4, |Min|
        ' is 5, so -5 is shown.
        If VectorMaxValue < Abs(grpHistoZ.Plots(0).GetYData.Min) Then
            VectorMaxValue = grpHistoZ.Plots(0).GetYData.Min
        End If
        ' IndexOf returns the first sample equal to the chosen value, so on repeated values the
        ' earliest time is reported.
        ConvertTimeIndex = Array.IndexOf(grpHistoZ.Plots(0).GetYData(), VectorMaxValue)
        ConvertTime = DataConverter.Convert(grpHistoZ.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))

        dvHistoMax.Rows(0).Cells(1).Value = Math.Round(VectorMaxValue, RoundPoint)
        dvHistoMax.Rows(1).Cells(1).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")

        ' Here "Min" means the sample closest to zero, found by magnitude and shown with its sign.
        ' The search starts from Max, which is the result when no sample is closer to zero.
        VectorMaxValue = grpHistoZ.Plots(0).GetYData.Max
        VectorMinValue = VectorMaxValue
        ' For data [-5, 3, -1, 4] the search starts at 4, drops to 3, then to |-1| = 1, and
        ' reports -1, the signed sample.
        For i = 0 To grpHistoZ.Plots(0).GetYData.Length - 1
            If VectorMaxValue > Abs(grpHistoZ.Plots(0).GetYData(i)) Then
                VectorMaxValue = Abs(grpHistoZ.Plots(0).GetYData(i))
                VectorMinValue = grpHistoZ.Plots(0).GetYData(i)
            End If
        Next
        ConvertTimeIndex = Array.IndexOf(grpHistoZ.Plots(0).GetYData(), VectorMinValue)

        ConvertTime = DataConverter.Convert(grpHistoZ.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))
        dvHistoMax.Rows(2).Cells(1).Value = Math.Round(VectorMinValue, RoundPoint)
        dvHistoMax.Rows(3).Cells(1).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")

        'y-axis
        VectorMaxValue = grpHistoY.Plots(0).GetYData.Max
        ' Y uses the same signed largest-magnitude rule as Z.
        If VectorMaxValue < Abs(grpHistoY.Plots(0).GetYData.Min) Then
            VectorMaxValue = grpHistoY.Plots(0).GetYData.Min
        End If
        ConvertTimeIndex = Array.IndexOf(grpHistoY.Plots(0).GetYData(), VectorMaxValue)
        ConvertTime = DataConverter.Convert(grpHistoY.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))
        dvHistoMax.Rows(0).Cells(2).Value = Math.Round(VectorMaxValue, RoundPoint)
        dvHistoMax.Rows(1).Cells(2).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")


        '220.1112
        VectorMaxValue = grpHistoY.Plots(0).GetYData.Max
        VectorMinValue = VectorMaxValue
        ' Same closest-to-zero search as for Z, written into column 2.
        For i = 0 To grpHistoY.Plots(0).GetYData.Length - 1
            If VectorMaxValue > Abs(grpHistoY.Plots(0).GetYData(i)) Then
                VectorMaxValue = Abs(grpHistoY.Plots(0).GetYData(i))
                VectorMinValue = grpHistoY.Plots(0).GetYData(i)
            End If
        Next

        ConvertTimeIndex = Array.IndexOf(grpHistoY.Plots(0).GetYData(), VectorMinValue)
        ConvertTime = DataConverter.Convert(grpHistoY.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))

        dvHistoMax.Rows(2).Cells(2).Value = Math.Round(VectorMinValue, RoundPoint)
        dvHistoMax.Rows(3).Cells(2).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")

        'x-axis
        VectorMaxValue = grpHistoX.Plots(0).GetYData.Max
        ' X is summarised like Z and Y, in column 3.
        If VectorMaxValue < Abs(grpHistoX.Plots(0).GetYData.Min) Then
            VectorMaxValue = grpHistoX.Plots(0).GetYData.Min
        End If
        ConvertTimeIndex = Array.IndexOf(grpHistoX.Plots(0).GetYData(), VectorMaxValue)
        ConvertTime = DataConverter.Convert(grpHistoX.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))

        dvHistoMax.Rows(0).Cells(3).Value = Math.Round(VectorMaxValue, RoundPoint)
        dvHistoMax.Rows(1).Cells(3).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")

        VectorMaxValue = grpHistoX.Plots(0).GetYData.Max
        VectorMinValue = VectorMaxValue
        ' Closest-to-zero search for X; ties keep the first sample found because the comparison is
        ' strict.
        For i = 0 To grpHistoX.Plots(0).GetYData.Length - 1
            If VectorMaxValue > Abs(grpHistoX.Plots(0).GetYData(i)) Then
                VectorMaxValue = Abs(grpHistoX.Plots(0).GetYData(i))
                VectorMinValue = grpHistoX.Plots(0).GetYData(i)
            End If
        Next

        ConvertTimeIndex = Array.IndexOf(grpHistoX.Plots(0).GetYData(), VectorMinValue)
        ConvertTime = DataConverter.Convert(grpHistoX.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))

        dvHistoMax.Rows(2).Cells(3).Value = Math.Round(VectorMinValue, RoundPoint)
        dvHistoMax.Rows(3).Cells(3).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")


        'sound
        VectorMaxValue = grpHistoS.Plots(0).GetYData.Max
        ' Sound values go in column 4 using the same two rules.
        If VectorMaxValue < Abs(grpHistoS.Plots(0).GetYData.Min) Then
            VectorMaxValue = grpHistoS.Plots(0).GetYData.Min
        End If
        ConvertTimeIndex = Array.IndexOf(grpHistoS.Plots(0).GetYData(), VectorMaxValue)
        ConvertTime = DataConverter.Convert(grpHistoS.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))

        dvHistoMax.Rows(0).Cells(4).Value = Math.Round(VectorMaxValue, RoundPoint)
        dvHistoMax.Rows(1).Cells(4).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")

        VectorMaxValue = grpHistoS.Plots(0).GetYData.Max
        VectorMinValue = VectorMaxValue
        For i = 0 To grpHistoS.Plots(0).GetYData.Length - 1
            If VectorMaxValue > Abs(grpHistoS.Plots(0).GetYData(i)) Then
                VectorMaxValue = Abs(grpHistoS.Plots(0).GetYData(i))
                VectorMinValue = grpHistoS.Plots(0).GetYData(i)
            End If
        Next

        ConvertTimeIndex = Array.IndexOf(grpHistoS.Plots(0).GetYData(), VectorMinValue)
        ConvertTime = DataConverter.Convert(grpHistoS.Plots(0).GetXData(ConvertTimeIndex), GetType(Date))

        dvHistoMax.Rows(2).Cells(4).Value = Math.Round(VectorMinValue, RoundPoint)
        dvHistoMax.Rows(3).Cells(4).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")

        '220.1112
        '벡터합
        Me.Enabled = True
        ' The vector sum below reads only the already-plotted data, so the form is usable again
        ' before it runs.
        Me.Cursor = Cursors.Default
        ' Sample 0 seeds both extremes, so both indexes start at 0; for x = 3, y = 4, z = 0 the
        ' vector sum is 5.
        VectorSum = Sqrt((grpHistoX.Plots(0).GetYData(0) ^ 2) + (grpHistoY.Plots(0).GetYData(0) ^ 2) + (grpHistoZ.Plots(0).GetYData(0) ^ 2))
        VectorMaxValue = VectorSum
        VectorMinValue = VectorSum

        ' The loop walks the X plot's length and reads Y and Z at the same index, relying on the
        ' three channels sharing one time axis; strict comparisons keep the earliest index on
        ' ties.
        For i = 1 To grpHistoX.Plots(0).GetYData.Length - 1
            VectorSum = Sqrt((grpHistoX.Plots(0).GetYData(i) ^ 2) + (grpHistoY.Plots(0).GetYData(i) ^ 2) + (grpHistoZ.Plots(0).GetYData(i) ^ 2))

            If VectorSum > VectorMaxValue Then
                VectorMaxValue = VectorSum
                VectorMaxValueIdx = i
            End If
            If VectorSum < VectorMinValue Then
                VectorMinValue = VectorSum
                VectorMinValueIdx = i
            End If
        Next

        ' The time comes from the X plot's axis at the stored index; the value itself is the
        ' vector sum, not an X sample.
        ConvertTime = DataConverter.Convert(grpHistoX.Plots(0).GetXData(VectorMaxValueIdx), GetType(Date))
        dvHistoMax.Rows(0).Cells(5).Value = Math.Round(VectorMaxValue, RoundPoint)
        dvHistoMax.Rows(1).Cells(5).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")
        ConvertTime = DataConverter.Convert(grpHistoX.Plots(0).GetXData(VectorMinValueIdx), GetType(Date))
        dvHistoMax.Rows(2).Cells(5).Value = Math.Round(VectorMinValue, RoundPoint)
        dvHistoMax.Rows(3).Cells(5).Value = Format(ConvertTime, "yyyy-MM-dd HH:mm:ss")

        ' These form fields hold the vector-sum extreme positions for use after this method
        ' returns.
        HistogramVectorMaxIndex = VectorMaxValueIdx
        HistogramVectorMinIndex = VectorMinValueIdx

        ' Switches to the tab at index 2 once loading is complete.
        TabControl1.SelectedIndex = 2
    End Sub


    ''' <summary>
    ''' Computes a real FFT of RawData, plots the magnitude of the lower half of the bins against
    ''' frequency into fftGraph, and returns the peak frequency in the 3 to 100 Hz range, rounded to
    ''' RoundPoint digits.
    ''' </summary>
    Private Function FFT_GRAPH(ByVal RawData() As Double, ByVal SamplingRate As Int32, ByRef fftGraph As NationalInstruments.UI.WindowsForms.ScatterGraph) As Double
        '-----------------------------------------------------------------------------
        '   fft 그리는거 대체
        '-----------------------------------------------------------------------------
        Dim bin As Int64
        Dim scanBin As Int64
        ' fftData refers to the same array as RawData; no copy is made.
        Dim fftData() As Double = RawData
        Dim FFTArrayLength As Int32 = fftData.Length()
        Dim ScalingFactor As Double
        ' The division is floating point and the result is rounded into Int32, so an odd length
        ' such as 1025 gives 512.5, which rounds to 512.
        Dim HalfFFTArrayLength As Int32 = FFTArrayLength / 2
        Dim FrequencyAxis(HalfFFTArrayLength - 1) As Double
        Dim FFTArrayMagnitude(HalfFFTArrayLength - 1), FFTArrayPhase(HalfFFTArrayLength - 1) As Double
        Dim FFTMaxValue As Double
        Dim FFTArrayXPositive() As NationalInstruments.ComplexDouble
        Dim FFTArrayMagnitudeX() As Double = Nothing
        Dim FFTArrayPhaseX() As Double = Nothing
        Dim InverseFFTarrayLength As Double

        ' RealFft returns the complex spectrum, which DecomposeArrayPolar splits into magnitude
        ' and phase arrays that are sized by the call.
        FFTArrayXPositive = NationalInstruments.Analysis.Dsp.Transforms.RealFft(fftData)

        NationalInstruments.ComplexDouble.DecomposeArrayPolar(FFTArrayXPositive, FFTArrayMagnitudeX, FFTArrayPhaseX)

        'two-side spectrum
        InverseFFTarrayLength = (1 / FFTArrayLength)
        ' ScalingFactor is the frequency step per bin; for example, 512 samples per second over
        ' 1024 points gives 0.5 Hz per bin.
        ScalingFactor = SamplingRate * InverseFFTarrayLength

        ' Bin 0 is the DC term; its frequency entry keeps its default value of 0, and its
        ' magnitude is divided by N like the other bins.
        FFTArrayMagnitude(0) = FFTArrayMagnitudeX(0) * InverseFFTarrayLength

        '218.1102
        For bin = 1 To HalfFFTArrayLength - 1

            ' With 0.5 Hz steps, bins 1 to 511 map to 0.5 Hz through 255.5 Hz.
            FrequencyAxis(bin) = (ScalingFactor * bin)
            FFTArrayMagnitude(bin) = FFTArrayMagnitudeX(bin) * InverseFFTarrayLength * Sqrt(1)
            FFTArrayPhase(bin) = FFTArrayPhaseX(bin)
        Next

        ' Clearing first makes the graph show only this spectrum rather than appending to earlier
        ' data.
        fftGraph.Plots(0).ClearData()
        fftGraph.Plots(0).PlotXY(FrequencyAxis, FFTArrayMagnitude)

        '220.112
        For scanBin = 3 / ScalingFactor To 100 / ScalingFactor
            ' The loop bounds 3/ScalingFactor and 100/ScalingFactor are rounded to whole bins; at
            ' 0.5 Hz per bin this scans bins 6 to 200, which is 3 Hz to 100 Hz. FFTMaxValue starts
            ' at 0, so only positive magnitudes replace it.
            If FFTMaxValue < FFTArrayMagnitude(scanBin) Then
                FFTMaxValue = FFTArrayMagnitude(scanBin)
            End If
        Next scanBin

        ' IndexOf searches the whole magnitude array for the first bin equal to the peak, and the
        ' frequency at that bin is returned.
        Return Math.Round(FrequencyAxis(Array.IndexOf(FFTArrayMagnitude, FFTMaxValue)), RoundPoint)

    End Function
End Class
