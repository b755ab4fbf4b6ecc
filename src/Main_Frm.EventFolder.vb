' Lists the event files of a chosen folder and summarises their peak readings. The menu handler
' remembers the folder in the INI file and passes it to SearchDir. SearchDir reads only each
' file's header, then fills the event list, the Max Velocity table and four time graphs. It also
' writes each channel's overall peak into dvMaxV. FindPeakVector runs last, because it looks up
' MaxVelocity by dvList row index, and SearchDir fills both lists in step.
Imports System.Math                             ' generic math functions
Imports System.Data                             ' ADO.NET data access
Imports System.Data.OleDb                       ' OLEDB functions to link to Access
Imports System.Data.SqlClient
Imports System.IO
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments
Imports NationalInstruments.Analysis
Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.Analysis.Dsp.Filters
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.SpectralMeasurements


Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

#Region "Vector & Peak Finding"
#Region "Signal Cone"
    ''' <summary>
    ''' Scans the vector sum column for its largest value and writes that value and its time into
    ''' column 4 of dvMaxV. Because the test is a strict greater-than, a tie keeps the earliest row
    ''' in list order.
    ''' </summary>
    Private Sub FindPeakVector(ByVal inpath As String)
        ' The sentinel means a row wins only above -999999, so with no rows PeakRow stays -1.
        Dim SignalInstVmax As Double = -999999.0
        Dim PeakRow As Integer
        Dim SumVmax As Double = -999999.0
        PeakRow = -1
        For i = 1 To dvList.RowCount
            ' Column 8 holds the vector sum SearchDir read from the event's header.
            If dvList.Rows(i - 1).Cells(8).Value > SignalInstVmax Then
                SignalInstVmax = dvList.Rows(i - 1).Cells(8).Value
                PeakRow = i - 1
            End If
        Next
        ' With an empty list, column 4 of dvMaxV stays blank and MaxVectorFile keeps the empty
        ' value SearchDir set.
        If PeakRow <= -1 Then Exit Sub
        dvMaxV.Rows(0).Cells(4).Value = Format(System.Math.Round(SignalInstVmax, RoundPoint), "")
        ' Row index PeakRow is valid in MaxVelocity only because SearchDir adds each event to
        ' dvList and MaxVelocity in the same iteration.
        dvMaxV.Rows(1).Cells(4).Value = MaxVelocity(PeakRow).dTime
        ' Column 12 is the full path, not the bare file name of column 10.
        MaxVectorFile = dvList.Rows(PeakRow).Cells(12).Value
    End Sub
#End Region
#End Region

#Region "File"

    ''' <summary>
    ''' The dialog opens at the saved default folder. The choice is written back before scanning, so
    ''' the next open starts there. Cancelling changes nothing.
    ''' </summary>
    Private Sub OpenPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPathToolStripMenuItem.Click
        Dim fd As New FolderBrowserDialog
        fd.SelectedPath = INIControl.toGetINI("MAIN", "DEFAULTPATH")
        If fd.ShowDialog = DialogResult.OK Then
            FilePath = fd.SelectedPath
            INIControl.SetINI("MAIN", "DEFAULTPATH", FilePath)
            SearchDir(FilePath)
        End If

    End Sub

    ''' <summary>
    ''' Lists the event files of inpath in dvList, one row each, and fills the Max Velocity tab
    ''' from the same headers. A *.txt file whose header has no known measure mode is not an
    ''' event file and is left out.
    ''' </summary>
    Private Sub SearchDir(ByVal inpath As String)
        Dim stEvent As stEventHead
        Dim MaxData As stMax_Velocity
        Dim XData As Double
        ' Only the folder's top level is searched, and sorting by name fixes the row numbers and
        ' which file wins a tie for a peak.
        Dim sFiles() As String = Directory.GetFiles(inpath, "*.txt")
        Array.Sort(sFiles)

        ' Everything is rebuilt from scratch. MaxVelocity must be emptied together with dvList, or
        ' FindPeakVector's row-to-index lookup would drift.
        dvList.Rows.Clear()
        dvMaxVel.Rows.Clear()
        MaxVelocity.Clear()
        MaxVectorFile = ""
        grpMaxV_Z.ClearData()
        grpMaxV_Y.ClearData()
        grpMaxV_X.ClearData()
        grpMaxV_Mic.ClearData()

        For Each sFile As String In sFiles
            ' Header only; the samples are read when a row is opened.
            stEvent = EnDecord_Module.ReadFile(sFile, False)
            If EnDecord_Module.fromMeasureMode(stEvent.parameter.measmode) = "" Then Continue For

            ' Column 3 is the title LoadData, Save_File and Preview read, column 12 the path
            ' they open.
            dvList.Rows.Add(dvList.RowCount + 1, EnDecord_Module.fromEventTime(stEvent.Result.EventTime, True, True, True), stEvent.ProductNo, _
                            EnDecord_Module.fromMeasureMode(stEvent.parameter.measmode), _
                            Round(stEvent.Result.z_pzv, RoundPoint), Round(stEvent.Result.y_pzv, RoundPoint), Round(stEvent.Result.x_pzv, RoundPoint), _
                            Round(stEvent.Result.dBL_pv, RoundPoint), Round(stEvent.Result.vecsum, RoundPoint), Trim(stEvent.parameter.location), _
                            Path.GetFileName(sFile), Trim(stEvent.parameter.project), sFile, EnDecord_Module.fromSampling(stEvent.parameter.sampling), _
                            EnDecord_Module.fromREC(stEvent.parameter.rec), Round(stEvent.parameter.geotrig, RoundPoint), Trim(stEvent.parameter.company))

            MaxData.FileName = sFile
            ' CDate throws if the formatted event time cannot be read as a date, which stops the
            ' whole scan.
            MaxData.dTime = CDate(EnDecord_Module.fromEventTime(stEvent.Result.EventTime, True, True, False))
            MaxData.XValue = Round(stEvent.Result.x_pzv, RoundPoint)
            MaxData.YValue = Round(stEvent.Result.y_pzv, RoundPoint)
            MaxData.ZValue = Round(stEvent.Result.z_pzv, RoundPoint)
            MaxData.Vector = Round(stEvent.Result.vecsum, RoundPoint)
            MaxData.Sound = Round(stEvent.Result.dBL_pv, RoundPoint)
            ' MaxVelocity grows in the same order as dvList rows.
            MaxVelocity.Add(MaxData)
            dvMaxVel.Rows.Add(Path.GetFileName(sFile), MaxData.dTime, MaxData.XValue, MaxData.YValue, MaxData.ZValue, MaxData.Vector, MaxData.Sound)

            ' The Max Velocity graphs put each event at its time, as DateTime Doubles.
            XData = CDbl(NationalInstruments.DataConverter.Convert(MaxData.dTime, GetType(Double)))
            ' Points accumulate on top of the ClearData calls above, one per event on each graph.
            grpMaxV_Z.Plots(0).PlotXYAppend(XData, MaxData.ZValue)
            grpMaxV_Y.Plots(0).PlotXYAppend(XData, MaxData.YValue)
            grpMaxV_X.Plots(0).PlotXYAppend(XData, MaxData.XValue)
            grpMaxV_Mic.Plots(0).PlotXYAppend(XData, MaxData.Sound)
        Next

        ' Row 0 holds each column's largest value and row 1 its time; FindPeakVector fills the
        ' vector column.
        dvMaxV.Rows.Clear()
        ' Both rows are created even when the folder holds no events, so the table always shows
        ' its two lines.
        dvMaxV.Rows.Add()
        dvMaxV.Rows.Add()
        If MaxVelocity.Count > 0 Then
            ' The range is padded one minute each side. A single event at 10:00 therefore gives
            ' 09:59 to 10:01 rather than a zero-width axis.
            Dim dFirst As Date = MaxVelocity.Min(Function(m) m.dTime).AddMinutes(-1)
            Dim dLast As Date = MaxVelocity.Max(Function(m) m.dTime).AddMinutes(1)
            For Each grp As NationalInstruments.UI.WindowsForms.ScatterGraph In {grpMaxV_Z, grpMaxV_Y, grpMaxV_X, grpMaxV_Mic}
                grp.XAxes(0).MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "yy-MM-dd HH:mm:ss")
                grp.XAxes(0).Range = New NationalInstruments.UI.Range(CDbl(NationalInstruments.DataConverter.Convert(dFirst, GetType(Double))), CDbl(NationalInstruments.DataConverter.Convert(dLast, GetType(Double))))
            Next
            ' Sorting on the negated value and taking First yields the largest. OrderBy keeps
            ' input order among equals, so for Z values 1.2, 3.4, 3.4 the second file wins.
            Dim Peaks() As stMax_Velocity = {MaxVelocity.OrderBy(Function(m) -m.ZValue).First, MaxVelocity.OrderBy(Function(m) -m.YValue).First, _
                                             MaxVelocity.OrderBy(Function(m) -m.XValue).First, MaxVelocity.OrderBy(Function(m) -m.Sound).First}
            ' Columns 0 to 3 are Z, Y, X and sound.
            dvMaxV.Rows(0).SetValues(Peaks(0).ZValue, Peaks(1).YValue, Peaks(2).XValue, Peaks(3).Sound)
            dvMaxV.Rows(1).SetValues(Peaks(0).dTime, Peaks(1).dTime, Peaks(2).dTime, Peaks(3).dTime)
        End If
        ' Called even with no events, in which case it returns at once.
        FindPeakVector(inpath)
    End Sub
#End Region
#Region "Designer Form Items"
#End Region
End Class
