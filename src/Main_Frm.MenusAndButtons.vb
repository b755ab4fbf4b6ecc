' Lays out the main form's chart panels whenever the form resizes, and handles the menu and button
' actions for opening setup forms and for viewing, exporting and deleting recorded event files.
' ResizeForm stacks the graph groups on each tab page in four equal rows when SoundEnable is set,
' or in three rows with the sound panels and grid columns hidden when it is not. The event buttons
' work from the file path in column 12 of the current or selected dvList rows, read it through
' ReadFile, and either hand the result to another form or write it out as CSV. Download and
' connect return early while RealTimeFlag is set, and connect writes its settings to the INI file
' before asking for a save folder.
Imports System.IO.Ports
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    Private Sub ResizeForm()
        ' Any statement that throws here is skipped and layout goes on with the next one, so a
        ' missing grid column or a tab page that has no size yet does not stop the rest of the
        ' panels from being placed.
        On Error Resume Next

        ' h and w are Integer, so each Double result of "/" or "* 0.9" is rounded to a whole pixel
        ' when it is assigned.
        Dim h, w As Integer

        ' With sound, each tab gets a fourth row for the sound or mic panel, and column 3 (column
        ' 4 on the histogram grid) is shown in the peak grids.
        If SoundEnable = True Then
            'for Geo only

            'for far and no far
            dvMax.Columns.Item(3).Visible = True
            dvSpectrumMax.Columns.Item(3).Visible = True
            dvMaxV.Columns.Item(3).Visible = True
            dvMax_RTG.Columns.Item(3).Visible = True
            dvSound.Visible = True
            dvHistoMax.Columns.Item(4).Visible = True

            grpdb.Visible = True
            fftDB.Visible = True
            grpSpecS.Visible = True

            grpMaxV_Mic.Visible = True
            grpRTG_S.Visible = True
            lbFFT_S.Visible = True
            grpRTE_S.Visible = True
            grpHistoS.Visible = True

            ' The rows share the space below the top grid, less a 10 pixel margin. For example,
            ' TabPage1.Height 610 and dvMax.Height 100 give h = (610 - 110) / 4 = 125, so the rows
            ' start at 105, 230, 355 and 480 and end at 605.
            h = (TabPage1.Height - (dvMax.Height + 10)) / 4
            w = TabPage1.Width - 5

            grpZ.Height = h
            grpY.Height = h
            grpX.Height = h
            grpdb.Height = h

            grpZ.Top = (dvMax.Height) + 5
            grpY.Top = (h + grpZ.Top)
            grpX.Top = (h + grpY.Top)
            grpdb.Top = (h + grpX.Top)

            fftZ.Height = h
            fftY.Height = h
            fftX.Height = h
            fftDB.Height = h

            fftZ.Top = (dvMax.Height) + 5
            ' Each fft panel takes its Top from the grp row above its partner, so it lines up with
            ' that graph group; the grp tops must therefore be set first.
            fftY.Top = (h + grpZ.Top)
            fftX.Top = (h + grpY.Top)
            fftDB.Top = (h + grpX.Top)

            grpZ.Width = w
            grpY.Width = w
            grpX.Width = w
            grpdb.Width = w

            fftZ.Width = TabPage1.Width - w - 5
            fftY.Width = TabPage1.Width - w - 5
            fftX.Width = TabPage1.Width - w - 5
            fftDB.Width = TabPage1.Width - w - 5

            ' The fft panels start one pixel right of the graph groups, whose width is w.
            fftZ.Left = grpZ.Width + 1
            fftY.Left = grpZ.Width + 1
            fftX.Left = grpZ.Width + 1
            fftDB.Left = grpZ.Width + 1

            ' The spectrum tab reserves the same top strip as dvMax, measured from dvMax's height.
            h = (TabPage2.Height - (dvMax.Height + 10)) / 4
            w = TabPage2.Width - 5

            grpSpecZ.Height = h
            grpSpecY.Height = h
            grpSpecX.Height = h
            grpSpecS.Height = h

            grpSpecZ.Top = (dvMax.Height) + 5
            grpSpecY.Top = (h + grpSpecZ.Top)
            grpSpecX.Top = (h + grpSpecY.Top)
            grpSpecS.Top = (h + grpSpecX.Top)

            grpSpecZ.Width = w
            grpSpecY.Width = w
            grpSpecX.Width = w
            grpSpecS.Width = w

            h = (TabPage4.Height - (dvMaxV.Height + 10)) / 4
            w = TabPage4.Width - 5
            grpMaxV_Z.Height = h
            grpMaxV_Y.Height = h
            grpMaxV_X.Height = h
            grpMaxV_Mic.Height = h

            grpMaxV_Z.Top = (dvMaxV.Height) + 5
            grpMaxV_Y.Top = (h + grpMaxV_Z.Top)
            grpMaxV_X.Top = (h + grpMaxV_Y.Top)
            grpMaxV_Mic.Top = (h + grpMaxV_X.Top)


            grpMaxV_Z.Width = w
            grpMaxV_Y.Width = w
            grpMaxV_X.Width = w
            grpMaxV_Mic.Width = w

            h = (TabPage3.Height - (dvHistoMax.Height + 10)) / 4
            w = TabPage3.Width - 5
            grpHistoZ.Height = h
            grpHistoY.Height = h
            grpHistoX.Height = h
            grpHistoS.Height = h

            grpHistoZ.Top = (dvHistoMax.Height) + 5
            grpHistoY.Top = (h + grpHistoZ.Top)
            grpHistoX.Top = (h + grpHistoY.Top)
            grpHistoS.Top = (h + grpHistoX.Top)

            grpHistoZ.Width = w
            grpHistoY.Width = w
            grpHistoX.Width = w
            grpHistoS.Width = w

            ' The RTG rows on TabPage1 leave room for two grid heights above them, and the graphs
            ' take 90% of the width so the lbFFT column fits beside them.
            h = (TabPage1.Height - (dvMax_RTG.Height * 2 + 10)) / 4
            w = TabPage1.Width * 0.9

            grpRTG_Z.Height = h
            grpRTG_Y.Height = h
            grpRTG_X.Height = h
            grpRTG_S.Height = h
            grpRTG_Z.Top = (dvMax_RTG.Height * 2) + 5
            grpRTG_Y.Top = (h + grpRTG_Z.Top)
            grpRTG_X.Top = (h + grpRTG_Y.Top)
            grpRTG_S.Top = (h + grpRTG_X.Top)

            lbFFT_Z.Height = h
            lbFFT_Y.Height = h
            lbFFT_X.Height = h
            lbFFT_S.Height = h
            lbFFT_Z.Top = (dvMax_RTG.Height * 2) + 5
            lbFFT_Y.Top = (h + grpRTG_Z.Top)
            lbFFT_X.Top = (h + grpRTG_Y.Top)
            lbFFT_S.Top = (h + grpRTG_X.Top)


            grpRTG_Z.Width = w
            grpRTG_Y.Width = w
            grpRTG_X.Width = w
            grpRTG_S.Width = w

            ' This gives the remaining 10% less 5 pixels. For example, a width of 1000 gives w =
            ' 900, so each lbFFT is 95 wide and starts at Left 901.
            lbFFT_Z.Width = TabPage1.Width - w - 5
            lbFFT_Y.Width = TabPage1.Width - w - 5
            lbFFT_X.Width = TabPage1.Width - w - 5
            lbFFT_S.Width = TabPage1.Width - w - 5

            lbFFT_Z.Left = grpRTG_Z.Width + 1
            lbFFT_Y.Left = grpRTG_Z.Width + 1
            lbFFT_X.Left = grpRTG_Z.Width + 1
            lbFFT_S.Left = grpRTG_Z.Width + 1

            ' With sound, the RTE rows sit below twice dvVib's height; the three-row layout below
            ' reserves only one dvVib height.
            h = (TabPage1.Height - (dvVib.Height * 2 + 10)) / 4
            w = TabPage1.Width - 5

            grpRTE_Z.Height = h
            grpRTE_Y.Height = h
            grpRTE_X.Height = h
            grpRTE_S.Height = h
            grpRTE_Z.Top = (dvVib.Height * 2) + 5
            grpRTE_Y.Top = (h + grpRTE_Z.Top)
            grpRTE_X.Top = (h + grpRTE_Y.Top)
            grpRTE_S.Top = (h + grpRTE_X.Top)

            grpRTE_Z.Width = w
            grpRTE_Y.Width = w
            grpRTE_X.Width = w
            grpRTE_S.Width = w
        Else
            ' Without sound, the sound and mic panels on every tab are hidden, along with the
            ' dvSound grid.
            grpdb.Visible = False
            fftDB.Visible = False

            grpSpecS.Visible = False

            grpMaxV_Mic.Visible = False
            grpRTG_S.Visible = False
            lbFFT_S.Visible = False

            grpRTE_S.Visible = False

            dvSound.Visible = False
            'for GEOO only
            dvMax.Columns.Item(3).Visible = False
            dvSpectrumMax.Columns.Item(3).Visible = False
            dvMaxV.Columns.Item(3).Visible = False
            dvMax_RTG.Columns.Item(3).Visible = False

            dvHistoMax.Columns.Item(4).Visible = False

            grpHistoS.Visible = False

            ' Three rows share the same space. With the numbers above, (610 - 110) / 3 = 166.67
            ' rounds to 167, so the rows start at 105, 272 and 439, and the last one ends at 606,
            ' one pixel lower than with four rows.
            h = (TabPage1.Height - (dvMax.Height + 10)) / 3
            w = TabPage1.Width - 5

            grpZ.Height = h
            grpY.Height = h
            grpX.Height = h

            grpZ.Top = (dvMax.Height) + 5
            grpY.Top = (h + grpZ.Top)
            grpX.Top = (h + grpY.Top)

            fftZ.Height = h
            fftY.Height = h
            fftX.Height = h

            fftZ.Top = (dvMax.Height) + 5
            fftY.Top = (h + grpZ.Top)
            fftX.Top = (h + grpY.Top)

            grpZ.Width = w
            grpY.Width = w
            grpX.Width = w

            fftZ.Width = TabPage1.Width - w - 5
            fftY.Width = TabPage1.Width - w - 5
            fftX.Width = TabPage1.Width - w - 5

            fftZ.Left = grpZ.Width + 1
            fftY.Left = grpZ.Width + 1
            fftX.Left = grpZ.Width + 1

            h = (TabPage2.Height - (dvMax.Height + 10)) / 3
            w = TabPage2.Width - 5

            grpSpecZ.Height = h
            grpSpecY.Height = h
            grpSpecX.Height = h

            grpSpecZ.Top = (dvMax.Height) + 5
            grpSpecY.Top = (h + grpSpecZ.Top)
            grpSpecX.Top = (h + grpSpecY.Top)

            grpSpecZ.Width = w
            grpSpecY.Width = w
            grpSpecX.Width = w

            h = (TabPage4.Height - (dvMaxV.Height + 10)) / 3
            w = TabPage4.Width - 5
            grpMaxV_Z.Height = h
            grpMaxV_Y.Height = h
            grpMaxV_X.Height = h

            grpMaxV_Z.Top = (dvMaxV.Height) + 5
            grpMaxV_Y.Top = (h + grpMaxV_Z.Top)
            grpMaxV_X.Top = (h + grpMaxV_Y.Top)

            grpMaxV_Z.Width = w
            grpMaxV_Y.Width = w
            grpMaxV_X.Width = w

            h = (TabPage3.Height - (dvHistoMax.Height + 10)) / 3
            w = TabPage3.Width - 5
            grpHistoZ.Height = h
            grpHistoY.Height = h
            grpHistoX.Height = h

            ' The histogram rows start 7 pixels below their grid in this layout, not 5 as in the
            ' four-row case.
            grpHistoZ.Top = (dvHistoMax.Height) + 7
            grpHistoY.Top = (h + grpHistoZ.Top)
            grpHistoX.Top = (h + grpHistoY.Top)

            grpHistoZ.Width = w
            grpHistoY.Width = w
            grpHistoX.Width = w

            h = (TabPage1.Height - (dvMax_RTG.Height * 2 + 10)) / 3
            w = TabPage1.Width * 0.9

            grpRTG_Z.Height = h
            grpRTG_Y.Height = h
            grpRTG_X.Height = h
            grpRTG_Z.Top = (dvMax_RTG.Height * 2) + 5
            grpRTG_Y.Top = (h + grpRTG_Z.Top)
            grpRTG_X.Top = (h + grpRTG_Y.Top)

            lbFFT_Z.Height = h
            lbFFT_Y.Height = h
            lbFFT_X.Height = h
            lbFFT_Z.Top = (dvMax_RTG.Height * 2) + 5
            lbFFT_Y.Top = (h + grpRTG_Z.Top)
            lbFFT_X.Top = (h + grpRTG_Y.Top)

            grpRTG_Z.Width = w
            grpRTG_Y.Width = w
            grpRTG_X.Width = w

            lbFFT_Z.Width = TabPage1.Width - w - 5
            lbFFT_Y.Width = TabPage1.Width - w - 5
            lbFFT_X.Width = TabPage1.Width - w - 5

            lbFFT_Z.Left = grpRTG_Z.Width + 1
            lbFFT_Y.Left = grpRTG_Z.Width + 1
            lbFFT_X.Left = grpRTG_Z.Width + 1

            h = (TabPage1.Height - (dvVib.Height * 1 + 10)) / 3
            w = TabPage1.Width - 5

            grpRTE_Z.Height = h
            grpRTE_Y.Height = h
            grpRTE_X.Height = h
            grpRTE_Z.Top = (dvVib.Height * 1) + 5
            grpRTE_Y.Top = (h + grpRTE_Z.Top)
            grpRTE_X.Top = (h + grpRTE_Y.Top)


            grpRTE_Z.Width = w
            grpRTE_Y.Width = w
            grpRTE_X.Width = w

        End If
    End Sub

    Private Sub Main_Frm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
    End Sub

    ''' <summary>
    ''' The whole layout is recomputed on every resize event, including the one raised while the
    ''' form is first shown.
    ''' </summary>
    Private Sub Main_Frm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ResizeForm()
    End Sub

    ''' <summary>
    ''' LanControl is closed before End, because End stops the process at once without raising the
    ''' form closing events.
    ''' </summary>
    Private Sub EndToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndToolStripMenuItem.Click
        If MsgBox("Exit Program?", vbYesNo) = MsgBoxResult.Yes Then
            LanControl.Close()
            End
        End If
    End Sub

    Private Sub LevelSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelSetupToolStripMenuItem.Click
        LevelSetup_Frm.Show()
    End Sub

    Private Sub WAVEONSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WAVEONSetupToolStripMenuItem.Click
        WaveONSetup_Frm.Show()
    End Sub

    Private Sub WCDMASetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WCDMASetupToolStripMenuItem.Click
        WCDMASetup_Frm.Show()
    End Sub

    Private Sub btShaChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btShaChart.Click
        ' Column 12 of the current list row holds the event file's path. The chart form gets both
        ' the data read from that file and the path itself.
        SHAChart_Frm.readData = ReadFile(dvList.CurrentRow.Cells(12).Value, True)
        SHAChart_Frm.FileName = dvList.CurrentRow.Cells(12).Value
        SHAChart_Frm.Show()
    End Sub

    ''' <summary>
    ''' One row a selected event, in list order. PPV is the largest of the three axis peaks; an event
    ''' without mic samples gets the MicPeak -100000 that Draw_Graph leaves out.
    ''' </summary>
    Private Sub btSD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSD.Click
        ' Each click replaces ReturnData with a new list, so only the rows selected now are passed
        ' on.
        ScaleDistance_Frm.ReturnData = New List(Of stSD)
        ' Selecting cells gives one entry per cell, so the rows are reduced to distinct ones and
        ' sorted by index. For example, cells picked in rows 5, 2 and 5 give rows 2 and 5, in that
        ' order.
        For Each r As DataGridViewRow In dvList.SelectedCells.Cast(Of DataGridViewCell).Select(Function(c) c.OwningRow).Distinct.OrderBy(Function(c) c.Index)
            ' Column 4 maps to the vertical peak, column 5 to the longitudinal peak and column 6
            ' to the transverse peak. For example, 1.2, 3.4 and 0.8 give a PPV of 3.4. Each row's
            ' file is read again only to check its mic sample count.
            ScaleDistance_Frm.ReturnData.Add(New stSD With {.dDate = r.Cells(1).Value, .Serial = r.Cells(2).Value, .TranPeak = r.Cells(6).Value, .VertPeak = r.Cells(4).Value, .LongPeak = r.Cells(5).Value, _
                .MicPeak = If(ReadFile(r.Cells(12).Value, False).geo_dbl_NumOfEvents > 0, r.Cells(7).Value, -100000), .PPV = Math.Max(Math.Max(r.Cells(4).Value, r.Cells(5).Value), r.Cells(6).Value), .Location = r.Cells(9).Value})
        Next
        ' LoadData runs before Show, so the form already has the new list when it appears.
        ScaleDistance_Frm.LoadData()
        ScaleDistance_Frm.Show()
    End Sub

    Private Sub DownloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadToolStripMenuItem.Click
        ' The logger download form is not opened while real-time mode is running.
        If ((RealTimeFlag = True)) Then
            Exit Sub
        End If
        DataLogger_Frm.Show()
    End Sub

    Private Sub ConnectionSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectionSetupToolStripMenuItem.Click
        EthernetSetup_Frm.Show()
    End Sub

    Private Sub btConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btConnect.Click
        Dim target, outPath As String
        Dim folderDialog As FolderBrowserDialog

        If (RealTimeFlag = True) Then
            Exit Sub

        End If

        ' The connection fields are written to the INI file before the folder dialog opens, so
        ' they are kept even if the dialog is cancelled.
        INIControl.SetINI("SETUP", "IP", txtIP.Text)
        INIControl.SetINI("SETUP", "PORT", txtPort.Text)
        INIControl.SetINI("SETUP", "ID", txtID.Text)
        INIControl.SetINI("SETUP", "PASS", txtPass.Text)

        ' target is reset to empty before GetINI is given it, and the dialog opens at whatever
        ' path target holds afterwards.
        target = ""
        INIControl.GetINI("SAVE", "PATH", target)
        folderDialog = New System.Windows.Forms.FolderBrowserDialog
        folderDialog.SelectedPath = target
        If folderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            outPath = folderDialog.SelectedPath
            ' The save path is stored, and the logger form opened, only when a folder is
            ' confirmed.
            INIControl.SetINI("SAVE", "PATH", outPath)

            DataLogger_Frm.Show()

        End If
    End Sub

    Private Sub btExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExport.Click
        Dim saveDialog As New SaveFileDialog()
        saveDialog.Filter = "CSV file (*.csv)|*.csv"
        If saveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Passing True makes Save_File show a message when the save completes.
            Save_File(saveDialog.FileName, True)
        End If
    End Sub

    ''' <summary>
    ''' The header and raw samples come from the file of the current list row. The velocity and
    ''' frequency table is copied from row 0 of dvMax and dvSpectrumMax, so those grids must already
    ''' show this event.
    ''' </summary>
    Private Sub Save_File(ByVal fname As String, ByVal bMsg As Boolean)
        Dim ewriter As StreamWriter
        Dim data As stEventHead
        Dim i As Integer
        Dim soundData() As Double
        Try
            data = ReadFile(dvList.CurrentRow.Cells(12).Value, True)

            ' False overwrites any existing file, and the text is written as UTF-8.
            ewriter = New StreamWriter(fname, False, System.Text.Encoding.UTF8)
            ' Values are joined with commas and not quoted, so a comma inside a project or
            ' location name moves the later fields into an extra column.
            ewriter.WriteLine("Project," & data.parameter.project & ",Company," & data.parameter.company)
            ewriter.WriteLine("Location," & data.parameter.location & ",User Name," & data.parameter.user)
            ewriter.WriteLine("Product S/N," & data.ProductNo & ",Logger ID," & fromIP(data.parameter.ip))
            ewriter.WriteLine("Date/Time," & fromEventTime(data.Result.EventTime, True, True, True) & ",Method," & fromMeasureMode(data.parameter.measmode))
            ewriter.WriteLine("Sampling Freq.(Hz)," & fromSampling(data.parameter.sampling) & ",Record Time(s)," & fromREC(data.parameter.rec))
            ewriter.WriteLine("# of Sampling," & data.geo_x_NumOfEvents & ",")
            ewriter.WriteLine("Time Interval(min.)," & fromTi(data.parameter.ti) & ",Trigger Level," & data.parameter.geotrig)

            ' Only "00", "01" and "02" fill soundData. With any other value soundData stays Nothing, the
            ' histogram branch throws on soundData(i), and the Catch shows the message.
            Select Case data.parameter.printer_option2
                Case "00"
                    soundData = data.RawData.Eco_dba
                Case "01"
                    soundData = data.RawData.Eco_dbc
                Case "02"
                    soundData = data.RawData.Eco_dbl
            End Select

            ' The event type in column 3 must equal "HISTOGRAM" exactly to pick the histogram
            ' layout; any other value writes the waveform rows.
            If (dvList.CurrentRow.Cells(3).Value = "HISTOGRAM") Then

                ewriter.WriteLine("HISTOGRAM GEO (X), HISTOGRAM GEO(Y), HISTOGRAM GEO(Z), Mic")

                ' The X histogram count sets the row count for all four columns. With a count of
                ' 0, only the title line is written.
                For i = 0 To data.histo_x_mms_NumOfEvents - 1

                    ewriter.WriteLine(data.RawData.Histo_X(i) & "," & data.RawData.Histo_Y(i) & "," & data.RawData.Histo_Z(i) & "," & soundData(i))

                Next

            Else

                ewriter.WriteLine("Axis,Velocity Max(mm/s),Main Freq.(Hz)")
                ewriter.WriteLine("V," & dvMax.Rows(0).Cells(0).Value & "," & dvSpectrumMax.Rows(0).Cells(0).Value)
                ewriter.WriteLine("L," & dvMax.Rows(0).Cells(1).Value & "," & dvSpectrumMax.Rows(0).Cells(1).Value)
                ewriter.WriteLine("T," & dvMax.Rows(0).Cells(2).Value & "," & dvSpectrumMax.Rows(0).Cells(2).Value)
                ewriter.WriteLine("Sound," & dvMax.Rows(0).Cells(3).Value & "," & dvSpectrumMax.Rows(0).Cells(3).Value)

                ewriter.WriteLine("GEO(X), GEO(Y), GEO(Z), GEO(Mic)")

                ' The mic column here always comes from Geo_dBl, whatever printer_option2 holds.
                For i = 0 To data.geo_x_NumOfEvents - 1

                    ewriter.WriteLine(data.RawData.Geo_X(i) & "," & data.RawData.Geo_Y(i) & "," & data.RawData.Geo_Z(i) & "," & data.RawData.Geo_dBl(i))

                Next
            End If

            ewriter.Close()

            If bMsg = True Then
                MsgBox("Save Complete..")
            End If
        Catch ex As Exception
            ' ewriter is still Nothing if ReadFile or the StreamWriter constructor threw, so it is
            ' closed only when it exists. The error message is shown even when bMsg is False.
            If ewriter IsNot Nothing Then ewriter.Close()
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        Dim sfile As String

        If MsgBox("Delete file?", vbYesNo) = MsgBoxResult.Yes Then
            Try
                ' The file removed is the one at the path in column 12 of the current row.
                sfile = dvList.CurrentRow.Cells(12).Value
                System.IO.File.Delete(sfile)
                MsgBox("Done")
                ' The list is reloaded only after a successful delete; on an exception, the
                ' message is shown and the list stays as it was.
                RefreshDir()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    Private Sub btMeasureLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMeasureLevel.Click
        ' This opens the same level setup form as the menu item.
        LevelSetup_Frm.Show()
    End Sub
End Class
