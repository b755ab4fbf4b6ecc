''' <summary>
''' Plots scaled distance against either peak particle velocity or peak air overpressure from
''' SD_DATA, which must be filled before Draw_Graph is called. Measured points go to plot 3, their
''' least-squares line to plot 4, and a parallel upper line to plot 5.
''' </summary>
Public Class ScaledDistanceGraph_Frm
    ''' <summary>
    ''' Each entry supplies SD as x and either PPV or MicPeak as y.
    ''' </summary>
    Friend SD_DATA As New List(Of stSD)

    Private Sub grpMain_PlotDataChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles grpMain.PlotDataChanged

    End Sub

    Private Sub ScaledDistanceGraph_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Friend Sub Draw_Graph(ByVal PPV As Boolean)
        Dim I As Integer

        ' Clearing first keeps repeated calls from piling points onto earlier ones.
        grpMain.ClearData()


        If PPV Then
            For I = 0 To SD_DATA.Count - 1
                grpMain.Plots(3).PlotXYAppend(SD_DATA(I).SD, SD_DATA(I).PPV)
            Next
            grpMain.YAxes(0).Caption = "Peak Particle Velocity (mm/s)"
        Else
            For I = 0 To SD_DATA.Count - 1
                ' Readings at or below -100000 are only printed, so they stay out of both the plot
                ' and the fit.
                If SD_DATA(I).MicPeak > -100000 Then
                    System.Diagnostics.Debug.Print(SD_DATA(I).MicPeak)
                    grpMain.Plots(3).PlotXYAppend(SD_DATA(I).SD, SD_DATA(I).MicPeak)
                Else
                    System.Diagnostics.Debug.Print(SD_DATA(I).MicPeak)
                End If
            Next
            grpMain.YAxes(0).Caption = "Peak Air Ovrpressur (Pa)"
        End If

        Dim Slope1, Dy1, MSE1 As Double
        ' LinearFit returns one fitted y per x of plot 3 and hands back slope and intercept by
        ' reference.
        Dim MeanLine = NationalInstruments.Analysis.Math.CurveFit.LinearFit(grpMain.Plots(3).GetXData, grpMain.Plots(3).GetYData, NationalInstruments.Analysis.Math.FitMethod.LeastSquare, Slope1, Dy1, MSE1)
        Dim StartPt1, EndPt1, LineStartY As Double
        ' The line runs from -1.5 times the smallest x to 1.5 times the largest, so x from 2 to 10
        ' spans -3 to 15.
        LineStartY = Slope1 * grpMain.Plots.Item(3).GetXData.Min * -1.5 + Dy1
        EndPt1 = Slope1 * grpMain.Plots.Item(3).GetXData.Max * 1.5 + Dy1
        grpMain.Plots.Item(4).PlotXY(grpMain.Plots.Item(3).GetXData.Min * -1.5, LineStartY)
        grpMain.Plots.Item(4).PlotXYAppend(grpMain.Plots.Item(3).GetXData.Max * 1.5, EndPt1)

        Dim UpperShift As Double
        ' With a highest y of 40 and a fitted mean of 20, the shift is 19.
        UpperShift = (grpMain.Plots.Item(3).GetYData.Max - MeanLine.Average) * 0.95
        Dim RealLine(MeanLine.Count - 1) As Double


        For I = 0 To MeanLine.Count - 1
            RealLine(I) = MeanLine(I) + UpperShift
        Next

        Dim Slope2, Dy2, MSE2 As Double
        ' Refitting the shifted values keeps the slope and raises the intercept by UpperShift.
        Dim UpperLine = NationalInstruments.Analysis.Math.CurveFit.LinearFit(grpMain.Plots.Item(3).GetXData, RealLine, NationalInstruments.Analysis.Math.FitMethod.LeastSquare, Slope2, Dy2, MSE2)

        LineStartY = Slope2 * grpMain.Plots.Item(3).GetXData.Min * -1.5 + Dy2
        EndPt1 = Slope2 * grpMain.Plots.Item(3).GetXData.Max * 1.5 + Dy2

        grpMain.Plots.Item(5).PlotXY(grpMain.Plots.Item(3).GetXData.Min * -1.5, LineStartY)
        grpMain.Plots.Item(5).PlotXYAppend(grpMain.Plots.Item(3).GetXData.Max * 1.5, EndPt1)
        System.Diagnostics.Debug.Print(MeanLine.Count)
    End Sub
End Class
