''' <summary>
''' Two graphs share one position and size: grpMain has logarithmic axes, grpDin linear ones.
''' DrawGraph shows the one used and hides the other.
''' </summary>
Public Class ReportGraph_Frm

    ''' <summary>
    ''' Measured series, one entry per point; DrawGraph plots each entry's Freq on x and Value on y.
    ''' All three lists must be set before DrawGraph runs, because it reads their Count with no
    ''' Nothing check.
    ''' </summary>
    Friend rDataX As List(Of stDpm)
    Friend rDataY As List(Of stDpm)
    Friend rDataZ As List(Of stDpm)

    ''' <summary>
    ''' When True, DrawGraph plots the measured data on grpDin and hides grpMain; when False, it
    ''' does the reverse.
    ''' </summary>
    Friend GraphDIN As Boolean
    ''' <summary>
    ''' Read only by ClearGraph, where it picks which set of three reference curves and which y-axis
    ''' tick values grpMain gets.
    ''' </summary>
    Friend GraphDGMS As Boolean

    Private Sub ReportGraph_Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Drawing the reference curves at load time means the limits are visible before any
        ' measured data is plotted.
        ClearGraph()

    End Sub

    ''' <summary>
    ''' Empties both graphs and redraws the fixed reference curves into plots 0 to 2 of each. Plots
    ''' 3 to 5 stay empty for DrawGraph to fill.
    ''' </summary>
    Friend Sub ClearGraph()

        If GraphDGMS = False Then
            Dim x_low As Double() = New Double(4) {1, 3.5, 11, 30, 100}

            Dim y_low As Double() = New Double(4) {5.08, 19.049999999999997, 19.049999999999997, 50.8, 50.8}

            Dim x_high As Double() = New Double(2) {2.387811283, 10, 16}

            Dim y_high As Double() = New Double(2) {12.7, 12.7, 19.049999999999997}

            Dim x_transition As Double() = New Double(2) {11, 16, 40}

            Dim y_transition As Double() = New Double(2) {19.049999999999997, 19.049999999999997, 50.8}


            grpMain.ClearData()

            grpMain.Plots(0).PlotXY(x_low, y_low)
            grpMain.Plots(1).PlotXY(x_high, y_high)
            grpMain.Plots(2).PlotXY(x_transition, y_transition)

            ' tickmarks...
            grpMain.YAxes(0).CustomDivisions(0).Value = 5
            ' The y axis must already have at least five custom divisions, since indices 0 to 4
            ' are written directly.
            grpMain.YAxes(0).CustomDivisions(1).Value = 10
            grpMain.YAxes(0).CustomDivisions(2).Value = 50
            grpMain.YAxes(0).CustomDivisions(3).Value = 100
            grpMain.YAxes(0).CustomDivisions(4).Value = 254

        Else

            ' Repeated x values make each curve a staircase. For example, the first curve holds 2
            ' from x=1 to x=8, rises straight to 5 at x=8, and then stays at 5 until x=25.
            Dim x_extensible As Double() = New Double(5) {1, 8, 8, 25, 25, 100}
            Dim y_extensible As Double() = New Double(5) {2, 2, 5, 5, 10, 10}

            Dim x_Skeletal As Double() = New Double(5) {1, 8, 8, 25, 25, 100}
            Dim y_Skeletal As Double() = New Double(5) {5, 5, 10, 10, 15, 15}

            Dim x_Tight As Double() = New Double(5) {1, 8, 8, 25, 25, 100}
            Dim y_Tight As Double() = New Double(5) {10, 10, 20, 20, 25, 25}

            grpMain.ClearData()
            ' In this branch the curves fill plots 2, 1 and 0 in that order, which is the reverse
            ' of the arrays' order in the source.
            grpMain.Plots(2).PlotXY(x_extensible, y_extensible)
            grpMain.Plots(1).PlotXY(x_Skeletal, y_Skeletal)
            grpMain.Plots(0).PlotXY(x_Tight, y_Tight)

            grpMain.YAxes(0).CustomDivisions(0).Value = 5
            grpMain.YAxes(0).CustomDivisions(1).Value = 25
            grpMain.YAxes(0).CustomDivisions(2).Value = 50
            grpMain.YAxes(0).CustomDivisions(3).Value = 125
            grpMain.YAxes(0).CustomDivisions(4).Value = 254
        End If

        ' All three grpDin curves share this x array and differ only in their y values. They are
        ' drawn the same way whatever GraphDGMS is.
        Dim x_G2buiIndust_DIN As Double() = New Double(3) {0, 10, 50, 100}
        Dim y_G2buiIndust_DIN As Double() = New Double(3) {20, 20, 40, 50}

        Dim y_G2buiHistoric_DIN As Double() = New Double(3) {5, 5, 15, 20}

        Dim y_G2bui_ResidDenc_DIN As Double() = New Double(3) {3, 3, 8, 10}

        grpDin.ClearData()

        grpDin.Plots(0).PlotXY(x_G2buiIndust_DIN, y_G2buiIndust_DIN)
        grpDin.Plots(1).PlotXY(x_G2buiIndust_DIN, y_G2buiHistoric_DIN)
        grpDin.Plots(2).PlotXY(x_G2buiIndust_DIN, y_G2bui_ResidDenc_DIN)


    End Sub

    ''' <summary>
    ''' ClearGraph runs first because PlotXYAppend adds to existing data. Without it, each call
    ''' would stack new points onto the previous run's.
    ''' </summary>
    Friend Sub DrawGraph()
        ClearGraph()
        Dim i As Integer

        If GraphDIN = True Then
            grpMain.Visible = False
            grpDin.Visible = True
            With Me
                ' Z data goes to plot 3, Y to plot 4 and X to plot 5. The same mapping is used in
                ' the other branch.
                For i = 0 To rDataZ.Count - 1
                    grpDin.Plots(3).PlotXYAppend(rDataZ(i).Freq, rDataZ(i).Value)
                Next
                For i = 0 To rDataY.Count - 1
                    grpDin.Plots(4).PlotXYAppend(rDataY(i).Freq, rDataY(i).Value)
                Next
                For i = 0 To rDataX.Count - 1
                    grpDin.Plots(5).PlotXYAppend(rDataX(i).Freq, rDataX(i).Value)
                Next
            End With
        Else
            grpDin.Visible = False
            grpMain.Visible = True
            With Me
                For i = 0 To rDataZ.Count - 1
                    grpMain.Plots(3).PlotXYAppend(rDataZ(i).Freq, rDataZ(i).Value)
                Next
                For i = 0 To rDataY.Count - 1
                    grpMain.Plots(4).PlotXYAppend(rDataY(i).Freq, rDataY(i).Value)
                Next
                For i = 0 To rDataX.Count - 1
                    grpMain.Plots(5).PlotXYAppend(rDataX(i).Freq, rDataX(i).Value)
                Next
            End With
        End If

    End Sub


    Private Sub grpMain_PlotDataChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles grpMain.PlotDataChanged

    End Sub

    Private Sub Legend2_ItemsChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs) Handles Legend2.ItemsChanged

    End Sub

End Class
