<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes event files in the logger's format through the program's own Main_Module.WriteFile.
''' </summary>
Module EventFiles

    ''' <summary>
    ''' Each call makes a new folder with a GUID in its name. Nothing here deletes it afterwards.
    ''' </summary>
    Function NewTempFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "wavecall-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>A decaying sine of the given peak and frequency at the given sampling rate.</summary>
    Function Wave(count As Integer, peak As Double, freq As Double, rate As Double) As Double()
        ' VB array bounds are inclusive, so count - 1 gives count elements, and a count of 0 gives
        ' an empty array.
        Dim data(count - 1) As Double
        For i As Integer = 0 To count - 1
            ' The sine starts at 0 and the envelope falls from peak to about 0.37 times peak,
            ' which is e^-1, at the last sample. For example, Wave(60, 3.5, 1, 60) covers exactly
            ' one cycle.
            data(i) = peak * Math.Exp(-i / CDbl(count)) * Math.Sin(2 * Math.PI * freq * i / rate)
        Next
        Return data
    End Function

    ''' <summary>
    ''' An event header with every field set; measmode "00" manual, "02" histogram, "03" geotrig;
    ''' geoMode "00" or "01" (environmental). Velocity events carry 1024 samples a channel.
    ''' </summary>
    Function MakeEvent(measmode As String, Optional geoMode As String = "0", Optional location As String = "SITE-A   ") As Main_Module.stEventHead
        Dim e As New Main_Module.stEventHead
        ' Read back, this time is 2024-01-02 10:20:30.123, with the last two parts giving the
        ' milliseconds.
        e.Result.EventTime = "24-01-02-10-20-30-01-23"
        e.Result.rec = "30-0"
        e.Result.x_pzv = 3.5F : e.Result.y_pzv = 2.5F : e.Result.z_pzv = 4.5F
        e.Result.vecsum = 6.25F
        e.Result.x_frq = 20 : e.Result.y_frq = 30 : e.Result.z_frq = 40
        e.totalmemory = 1000 : e.usedmemory = 10 : e.NumOfEventsInUSB = 3 : e.battery = 12.5F
        e.parameter.rec = "30-0"
        e.parameter.measmode = measmode
        e.parameter.unit = "0" : e.parameter.printer_option1 = "0" : e.parameter.printer_option2 = "2"
        e.parameter.geotrig = 0.5F : e.parameter.ecotrig = 60 : e.parameter.mictrig = 100
        e.parameter.ti = "10-1"
        e.parameter.sampling = "0"
        e.parameter.project = "PROJECT-1" : e.parameter.company = "COMPANY-2"
        e.parameter.user = "USER-3   " : e.parameter.location = location
        e.parameter.ip = "192-168-0-10" : e.parameter.port = 5000
        e.x_SelfTestResult = "1" : e.y_SelfTestResult = "1" : e.z_SelfTestResult = "1" : e.mic_SelfTestResult = "1"
        e.GeoMode = geoMode
        e.ProductNo = 123456 : e.CalibrationDate = "20240101"
        Dim n As Integer = 1024
        ' Only the exact strings "2" and "1" select the histogram or environmental branch. Any
        ' other value, such as "0" or "3", gets four velocity channels of 1024 samples each.
        If measmode = "2" Then
            e.histo_x_mms_NumOfEvents = 60 : e.histo_y_mms_NumOfEvents = 60 : e.histo_z_mms_NumOfEvents = 60
            e.RawData.Histo_X = Wave(60, 3.5, 1, 60) : e.RawData.Histo_Y = Wave(60, 2.5, 2, 60) : e.RawData.Histo_Z = Wave(60, 4.5, 3, 60)
        ElseIf geoMode = "1" Then
            e.eco_x_NumOfEvents = n : e.eco_y_NumOfEvents = n : e.eco_z_NumOfEvents = n
            e.eco_dbl_NumOfEvents = n : e.eco_dba_NumOfEvents = n : e.eco_dbc_NumOfEvents = n
            ' Every environmental channel is a wave of peak 5 raised by its offset, so its levels
            ' stay between offset - 5 and offset + 5, for example 55 to 65 for Eco_X.
            e.RawData.Eco_X = Shifted(Wave(n, 5, 10, 1024), 60) : e.RawData.Eco_Y = Shifted(Wave(n, 5, 12, 1024), 62)
            e.RawData.Eco_Z = Shifted(Wave(n, 5, 14, 1024), 64) : e.RawData.Eco_dbl = Shifted(Wave(n, 5, 8, 1024), 70)
            e.RawData.Eco_dba = Shifted(Wave(n, 5, 8, 1024), 66) : e.RawData.Eco_dbc = Shifted(Wave(n, 5, 8, 1024), 68)
        Else
            e.geo_x_NumOfEvents = n : e.geo_y_NumOfEvents = n : e.geo_z_NumOfEvents = n : e.geo_dbl_NumOfEvents = n
            e.RawData.Geo_X = Wave(n, 3.5, 20, 1024) : e.RawData.Geo_Y = Wave(n, 2.5, 30, 1024)
            e.RawData.Geo_Z = Wave(n, 4.5, 40, 1024) : e.RawData.Geo_dBl = Shifted(Wave(n, 10, 50, 1024), 100)
        End If
        Return e
    End Function

    Function Shifted(data As Double(), offset As Double) As Double()
        Return data.Select(Function(v) v + offset).ToArray()
    End Function

    ''' <summary>
    ''' Returns the full path so that callers can read the file back or rewrite it under the same
    ''' name.
    ''' </summary>
    Function WriteEvent(folder As String, name As String, e As Main_Module.stEventHead) As String
        Dim fileName As String = Path.Combine(folder, name)
        Main_Module.WriteFile(fileName, e, True)
        Return fileName
    End Function

End Module
