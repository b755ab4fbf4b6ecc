''' <summary>The DPM chart and the scaled-distance chart, drawn by their own forms.</summary>
Public Class GraphFormTests

    ''' <summary>
    ''' Takes frequency and value pairs in turn, so Dpm(10, 5, 40, 2.5) gives the points (10, 5) and
    ''' (40, 2.5). An odd number of arguments runs past the end of the array and throws.
    ''' </summary>
    Private Shared Function Dpm(ParamArray freqValue As Double()) As List(Of Main_Module.stDpm)
        Dim list As New List(Of Main_Module.stDpm)
        For i As Integer = 0 To freqValue.Length - 1 Step 2
            list.Add(New Main_Module.stDpm With {.Freq = freqValue(i), .Value = freqValue(i + 1)})
        Next
        Return list
    End Function

    <Fact>
    Sub DpmPointsGoToPlots3To5OfTheChosenStandardsGraph()
        ' Runs once for each standard: False draws on grpMain and True draws on grpDin.
        For Each din In {False, True}
            Dim form As New ReportGraph_Frm()
            form.GraphDIN = din
            form.rDataZ = Dpm(10, 5, 40, 2.5)
            form.rDataY = Dpm(20, 3)
            form.rDataX = Dpm(64, 1.25)
            form.Show()

            ' DrawGraph is called twice, and the assertions below show that the second call leaves
            ' each plot with only the given points instead of doubling them.
            form.DrawGraph()
            form.DrawGraph()

            Dim shown = If(din, form.grpDin, form.grpMain)
            Dim hidden = If(din, form.grpMain, form.grpDin)
            Assert.True(shown.Visible)
            Assert.False(hidden.Visible)
            Assert.Equal({10.0, 40.0}, shown.Plots(3).GetXData())
            Assert.Equal({5.0, 2.5}, shown.Plots(3).GetYData())
            Assert.Equal({20.0}, shown.Plots(4).GetXData())
            Assert.Equal({3.0}, shown.Plots(4).GetYData())
            Assert.Equal({64.0}, shown.Plots(5).GetXData())
            Assert.Equal({1.25}, shown.Plots(5).GetYData())
            ' The limit curves of the standard stay on plots 0 to 2.
            Assert.Equal(If(din, {20.0, 20, 40, 50}, {5.08, 19.049999999999997, 19.049999999999997, 50.8, 50.8}), shown.Plots(0).GetYData())
            form.Dispose()
        Next
    End Sub

    <Fact>
    Sub ScaledDistanceLinesAreTheLeastSquaresFitAndItsShiftToTheHighestPoint()
        ' Points (1,1) (2,3) (3,2) (4,6): slope 7/5 = 1.4, intercept 3 - 1.4 * 2.5 = -0.5. The upper
        ' line rises by (6 - 3) * 0.95 = 2.85. Both lines run from -1.5 * 1 to 1.5 * 4.
        For Each ppv In {True, False}
            Dim form As New ScaledDistanceGraph_Frm()
            ' Holds SD and PPV pairs. MicPeak takes the same value as PPV, so the air chart and
            ' the velocity chart must fit the same lines.
            Dim points = {1.0, 1, 2, 3, 3, 2, 4, 6}
            For i As Integer = 0 To points.Length - 1 Step 2
                form.SD_DATA.Add(New Main_Module.stSD With {.SD = points(i), .PPV = points(i + 1), .MicPeak = points(i + 1)})
            Next
            ' A sound peak of -100000 or less is left out of the air chart.
            If Not ppv Then form.SD_DATA.Add(New Main_Module.stSD With {.SD = 9, .MicPeak = -100000})

            form.Draw_Graph(ppv)

            Dim plots = form.grpMain.Plots
            ' The extra point at SD 9 is missing from the X data, which shows that it was left out
            ' of the air chart.
            Assert.Equal({1.0, 2, 3, 4}, plots(3).GetXData())
            Assert.Equal({-1.5, 6.0}, plots(4).GetXData())
            ' The lower line is 1.4x - 0.5, which gives -2.6 at x = -1.5 and 7.9 at x = 6. The
            ' upper line adds 2.85, giving 0.25 and 10.75. Rounding to 9 digits absorbs
            ' floating-point error.
            Assert.Equal({-2.6, 7.9}, plots(4).GetYData().Select(Function(v) Math.Round(v, 9)))
            Assert.Equal({-1.5, 6.0}, plots(5).GetXData())
            Assert.Equal({0.25, 10.75}, plots(5).GetYData().Select(Function(v) Math.Round(v, 9)))
            Assert.Equal(If(ppv, "Peak Particle Velocity (mm/s)", "Peak Air Ovrpressur (Pa)"), form.grpMain.YAxes(0).Caption)
            form.Dispose()
        Next
    End Sub

End Class
