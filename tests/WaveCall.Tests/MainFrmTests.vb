Imports System.Reflection

''' <summary>
''' The main window's jobs, on a Main_Frm that is constructed but never loaded (Load would open
''' the UDP link), with Main_Module.INIControl on a temporary settings file.
''' </summary>
<Collection("INIControl")>
Public Class MainFrmTests
    Implements IDisposable

    ReadOnly mainIni As IniFileClass = Main_Module.INIControl
    ReadOnly iniName As String = "main-" & Guid.NewGuid().ToString("N") & ".ini"
    ReadOnly folder As String = NewTempFolder()
    ''' <summary>
    ''' The form is built in a field initializer, which runs before the constructor body, so it is
    ''' constructed while Main_Module.INIControl still points at the original settings object.
    ''' </summary>
    ReadOnly frm As New Main_Frm

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own folder, settings file
    ''' and form. The folder becomes the default path that RefreshDir lists. The LEVEL values are
    ''' the thresholds later asserted on the charts: VERT 3 shows as the line {3, 3} on grpZ, and
    ''' TRANS 1 as the line {-1, -1} on grpX.
    ''' </summary>
    Sub New()
        Main_Module.INIControl = New IniFileClass(iniName)
        Main_Module.INIControl.SetINI("MAIN", "DEFAULTPATH", folder)
        Main_Module.INIControl.SetINI("LEVEL", "VERT", "3")
        Main_Module.INIControl.SetINI("LEVEL", "LONG", "2")
        Main_Module.INIControl.SetINI("LEVEL", "TRANS", "1")
        Main_Module.INIControl.SetINI("LEVEL", "SOUND", "90")
    End Sub

    ''' <summary>
    ''' The original settings object is put back before the temporary file is deleted, so the next
    ''' test in the "INIControl" collection starts from the shared state it expects.
    ''' </summary>
    Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
        Main_Module.INIControl = mainIni
        File.Delete(AppDomain.CurrentDomain.BaseDirectory & iniName)
    End Sub

    ''' <summary>
    ''' Calls a private instance method of the form by name through reflection. GetMethod returns
    ''' Nothing for an unknown name, so a mistyped name fails with NullReferenceException. An
    ''' exception thrown inside the method arrives wrapped in a TargetInvocationException.
    ''' </summary>
    Function Run(name As String, ParamArray args() As Object) As Object
        Return GetType(Main_Frm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, args)
    End Function

    ''' <summary>
    ''' Reads a private instance field the same way; the boxed value is compared directly by
    ''' Assert.Equal.
    ''' </summary>
    Function Field(name As String) As Object
        Return GetType(Main_Frm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
    End Function

    ''' <summary>Lists the folder as the program does, then opens row i as a double click does.</summary>
    Sub Open(i As Integer)
        ' The folder is listed again so files written after the constructor appear; setting
        ' CurrentCell then chooses the row that LoadData opens.
        frm.RefreshDir()
        frm.dvList.CurrentCell = frm.dvList.Rows(i).Cells(0)
        Run("LoadData")
    End Sub

    ''' <summary>
    ''' Returns the sample with the largest magnitude, keeping its sign, rounded to 4 places: {1.2,
    ''' -3.45678} gives -3.4568. OrderBy is stable, so on a tie such as {2, -2} the earlier sample,
    ''' 2, wins.
    ''' </summary>
    Shared Function Peak(data As Double()) As Double
        Return Math.Round(data.OrderBy(Function(v) -Math.Abs(v)).First(), 4)
    End Function

    <Fact>
    Sub ListingShowsEventFilesAndFillsMaxVelocity()
        Dim small = MakeEvent("3")
        Dim big = MakeEvent("0")
        big.Result.vecsum = 9.5F : big.Result.x_pzv = 7.25F : big.Result.EventTime = "24-01-03-11-00-00-00-00"
        WriteEvent(folder, "a.txt", small)
        Dim bigFile = WriteEvent(folder, "b.txt", big)
        ' A .txt file that is not an event must be skipped, which is why the listing below has two
        ' rows and not three.
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "not an event file, just some words")

        frm.RefreshDir()

        Assert.Equal(2, frm.dvList.RowCount)
        Assert.Equal("GEOTRIG", frm.dvList.Rows(0).Cells(3).Value)
        Assert.Equal("MANUAL", frm.dvList.Rows(1).Cells(3).Value)
        Assert.Equal(bigFile, frm.dvList.Rows(1).Cells(12).Value)
        ' dvMaxVel has one row per listed event. dvMaxV row 0 holds the largest values across
        ' those events, here the big event's 7.25 and 9.5, and row 1 holds their times.
        ' MaxVectorFile names the file with the largest vector sum.
        Assert.Equal(2, frm.dvMaxVel.RowCount)
        Assert.Equal(7.25, frm.dvMaxV.Rows(0).Cells(2).Value)
        Assert.Equal(#1/3/2024 11:00:00 AM#, frm.dvMaxV.Rows(1).Cells(2).Value)
        Assert.Equal("9.5", frm.dvMaxV.Rows(0).Cells(4).Value)
        Assert.Equal(bigFile, Field("MaxVectorFile"))
        ' One point per listed event in list order: 3.5 from a.txt's event, then the 7.25 set on
        ' b.txt's.
        Assert.Equal({3.5, 7.25}, frm.grpMaxV_X.Plots(0).GetYData())

        ' Listing an empty folder must clear the previous rows, not append to them.
        Run("SearchDir", NewTempFolder())
        Assert.Equal(0, frm.dvList.RowCount)
    End Sub

    <Fact>
    Sub OpeningVelocityEventDrawsPeaksSpectrumAndThresholds()
        Dim e = MakeEvent("3")
        WriteEvent(folder, "v.txt", e)

        Open(0)

        Assert.Equal(0, frm.TabControl1.SelectedIndex)
        ' Both sides are converted to Single so the comparison doesn't depend on the numeric type
        ' the grid cell holds.
        Assert.Equal(CSng(Peak(e.RawData.Geo_Z)), CSng(frm.dvMax.Rows(0).Cells(0).Value))
        Assert.Equal(CSng(Peak(e.RawData.Geo_Y)), CSng(frm.dvMax.Rows(0).Cells(1).Value))
        Assert.Equal(CSng(Peak(e.RawData.Geo_X)), CSng(frm.dvMax.Rows(0).Cells(2).Value))
        Assert.Equal(CSng(Peak(e.RawData.Geo_dBl)), CSng(frm.dvMax.Rows(0).Cells(3).Value))
        ' Dominant frequency per channel, in the same Z, Y, X, sound column order as dvMax.
        Assert.Equal({40.0, 30.0, 20.0, 50.0}, Enumerable.Range(0, 4).Select(Function(c) CDbl(frm.dvSpectrumMax.Rows(0).Cells(c).Value)))
        ' Threshold lines are two-point horizontal plots; grpX's third plot is the negative side
        ' of the TRANS=1 level.
        Assert.Equal({3.0, 3.0}, frm.grpZ.Plots(1).GetYData())
        Assert.Equal({-1.0, -1.0}, frm.grpX.Plots(2).GetYData())
    End Sub

    <Fact>
    Sub OpeningHistogramEventFillsHistogramTab()
        Dim e = MakeEvent("2")
        WriteEvent(folder, "h.txt", e)
        ' The expected peaks below are the raw histogram samples, so the test relies on a
        ' calibration of 1 leaving them unscaled.
        Main_Module.HistoCalibration = 1

        Open(0)

        ' Each kind of event opens its own tab: 0 for velocity, 2 for histogram, 5 for
        ' environmental.
        Assert.Equal(2, frm.TabControl1.SelectedIndex)
        ' The histogram has 60 points.
        Assert.Equal(60, frm.grpHistoZ.Plots(0).GetYData().Length)
        Assert.Equal(CSng(Peak(e.RawData.Histo_Z)), CSng(frm.dvHistoMax.Rows(0).Cells(1).Value))
        ' The event's sound is dB(L) (printer_option2 "02").
        Assert.Equal("Mic (dB L)", frm.dvHistoMax.Columns(4).HeaderText)
        Assert.Equal("Mic (dB L)", frm.grpHistoS.YAxes(0).Caption)
    End Sub

    <Fact>
    Sub OpeningEnvironmentalEventFillsStatistics()
        Dim e = MakeEvent("0", "1")
        e.Result.z_Leq = 61.5
        ' Fewer dB(A) levels than vibration points: the time axis still spans the 30 s record.
        e.eco_dba_NumOfEvents = 512 : e.RawData.Eco_dba = e.RawData.Eco_dba.Take(512).ToArray()
        WriteEvent(folder, "g.txt", e)

        Open(0)

        Assert.Equal(5, frm.TabControl1.SelectedIndex)
        Assert.Equal(61.5, frm.dvVib.Rows(0).Cells(2).Value)
        Assert.Equal(1024, frm.grpRTE_Z.Plots(0).GetYData().Length)
        Dim times = frm.grpRTE_Z.Plots(0).GetXData()
        ' 1024 points over a 30 s record put the last point one step short of the end, e.g. 30 ×
        ' 1023/1024 ≈ 29.97 s, hence the lower bound of 29.9.
        Assert.InRange((ToDate(times.Last()) - ToDate(times.First())).TotalSeconds, 29.9, 30.0)
    End Sub

    ''' <summary>
    ''' Converts a chart X value back to a Date with the same National Instruments converter the
    ''' graphs use; subtracting two results gives a TimeSpan.
    ''' </summary>
    Shared Function ToDate(x As Double) As Date
        Return NationalInstruments.DataConverter.Convert(x, GetType(Date))
    End Function

    <Fact>
    Sub CtrlCDuringALoadPlotsOnlyTheTimesFilledSoFar()
        WriteEvent(folder, "a.txt", MakeEvent("0", "1"))
        frm.RefreshDir()
        frm.dvList.CurrentCell = frm.dvList.Rows(0).Cells(0)
        ' Ctrl+C pressed while the load runs.
        Dim ctrlC As New System.Windows.Forms.Timer With {.Interval = 1}
        AddHandler ctrlC.Tick, Sub() Press(System.Windows.Forms.Keys.C)
        ctrlC.Start()
        Run("LoadData")
        ctrlC.Dispose()

        Dim times = frm.grpRTE_Z.Plots(0).GetXData()
        ' At least one time was plotted, but fewer than all 1024: the load stopped part way.
        Assert.InRange(times.Length, 1, 1023)
        Assert.Equal(times.Length, frm.grpRTE_Z.Plots(0).GetYData().Length)
        ' A zero time would be an entry that was never filled in; the plot must contain none.
        Assert.True(times.Min() > 0)
    End Sub

    <Fact>
    Sub ExportWritesHeaderPeaksAndSamples()
        Dim e = MakeEvent("3")
        WriteEvent(folder, "v.txt", e)
        Open(0)
        Dim csv = Path.Combine(folder, "out.csv")

        Run("Save_File", csv, False)

        Dim lines = File.ReadAllLines(csv)
        Assert.Equal("Project,PROJECT-1,Company,COMPANY-2", lines(0))
        ' The vertical row: the label V, the Z peak exactly as the grid shows it, and the 40 Hz
        ' frequency.
        Assert.Equal("V," & frm.dvMax.Rows(0).Cells(0).Value & ",40", lines(8))
        ' 13 lines of header and peaks, then one line per sample.
        Assert.Equal(13 + 1024, lines.Length)
    End Sub

    <Fact>
    Sub WriteFileAppendsChunkAndPlotsIt()
        Dim target = Path.Combine(folder, "rt.csv")
        ' This existing line must survive, which shows that WriteFile appends rather than
        ' overwrites.
        File.WriteAllText(target, "0,1,2,3,4" & vbCrLf)
        GetType(Main_Frm).GetField("RealSaveFileName", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, target)
        Dim chunk = Path.Combine(folder, "realtime1.txt")
        ' Column order per line: time, Z, Y, X, sound.
        File.WriteAllLines(chunk, {"1.5,0.1,0.2,0.3,70", "1.75,-0.4,0.5,0.6,71"})

        Run("WriteFile", chunk)

        Assert.Equal({"0,1,2,3,4", "1.5,0.1,0.2,0.3,70", "1.75,-0.4,0.5,0.6,71"}, File.ReadAllLines(target))
        Assert.Equal({1.5, 1.75}, frm.grpRTG_Z.Plots(0).GetXData())
        Assert.Equal({0.1, -0.4}, frm.grpRTG_Z.Plots(0).GetYData())
        Assert.Equal({70.0, 71.0}, frm.grpRTG_S.Plots(0).GetYData())
        ' RTCount counts appended sample lines (2 here) and DownloadCount counts chunks written
        ' (1).
        Assert.Equal(2, Field("RTCount"))
        Assert.Equal(1, Field("DownloadCount"))
    End Sub

    <Fact>
    Sub ShaChartOpensSelectedEvent()
        Dim fileName = WriteEvent(folder, "s.txt", MakeEvent("3"))
        Open(0)

        Run("btShaChart_Click", Nothing, EventArgs.Empty)

        ' My.Forms returns the default instance, so this is the same window the click showed.
        Dim sha = Global.WaveCall.My.MyProject.Forms.SHAChart_Frm
        Assert.True(sha.Visible)
        Assert.Equal(fileName, sha.FileName)
        Assert.Equal(1024, sha.readData.RawData.Geo_Z.Length)
        sha.Dispose()
    End Sub

    <Fact>
    Sub ShaShowsTheCombinationWithTheSmallestSummedPeakOfAnyAxis()
        ' The small Y decides. Given Y's samples on every axis, all three agree on Y's best
        ' combination, which a loud X and a louder Z must not change.
        Dim e = MakeEvent("3")
        Dim y = e.RawData.Geo_Y
        Dim shown As New List(Of String)
        For Each loud In {False, True}
            Dim sha As New SHAChart_Frm
            sha.readData = e
            ' In the quiet run X and Z copy Y's samples, so all three axes agree. In the loud run
            ' X is scaled by 100 and Z by 10; their summed peaks then exceed Y's, and Y must still
            ' decide.
            sha.readData.RawData.Geo_X = If(loud, e.RawData.Geo_X.Select(Function(v) v * 100).ToArray(), y)
            sha.readData.RawData.Geo_Z = If(loud, e.RawData.Geo_Z.Select(Function(v) v * 10).ToArray(), y)
            sha.Show()
            ' PerformClick blocks until the completion box closes. The timer closes it by setting
            ' DialogResult on every open form except the main and SHA windows.
            Dim answer As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        ' Closes "Calculation Complete...".
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                            If f IsNot frm And f IsNot sha Then f.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            sha.btCalc.PerformClick()
            answer.Dispose()
            ' Hole, row and summed Y peak are joined into one string so the two runs compare in a
            ' single assertion.
            shown.Add(sha.lbHoleNumber.Text & "/" & sha.lbRowNumber.Text & "/" & sha.lbYPPVSum.Text)
            sha.Dispose()
        Next

        Assert.Equal(shown(0), shown(1))
    End Sub

    <Fact>
    Sub ScaleDistanceListsSelectedRowsInListOrder()
        Dim loud = MakeEvent("3")
        loud.Result.dBL_pv = 120
        WriteEvent(folder, "a.txt", loud)
        WriteEvent(folder, "b.txt", MakeEvent("3"))
        ' The trailing spaces in the location are trimmed in the result ("PIT-9").
        WriteEvent(folder, "c.txt", MakeEvent("0", "1", "PIT-9    "))
        frm.RefreshDir()
        ' Row 2 is selected before row 0, and single cells are selected rather than whole rows.
        ' The result still lists rows 0 and 2 in list order, and leaves out the unselected row 1.
        frm.dvList.Rows(2).Cells(1).Selected = True
        frm.dvList.Rows(0).Cells(4).Selected = True

        Run("btSD_Click", Nothing, EventArgs.Empty)

        Dim sd = Global.WaveCall.My.MyProject.Forms.ScaleDistance_Frm
        Assert.Equal(2, sd.dvMain.RowCount)
        Assert.Equal({"SITE-A", "PIT-9"}, sd.ReturnData.Select(Function(r) r.Location))
        Assert.Equal({3.5, 3.5}, sd.ReturnData.Select(Function(r) r.TranPeak))
        Assert.Equal({4.5, 4.5}, sd.ReturnData.Select(Function(r) r.PPV))
        ' The environmental event has no mic samples, so the air chart leaves it out.
        Assert.Equal({120.0, -100000.0}, sd.ReturnData.Select(Function(r) r.MicPeak))

        ' Saved and loaded back, a description with a comma and a quote stays one field.
        sd.dvMain.Rows(0).Cells(9).Value = "north, by the ""old"" gate"
        Dim wsdf = Path.Combine(folder, "sd.wsdf")
        For Each name In {"SaveData", "ReadData"}
            ' Saves to the file, then reads the same file back into the window.
            GetType(ScaleDistance_Frm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sd, {wsdf})
        Next
        Assert.Equal(2, sd.dvMain.RowCount)
        Assert.Equal("north, by the ""old"" gate", sd.dvMain.Rows(0).Cells(9).Value)
        Assert.Equal({"SITE-A", "PIT-9"}, sd.ReturnData.Select(Function(r) r.Location))
        sd.Dispose()
    End Sub

    <Fact>
    Sub OpenRealTimeDataShowsMainFrequenciesAndDpmOfWholeCsv()
        ' Four seconds at 1024 samples/s: Z 12 Hz, Y 25 Hz, X 40 Hz, mic 60 Hz.
        Dim csv = Path.Combine(folder, "rt.csv")
        ' 4096 rows give 4 s at 1024 samples/s. Each row holds the time i/1024, unit sines for Z,
        ' Y and X, and a mic sine centred on 80.
        File.WriteAllLines(csv, Enumerable.Range(0, 4096).Select(Function(i) String.Join(",", {i / 1024.0, Math.Sin(2 * Math.PI * 12 * i / 1024),
            Math.Sin(2 * Math.PI * 25 * i / 1024), Math.Sin(2 * Math.PI * 40 * i / 1024), 80 + Math.Sin(2 * Math.PI * 60 * i / 1024)}.Select(Function(v) CStr(v)))))

        Run("OpenRealTimeDataToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim f1 = Global.WaveCall.My.MyProject.Forms.Form1
        ' Before a file is loaded there is nothing to analyse.
        f1.Button2.PerformClick()
        ' Loads the CSV directly by its path.
        GetType(Form1).GetMethod("FileLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f1, {csv})
        f1.Button2.PerformClick()
        f1.Button3.PerformClick()

        ' After both buttons, each label shows its channel's main frequency in whole hertz, and
        ' every Z point of the DPM chart lies within half a hertz of 12.
        Assert.Equal({"12", "25", "40", "60"}, {f1.Label2.Text, f1.Label3.Text, f1.Label4.Text, f1.Label5.Text})
        Dim dpm = Global.WaveCall.My.MyProject.Forms.ReportGraph_Frm
        Assert.All(dpm.rDataZ, Sub(p) Assert.InRange(p.Freq, 11.5, 12.5))
        dpm.Dispose()
        f1.Dispose()
    End Sub

    <Fact>
    Sub DeleteRemovesFileAndRow()
        WriteEvent(folder, "a.txt", MakeEvent("3"))
        Dim gone = WriteEvent(folder, "b.txt", MakeEvent("0"))
        frm.RefreshDir()
        ' Selects b.txt, the file the delete must remove.
        frm.dvList.CurrentCell = frm.dvList.Rows(1).Cells(0)
        Dim answer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    ' Answers the program's message boxes ("Delete file?", "Done") with Yes.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If f IsNot frm Then f.DialogResult = DialogResult.Yes
                                    Next
                                End Sub
        answer.Start()
        Run("btDelete_Click", frm, EventArgs.Empty)
        answer.Stop()

        Assert.False(File.Exists(gone))
        Assert.Equal(1, frm.dvList.RowCount)
    End Sub

End Class
