' Builds and shows the maximum-velocity report and runs two FTP download loops for logger data.
' PrintData_MaxVelocity copies the result grid into a data source, exports the graphs to PNG
' through GRAPH_PNG_SAVE, fills the report parameters from the event header and the dvMaxV grid,
' and shows the shared ReportView_Frm viewer. The start and stop menu items and RealTime_Timer
' drive CheckFTP, which polls the "usbdisk" listing and downloads a file only when its name
' differs from RealTime_LastFile. Real-time capture runs in a fixed order. StartRealData opens the
' connection and ReadTimer waits for ReturnInfo.ReadFlag, then writes the header and hands over to
' Request_Timer. Request_Timer then repeatedly calls CheckRealFTP, which downloads a chunk, and
' WriteFile appends that chunk to RealSaveFileName and plots it.
Imports System.IO
Imports System.Math
Imports System.Net
Imports Microsoft.Reporting.WinForms

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' rData supplies the logger, project and event fields for the header. The peak values come
    ''' from the dvMaxV grid and the result rows from dvMaxVel, so both grids must already be filled
    ''' for this event.
    ''' </summary>
    Private Sub PrintData_MaxVelocity(ByVal rData As stEventHead)

        ' When sound is disabled, column 6 of every result row is set to "0" before the grid is
        ' copied, so the report's table shows no sound values.
        For i As Integer = 0 To dvMaxVel.Rows.Count - 1
            If SoundEnable = False Then
                dvMaxVel.Rows(i).Cells(6).Value = "0"
            End If
        Next

        Dim resultSet As New DataSet()
        Dim resultTable As DataTable = GetDataTableFromDGV(dvMaxVel)

        Me.Cursor = Cursors.WaitCursor

        resultSet.Tables.Add(resultTable)
        ' The table name matches the "ResultData" data source name registered with the report
        ' below.
        resultSet.Tables(0).TableName = "ResultData"

        Dim resultView As DataView = resultSet.Tables(0).DefaultView


        Debug.Print(grpMaxV_Z.Plots(0).GetXData(0))

        ' The sound layout also exports the microphone graph as a fourth image. The layout without
        ' sound exports only the three geophone axes to the same file names.
        If SoundEnable = True Then
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptMaxVelocity.rdlc"
            ' GSize (3500, 1050) is divided by 1.7 and truncated inside GRAPH_PNG_SAVE, so each
            ' graph is exported at 2058 × 617 pixels.
            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpMaxV_Z, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpMaxV_Y, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpMaxV_X, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph5.png", grpMaxV_Mic, New Point(3500, 1050))
        Else
            ReportView_Frm.rvMain.LocalReport.ReportEmbeddedResource = "WaveCall.rptMaxVelocity_NoneSound.rdlc"
            GRAPH_PNG_SAVE("c:\wavecall\graph2.png", grpMaxV_Z, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph3.png", grpMaxV_Y, New Point(3500, 1050))
            GRAPH_PNG_SAVE("c:\wavecall\graph4.png", grpMaxV_X, New Point(3500, 1050))
        End If


        ' The viewer form is shared between prints, so old data sources are cleared first and only
        ' the current table is bound.
        ReportView_Frm.rvMain.LocalReport.DataSources.Clear()
        ReportView_Frm.rvMain.LocalReport.DataSources.Add(New ReportDataSource("ResultData", resultView))

        Dim _rp As New List(Of ReportParameter)


        _rp.Add(New ReportParameter("ProductVer", "WAVE ONRe V 1.5"))
        _rp.Add(New ReportParameter("SoftwareVer", "1.5"))

        ' The EnDecord_Module converters turn the raw header codes (IP, event time, mode, record
        ' time, sampling, interval) into the display strings the report shows.
        _rp.Add(New ReportParameter("LoggerID", EnDecord_Module.fromIP(rData.parameter.ip)))
        _rp.Add(New ReportParameter("ProductSN", CStr(rData.ProductNo)))
        _rp.Add(New ReportParameter("CalibrationDate", rData.CalibrationDate))

        _rp.Add(New ReportParameter("Project", rData.parameter.project))
        _rp.Add(New ReportParameter("UserName", rData.parameter.user))
        _rp.Add(New ReportParameter("Company", rData.parameter.company))
        _rp.Add(New ReportParameter("Location", rData.parameter.location))

        _rp.Add(New ReportParameter("DateTime", EnDecord_Module.fromEventTime(rData.Result.EventTime, True, True, True)))
        _rp.Add(New ReportParameter("Measuring", EnDecord_Module.fromMeasureMode(rData.parameter.measmode)))
        _rp.Add(New ReportParameter("RecordTime", EnDecord_Module.fromREC(rData.Result.rec)))
        _rp.Add(New ReportParameter("SamplingRate", EnDecord_Module.fromSampling(rData.parameter.sampling)))
        _rp.Add(New ReportParameter("TimeInterval", EnDecord_Module.fromTi(rData.parameter.ti)))

        ' The trigger level is rounded to RoundPoint decimal places, the same precision used for
        ' the computed maxima below.
        _rp.Add(New ReportParameter("TrigLevel", CStr(Round(rData.parameter.geotrig, RoundPoint))))
        _rp.Add(New ReportParameter("BatteryLevel", CStr(rData.battery)))
        ' In dvMaxV, row 0 holds each channel's peak and row 1 the time of that peak. Columns 0 to
        ' 4 map to Vert, Long, Trans, Sound and Vector in that order.
        _rp.Add(New ReportParameter("Vert_Max", dvMaxV.Rows(0).Cells(0).Value.ToString))
        _rp.Add(New ReportParameter("Vert_MaxTime", dvMaxV.Rows(1).Cells(0).Value.ToString))
        _rp.Add(New ReportParameter("Long_Max", dvMaxV.Rows(0).Cells(1).Value.ToString))
        _rp.Add(New ReportParameter("Long_MaxTime", dvMaxV.Rows(1).Cells(1).Value.ToString))
        _rp.Add(New ReportParameter("Trans_Max", dvMaxV.Rows(0).Cells(2).Value.ToString))
        _rp.Add(New ReportParameter("Trans_MaxTime", dvMaxV.Rows(1).Cells(2).Value.ToString))
        _rp.Add(New ReportParameter("Sound_Max", dvMaxV.Rows(0).Cells(3).Value.ToString))
        _rp.Add(New ReportParameter("Sound_MaxTime", dvMaxV.Rows(1).Cells(3).Value.ToString))
        _rp.Add(New ReportParameter("VectorData", dvMaxV.Rows(0).Cells(4).Value.ToString))
        _rp.Add(New ReportParameter("Vector_Time", dvMaxV.Rows(1).Cells(4).Value.ToString))


        ' With a MaxVectorFile set, that event file is read again to derive the Disp_* values.
        ' Without one, all three parameters become "Z: 0", "Y: 0" and "X: 0", so the report always
        ' receives them.
        If MaxVectorFile <> "" Then

            Dim rMaxData As stEventHead = ReadFile(MaxVectorFile, True)

            Dim Acc_X() As Double
            Dim Acc_Y() As Double
            Dim Acc_Z() As Double

            Dim Vel_X() As Double
            Dim Vel_Y() As Double
            Dim Vel_Z() As Double

            Dim Disp_X() As Double
            Dim Disp_Y() As Double
            Dim Disp_Z() As Double

            ' Outside histogram mode, the Geo arrays are passed to Integrate and the result's
            ' maximum is reported. In histogram mode the Histo arrays are passed instead, and
            ' their integrated maximum fills the same Disp_* parameters. Either way, the numeric
            ' value of the record-time string is passed as the second argument.
            If fromMeasureMode(rMaxData.parameter.measmode) <> "HISTOGRAM" Then
                Acc_X = Differential(rMaxData.RawData.Geo_X, Val(fromREC(rMaxData.Result.rec)))
                Disp_X = Integrate(rMaxData.RawData.Geo_X, Val(fromREC(rMaxData.Result.rec)))

                Acc_Y = Differential(rMaxData.RawData.Geo_Y, Val(fromREC(rMaxData.Result.rec)))
                Disp_Y = Integrate(rMaxData.RawData.Geo_Y, Val(fromREC(rMaxData.Result.rec)))

                Acc_Z = Differential(rMaxData.RawData.Geo_Z, Val(fromREC(rMaxData.Result.rec)))
                Disp_Z = Integrate(rMaxData.RawData.Geo_Z, Val(fromREC(rMaxData.Result.rec)))

                ' Max on an empty array throws, and no handler here catches it, so the report
                ' would not be shown.
                _rp.Add(New ReportParameter("Disp_Z", "Z: " & CStr(Round(Disp_Z.Max, RoundPoint))))
                _rp.Add(New ReportParameter("Disp_Y", "Y: " & CStr(Round(Disp_Y.Max, RoundPoint))))
                _rp.Add(New ReportParameter("Disp_X", "X: " & CStr(Round(Disp_X.Max, RoundPoint))))
            Else
                Acc_X = Differential(rMaxData.RawData.Histo_X, Val(fromREC(rMaxData.Result.rec)))
                Vel_X = Integrate(rMaxData.RawData.Histo_X, Val(fromREC(rMaxData.Result.rec)))

                Acc_Y = Differential(rMaxData.RawData.Histo_Y, Val(fromREC(rMaxData.Result.rec)))
                Vel_Y = Integrate(rMaxData.RawData.Histo_Y, Val(fromREC(rMaxData.Result.rec)))

                Acc_Z = Differential(rMaxData.RawData.Histo_Z, Val(fromREC(rMaxData.Result.rec)))
                Vel_Z = Integrate(rMaxData.RawData.Histo_Z, Val(fromREC(rMaxData.Result.rec)))

                _rp.Add(New ReportParameter("Disp_Z", "Z: " & CStr(Round(Vel_Z.Max, RoundPoint))))
                _rp.Add(New ReportParameter("Disp_Y", "Y: " & CStr(Round(Vel_Y.Max, RoundPoint))))
                _rp.Add(New ReportParameter("Disp_X", "X: " & CStr(Round(Vel_X.Max, RoundPoint))))
            End If


        Else
            _rp.Add(New ReportParameter("Disp_Z", "Z: 0"))
            _rp.Add(New ReportParameter("Disp_Y", "Y: 0"))
            _rp.Add(New ReportParameter("Disp_X", "X: 0"))
        End If

        ' Codes "00" and "02" both give the dB A title and "01" gives dB C. Any other code adds no
        ' SoundTitle parameter.
        Select Case rData.parameter.printer_option2
            Case "00"
                _rp.Add(New ReportParameter("SoundTitle", "Sound (dB A)"))
            Case "01"
                _rp.Add(New ReportParameter("SoundTitle", "Sound (dB C)"))
            Case "02"
                _rp.Add(New ReportParameter("SoundTitle", "Sound (dB A)"))

        End Select

        ' External images must be enabled for the report to load image files from disk, such as
        ' the PNGs written above.
        ReportView_Frm.rvMain.LocalReport.EnableExternalImages = True

        ' Parameters are set before Show and RefreshReport, so the first rendering already uses
        ' this event's values.
        ReportView_Frm.rvMain.LocalReport.SetParameters(_rp)
        ReportView_Frm.rvMain.AutoSize = True
        ReportView_Frm.Show()
        ReportView_Frm.rvMain.RefreshReport()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Temporarily enlarges the graph and its axis captions, writes it to FileName as PNG, then
    ''' restores the size. After an error the remaining steps still run, so the graph is restored,
    ''' and the error is shown at the end.
    ''' </summary>
    Public Overridable Overloads Sub GRAPH_PNG_SAVE(ByVal FileName As String, _
                                        ByRef Graph As NationalInstruments.UI.WindowsForms.ScatterGraph, _
                                        ByVal GSize As System.Drawing.Point)

        ' With Resume Next, every failing statement is skipped and execution falls through to
        ' IMGSAVE_ERR. No statement jumps to that label.
        On Error Resume Next
        Dim GIMG As Image

        ' myRect keeps the on-screen size so the graph can be put back after the export.
        Dim myRect As System.Drawing.Rectangle

        GIMG = New Bitmap(Graph.Width, Graph.Height)
        myRect = New System.Drawing.Rectangle
        myRect.X = 0
        myRect.Y = 0
        myRect.Width = Graph.Width
        myRect.Height = Graph.Height


        Graph.BeginUpdate()
        ' Fix truncates toward zero, e.g. 3500 / 1.7 = 2058.8 becomes 2058.
        Graph.Width = Fix(GSize.X / 1.7)
        Graph.Height = Fix(GSize.Y / 1.7)


        ' A wider Y axis leaves room for the 18 pt caption in the exported image.
        Graph.YAxes(0).MinimumWidth = 70

        Dim myFont As System.Drawing.Font
        myFont = Graph.YAxes(0).CaptionFont
        ' Both axis captions take the Y axis caption's family and style. Only the size changes.
        Graph.YAxes(0).CaptionFont = New Font(myFont.FontFamily, 18, myFont.Style, GraphicsUnit.Point)
        Graph.XAxes(0).CaptionFont = New Font(myFont.FontFamily, 18, myFont.Style, GraphicsUnit.Point)

        Graph.ToFile(FileName, NationalInstruments.UI.ImageType.Png)

        ' The captions return to a fixed 9 pt size rather than the size read into myFont.
        Graph.YAxes(0).CaptionFont = New Font(myFont.FontFamily, 9, myFont.Style, GraphicsUnit.Point)
        Graph.XAxes(0).CaptionFont = New Font(myFont.FontFamily, 9, myFont.Style, GraphicsUnit.Point)

        Graph.Width = myRect.Width
        Graph.Height = myRect.Height

        Graph.EndUpdate()

        ' The graph is redrawn at its restored on-screen size after EndUpdate.
        Graph.Update()
        Graph.Refresh()
        GIMG.Dispose()

' Err.Number is still non-zero here if any statement above failed, so one message box reports that
' error.
IMGSAVE_ERR:
        If Err.Number <> 0 Then MsgBox(Err.Description)

    End Sub


    ''' <summary>
    ''' Exports a Legend the same way as the graph overload, temporarily enlarging the whole legend
    ''' font to 18 pt and setting it to 9 pt afterwards.
    ''' </summary>
    Public Overridable Overloads Sub GRAPH_PNG_SAVE(ByVal FileName As String, _
                                    ByRef GraphLegend As NationalInstruments.UI.WindowsForms.Legend, _
                                    ByVal GSize As System.Drawing.Point)

        On Error Resume Next
        Dim GIMG As Image

        Dim myRect As System.Drawing.Rectangle

        GIMG = New Bitmap(GraphLegend.Width, GraphLegend.Height)
        myRect = New System.Drawing.Rectangle
        myRect.X = 0
        myRect.Y = 0
        myRect.Width = GraphLegend.Width
        myRect.Height = GraphLegend.Height

        GraphLegend.BeginUpdate()
        ' With GSize (3500, 1050), the legend is exported at 2058 × 617 pixels.
        GraphLegend.Width = Fix(GSize.X / 1.7)
        GraphLegend.Height = Fix(GSize.Y / 1.7)

        Dim myFont As System.Drawing.Font
        myFont = GraphLegend.Font
        GraphLegend.Font = New Font(myFont.FontFamily, 18, myFont.Style, GraphicsUnit.Point)


        GraphLegend.ToFile(FileName, NationalInstruments.UI.ImageType.Png)
        GraphLegend.Font = New Font(myFont.FontFamily, 9, myFont.Style, GraphicsUnit.Point)

        GraphLegend.Width = myRect.Width
        GraphLegend.Height = myRect.Height
        GraphLegend.EndUpdate()
        GraphLegend.Refresh()


        GraphLegend.EndUpdate()
        GIMG.Dispose()

IMGSAVE_ERR:
        If Err.Number <> 0 Then MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Any error from building the directory object or reading the local file's length is only
    ''' written to the debug output.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim ftpserver As DirectoryInfo


        Try

            ftpserver = New DirectoryInfo("ftp://172.30.1.202/realtime/")

            Debug.Print(FileLen("c:\smartcall\data.txt"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Dim nc As New System.Net.WebClient

        nc.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

    End Sub


    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        If RealTimeFlag Then

        End If
    End Sub

    ''' <summary>
    ''' Polling starts with an immediate CheckFTP call. RealTime_StartTime marks that call, so the
    ''' timer's next poll is a full interval later.
    ''' </summary>
    Private Sub StartToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click


        RealTimeFlag = True
        ToolStripStatusLabel1.BackColor = Color.LightGreen
        RealTime_StartTime = Now
        CheckFTP()

        RealTime_Timer.Enabled = True
    End Sub

    ''' <summary>
    ''' Stopping disables the timer, so no further CheckFTP calls run until Start is chosen again.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        RealTimeFlag = False
        ToolStripStatusLabel1.BackColor = Color.Orange
        RealTime_Timer.Enabled = False
    End Sub

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        RealTimeDownload.Show()
    End Sub

    ''' <summary>
    ''' The timer may tick more often than Realtime_Interval. With an interval of 60, CheckFTP runs
    ''' only once 60 seconds have passed since the last poll, and the start time is then reset.
    ''' </summary>
    Private Sub RealTime_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RealTime_Timer.Tick
        If DateDiff(DateInterval.Second, RealTime_StartTime, Now) >= Realtime_Interval Then
            RealTime_StartTime = Now
            CheckFTP()
        End If


    End Sub
    ''' <summary>
    ''' Takes the last entry of the "usbdisk" listing as the folder, then that folder's last entry
    ''' as the newest file. With an empty listing the index is -1, the empty Catch swallows the
    ''' error, and nothing happens.
    ''' </summary>
    Private Sub CheckFTP()
        Dim sRoot As String = ""
        Dim sFolder As String
        Dim sContent As String

        ' sRoot, read from the SAVE/PATH entry of the INI file, is the local folder that downloads
        ' go into.
        INIControl.GetINI("SAVE", "PATH", sRoot)

        'ファイルリストの取得

        Dim FileList As New List(Of String)

        Try
            FileList.AddRange(GetList("usbdisk"))
            ' DoEvents keeps the form responsive between the two FTP listings.
            System.Windows.Forms.Application.DoEvents()
            Debug.Print(FileList.Count)

            sFolder = FileList.Item(FileList.Count - 1)
            FileList.Clear()
            FileList.AddRange(GetList(sFolder))
            System.Windows.Forms.Application.DoEvents()

            sContent = FileList.Item(FileList.Count - 1)

            ToolStripStatusLabel1.Text = "RealData:/" & sContent & " [" & Now & "]"

            ' Only a name different from the last one seen triggers a download and a directory
            ' refresh. A repeated name just updates the timestamp in the status bar.
            If RealTime_LastFile <> sContent Then
                ToolStripStatusLabel1.Text = "RealData:/" & sContent & " [" & "NEW" & "]"

                RealTime_LastFile = sContent

                Debug.Print(sContent)

                ' A listing entry is split on "/" into the folder and the file name. An entry
                ' without "/" makes parts(1) out of range, and the empty Catch swallows that
                ' error.
                If sContent.EndsWith(".txt") Then
                    Dim parts() As String = sContent.Split("/")
                    Download_FTP(parts(0), sRoot, parts(1))

                End If
                System.Windows.Forms.Application.DoEvents()

                Call RefreshDir()

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        StartRealData()

    End Sub

    ''' <summary>
    ''' Cancelling the save dialog returns before any state changes, so no connection is opened.
    ''' </summary>
    Private Sub StartRealData()

        Dim saveFileDialog1 As New SaveFileDialog()

        If saveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Return
        End If

        ToolStripStatusLabel1.BackColor = Color.LightGreen
        RealSaveFileName = saveFileDialog1.FileName
        DownloadCount = 0
        ' ReadFlag is cleared before the connect command, so ReadTimer_Tick reacts only once the
        ' flag is set again after this start.
        ReturnInfo.ReadFlag = False
        LanControl.COMMAND_REAL_CONNECTION()
        ReadTimer.Enabled = True


        grpRTG_Z.ClearData()
        grpRTG_Y.ClearData()
        grpRTG_X.ClearData()
        grpRTG_S.ClearData()
        RTCount = 0
        ' Each real-time plot keeps up to 100000 points of history.
        grpRTG_X.Plots(0).HistoryCapacity = 100000
        grpRTG_Y.Plots(0).HistoryCapacity = 100000
        grpRTG_Z.Plots(0).HistoryCapacity = 100000
        grpRTG_S.Plots(0).HistoryCapacity = 100000

        ' Switches to the fifth tab so the live graphs are visible.
        TabControl1.SelectedIndex = 4


    End Sub

    ''' <summary>
    ''' Unlike CheckFTP, this takes the first entry of the "realtime" listing and does not compare
    ''' it with RealTime_LastFile. Every call downloads and appends that entry if it is a .txt file.
    ''' </summary>
    Private Sub CheckRealFTP()
        Dim sRoot As String = ""
        Dim sContent As String

        INIControl.GetINI("SAVE", "PATH", sRoot)

        'ファイルリストの取得

        Dim FileList As New List(Of String)

        Try
            FileList.AddRange(GetList("realtime"))
            System.Windows.Forms.Application.DoEvents()
            Debug.Print(FileList.Count)
            System.Windows.Forms.Application.DoEvents()

            ' An empty listing makes Item(0) throw, and the handler only prints "Nothing".
            sContent = FileList.Item(0)

            ToolStripStatusLabel1.Text = "RealData:/" & sContent & " [" & Now & "]"

            ToolStripStatusLabel1.Text = "RealData:/" & sContent & " [" & "NEW" & "]"

            RealTime_LastFile = sContent

            Debug.Print(sContent)

            If sContent.EndsWith(".txt") Then
                Dim parts() As String = sContent.Split("/")
                RealDownload_FTP(parts(0), sRoot, parts(1))
                ' WriteFile reads the local copy at sRoot plus "\" followed by the folder and file
                ' names joined with no separator between them.
                WriteFile(sRoot & "\" & parts(0) & parts(1))
            End If
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            Debug.Print("Nothing")
        End Try

    End Sub

    Private Sub StartToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem1.Click
        StartRealData()
    End Sub

    Private Sub RTGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTGraphToolStripMenuItem.Click
        TabControl1.SelectedTab = TabPage5
    End Sub

    Private Sub OpenRealTimeDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenRealTimeDataToolStripMenuItem.Click
        Form1.Show()
    End Sub

    ''' <summary>
    ''' Request_Timer is enabled only by ReadTimer_Tick once the header has been written, so chunks
    ''' are fetched only after a capture has started.
    ''' </summary>
    Private Sub Request_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Request_Timer.Tick

        CheckRealFTP()

    End Sub

    ''' <summary>
    ''' Stopping halts chunk requests and closes the real-time connection. ReadTimer is not changed
    ''' here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, StopToolStripMenuItem1.Click
        Request_Timer.Enabled = False
        LanControl.COMMAND_REAL_CLOSE()
    End Sub

    ''' <summary>
    ''' ReadTimer acts only once ReadFlag is set. It clears the flag, writes DATA.TXT, sends the
    ''' request, starts Request_Timer and disables itself, so this sequence runs once per
    ''' StartRealData.
    ''' </summary>
    Private Sub ReadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadTimer.Tick
        If ReturnInfo.ReadFlag Then
            ReturnInfo.ReadFlag = False
            MakeHeadFile("DATA.TXT")
            LanControl.COMMAND_REAL_REQUEST()
            Request_Timer.Enabled = True
            ReadTimer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the logger info ReturnInfo holds as label,value lines into FileName beside
    ''' RealSaveFileName: the header of a real-time capture.
    ''' </summary>
    Private Sub MakeHeadFile(ByVal FileName As String)
        ' The header goes into the folder of RealSaveFileName and overwrites any earlier DATA.TXT
        ' there.
        Dim text_out As New StreamWriter(Path.Combine(Path.GetDirectoryName(RealSaveFileName), FileName), False, System.Text.Encoding.UTF8)
        text_out.WriteLine("Date/Time," & ReturnInfo.dTime)
        text_out.WriteLine("Battery," & ReturnInfo.Battery)
        text_out.WriteLine("Project," & ReturnInfo.ProjectName)
        text_out.WriteLine("Company," & ReturnInfo.CompanyName)
        text_out.WriteLine("User Name," & ReturnInfo.UserName)
        text_out.WriteLine("Location," & ReturnInfo.Location)
        text_out.WriteLine("USB Size," & ReturnInfo.USBSize)
        text_out.WriteLine("Used USB," & ReturnInfo.UsedUSB)
        text_out.WriteLine("USB Events," & ReturnInfo.USBEventCount)
        text_out.WriteLine("Record Time," & ReturnInfo.RecordTime)
        text_out.WriteLine("Method," & ReturnInfo.MeasureMode)
        text_out.WriteLine("Unit," & ReturnInfo.Unit)
        text_out.WriteLine("Geo Trigger," & ReturnInfo.GeoTrigger)
        text_out.WriteLine("Eco Trigger," & ReturnInfo.EcoTrigger)
        text_out.WriteLine("Mic Trigger," & ReturnInfo.MicTrigger)
        text_out.WriteLine("Time Interval," & ReturnInfo.Ti)
        text_out.WriteLine("Sampling," & ReturnInfo.Sampling)
        text_out.WriteLine("IP," & ReturnInfo.IP)
        text_out.WriteLine("Port," & ReturnInfo.Port)
        text_out.WriteLine("Self Test X," & ReturnInfo.SelfX)
        text_out.WriteLine("Self Test Y," & ReturnInfo.SelfY)
        text_out.WriteLine("Self Test Z," & ReturnInfo.SelfZ)
        text_out.WriteLine("Self Test Mic," & ReturnInfo.SelfMic)
        text_out.Close()
    End Sub

    ''' <summary>
    ''' Appends the lines of one downloaded real-time chunk (time,Z,Y,X,mic) to RealSaveFileName
    ''' and plots each sample on the Real Time (GEO) graphs, time on X.
    ''' </summary>
    Private Sub WriteFile(ByVal FileName As String)
        ' Chunks are appended in UTF-8, so RealSaveFileName grows with every download since
        ' capture started.
        Dim text_out As New StreamWriter(RealSaveFileName, True, System.Text.Encoding.UTF8)
        For Each txt As String In File.ReadAllLines(FileName)
            ' Val takes the leading number of each field and gives 0 when there is none. A line
            ' with fewer than five fields makes the parts index out of range.
            Dim parts() As String = txt.Split(","c)
            text_out.WriteLine(txt)
            grpRTG_Z.Plots(0).PlotXYAppend(Val(parts(0)), Val(parts(1)))
            grpRTG_Y.Plots(0).PlotXYAppend(Val(parts(0)), Val(parts(2)))
            grpRTG_X.Plots(0).PlotXYAppend(Val(parts(0)), Val(parts(3)))
            grpRTG_S.Plots(0).PlotXYAppend(Val(parts(0)), Val(parts(4)))
            ' RTCount counts samples across all chunks since StartRealData reset it. DownloadCount
            ' counts the chunks themselves.
            RTCount += 1
        Next
        text_out.Close()
        DownloadCount += 1
    End Sub
End Class
