' Builds the two printable reports, a histogram report and an ECO report, for the shared viewer
' form ReportView_Frm. Each method follows the same path. It saves the on-screen graphs as PNG
' files, picks an embedded RDLC template depending on SoundEnable, and collects a common block of
' header parameters from the event record. It then adds measured values read from graph plots or
' grid cells, sets all parameters on the viewer, shows it and refreshes. Both methods write to the
' same image file names and load into the same viewer, so each report replaces whatever the
' previous one left there.
Imports System.IO.Ports
Imports NationalInstruments
Imports NationalInstruments.UI
Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the histogram report from rData plus the current contents of the histogram graphs and
    ''' the dvHistoMax grid, so those controls must already hold the data for this event. Max and
    ''' min values come from the plot arrays at HistogramVectorMaxIndex and HistogramVectorMinIndex,
    ''' while vector sum and sound figures are copied as text from grid cells.
    ''' </summary>
    Private Sub PrintData_Histogram(ByVal rData As stEventHead)

        ' Any runtime error, such as an out-of-range index, an empty grid row or a failed image
        ' save, skips only the failing statement and execution continues. A missing cell therefore
        ' produces a report without that parameter rather than an exception.
        On Error Resume Next

        ' When ConvertData succeeds, the converted vector sum and time replace the result fields
        ' of rData, and otherwise they keep their received values. CInt rounds half to even, so a
        ' converted time of 2.5 becomes 2 and 3.5 becomes 4.
        If ConvertData(Select_title) = True Then
            rData.Result.vecsum = CSng(dConvertVecSum)
            rData.Result.vptime = CInt(dConvertTime)
        End If


        ' SoundEnable decides both the template and whether the sound graph is saved as a fourth
        ' image. Without sound, the fourth file is not rewritten, so any copy from an earlier run
        ' stays on disk untouched.
        If SoundEnable = True Then
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptHistogram.rdlc"

            ' The histogram graphs are all saved with the same Point value regardless of
            ' SoundEnable, unlike the ECO report, whose value depends on how many graphs are
            ' saved.
            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpHistoZ, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpHistoY, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpHistoX, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph5.png", grpHistoS, New Point(3500, 1050))

        Else
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptHistogram_NoneSound.rdlc"

            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpHistoZ, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpHistoY, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpHistoX, New Point(3500, 1050))

        End If


        ' One list collects every parameter and is handed to the report in a single SetParameters
        ' call at the end.
        Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

        ' This header block of sixteen parameters is repeated unchanged in PrintData_ECO, so a
        ' renamed or added header field must be changed in both methods to stay consistent across
        ' templates.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProductVer", "WAVE ONRe V 1.5"))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SoftwareVer", "1.5"))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("LoggerID", fromIP(rData.parameter.ip)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProductSN", CStr(rData.ProductNo)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CalibrationDate", rData.CalibrationDate))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Project", rData.parameter.project))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UserName", rData.parameter.user))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Company", rData.parameter.company))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Location", rData.parameter.location))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateTime", fromEventTime(rData.Result.EventTime, True, True, True)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Measuring", fromMeasureMode(rData.parameter.measmode)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("RecordTime", fromREC(rData.Result.rec)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SamplingRate", fromSampling(rData.parameter.sampling)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("TimeInterval", fromTi(rData.parameter.ti)))
        ' Math.Round with a digit count rounds half to even, so with RoundPoint at 2 a trigger
        ' level of 0.125 prints as 0.12, not 0.13. CStr then formats the number using the current
        ' culture's decimal separator.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("TrigLevel", CStr(System.Math.Round(rData.parameter.geotrig, RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("BatteryLevel", CStr(rData.battery)))


        ' The X data of the first plot holds the sample times, which DataConverter turns into Date
        ' values. If the index is out of range, the error is skipped and the variable stays at the
        ' Date type's minimum value, which is what then gets printed.
        Dim VMaxTime As Date = CDate(DataConverter.Convert(grpHistoX.Plots(0).GetXData()(HistogramVectorMaxIndex), GetType(System.DateTime)))
        Dim VMinTime As Date = CDate(DataConverter.Convert(grpHistoX.Plots(0).GetXData()(HistogramVectorMinIndex), GetType(System.DateTime)))

        ' The same max and min indexes are used for the Z, Y and X plots, so each axis reports its
        ' value at that shared sample. For the same reason all three Max times, and likewise all
        ' three Min times, print the same time.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_Max", CStr(System.Math.Round(grpHistoZ.Plots(0).GetYData()(HistogramVectorMaxIndex), RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_MaxTime", Format$(VMaxTime, "yyyy-MM-dd HH:mm:ss")))

        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_Min", CStr(System.Math.Round(grpHistoZ.Plots(0).GetYData()(HistogramVectorMinIndex), RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Vert_MinTime", Format$(VMinTime, "yyyy-MM-dd HH:mm:ss")))

        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_Max", CStr(System.Math.Round(grpHistoY.Plots(0).GetYData()(HistogramVectorMaxIndex), RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_MaxTime", Format$(VMaxTime, "yyyy-MM-dd HH:mm:ss")))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_Min", CStr(System.Math.Round(grpHistoY.Plots(0).GetYData()(HistogramVectorMinIndex), RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Long_MinTime", Format$(VMinTime, "yyyy-MM-dd HH:mm:ss")))

        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_Max", CStr(System.Math.Round(grpHistoX.Plots(0).GetYData()(HistogramVectorMaxIndex), RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_MaxTime", Format$(VMaxTime, "yyyy-MM-dd HH:mm:ss")))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_Min", CStr(System.Math.Round(grpHistoX.Plots(0).GetYData()(HistogramVectorMinIndex), RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Trans_MinTime", Format$(VMinTime, "yyyy-MM-dd HH:mm:ss")))

        ' dvHistoMax is read by position: rows 0 to 3 hold max, max time, min and min time. Column
        ' 5 holds the vector sum and column 4 holds sound. Only the vector sum rows 0 and 1 are
        ' used here, with a unit suffix appended to the value.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("VectorSum", dvHistoMax.Rows(0).Cells(5).Value.ToString & " mm/sec"))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("VectorSum_Time", dvHistoMax.Rows(1).Cells(5).Value.ToString))

        ' The sound parameters are added only for the sound template, matching the template choice
        ' made at the top.
        If SoundEnable = True Then
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Sound_Max", dvHistoMax.Rows(0).Cells(4).Value.ToString))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Sound_MaxTime", dvHistoMax.Rows(1).Cells(4).Value.ToString))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Sound_Min", dvHistoMax.Rows(2).Cells(4).Value.ToString))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Sound_MinTime", dvHistoMax.Rows(3).Cells(4).Value.ToString))
            ' Codes "00" and "02" both give the A-weighted title and "01" gives C-weighted. Any
            ' other code adds no SoundTitle parameter at all.
            Select Case rData.parameter.printer_option2
                Case "00"
                    parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SoundTitle", "Sound (dB A)"))
                Case "01"
                    parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SoundTitle", "Sound (dB C)"))
                Case "02"
                    parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SoundTitle", "Sound (dB A)"))
            End Select
        End If

        ' A local report only renders images referenced from outside its definition when external
        ' images are enabled, and the saved graph PNGs are files on disk.
        ReportView_Frm.rvMain.LocalReport.EnableExternalImages = True
        ' The template was chosen earlier in the method, so these parameters are applied against
        ' the definition that will render.
        ReportView_Frm.rvMain.LocalReport.SetParameters(parameters)
        ReportView_Frm.rvMain.AutoSize = True

        ' The viewer is shown before rendering, and RefreshReport is what processes the report
        ' with the parameters and image files prepared above.
        ReportView_Frm.Show()
        ReportView_Frm.rvMain.RefreshReport()

    End Sub


    ''' <summary>
    ''' Fills the ECO report from rData and the dvVib and dvSound grids, after saving the real-time
    ''' graphs as images. Unlike the histogram report, the vibration and sound level tables come
    ''' entirely from grid text, and the sound rows are added whether or not sound is enabled; only
    ''' the template choice depends on SoundEnable.
    ''' </summary>
    Private Sub PrintData_ECO(ByVal rData As stEventHead)

        On Error Resume Next

        ' With sound, four graphs are saved using the smaller Point value of 500. Without sound,
        ' three graphs are saved using 1100, so the vertical size depends on how many graphs the
        ' report has to hold.
        If SoundEnable = True Then
            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpRTE_Z, New Point(3500, 500))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpRTE_Y, New Point(3500, 500))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpRTE_X, New Point(3500, 500))
            GRAPH_PNG_SAVE("c:\wavecall\graph5.png", grpRTE_S, New Point(3500, 500))
        Else
            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpRTE_Z, New Point(3500, 1100))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpRTE_Y, New Point(3500, 1100))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpRTE_X, New Point(3500, 1100))
        End If


        ' The parameter list is built before the template is chosen. Only the template has to be
        ' set before SetParameters, further down.
        Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProductVer", "WAVE ONRe V 1.5"))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SoftwareVer", "1.5"))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("LoggerID", fromIP(rData.parameter.ip)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProductSN", CStr(rData.ProductNo)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CalibrationDate", rData.CalibrationDate))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Project", rData.parameter.project))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UserName", rData.parameter.user))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Company", rData.parameter.company))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Location", rData.parameter.location))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateTime", fromEventTime(rData.Result.EventTime, True, True, True)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Measuring", fromMeasureMode(rData.parameter.measmode)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("RecordTime", fromREC(rData.Result.rec)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SamplingRate", fromSampling(rData.parameter.sampling)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("TimeInterval", fromTi(rData.parameter.ti)))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("TrigLevel", CStr(System.Math.Round(rData.parameter.geotrig, RoundPoint))))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("BatteryLevel", CStr(rData.battery)))

        '振動計
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_Lv", dvVib.Rows(0).Cells(1).Value.ToString))
        ' dvVib rows 0, 1 and 2 feed the V_, L_ and T_ groups. In each row, cells 1 through 9 map
        ' in order to Lv, Leq, Lmax, Lmin, L05, L10, L50, L90 and L95, and cell 0 is never read.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_Leq", dvVib.Rows(0).Cells(2).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_Lmax", dvVib.Rows(0).Cells(3).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_Lmin", dvVib.Rows(0).Cells(4).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_L05", dvVib.Rows(0).Cells(5).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_L10", dvVib.Rows(0).Cells(6).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_L50", dvVib.Rows(0).Cells(7).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_L90", dvVib.Rows(0).Cells(8).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("V_L95", dvVib.Rows(0).Cells(9).Value.ToString))

        ' Row 1 follows the same column layout as row 0.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_Lv", dvVib.Rows(1).Cells(1).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_Leq", dvVib.Rows(1).Cells(2).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_Lmax", dvVib.Rows(1).Cells(3).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_Lmin", dvVib.Rows(1).Cells(4).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_L05", dvVib.Rows(1).Cells(5).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_L10", dvVib.Rows(1).Cells(6).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_L50", dvVib.Rows(1).Cells(7).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_L90", dvVib.Rows(1).Cells(8).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("L_L95", dvVib.Rows(1).Cells(9).Value.ToString))

        ' Row 2 follows the same column layout, completing 27 vibration parameters.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_Lv", dvVib.Rows(2).Cells(1).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_Leq", dvVib.Rows(2).Cells(2).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_Lmax", dvVib.Rows(2).Cells(3).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_Lmin", dvVib.Rows(2).Cells(4).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_L05", dvVib.Rows(2).Cells(5).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_L10", dvVib.Rows(2).Cells(6).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_L50", dvVib.Rows(2).Cells(7).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_L90", dvVib.Rows(2).Cells(8).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("T_L95", dvVib.Rows(2).Cells(9).Value.ToString))

        '騒音計
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_Lp", dvSound.Rows(0).Cells(1).Value.ToString))
        ' dvSound uses the same nine-column layout as dvVib, starting at cell 1, which is read as
        ' Lp. Rows 0, 1 and 2 feed the A_, C_ and dbL_ groups.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_Leq", dvSound.Rows(0).Cells(2).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_Lmax", dvSound.Rows(0).Cells(3).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_Lmin", dvSound.Rows(0).Cells(4).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_L05", dvSound.Rows(0).Cells(5).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_L10", dvSound.Rows(0).Cells(6).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_L50", dvSound.Rows(0).Cells(7).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_L90", dvSound.Rows(0).Cells(8).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A_L95", dvSound.Rows(0).Cells(9).Value.ToString))

        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_Lp", dvSound.Rows(1).Cells(1).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_Leq", dvSound.Rows(1).Cells(2).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_Lmax", dvSound.Rows(1).Cells(3).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_Lmin", dvSound.Rows(1).Cells(4).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_L05", dvSound.Rows(1).Cells(5).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_L10", dvSound.Rows(1).Cells(6).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_L50", dvSound.Rows(1).Cells(7).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_L90", dvSound.Rows(1).Cells(8).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("C_L95", dvSound.Rows(1).Cells(9).Value.ToString))

        ' The dbL_ group reads row 2, so dvSound needs at least three rows. With fewer rows, these
        ' adds fail silently and the parameters are simply missing.
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_Lp", dvSound.Rows(2).Cells(1).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_Leq", dvSound.Rows(2).Cells(2).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_Lmax", dvSound.Rows(2).Cells(3).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_Lmin", dvSound.Rows(2).Cells(4).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_L05", dvSound.Rows(2).Cells(5).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_L10", dvSound.Rows(2).Cells(6).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_L50", dvSound.Rows(2).Cells(7).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_L90", dvSound.Rows(2).Cells(8).Value.ToString))
        parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("dbL_L95", dvSound.Rows(2).Cells(9).Value.ToString))

        ' The template is chosen here, before SetParameters. The sound parameters above are sent
        ' to either template.
        If SoundEnable = True Then
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptECO.rdlc"
        Else
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptECO_NoneSound.rdlc"
        End If

        ' Viewer setup matches the histogram report, so both reports leave the shared viewer in
        ' the same state.
        ReportView_Frm.rvMain.LocalReport.EnableExternalImages = True
        ReportView_Frm.rvMain.LocalReport.SetParameters(parameters)
        ReportView_Frm.rvMain.AutoSize = True

        ' Showing first and then refreshing renders the report with the images just saved and the
        ' parameters just set.
        ReportView_Frm.Show()
        ReportView_Frm.rvMain.RefreshReport()

    End Sub


End Class
