''' <summary>
''' Preview on each tab and Ctrl+D, pressed on the main window; the report is read back from the
''' labels, pictures and table the report window shows.
''' </summary>
Partial Public Class MainFrmTests

    Sub Press(key As System.Windows.Forms.Keys)
        ' Sends Ctrl plus the key straight to the form's KeyDown handler. Ctrl+N comes before
        ' every report that is expected to include sound.
        Run("Main_Frm_KeyDown", frm, New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Control Or key))
    End Sub

    ''' <summary>Presses Preview; returns the report's shown items.</summary>
    Function Preview() As System.Windows.Forms.Control.ControlCollection
        Run("btPreview_Click", Nothing, EventArgs.Empty)
        ' The first child of rvMain holds the report's labels, pictures and table.
        Return Global.WaveCall.My.MyProject.Forms.ReportView_Frm.rvMain.Controls(0).Controls
    End Function

    Shared Function Texts(items As System.Windows.Forms.Control.ControlCollection) As String()
        ' Label texts in control order, so texts(0) is the report title.
        Return items.OfType(Of System.Windows.Forms.Label)().Select(Function(l) l.Text).ToArray()
    End Function

    Shared Function Pictures(items As System.Windows.Forms.Control.ControlCollection) As Integer
        ' Counts only picture boxes that hold an image.
        Return items.OfType(Of System.Windows.Forms.PictureBox)().Count(Function(p) p.Image IsNot Nothing)
    End Function

    <Fact>
    Sub VelocityReportWithSoundShowsPeaksFrequenciesAccelerationAndCharts()
        Dim e = MakeEvent("3")
        ' z_time 1250 is expected back as "Time Z: 1.25".
        e.Result.rec = "1-0" : e.Result.z_time = 1250 : e.Result.dBL_pv = 120
        WriteEvent(folder, "v.txt", e)
        Open(0)
        ' Chooses the limit standard whose name the report prints as the USBM TEXT line.
        frm.cmbDPM.SelectedIndex = 2
        Press(System.Windows.Forms.Keys.N)

        Dim shown = Preview()

        ' PAV is the largest central difference of the samples, 1024 of them over 1 s.
        Dim z = e.RawData.Geo_Z
        ' Central difference over two sample steps: (z(i+1) - z(i-1)) / (2/1024) = × 512. For
        ' example, neighbours 0.1 and 0.3 give 0.2 × 512 = 102.4. The range 1 to 1022 covers every
        ' interior index of the 1024 samples.
        Dim pav = Enumerable.Range(1, 1022).Max(Function(i) (z(i + 1) - z(i - 1)) * 512)
        Dim texts = MainFrmTests.Texts(shown)
        Assert.Equal("WAVE ON Vibration Report (with sound)", texts(0))
        For Each expected In {"Location: SITE-A   ", "PTZ Z: " & Math.Round(Peak(z), 4), "Freq Z: 40", "Freq X: 20",
                              "Time Z: 1.25", "PAV Z: " & Math.Round(pav, 4), "USBM TEXT: DGMS India", "DBA: dB(A): 93.8"}
            Assert.Contains(expected, texts)
        Next
        ' The DPM chart with its legends and the Z, Y, X and sound graphs.
        Assert.Equal(5, Pictures(shown))
    End Sub

    <Fact>
    Sub HistogramReportShowsValuesAtTheVectorPeakAndItsTime()
        Main_Module.HistoCalibration = 1
        Dim e = MakeEvent("2")
        WriteEvent(folder, "h.txt", e)
        Open(0)

        Dim shown = Preview()

        Dim r = e.RawData
        ' Index of the bin with the largest vector magnitude; on a tie, stable OrderBy keeps the
        ' first. Vert Max and Trans Max are the Z and X values in that one bin, not each axis's
        ' own peak.
        Dim top = Enumerable.Range(0, 60).OrderBy(Function(i) -(r.Histo_X(i) ^ 2 + r.Histo_Y(i) ^ 2 + r.Histo_Z(i) ^ 2)).First()
        Dim texts = MainFrmTests.Texts(shown)
        Assert.Equal("WAVE ON Histogram Report", texts(0))
        Assert.Contains("Vert Max: " & Math.Round(r.Histo_Z(top), 4), texts)
        Assert.Contains("Trans Max: " & Math.Round(r.Histo_X(top), 4), texts)
        ' The peak time is expected to match row 1, column 1 of the histogram grid.
        Assert.Contains("Vert MaxTime: " & frm.dvHistoMax.Rows(1).Cells(1).Value, texts)
        Assert.Equal(3, Pictures(shown))
    End Sub

    <Fact>
    Sub EnvironmentalReportShowsVibrationAndSoundStatistics()
        Dim e = MakeEvent("0", "1")
        e.Result.z_Leq = 61.5 : e.Result.dBC_L90 = 48.25F
        WriteEvent(folder, "g.txt", e)
        Open(0)
        Press(System.Windows.Forms.Keys.N)

        Dim shown = Preview()

        Dim texts = MainFrmTests.Texts(shown)
        Assert.Equal("WAVE ON Environmental Report (with sound)", texts(0))
        ' The trailing space in "Leq: 61.5 " keeps a value such as 61.55 from matching.
        Assert.Contains(texts, Function(t) t.StartsWith("Vertical") AndAlso t.Contains("Leq: 61.5 "))
        Assert.Contains(texts, Function(t) t.StartsWith("Sound dB(C)") AndAlso t.Contains("L90: 48.25 "))
        Assert.Equal(4, Pictures(shown))
    End Sub

    <Fact>
    Sub MaxVelocityReportListsEveryEventWithoutSound()
        Dim small = MakeEvent("3")
        Dim big = MakeEvent("0")
        big.Result.vecsum = 9.5F : big.Result.x_pzv = 7.25F : big.Result.dBL_pv = 120
        WriteEvent(folder, "a.txt", small)
        WriteEvent(folder, "b.txt", big)
        frm.RefreshDir()
        ' Tab 3 is the max velocity view. Ctrl+N is not pressed, so the report is expected without
        ' sound.
        frm.TabControl1.SelectedIndex = 3

        Dim shown = Preview()

        Dim texts = MainFrmTests.Texts(shown)
        Assert.Equal("WAVE ON Max Velocity Report", texts(0))
        Assert.Contains("Trans Max: 7.25", texts)
        Assert.Contains("VectorData: 9.5", texts)
        Dim rows = shown.OfType(Of System.Windows.Forms.DataGridView)().Single().Rows
        ' Table rows follow the file listing order.
        Assert.Equal({"a.txt", "b.txt"}, rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(row) row.Cells(0).Value))
        Assert.Equal({"3.5", "7.25"}, {rows(0).Cells(2).Value, rows(1).Cells(2).Value})
        ' Without sound the sound column is zeroed.
        Assert.Equal("0", rows(1).Cells(6).Value)
        Assert.Equal(3, Pictures(shown))
    End Sub

    <Fact>
    Sub CtrlDDrawsTheEventOnTheChosenStandardsLimitCurves()
        ' With no event listed Ctrl+D does nothing.
        Press(System.Windows.Forms.Keys.D)
        Dim e = MakeEvent("3")
        e.Result.rec = "1-0"
        WriteEvent(folder, "v.txt", e)
        Open(0)
        frm.cmbDPM.SelectedIndex = 2
        Press(System.Windows.Forms.Keys.D)

        Dim chart = Global.WaveCall.My.MyProject.Forms.ReportGraph_Frm
        Assert.True(chart.grpMain.Visible And chart.Legend2.Visible)
        ' Repeated pairs of values draw the limit curve as steps.
        Assert.Equal({10.0, 10, 20, 20, 25, 25}, chart.grpMain.Plots(0).GetYData())
        ' Z swings at 40 Hz: its half-cycles are 12 or 13 samples of 1/1024 s.
        Assert.All(chart.grpMain.Plots(3).GetXData(), Sub(f) Assert.InRange(f, 39.0, 43.0))
        Assert.InRange(chart.grpMain.Plots(3).GetYData().Max(), 4.4, 4.5)

        ' Index 1 switches the chart to grpDin and hides grpMain.
        frm.cmbDPM.SelectedIndex = 1
        Press(System.Windows.Forms.Keys.D)

        Assert.True(chart.grpDin.Visible)
        Assert.False(chart.grpMain.Visible)
        chart.Dispose()
    End Sub

    <Fact>
    Sub GraphImageThatCannotBeWrittenIsReportedAndTheGraphRestored()
        ' The graph's size is kept so the test can check it is restored after the failed save.
        Dim size = frm.grpZ.Size
        Dim answer As New System.Windows.Forms.Timer With {.Interval = 200}
        Dim shown As String = Nothing
        AddHandler answer.Tick, Sub()
                                    ' Reads and closes the program's message box.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        ' Joins the text of every control on the message box and
                                        ' then closes it.
                                        If f IsNot frm Then shown = String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) : f.Close()
                                    Next
                                End Sub
        answer.Start()
        ' The "missing" folder does not exist, so the PNG cannot be written.
        frm.GRAPH_PNG_SAVE(Path.Combine(folder, "missing", "graph.png"), frm.grpZ, New System.Drawing.Point(3500, 1050))
        answer.Stop()

        Assert.Equal(size, frm.grpZ.Size)
        ' A message box must have appeared and been read.
        Assert.NotNull(shown)
    End Sub

End Class
