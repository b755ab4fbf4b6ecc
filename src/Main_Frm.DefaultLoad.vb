' DefaultLoad fills the form's graphs and grids from one recorded event. It clears every plot and
' reads four threshold levels from the INI file. If the event has geophone samples, it draws each
' waveform with ± threshold lines, marks the signed peak, runs FFT_GRAPH per channel and copies
' the spectra and info into grids. If GeoMode is "01", it builds a time axis from the event start
' and record length and plots the environmental series against it. It then fills the vibration and
' sound statistics tables. The time-axis loop pumps UI messages so a LoadCancel flag set elsewhere
' can cut it short.
Imports NationalInstruments.UI
Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two branches below are independent: an event with no geophone samples can still fill the
    ''' environmental tabs, and one whose GeoMode is not "01" leaves those tabs cleared.
    ''' </summary>
    Private Sub DefaultLoad(ByVal rData As stEventHead)
        ' The four levels are drawn on the event, RTG and RTE graphs, each as a pair of lines at
        ' +level and -level.
        Dim yEventZ As Double, yEventY As Double, yEventX As Double, ydb As Double
        ' Every later plot call uses PlotXYAppend, so each graph must be emptied first or the new
        ' event's points would be added onto the previous event's.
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

        grpHistoX.ClearData()
        grpHistoY.ClearData()
        grpHistoZ.ClearData()
        grpHistoS.ClearData()

        'Tabpage 1 Geophone and sound
        grpRTG_Z.ClearData()
        grpRTG_Y.ClearData()
        grpRTG_X.ClearData()
        grpRTG_S.ClearData()

        grpRTE_S.ClearData()
        grpRTE_Z.ClearData()
        grpRTE_Y.ClearData()
        grpRTE_X.ClearData()
        'Get Threshold
        INIControl.GetINI("LEVEL", "VERT", yEventZ)
        INIControl.GetINI("LEVEL", "LONG", yEventY)
        INIControl.GetINI("LEVEL", "TRANS", yEventX)
        INIControl.GetINI("LEVEL", "SOUND", ydb)

        'ploting point and line
        If rData.geo_z_NumOfEvents > 0 Then

            Dim XSpan As Double
            ' XSpan is the X span of the event plot: the event count divided by the sample count
            ' tied to each sampling code. For example, 4096 events at code 1 (2048) give a span of
            ' 2. Any other code leaves XSpan at 0.
            Select Case Val(rData.parameter.sampling)
                ' Val reads leading digits only, so a sampling code that is not numeric yields 0
                ' and lands in this case, dividing by 1024.
                Case 0
                    XSpan = rData.geo_z_NumOfEvents / 1024
                Case 1
                    XSpan = rData.geo_z_NumOfEvents / 2048
                Case 2
                    XSpan = rData.geo_z_NumOfEvents / 4096
            End Select
            ' A single X ramp from 0 to XSpan is shared by all four channels. The Y, X and dBl
            ' arrays are therefore expected to be as long as Geo_Z.
            Dim XData() As Double = NationalInstruments.Analysis.SignalGeneration.PatternGeneration.Ramp(rData.RawData.Geo_Z.Count, 0, XSpan)
            ' Plots(0) of each graph holds the waveform; the peak search below reads these plots
            ' back, so they must be filled before it runs.
            grpZ.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_Z)
            grpY.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_Y)
            grpX.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_X)
            grpdb.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_dBl)

            ' Plots(1) and Plots(2) hold the +threshold and -threshold lines. Each line is two
            ' points across the full span, so both ends must use the same XSpan as the ramp.
            grpZ.Plots(1).PlotXYAppend(0, yEventZ)
            grpY.Plots(1).PlotXYAppend(0, yEventY)
            grpX.Plots(1).PlotXYAppend(0, yEventX)
            grpdb.Plots(1).PlotXYAppend(0, ydb)
            grpZ.Plots(1).PlotXYAppend(XSpan, yEventZ)
            grpY.Plots(1).PlotXYAppend(XSpan, yEventY)
            grpX.Plots(1).PlotXYAppend(XSpan, yEventX)
            grpdb.Plots(1).PlotXYAppend(XSpan, ydb)


            grpZ.Plots(2).PlotXYAppend(0, yEventZ * (-1))
            grpY.Plots(2).PlotXYAppend(0, yEventY * (-1))
            grpX.Plots(2).PlotXYAppend(0, yEventX * (-1))
            grpdb.Plots(2).PlotXYAppend(0, ydb * (-1))
            grpZ.Plots(2).PlotXYAppend(XSpan, yEventZ * (-1))
            grpY.Plots(2).PlotXYAppend(XSpan, yEventY * (-1))
            grpX.Plots(2).PlotXYAppend(XSpan, yEventX * (-1))
            grpdb.Plots(2).PlotXYAppend(XSpan, ydb * (-1))

            'RTGragh
            dvMax.Rows.Clear()
            dvMax.Rows.Add() 'Row 0
            'Tabpage 1 Geophone and sound
            grpRTG_Z.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_Z)
            grpRTG_Y.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_Y)
            grpRTG_X.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_X)
            grpRTG_S.Plots(0).PlotXYAppend(XData, rData.RawData.Geo_dBl)

            grpRTG_Z.Plots(1).PlotXYAppend(0, yEventZ)
            grpRTG_Y.Plots(1).PlotXYAppend(0, yEventY)
            grpRTG_X.Plots(1).PlotXYAppend(0, yEventX)
            grpRTG_S.Plots(1).PlotXYAppend(0, ydb)
            grpRTG_Z.Plots(1).PlotXYAppend(XSpan, yEventZ)
            grpRTG_Y.Plots(1).PlotXYAppend(XSpan, yEventY)
            grpRTG_X.Plots(1).PlotXYAppend(XSpan, yEventX)
            grpRTG_S.Plots(1).PlotXYAppend(XSpan, ydb)


            grpRTG_Z.Plots(2).PlotXYAppend(0, yEventZ * (-1))
            grpRTG_Y.Plots(2).PlotXYAppend(0, yEventY * (-1))
            grpRTG_X.Plots(2).PlotXYAppend(0, yEventX * (-1))
            grpRTG_S.Plots(2).PlotXYAppend(0, ydb * (-1))
            grpRTG_Z.Plots(2).PlotXYAppend(XSpan, yEventZ * (-1))
            grpRTG_Y.Plots(2).PlotXYAppend(XSpan, yEventY * (-1))
            grpRTG_X.Plots(2).PlotXYAppend(XSpan, yEventX * (-1))
            grpRTG_S.Plots(2).PlotXYAppend(XSpan, ydb * (-1))

            ' dvInfo_RTG's one row is filled with the event parameters at the end of this branch.
            dvMax_RTG.Rows.Clear()
            dvMax_RTG.Rows.Add() 'Row 0
            dvInfo_RTG.Rows.Clear()
            dvInfo_RTG.Rows.Add() 'Row 0

            Dim yCurr As Double
            'Show Max and Min Value
            yCurr = grpZ.Plots(0).GetYData.Max
            If (Math.Abs(grpZ.Plots(0).GetYData.Min) > yCurr) Then yCurr = grpZ.Plots(0).GetYData.Min

            'set Peak Line
            grpZ.Cursors(0).YPosition = yCurr
            dvMax.Rows(0).Cells(0).Value = Math.Round(yCurr, RoundPoint)
            dvMax_RTG.Rows(0).Cells(0).Value = Math.Round(yCurr, RoundPoint)

            ' Same magnitude rule for the Y channel; its value goes to column 1 of both peak
            ' grids.
            yCurr = grpY.Plots(0).GetYData.Max
            If (Math.Abs(grpY.Plots(0).GetYData.Min) > yCurr) Then yCurr = grpY.Plots(0).GetYData.Min

            'set Peak Line
            grpY.Cursors(0).YPosition = yCurr
            dvMax.Rows(0).Cells(1).Value = Math.Round(yCurr, RoundPoint)
            dvMax_RTG.Rows(0).Cells(1).Value = Math.Round(yCurr, RoundPoint)

            ' Same magnitude rule for the X channel, written to column 2.
            yCurr = grpX.Plots(0).GetYData.Max
            If (Math.Abs(grpX.Plots(0).GetYData.Min) > yCurr) Then yCurr = grpX.Plots(0).GetYData.Min

            'set Peak Line
            grpX.Cursors(0).YPosition = yCurr
            dvMax.Rows(0).Cells(2).Value = Math.Round(yCurr, RoundPoint)
            dvMax_RTG.Rows(0).Cells(2).Value = Math.Round(yCurr, RoundPoint)

            ' Same magnitude rule for the sound channel, written to column 3.
            yCurr = grpdb.Plots(0).GetYData.Max
            If (Math.Abs(grpdb.Plots(0).GetYData.Min) > yCurr) Then yCurr = grpdb.Plots(0).GetYData.Min

            'set Peak Line
            grpdb.Cursors(0).YPosition = yCurr
            dvMax.Rows(0).Cells(3).Value = Math.Round(yCurr, RoundPoint)
            dvMax_RTG.Rows(0).Cells(3).Value = Math.Round(yCurr, RoundPoint)
            Dim hzX As Double, hzY As Double, hzZ As Double, hDB As Double
            ' FFT_GRAPH gets the channel samples, the sampling text from fromSampling and a target
            ' graph. Its return value is shown below as a frequency in Hz, and the spectrum it
            ' leaves in the target graph is read back next. All four channels use the same
            ' sampling setting.
            hzZ = FFT_GRAPH(rData.RawData.Geo_Z, fromSampling(rData.parameter.sampling), fftZ)
            hzY = FFT_GRAPH(rData.RawData.Geo_Y, fromSampling(rData.parameter.sampling), fftY)
            hzX = FFT_GRAPH(rData.RawData.Geo_X, fromSampling(rData.parameter.sampling), fftX)
            hDB = FFT_GRAPH(rData.RawData.Geo_dBl, fromSampling(rData.parameter.sampling), fftDB)

            ' This must follow the FFT_GRAPH calls, because it copies their plotted X and Y data
            ' into the spectrum tab graphs.
            grpSpecX.Plots(0).PlotXYAppend(fftX.Plots(0).GetXData, fftX.Plots(0).GetYData)
            grpSpecY.Plots(0).PlotXYAppend(fftY.Plots(0).GetXData, fftY.Plots(0).GetYData)
            grpSpecZ.Plots(0).PlotXYAppend(fftZ.Plots(0).GetXData, fftZ.Plots(0).GetYData)
            grpSpecS.Plots(0).PlotXYAppend(fftDB.Plots(0).GetXData, fftDB.Plots(0).GetYData)
            ' Each spectrum cursor is moved to the frequency returned for its channel.
            grpSpecX.Cursors(0).XPosition = hzX
            grpSpecY.Cursors(0).XPosition = hzY
            grpSpecZ.Cursors(0).XPosition = hzZ
            grpSpecS.Cursors(0).XPosition = hDB

            ' The spectrum grid keeps the Z, Y, X and sound column order of dvMax, but its values
            ' are not rounded.
            dvSpectrumMax.Rows.Clear()
            dvSpectrumMax.Rows.Add()
            dvSpectrumMax.Rows(0).Cells(0).Value = hzZ
            dvSpectrumMax.Rows(0).Cells(1).Value = hzY
            dvSpectrumMax.Rows(0).Cells(2).Value = hzX
            dvSpectrumMax.Rows(0).Cells(3).Value = hDB

            ' Tab 0 is selected here, but the GeoMode "01" branch later selects tab 5, so when
            ' both branches run tab 5 is what the user sees.
            TabControl1.SelectedIndex = 0
            ' The label concatenates the raw Double with its default string form, so it may show
            ' many decimal places.
            lbFFT_Z.Text = hzZ & " Hz"
            lbFFT_Y.Text = hzY & " Hz"
            lbFFT_X.Text = hzX & " Hz"
            lbFFT_S.Text = hDB & " Hz"

            'Update INFO
            dvInfo_RTG.Rows(0).Cells(0).Value = fromMeasureMode(rData.parameter.measmode)
            dvInfo_RTG.Rows(0).Cells(1).Value = fromUnit(rData.parameter.unit)
            dvInfo_RTG.Rows(0).Cells(2).Value = ((Math.Round(rData.parameter.geotrig, RoundPoint)))
            dvInfo_RTG.Rows(0).Cells(3).Value = ((Math.Round(rData.parameter.ecotrig, RoundPoint)))
            dvInfo_RTG.Rows(0).Cells(4).Value = ((Math.Round(rData.parameter.mictrig, RoundPoint)))
            dvInfo_RTG.Rows(0).Cells(5).Value = fromTi(rData.parameter.ti)
            dvInfo_RTG.Rows(0).Cells(6).Value = fromSampling(rData.parameter.sampling)
            dvInfo_RTG.Rows(0).Cells(7).Value = fromREC(rData.parameter.rec)
        End If
        'Vibration and sound Over Environment 
        If rData.GeoMode = "01" Then
            Dim EventStart As Date
            Dim iRec As Double, SecondsPerPoint As Double, DateTimeReco() As Double
            ' EventStart is the origin of the environmental time axis and the left end of the RTE
            ' threshold lines.
            EventStart = fromEventTime(rData.Result.EventTime, True, True, True)

            ' iRec is used as a number of seconds: it sets the point spacing below and the right
            ' end of the RTE threshold lines through AddSeconds.
            iRec = CDbl(fromREC_Value(rData.parameter.rec))
            ' Spacing between environmental points. For example, a record length of 3600 with 1800
            ' points gives 2 seconds per point. The spacing comes from Eco_X's length, as does the
            ' time axis below.
            SecondsPerPoint = iRec / rData.RawData.Eco_X.Length
            ' The X values are DateTime stamps converted to Double by DataConverter, so each axis
            ' needs a DateTime label format to show them as dates and times.
            grpRTE_X.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
            grpRTE_Y.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
            grpRTE_Z.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
            grpRTE_S.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
            ' Rows are added in the order Z, Y, X and A, C, L, and the statistics below address
            ' them as Rows(0) to Rows(2). Reordering these adds means changing those indices too.
            dvVib.Rows.Clear()
            dvSound.Rows.Clear()
            dvVib.Rows.Add("Vert (Z)")
            dvVib.Rows.Add("Long (Y)")
            dvVib.Rows.Add("Trans (X)")
            dvSound.Rows.Add("dB (A)")
            dvSound.Rows.Add("dB (C)")
            dvSound.Rows.Add("dB (L)")

            grpRTE_X.ClearData()
            grpRTE_Y.ClearData()
            grpRTE_Z.ClearData()
            grpRTE_S.ClearData()
            ' The sound graph's caption is set later, inside the weighting Select Case.
            grpRTE_Z.YAxes(0).Caption = "dB(Z)_Lv"
            grpRTE_Y.YAxes(0).Caption = "dB(Y)_Lv"
            grpRTE_X.YAxes(0).Caption = "dB(X)_Lv"
            ' The form is disabled while the loop runs because DoEvents inside it would otherwise
            ' let user input reach the other controls. It is enabled again after the plots, and
            ' also in the Catch block.
            Me.Cursor = Cursors.WaitCursor
            Me.Enabled = False
            ' The progress value runs from 0 to Length - 1, so the bar stops one step short of
            ' full on an uncancelled load.
            ToolStripProgressBar1.Maximum = rData.RawData.Eco_X.Length

            ' One stamp is made for each Eco_X point. With an empty Eco_X this gives an empty
            ' array and the loop does not run.
            ReDim DateTimeReco(rData.RawData.Eco_X.Length - 1)

            Try
                For i As Integer = 0 To rData.RawData.Eco_X.Length - 1
                    ' Each stamp is EventStart plus SecondsPerPoint * i. For example, at 2 seconds
                    ' per point, i = 3 lands 6 seconds after the event start, converted to the
                    ' Double form the graphs plot.
                    DateTimeReco(i) = CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(SecondsPerPoint * i), GetType(Double)))

                    ToolStripProgressBar1.Value = i
                    ' DoEvents lets the progress bar repaint and lets a cancel handler set
                    ' LoadCancel while this loop is running.
                    System.Windows.Forms.Application.DoEvents()
                    ' LoadCancel is reset once honoured, so the next load does not stop at its
                    ' first point. The time axis keeps only the stamps filled so far, and the
                    ' graphs plot only that many points.
                    If LoadCancel Then
                        LoadCancel = False
                        ToolStripProgressBar1.Value = 0
                        ReDim Preserve DateTimeReco(i)
                        Exit For
                    End If
                Next
            Catch ex As Exception
                Me.Enabled = True
                MsgBox(ex.Message)
            End Try


            ' The Eco arrays are passed whole, and the time array sets how many points appear.
            grpRTE_Z.Plots(0).PlotXYAppend(DateTimeReco, rData.RawData.Eco_Z)
            grpRTE_Y.Plots(0).PlotXYAppend(DateTimeReco, rData.RawData.Eco_Y)
            grpRTE_X.Plots(0).PlotXYAppend(DateTimeReco, rData.RawData.Eco_X)

            ' printer_option2 picks the sound weighting to plot: "00" is A, "01" is C and "02" is
            ' L. Any other value leaves grpRTE_S with no data and its previous caption.
            Dim sGType As String = rData.parameter.printer_option2
            Select Case sGType
                Case "00"
                    grpRTE_S.YAxes(0).Caption = "dB(A)_Lp"
                    ' The sound array is resized to the number of stamps. For example, a cancel at
                    ' i = 99 leaves 100 stamps, so Eco_dba is cut to 100 entries. A shorter array
                    ' is padded with zeros by ReDim Preserve.
                    If DateTimeReco.Count <> rData.RawData.Eco_dba.Count Then
                        ReDim Preserve rData.RawData.Eco_dba(DateTimeReco.Count - 1)
                    End If
                    grpRTE_S.Plots(0).PlotXYAppend(DateTimeReco, rData.RawData.Eco_dba)
                Case "01"
                    grpRTE_S.YAxes(0).Caption = "dB(C)_Lp"
                    ' Same length match for the C-weighted series.
                    If DateTimeReco.Count <> rData.RawData.Eco_dbc.Count Then
                        ReDim Preserve rData.RawData.Eco_dbc(DateTimeReco.Count - 1)
                    End If
                    grpRTE_S.Plots(0).PlotXYAppend(DateTimeReco, rData.RawData.Eco_dbc)
                Case "02"
                    grpRTE_S.YAxes(0).Caption = "dB(L)_Lp"
                    ' Same length match for the L-weighted series.
                    If DateTimeReco.Count <> rData.RawData.Eco_dbl.Count Then
                        ReDim Preserve rData.RawData.Eco_dbl(DateTimeReco.Count - 1)
                    End If
                    grpRTE_S.Plots(0).PlotXYAppend(DateTimeReco, rData.RawData.Eco_dbl)
            End Select
            ' These lines run whether the loop finished, was cancelled or raised an error, so the
            ' form always ends enabled with the normal cursor.
            Me.Enabled = True
            Me.Cursor = Cursors.Default

            'Add for Visual
            grpRTE_Z.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), yEventZ)
            grpRTE_Y.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), yEventY)
            grpRTE_X.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), yEventX)
            grpRTE_S.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), ydb)
            grpRTE_Z.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), yEventZ)
            grpRTE_Y.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), yEventY)
            grpRTE_X.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), yEventX)
            grpRTE_S.Plots(1).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), ydb)
            grpRTE_Z.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), yEventZ * (-1))
            grpRTE_Y.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), yEventY * (-1))
            grpRTE_X.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), yEventX * (-1))
            grpRTE_S.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart, GetType(Double))), ydb * (-1))
            grpRTE_Z.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), yEventZ * (-1))
            grpRTE_Y.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), yEventY * (-1))
            grpRTE_X.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), yEventX * (-1))
            grpRTE_S.Plots(2).PlotXYAppend(CDbl(NationalInstruments.DataConverter.Convert(EventStart.AddSeconds(iRec), GetType(Double))), ydb * (-1))
            ' Column 0 of each row holds the label added above, and columns 1 to 9 take the nine
            ' statistics in the same order for every channel, each rounded to RoundPoint.
            dvVib.Rows(0).Cells(1).Value = (Math.Round((rData.Result.z_dBV), RoundPoint))
            dvVib.Rows(0).Cells(2).Value = (Math.Round((rData.Result.z_Leq), RoundPoint))
            dvVib.Rows(0).Cells(3).Value = (Math.Round((rData.Result.z_Lmax), RoundPoint))
            dvVib.Rows(0).Cells(4).Value = (Math.Round((rData.Result.z_Lmin), RoundPoint))
            dvVib.Rows(0).Cells(5).Value = (Math.Round((rData.Result.z_L05), RoundPoint))
            dvVib.Rows(0).Cells(6).Value = (Math.Round((rData.Result.z_L10), RoundPoint))
            dvVib.Rows(0).Cells(7).Value = (Math.Round((rData.Result.z_L50), RoundPoint))
            dvVib.Rows(0).Cells(8).Value = (Math.Round((rData.Result.z_L90), RoundPoint))
            dvVib.Rows(0).Cells(9).Value = (Math.Round((rData.Result.z_L95), RoundPoint))


            ' Row 1 is the Long (Y) channel.
            dvVib.Rows(1).Cells(1).Value = (Math.Round((rData.Result.y_dBV), RoundPoint))
            dvVib.Rows(1).Cells(2).Value = (Math.Round((rData.Result.y_Leq), RoundPoint))
            dvVib.Rows(1).Cells(3).Value = (Math.Round((rData.Result.y_Lmax), RoundPoint))
            dvVib.Rows(1).Cells(4).Value = (Math.Round((rData.Result.y_Lmin), RoundPoint))
            dvVib.Rows(1).Cells(5).Value = (Math.Round((rData.Result.y_L05), RoundPoint))
            dvVib.Rows(1).Cells(6).Value = (Math.Round((rData.Result.y_L10), RoundPoint))
            dvVib.Rows(1).Cells(7).Value = (Math.Round((rData.Result.y_L50), RoundPoint))
            dvVib.Rows(1).Cells(8).Value = (Math.Round((rData.Result.y_L90), RoundPoint))
            dvVib.Rows(1).Cells(9).Value = (Math.Round((rData.Result.y_L95), RoundPoint))

            ' Row 2 is the Trans (X) channel.
            dvVib.Rows(2).Cells(1).Value = (Math.Round((rData.Result.x_dBV), RoundPoint))
            dvVib.Rows(2).Cells(2).Value = (Math.Round((rData.Result.x_Leq), RoundPoint))
            dvVib.Rows(2).Cells(3).Value = (Math.Round((rData.Result.x_Lmax), RoundPoint))
            dvVib.Rows(2).Cells(4).Value = (Math.Round((rData.Result.x_Lmin), RoundPoint))
            dvVib.Rows(2).Cells(5).Value = (Math.Round((rData.Result.x_L05), RoundPoint))
            dvVib.Rows(2).Cells(6).Value = (Math.Round((rData.Result.x_L10), RoundPoint))
            dvVib.Rows(2).Cells(7).Value = (Math.Round((rData.Result.x_L50), RoundPoint))
            dvVib.Rows(2).Cells(8).Value = (Math.Round((rData.Result.x_L90), RoundPoint))
            dvVib.Rows(2).Cells(9).Value = (Math.Round((rData.Result.x_L95), RoundPoint))

            ' Sound rows follow the A, C, L order added above, with the same nine-column layout as
            ' dvVib.
            dvSound.Rows(0).Cells(1).Value = (Math.Round((rData.Result.dBA_Lp), RoundPoint))
            dvSound.Rows(0).Cells(2).Value = (Math.Round(rData.Result.dBA_Leq, RoundPoint))
            dvSound.Rows(0).Cells(3).Value = (Math.Round(rData.Result.dBA_Lmax, RoundPoint))
            dvSound.Rows(0).Cells(4).Value = (Math.Round(rData.Result.dBA_Lmin, RoundPoint))
            dvSound.Rows(0).Cells(5).Value = (Math.Round(rData.Result.dBA_L05, RoundPoint))
            dvSound.Rows(0).Cells(6).Value = (Math.Round(rData.Result.dBA_L10, RoundPoint))
            dvSound.Rows(0).Cells(7).Value = (Math.Round(rData.Result.dBA_L50, RoundPoint))
            dvSound.Rows(0).Cells(8).Value = (Math.Round(rData.Result.dBA_L90, RoundPoint))
            dvSound.Rows(0).Cells(9).Value = (Math.Round(rData.Result.dBA_L95, RoundPoint))

            dvSound.Rows(1).Cells(1).Value = (Math.Round((rData.Result.dBC_Lp), RoundPoint))
            dvSound.Rows(1).Cells(2).Value = (Math.Round(rData.Result.dBC_Leq, RoundPoint))
            dvSound.Rows(1).Cells(3).Value = (Math.Round(rData.Result.dBC_Lmax, RoundPoint))
            dvSound.Rows(1).Cells(4).Value = (Math.Round(rData.Result.dBC_Lmin, RoundPoint))
            dvSound.Rows(1).Cells(5).Value = (Math.Round(rData.Result.dBC_L05, RoundPoint))
            dvSound.Rows(1).Cells(6).Value = (Math.Round(rData.Result.dBC_L10, RoundPoint))
            dvSound.Rows(1).Cells(7).Value = (Math.Round(rData.Result.dBC_L50, RoundPoint))
            dvSound.Rows(1).Cells(8).Value = (Math.Round(rData.Result.dBC_L90, RoundPoint))
            dvSound.Rows(1).Cells(9).Value = (Math.Round(rData.Result.dBC_L95, RoundPoint))

            dvSound.Rows(2).Cells(1).Value = (Math.Round((rData.Result.dBL_Lp), RoundPoint))
            dvSound.Rows(2).Cells(2).Value = (Math.Round(rData.Result.dBL_Leq, RoundPoint))
            dvSound.Rows(2).Cells(3).Value = (Math.Round(rData.Result.dBL_Lmax, RoundPoint))
            dvSound.Rows(2).Cells(4).Value = (Math.Round(rData.Result.dBL_Lmin, RoundPoint))
            dvSound.Rows(2).Cells(5).Value = (Math.Round(rData.Result.dBL_L05, RoundPoint))
            dvSound.Rows(2).Cells(6).Value = (Math.Round(rData.Result.dBL_L10, RoundPoint))
            dvSound.Rows(2).Cells(7).Value = (Math.Round(rData.Result.dBL_L50, RoundPoint))
            dvSound.Rows(2).Cells(8).Value = (Math.Round(rData.Result.dBL_L90, RoundPoint))
            dvSound.Rows(2).Cells(9).Value = (Math.Round(rData.Result.dBL_L95, RoundPoint))

            ' This selection runs after the tab 0 selection in the geophone branch, so the
            ' environment tab is shown whenever GeoMode is "01".
            TabControl1.SelectedIndex = 5

        End If
    End Sub
End Class
