' Exports a selected event record to a comma-separated text file, or loads it into the form's
' grids and charts. Save_File_Find decodes the source file with EnDecord_Module.ReadFile and
' writes parameter header lines. It then writes either histogram rows or per-sample geophone rows,
' chosen by the fourth cell of the current dvList row. LoadData runs on a double-click, reads the
' event file whose path sits in the row's thirteenth cell, and hands the event to DefaultLoad or
' HistogramLoad. It then relabels the mic columns and axes to match printer_option2. Both methods
' read dvList.CurrentRow, so a row must be selected first.
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.IO

Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

#Region "Report를 Save파일로부터 만듬"
    ''' <summary>
    ''' Decodes fname_org and writes the text output to fname, so the two paths must differ or the
    ''' source is overwritten. bMsg only controls the completion message. Any exception, including a
    ''' failed ReadFile, ends in a message box showing ex.Message and is not rethrown.
    ''' </summary>
    Private Sub Save_File_Find(ByVal fname As String, ByVal bMsg As Boolean, ByVal fname_org As String)

        Dim soundData As Double() 'Sound Data
        Dim text_out As System.IO.StreamWriter = Nothing

        Try
            Dim stEvent As stEventHead

            stEvent = EnDecord_Module.ReadFile(fname_org, True)

            ' Passing False replaces any existing file at fname rather than appending. The output
            ' is written as UTF-8.
            text_out = New System.IO.StreamWriter(fname, False, System.Text.Encoding.UTF8)

            ' Each header line holds two label,value pairs. Values are concatenated as they are,
            ' with no quoting.
            text_out.WriteLine("Project," & stEvent.parameter.project & ",Company," & stEvent.parameter.company)
            text_out.WriteLine("Location," & stEvent.parameter.location & ",User Name," & stEvent.parameter.user)
            text_out.WriteLine("Product S/N," & stEvent.ProductNo & ",Logger ID," & EnDecord_Module.fromIP(stEvent.parameter.ip))
            text_out.WriteLine("Date/Time," & EnDecord_Module.fromEventTime(stEvent.Result.EventTime, True, True, True) & ",Method," & EnDecord_Module.fromMeasureMode(stEvent.parameter.measmode))
            text_out.WriteLine("Sampling Freq.(Hz)," & EnDecord_Module.fromSampling(stEvent.parameter.sampling) & ",Record Time(s)," & EnDecord_Module.fromREC(stEvent.parameter.rec))

            ' This count is the same geo_x_NumOfEvents that bounds the GEO sample loop further
            ' down.
            text_out.WriteLine("# of Sampling," & stEvent.geo_x_NumOfEvents & ",")

            text_out.WriteLine("Time Interval(min.)," & EnDecord_Module.fromTi(stEvent.parameter.ti) & ",Trigger Level," & stEvent.parameter.geotrig)


            ' printer_option2 picks which mic array fills the histogram's last column; LoadData
            ' names the same codes in its headers. With any other code, soundData is left unset.
            Select Case stEvent.parameter.printer_option2
                Case "00"
                    soundData = stEvent.RawData.Eco_dba
                Case "01"
                    soundData = stEvent.RawData.Eco_dbc
                Case "02"
                    soundData = stEvent.RawData.Eco_dbl
            End Select

            ' The branch follows the grid cell text, not the decoded measmode. Cells(3) is the
            ' same cell LoadData copies into Select_title.
            If dvList.CurrentRow.Cells(3).Value = "HISTOGRAM" Then
                text_out.WriteLine("HISTOGRAM GEO (X), HISTOGRAM GEO(Y), HISTOGRAM GEO(Z), Mic")

                ' Histo_X, Histo_Y, Histo_Z and soundData must each hold at least histo_x_mms_NumOfEvents
                ' entries.
                For i As Integer = 0 To stEvent.histo_x_mms_NumOfEvents - 1

                    text_out.WriteLine(stEvent.RawData.Histo_X(i) & "," & stEvent.RawData.Histo_Y(i) & "," & stEvent.RawData.Histo_Z(i) & "," & soundData(i))

                Next
            Else

                ' The four axis rows carry labels only. No velocity or frequency values are
                ' written after them.
                text_out.WriteLine("Axis,Velocity Max(mm/s),Main Freq.(Hz)")
                text_out.WriteLine("V")
                text_out.WriteLine("L")
                text_out.WriteLine("T")
                text_out.WriteLine("Sound")


                text_out.WriteLine("GEO(X), GEO(Y), GEO(Z), GEO(Mic)")

                ' One line per sample. The mic column here is always Geo_dBl, whatever
                ' printer_option2 says, unlike the histogram branch.
                For i As Integer = 0 To stEvent.geo_x_NumOfEvents - 1

                    text_out.WriteLine(stEvent.RawData.Geo_X(i) & "," & stEvent.RawData.Geo_Y(i) & "," & stEvent.RawData.Geo_Z(i) & "," & stEvent.RawData.Geo_dBl(i))

                Next
            End If
            ' Closing flushes the buffered rows. It must happen before the success message so the
            ' file is complete when the user sees it.
            text_out.Close()

            If bMsg = True Then
                MsgBox("Save Complete..")
            End If
        Catch ex As Exception
            ' text_out is still Nothing if ReadFile or the StreamWriter constructor threw, so the
            ' guard avoids a second exception inside the handler.
            If text_out IsNot Nothing Then text_out.Close()
            MsgBox(ex.Message)

        End Try

    End Sub
#End Region

#Region "List클릭 이벤트 발생 Load"
    Private Sub dvList_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dvList.CellMouseDoubleClick
        LoadData()
    End Sub

    Private Sub LoadData()

        ' The flag is cleared before the early exit below, so it is reset even when no row is
        ' selected.
        LoadCancel = False  'select 잠시 발생하나 여기는 더블 클릭 반역 때문 2014-08-29

        If dvList.CurrentRow Is Nothing OrElse dvList.CurrentRow.Index < 0 Then
            Exit Sub
        End If

        Select_title = dvList.Rows(dvList.CurrentRow.Index).Cells(3).Value

        Dim stEvent As stEventHead
        ' Column 12 of the row holds the path of the saved event file that ReadFile decodes.
        stEvent = EnDecord_Module.ReadFile(dvList.Rows(dvList.CurrentRow.Index).Cells(12).Value, True)  '20130618 - GEO 추가

        '20130329 예외 처리
        If EnDecord_Module.fromMeasureMode(stEvent.parameter.measmode) = "CONTINUE" Then
            Me.TabPage1.Text = "Continue"
        Else
            Me.TabPage1.Text = "Velocity"
        End If
        '20130619 추가
        '측정주기 히스토리 그림

        Select Case EnDecord_Module.fromMeasureMode(stEvent.parameter.measmode)
            Case "HISTOGRAM"

                ' A histogram record with GeoMode "01" is drawn by DefaultLoad, the same as
                ' non-histogram modes. Only other GeoMode values reach HistogramLoad.
                If stEvent.GeoMode = "01" Then '20140219
                    Call DefaultLoad(stEvent)
                Else
                    Call HistogramLoad(stEvent)
                End If

            Case Else
                Call DefaultLoad(stEvent)
        End Select
        '20130808 추가 - 지오폰 옵션(dB a 등에 따라 컬럼 명칭변경)
        Select Case stEvent.parameter.printer_option2
            ' The three cases differ only in the weighting letter (A, C or L) in the labels.
            ' dvHistoMax uses column index 4 while the other grids use 3. With any other code, no
            ' case matches and headers keep whatever text the previous load left.
            Case "00"
                dvMax.Columns(3).HeaderText = "Mic."
                grpdb.YAxes(0).Caption = "Mic."
                '20150604
                grpMaxV_Mic.YAxes(0).Caption = "Mic."
                dvSpectrumMax.Columns(3).HeaderText = "Mic (dB A)"
                grpSpecS.YAxes(0).Caption = "Mic (dB A)"
                grpHistoS.YAxes(0).Caption = "Mic (dB A)"
                dvMax_RTG.Columns(3).HeaderText = "Mic (dB A)"
                dvMaxV.Columns(3).HeaderText = "Mic (dB A)"
                dvHistoMax.Columns(4).HeaderText = "Mic (dB A)"
                grpRTG_S.YAxes(0).Caption = "Mic (dB A)"
                grpRTE_S.YAxes(0).Caption = "Mic (dB A)"
            Case "01"
                dvMax.Columns(3).HeaderText = "Mic."
                grpdb.YAxes(0).Caption = "Mic."
                '20150604
                grpMaxV_Mic.YAxes(0).Caption = "Mic."
                dvSpectrumMax.Columns(3).HeaderText = "Mic (dB C)"
                grpSpecS.YAxes(0).Caption = "Mic (dB C)"
                grpHistoS.YAxes(0).Caption = "Mic (dB C)"
                dvMax_RTG.Columns(3).HeaderText = "Mic (dB C)"
                dvMaxV.Columns(3).HeaderText = "Mic (dB C)"
                dvHistoMax.Columns(4).HeaderText = "Mic (dB C)"
                grpRTG_S.YAxes(0).Caption = "Mic (dB C)"
                grpRTE_S.YAxes(0).Caption = "Mic (dB C)"
            Case "02"
                dvMax.Columns(3).HeaderText = "Mic."
                '20150604
                grpMaxV_Mic.YAxes(0).Caption = "Mic."
                grpdb.YAxes(0).Caption = "Mic."
                dvSpectrumMax.Columns(3).HeaderText = "Mic (dB L)"
                grpSpecS.YAxes(0).Caption = "Mic (dB L)"
                grpHistoS.YAxes(0).Caption = "Mic (dB L)"
                dvMax_RTG.Columns(3).HeaderText = "Mic (dB L)"
                dvMaxV.Columns(3).HeaderText = "Mic (dB L)"
                dvHistoMax.Columns(4).HeaderText = "Mic (dB L)"
                grpRTG_S.YAxes(0).Caption = "Mic (dB L)"
                grpRTE_S.YAxes(0).Caption = "Mic (dB L)"
        End Select
    End Sub
#End Region

#Region "TabControl에 관련된 변수"

#End Region

#Region "Visual Studio 생성한 부분"

#End Region

End Class
