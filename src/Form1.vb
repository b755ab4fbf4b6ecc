' Reads comma-separated sample files into parallel lists and runs two analyses on them. Button2
' runs a real FFT on each channel, plots each magnitude spectrum and labels the strongest
' frequency from 3 Hz up. Button3 splits the three axis channels into half-cycles between zero
' crossings. It pairs each half-cycle's frequency with its peak magnitude and hands the lists to
' ReportGraph_Frm. DPM_Open does the same for an stEventHead's Geo_X, Geo_Y and Geo_Z arrays. The
' lists filled by FileLoad are the only state the handlers share, so a file must be loaded before
' either button has data to work on.
Imports System.IO
Imports System.Text
Imports NationalInstruments
Imports NationalInstruments.Analysis.Dsp.Transforms
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.Analysis.Dsp
Imports System.Drawing.Drawing2D
Imports System.Math

Public Class Form1
    ''' <summary>
    ''' Parallel lists with one entry per file line, so index k in every list comes from the same
    ''' line.
    ''' </summary>
    Private dTime As New List(Of Double)
    Private DataX As New List(Of Double)
    Private DataY As New List(Of Double)
    Private DataZ As New List(Of Double)
    Private DataS As New List(Of Double)
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dial As New OpenFileDialog
        If dial.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileLoad(dial.FileName)

        End If
    End Sub
    Private Sub FileLoad(ByVal Filename As String)


        Using sr As New StreamReader(Filename, System.Text.Encoding.UTF8)


        ' Clearing first makes each load replace the previous file's samples rather than append to
        ' them.
        dTime.Clear()
        DataX.Clear()
        DataY.Clear()
        DataZ.Clear()
        DataS.Clear()
        Dim lineText As String = sr.ReadLine

        While lineText IsNot Nothing
            Dim fields = lineText.Split(","c)
            Debug.Print(lineText)
            ' Columns map as time, Z, Y, X, S, and each text field is converted to Double on Add.
            ' A line with fewer than five fields, or with non-numeric text, throws and ends the
            ' load partway.
            dTime.Add(fields(0))
            DataZ.Add(fields(1))
            DataY.Add(fields(2))
            DataX.Add(fields(3))
            DataS.Add(fields(4))
            lineText = sr.ReadLine()
        End While

        sr.Close()
        End Using

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' 1024 is the sampling rate for every channel; each label shows the dominant frequency at
        ' or above 3 Hz. Nothing is analysed before a file is loaded.
        If DataZ.Count = 0 Then Exit Sub
        Label2.Text = FFT_GRAPH(DataZ.ToArray, 1024, ScatterGraph4)
        Label3.Text = FFT_GRAPH(DataY.ToArray, 1024, ScatterGraph3)
        Label4.Text = FFT_GRAPH(DataX.ToArray, 1024, ScatterGraph2)
        Label5.Text = FFT_GRAPH(DataS.ToArray, 1024, ScatterGraph1)

    End Sub
    Private Function FFT_GRAPH(ByVal RawData() As Double, ByVal SamplingRate As Integer, ByRef fftGraph As ScatterGraph) As Double
        Dim Data() As Double = RawData
        Dim N As Integer = Data.Length
        Dim binWidth As Double
        ' Assigning N / 2 to an Integer rounds, so 2049 samples give 1024 bins. Only bins below
        ' N/2 are plotted and searched.
        Dim NumberofFreq As Integer = N / 2
        Dim Freq(NumberofFreq - 1) As Double
        Dim y(NumberofFreq - 1) As Double
        Dim WaveYAM_FFT(NumberofFreq - 1) As Double
        Dim WaveYPH_FFT() As Double = Nothing
        Dim WaveYMag() As Double = Nothing
        Dim WaveYPhase() As Double = Nothing
        Dim autoSpectrum() As ComplexDouble
        Dim autoSpectrumR() As Double
        Dim autoSpectrumI() As Double
        autoSpectrum = Transforms.RealFft(Data)
        ReDim autoSpectrumR(autoSpectrum.Length - 1)
        ReDim WaveYPH_FFT(autoSpectrum.Length - 1)
        ' Polar decomposition, so WaveYMag holds magnitudes and WaveYPhase phases; magnitudes are
        ' scaled by 1/N below.
        ComplexDouble.DecomposeArrayPolar(autoSpectrum, WaveYMag, WaveYPhase)

        Dim t = 1 / N
        ' binWidth is the bin spacing, SamplingRate / N; 1024 over 2048 samples gives 0.5 Hz per bin, so
        ' bin i is at i * binWidth.
        binWidth = SamplingRate * t
        'DC
        WaveYAM_FFT(0) = WaveYMag(0) * t * Math.Sqrt(1)
        Dim i As Long
        For i = 1 To NumberofFreq - 1
            'FAT frequency
            Freq(i) = binWidth * i
            WaveYAM_FFT(i) = WaveYMag(i) * t * Math.Sqrt(1)
            y(i) = WaveYPhase(i)
        Next
        fftGraph.Plots(0).ClearData()
        ' Freq(0) is never assigned and stays 0, so the DC bin plots at 0 Hz.
        fftGraph.Plots(0).PlotXY(Freq, WaveYAM_FFT)

        Dim FLow = 3 / binWidth
        Dim Max As Double
        ' The search starts at the bin for 3 Hz, matching the 3 to 100 Hz axis; with binWidth of 0.5 it
        ' starts at bin 6.
        For i = FLow To WaveYAM_FFT.Count - 1


            If Max < WaveYAM_FFT(i) Then
                Max = WaveYAM_FFT(i)

            End If

        Next

        ' Max starts at 0 and ends as the largest magnitude from FLow on. IndexOf finds the first
        ' bin holding that value, and that bin's frequency is returned.
        Return Freq(Array.IndexOf(WaveYAM_FFT, Max))
    End Function
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Index 0 turns GraphDIN off; any other index, including -1 for no selection, turns it on.
        If cmbDPM.SelectedIndex = 0 Then
            ReportGraph_Frm.GraphDIN = False
        Else
            ReportGraph_Frm.GraphDIN = True
        End If


        ' For 2048 samples, recordSeconds is 2 and each fScale is 2048 / 2 / 2 = 512, which is
        ' half the sampling rate.
        Dim recordSeconds As Double = DataZ.Count / 1024 ' seconds of data at the 1024 samples/s Button2 takes
        'Z축 진동속도
        ReportGraph_Frm.rDataZ = DPM(DataZ.ToArray, DataZ.Count / recordSeconds / 2, 1)
        'Y축 진동속도
        ReportGraph_Frm.rDataY = DPM(DataY.ToArray, DataY.Count / recordSeconds / 2, 1)
        'X축 진동속도
        ReportGraph_Frm.rDataX = DPM(DataX.ToArray, DataX.Count / recordSeconds / 2, 1)


        ReportGraph_Frm.Show()
        ReportGraph_Frm.DrawGraph()
    End Sub
    'DPM
    Private Function DPM(ByVal rData() As Double, ByVal fScale As Integer, ByVal vScale As Double) As List(Of Main_Module.stDpm)

        Dim rDpm As New List(Of Main_Module.stDpm)
        Dim i As Integer
        Dim j As Integer
        Dim temp_Max As Double
        Dim sampleCount As Integer = rData.Length

        ' rData is ByVal, so ReDim Preserve makes a new local array one element longer that ends
        ' in 0, and the caller's array is left unchanged. The extra slot matters because And
        ' evaluates both sides, so rData(j) is read even when j equals sampleCount.
        ReDim Preserve rData(rData.Length)
        For i = 1 To sampleCount - 1
            ' A negative product means the sign changed between samples i-1 and i; an exact zero
            ' on either side does not count as a crossing.
            If rData(i - 1) * rData(i) < 0 Then

                j = i + 1
                ' Scans forward to the next crossing. A zero sample also ends the scan, because
                ' the product is then not positive.
                While j < sampleCount And rData(j - 1) * rData(j) > 0
                    j += 1
                End While

                ' A half-cycle that reaches the end of the data with no further crossing is
                ' dropped.
                If j < sampleCount Then
                    ' The range is inclusive of j, the first sample after the next crossing.
                    temp_Max = MaxElement(i, j, rData)
                    Dim tDpm As Main_Module.stDpm
                    ' j - i is at least 1, so this never divides by zero; fScale 512 over 8
                    ' samples gives 64.
                    tDpm.Freq = fScale / (j - i)
                    tDpm.Value = temp_Max
                    rDpm.Add(tDpm)
                End If


            End If
        Next i

        Return rDpm
    End Function
    ''' <summary>
    ''' Returns the largest absolute value from StartIndex to EndIndex inclusive, after CInt
    ''' rounding. It starts from 0, so the result is never negative and a run of zeros gives 0.
    ''' </summary>
    Private Function MaxElement(ByVal StartIndex As Double, ByVal EndIndex As Double, ByVal rData As Double()) As Double
        Dim i As Integer
        Dim maxData As Double

        For i = CInt(StartIndex) To CInt(EndIndex)
            If Abs(rData(i)) >= maxData Then
                maxData = Abs(rData(i))
            End If
        Next i
        Return maxData
    End Function

    ''' <summary>
    ''' Follows Button3's flow for an event record. Each axis's fScale is its array length divided
    ''' by Val of the fromREC text, then halved, and it is rounded on passing into the Integer
    ''' parameter. Val gives 0 for text with no leading number.
    ''' </summary>
    Private Sub DPM_Open(ByVal rData As Main_Module.stEventHead)
        If cmbDPM.SelectedIndex = 0 Then
            ReportGraph_Frm.GraphDIN = False
        Else
            ReportGraph_Frm.GraphDIN = True
        End If


        'X축 진동속도
        ReportGraph_Frm.rDataX = DPM(rData.RawData.Geo_X, rData.RawData.Geo_X.Length / Val(EnDecord_Module.fromREC(rData.Result.rec)) / 2, 1)
        'Y축 진동속도
        ReportGraph_Frm.rDataY = DPM(rData.RawData.Geo_Y, rData.RawData.Geo_Y.Length / Val(EnDecord_Module.fromREC(rData.Result.rec)) / 2, 1)
        'Z축 진동속도
        ReportGraph_Frm.rDataZ = DPM(rData.RawData.Geo_Z, rData.RawData.Geo_Z.Length / Val(EnDecord_Module.fromREC(rData.Result.rec)) / 2, 1)

        ReportGraph_Frm.Show()
        ReportGraph_Frm.DrawGraph()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting index 0 on load makes GraphDIN start as False in both report paths.
        cmbDPM.SelectedIndex = 0
    End Sub
End Class
