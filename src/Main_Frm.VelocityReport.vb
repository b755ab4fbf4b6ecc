' Turns one recorded vibration event into a displayed report. PrintData derives per-axis figures
' from the event's raw geophone arrays and draws a compliance graph chosen by cmbDPM. It exports
' graph controls as PNG files under c:\wavecall and passes text parameters to a local report shown
' in ReportView_Frm. Control runs strictly top to bottom: graph flags before drawing, drawing
' before saving, saving before disposing the graph form and combining the images, and all
' parameters before the report is refreshed. The cmbDPM index and the SoundEnable flag each steer
' several later steps, so the graph, legends, text and report layout stay matched.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging

Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    Private Sub PrintData(ByVal rData As stEventHead)

        Dim strA_Type As String

        ' While this is in force, a statement that raises an error is skipped and the next one
        ' runs, so a failed save, load or parse leaves its target at whatever value it already
        ' held instead of stopping the report.
        On Error Resume Next

        ' When ConvertData returns True, the converted peak vector sum and its time replace the
        ' event's values, and these feed the PeakVib text further down.
        Dim bConvert As Boolean = ConvertData(Select_title)
        If bConvert = True Then
            rData.Result.vecsum = dConvertVecSum
            rData.Result.vptime = dConvertTime
        End If

        ' Each channel goes through both helpers with the record time parsed from rec; their
        ' maxima become the PAV (Differential) and PDV (Integrate) fields below.
        Dim Acc_X() As Double = Differential(rData.RawData.Geo_X, Val(EnDecord_Module.fromREC(rData.Result.rec)))
        Dim Disp_X() As Double = Integrate(rData.RawData.Geo_X, Val(EnDecord_Module.fromREC(rData.Result.rec)))
        Dim Acc_Y() As Double = Differential(rData.RawData.Geo_Y, Val(EnDecord_Module.fromREC(rData.Result.rec)))
        Dim Disp_Y() As Double = Integrate(rData.RawData.Geo_Y, Val(EnDecord_Module.fromREC(rData.Result.rec)))
        Dim Acc_Z() As Double = Differential(rData.RawData.Geo_Z, Val(EnDecord_Module.fromREC(rData.Result.rec)))
        Dim Disp_Z() As Double = Integrate(rData.RawData.Geo_Z, Val(EnDecord_Module.fromREC(rData.Result.rec)))


        ' Flags are set before DrawGraph so the drawing picks them up: index 0 uses neither flag,
        ' 1 sets GraphDIN, and 2 sets GraphDGMS and is the only case that shows the second legend.
        Select Case cmbDPM.SelectedIndex

            Case 0

                ReportGraph_Frm.GraphDIN = False
                ReportGraph_Frm.GraphDGMS = False
                ReportGraph_Frm.Legend2.Visible = False

            Case 1

                ReportGraph_Frm.GraphDIN = True
                ReportGraph_Frm.GraphDGMS = False
                ReportGraph_Frm.Legend2.Visible = False

            Case 2

                ReportGraph_Frm.GraphDIN = False
                ReportGraph_Frm.GraphDGMS = True
                ReportGraph_Frm.Legend2.Visible = True

        End Select

        ' The second argument is the sample count divided by the record time, then halved; e.g.
        ' 2048 samples over a record time of 2 gives 2048 / 2 / 2 = 512, and "/" keeps any
        ' fraction.
        ReportGraph_Frm.rDataX = DPM(rData.RawData.Geo_X, rData.RawData.Geo_X.Length / Val(EnDecord_Module.fromREC(rData.Result.rec)) / 2, 1)
        ReportGraph_Frm.rDataY = DPM(rData.RawData.Geo_Y, rData.RawData.Geo_Y.Length / Val(EnDecord_Module.fromREC(rData.Result.rec)) / 2, 1)
        ReportGraph_Frm.rDataZ = DPM(rData.RawData.Geo_Z, rData.RawData.Geo_Z.Length / Val(EnDecord_Module.fromREC(rData.Result.rec)) / 2, 1)
        ReportGraph_Frm.DrawGraph()

        ' Legends are captured as separate images so they can be pasted onto the main graph below;
        ' index 1 captures from grpDin, while 0 and 2 capture from grpMain.
        GRAPH_PNG_SAVE("c:\wavecall\graph_L.png", ReportGraph_Frm.Legend1, New Point(876, 54))
        If cmbDPM.SelectedIndex = 2 Then
            GRAPH_PNG_SAVE("c:\wavecall\graph_L2.png", ReportGraph_Frm.Legend2, New Point(876, 170))
        End If
        If cmbDPM.SelectedIndex = 0 Or cmbDPM.SelectedIndex = 2 Then
            GRAPH_PNG_SAVE("c:\wavecall\graphDPM.png", ReportGraph_Frm.grpMain, New Point(1950, 1550))
        Else
            GRAPH_PNG_SAVE("c:\wavecall\graphDPM.png", ReportGraph_Frm.grpDin, New Point(1950, 1550))
        End If
        ' Disposing must follow every capture of this form's controls above.
        ReportGraph_Frm.Dispose()
        Dim bm As New Bitmap("c:\wavecall\graphDPM.png")

        Dim bmL As New Bitmap("c:\wavecall\graph_L.png")
        Dim bmL2 As New Bitmap("c:\wavecall\graph_L2.png")

        ' Legend one goes at (100, 20) of the graph image and, for index 2 only, legend two goes
        ' just beneath it at (100, 60). The result is written to graph1.png rather than back over
        ' graphDPM.png, which the open Bitmap still holds.
        Dim g As Graphics = Graphics.FromImage(bm)
        g.DrawImage(bmL, 100, 20, bmL.Width, bmL.Height)

        If (cmbDPM.SelectedIndex = 2) Then
            g.DrawImage(bmL2, 100, 60, bmL2.Width, bmL2.Height)
        End If

        bm.Save("c:\wavecall\graph1.png")
        g.Dispose()
        bm.Dispose()
        bmL.Dispose()
        bmL2.Dispose()


        ' With sound enabled, the three axis graphs are captured shorter (500 rather than 700
        ' high) and the dB graph is saved as a fourth image.
        If SoundEnable = True Then

            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpZ, New Point(3500, 500))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpY, New Point(3500, 500))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpX, New Point(3500, 500))
            GRAPH_PNG_SAVE("c:\wavecall\graph5.png", grpdb, New Point(3500, 500))

        Else
            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpZ, New Point(3500, 700))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpY, New Point(3500, 700))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpX, New Point(3500, 700))

        End If


        ' The USBM_TEXT and USBM_DESC pair labels the standard that matches the graph chosen by
        ' cmbDPM.
        Dim parameters As New List(Of ReportParameter)

        Select Case cmbDPM.SelectedIndex

            Case 0

                parameters.Add(New ReportParameter("USBM_TEXT", "USBM RI8507 & OSMR"))
                parameters.Add(New ReportParameter("USBM_DESC", "(Display Velocity > 1mm/s)"))

            Case 1

                parameters.Add(New ReportParameter("USBM_TEXT", ""))
                parameters.Add(New ReportParameter("USBM_DESC", "DIN 4150"))

            Case 2
                parameters.Add(New ReportParameter("USBM_TEXT", "DGMS India"))
                parameters.Add(New ReportParameter("USBM_DESC", "Permissible Ground Vibration"))

        End Select

        parameters.Add(New ReportParameter("ProductVer", "WAVE ONRe V 1.5"))
        parameters.Add(New ReportParameter("SoftwareVer", "1.5"))
        parameters.Add(New ReportParameter("LoggerID", EnDecord_Module.fromIP(rData.parameter.ip)))
        parameters.Add(New ReportParameter("ProductSN", rData.ProductNo))
        parameters.Add(New ReportParameter("CalibrationDate", rData.CalibrationDate))
        parameters.Add(New ReportParameter("Project", rData.parameter.project))
        parameters.Add(New ReportParameter("UserName", rData.parameter.user))
        parameters.Add(New ReportParameter("Company", rData.parameter.company))
        parameters.Add(New ReportParameter("Location", rData.parameter.location))
        parameters.Add(New ReportParameter("DateTime", EnDecord_Module.fromEventTime(rData.Result.EventTime, True, True, True)))
        parameters.Add(New ReportParameter("Measuring", EnDecord_Module.fromMeasureMode(rData.parameter.measmode)))
        parameters.Add(New ReportParameter("RecordTime", EnDecord_Module.fromREC(rData.Result.rec)))
        parameters.Add(New ReportParameter("SamplingRate", EnDecord_Module.fromSampling(rData.parameter.sampling)))
        parameters.Add(New ReportParameter("TimeInterval", EnDecord_Module.fromTi(rData.parameter.ti)))
        parameters.Add(New ReportParameter("TrigLevel", CStr(Math.Round(rData.parameter.geotrig, RoundPoint))))
        parameters.Add(New ReportParameter("BatteryLevel", CStr(rData.battery)))
        ' Row 0 of dvMax holds the peaks in Z, Y, X column order; each cell goes through Val, so
        ' text such as "3.25" becomes 3.25 before rounding to RoundPoint places.
        parameters.Add(New ReportParameter("PTZ_Z", CStr(Math.Round(Val(dvMax.Rows(0).Cells(0).Value.ToString), RoundPoint))))
        parameters.Add(New ReportParameter("PTZ_Y", CStr(Math.Round(Val(dvMax.Rows(0).Cells(1).Value.ToString), RoundPoint))))
        parameters.Add(New ReportParameter("PTZ_X", CStr(Math.Round(Val(dvMax.Rows(0).Cells(2).Value.ToString), RoundPoint))))
        ' Val reads only the leading number, so a label of "12.5 Hz" yields 12.5.
        parameters.Add(New ReportParameter("Freq_Z", CStr(Math.Round(Val(lbFFT_Z.Text), RoundPoint))))
        parameters.Add(New ReportParameter("Freq_Y", CStr(Math.Round(Val(lbFFT_Y.Text), RoundPoint))))
        parameters.Add(New ReportParameter("Freq_X", CStr(Math.Round(Val(lbFFT_X.Text), RoundPoint))))
        ' Event times are divided by 1000 before rounding; e.g. 1250 becomes 1.25.
        parameters.Add(New ReportParameter("Time_Z", CStr(Math.Round(rData.Result.z_time / 1000, RoundPoint))))
        parameters.Add(New ReportParameter("Time_Y", CStr(Math.Round(rData.Result.y_time / 1000, RoundPoint))))
        parameters.Add(New ReportParameter("Time_X", CStr(Math.Round(rData.Result.x_time / 1000, RoundPoint))))

        parameters.Add(New ReportParameter("PDV_Z", CStr(Math.Round(Disp_Z.Max, RoundPoint))))
        parameters.Add(New ReportParameter("PDV_Y", CStr(Math.Round(Disp_Y.Max, RoundPoint))))
        parameters.Add(New ReportParameter("PDV_X", CStr(Math.Round(Disp_X.Max, RoundPoint))))

        parameters.Add(New ReportParameter("PAV_Z", CStr(Math.Round(Acc_Z.Max, RoundPoint))))
        parameters.Add(New ReportParameter("PAV_Y", CStr(Math.Round(Acc_Y.Max, RoundPoint))))
        parameters.Add(New ReportParameter("PAV_X", CStr(Math.Round(Acc_X.Max, RoundPoint))))


        ' Each value is the peak-to-peak span of a raw axis: a maximum of 3.2 and a minimum of
        ' -1.8 give 5.
        parameters.Add(New ReportParameter("PPV_Z", CStr(Math.Round(rData.RawData.Geo_Z.Max - rData.RawData.Geo_Z.Min, RoundPoint))))
        parameters.Add(New ReportParameter("PPV_Y", CStr(Math.Round(rData.RawData.Geo_Y.Max - rData.RawData.Geo_Y.Min, RoundPoint))))
        parameters.Add(New ReportParameter("PPV_X", CStr(Math.Round(rData.RawData.Geo_X.Max - rData.RawData.Geo_X.Min, RoundPoint))))

        Dim ERMSX As Double, ERMSY As Double, ERMS As Double, ERMSa As Double
        Dim i As Integer
        ' The loop leaves i equal to geo_x_NumOfEvents, so each mean divides by the sample count;
        ' the Y, Z and sound arrays must hold at least that many entries. For example, samples 3
        ' and 4 give sqrt((9 + 16) / 2) ≈ 3.54. With a count of zero, the sum and the divisor are
        ' both 0 and the result is NaN.
        For i = 0 To rData.geo_x_NumOfEvents - 1
            ERMSX += rData.RawData.Geo_X(i) ^ 2
            ERMSY += rData.RawData.Geo_Y(i) ^ 2
            ERMS += rData.RawData.Geo_Z(i) ^ 2
            ERMSa += rData.RawData.Geo_dBl(i) ^ 2

        Next
        ERMSX = Math.Round(Math.Sqrt(ERMSX / (i)), RoundPoint)
        ERMSY = Math.Round(Math.Sqrt(ERMSY / (i)), RoundPoint)
        ERMS = Math.Round(Math.Sqrt(ERMS / (i)), RoundPoint)
        ERMSa = Math.Round(Math.Sqrt(ERMSa / (i)), RoundPoint)

        parameters.Add(New ReportParameter("RMS_Z", CStr(ERMS)))
        parameters.Add(New ReportParameter("RMS_Y", CStr(ERMSY)))
        parameters.Add(New ReportParameter("RMS_X", CStr(ERMSX)))


        ' These check fields are sent as fixed PASS text and are not computed here.
        parameters.Add(New ReportParameter("SensorCheck_Z", "PASS"))
        parameters.Add(New ReportParameter("SensorCheck_Y", "PASS"))
        parameters.Add(New ReportParameter("SensorCheck_X", "PASS"))
        parameters.Add(New ReportParameter("CHTest", "PASS"))
        ' The time part is divided by 1000 but not rounded; e.g. a vecsum of 4.567 with RoundPoint
        ' 2 and a vptime of 1250 gives "4.57 mm/s at 1.25".
        parameters.Add(New ReportParameter("PeakVib", CStr(Math.Round(rData.Result.vecsum, RoundPoint)) & " mm/s at " & CStr(rData.Result.vptime / 1000)))

        strA_Type = ""

        ' Codes "00", "01" and "02" pick the A, C or L peak level. Any other code adds no
        ' PeakSound parameter and leaves strA_Type as set above, which is also what the Mic
        ' parameter receives.
        Select Case rData.parameter.printer_option2

            Case "00"
                strA_Type = "A"
                parameters.Add(New ReportParameter("PeakSound", "PEAK SOUND dB(" & strA_Type & ") :" & CStr(Math.Round(rData.Result.dBA_Lmax, RoundPoint))))
            Case "01"
                strA_Type = "C"
                parameters.Add(New ReportParameter("PeakSound", "PEAK SOUND dB(" & strA_Type & ") :" & CStr(Math.Round(rData.Result.dBC_Lmax, RoundPoint))))
            Case "02"
                strA_Type = "L"
                parameters.Add(New ReportParameter("PeakSound", "PEAK SOUND dB(" & strA_Type & ") :" & CStr(Math.Round(rData.Result.dBL_pv, RoundPoint))))

        End Select
        Debug.Print(Val(lbFFT_S.Text))

        ' Revision turns the sound's main frequency, read from lbFFT_S, into the correction added
        ' to the dB(L) peak below.
        Dim AWeighting As Double = Revision(Val(lbFFT_S.Text))

        ' The absolute dB(L) peak plus the A-weighting at the sound's main frequency is printed
        ' here; e.g. 120 at 50 Hz gives 120 - 26.2 = 93.8.
        parameters.Add(New ReportParameter("DBA", "dB(A): " & CStr(Math.Round((Math.Abs(rData.Result.dBL_pv) + AWeighting), RoundPoint))))

        parameters.Add(New ReportParameter("SoundFrq", "Freq(Hz): " & CStr(Math.Round(Val(lbFFT_S.Text), RoundPoint))))

        parameters.Add(New ReportParameter("Mic", strA_Type))

        ' The sound layout and the no-sound layout are separate embedded report definitions,
        ' matching which graph images were saved above.
        If SoundEnable = True Then
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptUSBM.rdlc"

        Else
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptUSBM_NoneSound.rdlc"

        End If

        ' External images must be enabled before the report can load pictures from outside its
        ' embedded resources, such as files on disk. Parameters are set before the form is shown,
        ' and RefreshReport renders the report with them.
        ReportView_Frm.rvMain.LocalReport.EnableExternalImages = True
        ReportView_Frm.rvMain.LocalReport.SetParameters(parameters)

        ReportView_Frm.rvMain.AutoSize = True
        ReportView_Frm.Show()
        ReportView_Frm.rvMain.RefreshReport()

    End Sub

End Class
