''' <summary>
''' Stand-in for the logger device (the Raspberry Pi box WaveCall talks to). It answers the UDP commands
''' of LAN.vb's LAN_Module on 127.0.0.1, keeps what the $SET commands send, writes its event files into
''' home/pi/usbdisk/yyyyMMdd/HHmmss.txt with WaveCall's own Main_Module.WriteFile, and while real time
''' runs writes a chunk file a second into home/pi/realtime. vsftpd serves the tree (see start.sh).
''' Usage: mono device.exe ROOT [PORT=5000] [SECONDS between new events=20]; ROOT holds home/pi.
''' </summary>
Module Device

    Dim Root As String
    ''' <summary>$RETURN INFO's 23 fields, Info(1) to Info(23), in the order RAW_Parsing_Data reads them.
    ''' Coded fields are written as the program decodes them from an event file (fromREC etc.).</summary>
    Dim Info() As String = {"$RETURN INFO", "", "12.5", "WAVECALL ", "LOGGER CO", "OPERATOR ", "SITE-A   ",
        "7629", "", "", "02-00", "03", "00", "0.5", "60", "100", "0A-01", "00", "127.0.0.1", "5000", "1", "1", "1", "1"}
    ''' <summary>What the other $SET commands send, by their name.</summary>
    Dim Kept As New Dictionary(Of String, String) From {{"TIME", ""}, {"GEOSENSOR", "V"},
        {"GEOSENSOR VELO PARAM", "001.000,001.000,001.000"}, {"GEOSENSOR ACC PARAM", "001.000,001.000,001.000"},
        {"WCDMA TI", "010"}, {"PN", "000001"}, {"CD", "20240101"}}
    Dim ClockOffset As TimeSpan
    Dim RealTime As Boolean
    Dim EventNo As Integer

    Sub Main(args As String())
        Root = args(0)
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 5000)
        Dim eventSeconds As Integer = If(args.Length > 2, CInt(args(2)), 20)
        Dim usb As String = Path.Combine(Root, "home", "pi", "usbdisk")
        Directory.CreateDirectory(usb)
        Directory.CreateDirectory(Path.Combine(Root, "home", "pi", "realtime"))
        Dim day2 As Date = Now.Date.AddDays(-2), day1 As Date = Now.Date.AddDays(-1)
        RecordEvent(day2.AddHours(9.25), "0", "0")
        RecordEvent(day2.AddHours(11.675), "3", "0")
        RecordEvent(day2.AddHours(14.0875), "2", "0")
        RecordEvent(day1.AddHours(8.5), "3", "0")
        RecordEvent(day1.AddHours(10.25), "1", "1")
        RecordEvent(day1.AddHours(15.5125), "3", "0")
        RecordEvent(DeviceNow(), "3", "0")
        ' In this stub, events come from a fixed timer, always in geotrig mode with GeoMode "0",
        ' rather than from levels crossing a trigger.
        Dim recorder As New Thread(Sub()
                                       Do
                                           Thread.Sleep(eventSeconds * 1000)
                                           RecordEvent(DeviceNow(), "3", "0")
                                       Loop
                                   End Sub)
        recorder.IsBackground = True
        recorder.Start()

        Dim udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, port))
        Console.WriteLine("Logger stand-in: UDP 127.0.0.1:" & port & ", files under " & Root)
        Do
            Dim sender As New IPEndPoint(IPAddress.Any, 0)
            Dim data As String = Encoding.ASCII.GetString(udp.Receive(sender))
            For Each command As String In data.Split(vbCr)
                If command <> "" Then
                    Console.WriteLine(command)
                    Dim reply As String = Answer(command)
                    If reply <> "" Then
                        udp.Send(Encoding.ASCII.GetBytes(reply), reply.Length, sender)
                        Console.WriteLine("  -> " & reply)
                    End If
                End If
            Next
        Loop
    End Sub

    ''' <summary>Handles one command (without its CR) and returns the reply, or "" for none.</summary>
    Function Answer(command As String) As String
        Dim parts() As String = command.TrimEnd("#"c).Split(","c)
        SyncLock Info
            Select Case parts(0)
                Case "$RETURN INFO", "$REALTIME CONNECT REQUEST"
                    Info(1) = DeviceNow().ToString("yyyy-MM-dd HH:mm:ss")
                    Dim files() As String = Directory.GetFiles(Path.Combine(Root, "home", "pi", "usbdisk"), "*.txt", SearchOption.AllDirectories)
                    Info(8) = (files.Sum(Function(f) New FileInfo(f).Length) / 1048576).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                    Info(9) = files.Length.ToString()
                    Return String.Join(",", Info) & "#"
                Case "$RETURN WCDMA TI"
                    Return "$RETURN WCDMA TI," & Kept("WCDMA TI") & "#"
                Case "$RETURN WCDMA IP/PORT"
                    Return "$RETURN WCDMA IP/PORT," & Info(18) & "," & Info(19) & "#"
                Case "$REALTIME DATA REQUEST"
                    If Not RealTime Then
                        RealTime = True
                        Dim t As New Thread(AddressOf WriteChunks)
                        t.IsBackground = True
                        t.Start()
                    End If
                    Return "$REALTIME DATA,realtime#"
                Case "$REALTIME CLOSE REQUEST"
                    ' The close request gets no reply. The chunk thread stops after its current
                    ' sleep, once it sees RealTime false.
                    RealTime = False
                Case "$SET"
                    Select Case parts(1)
                        Case "SITE INFO" : Array.Copy(parts, 2, Info, 3, 4)
                        Case "PARAMETER" : Array.Copy(parts, 2, Info, 10, 8)
                        Case "WCDMA IP/PORT" : Array.Copy(parts, 2, Info, 18, 2)
                        Case Else
                            Kept(parts(1)) = String.Join(",", parts.Skip(2))
                            Dim t As Date
                            If parts(1) = "TIME" AndAlso Date.TryParse(Kept("TIME"), t) Then ClockOffset = t - Now
                    End Select
            End Select
        End SyncLock
        Return ""
    End Function

    Function DeviceNow() As Date
        Return Now + ClockOffset
    End Function

    ''' <summary>Dash parts read as hex (as an event file shows them) back to the decimal parts WriteFile takes.</summary>
    Function Dec(coded As String) As String
        Return String.Join("-", coded.Split("-"c).Select(Function(p) CInt("&h" & p).ToString()))
    End Function

    ''' <summary>A decaying sine (cosine phase, so sample 0 is the peak) of known peak and frequency (Hz), plus offset.</summary>
    Function Decay(count As Integer, peak As Double, freq As Double, rate As Double, Optional offset As Double = 0) As Double()
        ' Event samples are synthesized in this stub, not measured. For example, event k = 1 gives
        ' X at 13 Hz with a 1.5 mm/s peak, and each later event adds 3 Hz and 0.5 mm/s.
        Return Enumerable.Range(0, count).Select(Function(i) offset + peak * Math.Exp(-3.0 * i / count) * Math.Cos(2 * Math.PI * freq * i / rate)).ToArray()
    End Function

    ''' <summary>Writes one event (measmode "0" manual, "1" continue, "2" histogram, "3" geotrig) from the
    ''' current settings, with per-axis decaying sines of frequency and peak that differ per event.</summary>
    Sub RecordEvent(at As Date, measmode As String, geoMode As String)
        Dim e As New Main_Module.stEventHead
        Dim folder As String = Path.Combine(Root, "home", "pi", "usbdisk", at.ToString("yyyyMMdd"))
        Directory.CreateDirectory(folder)
        SyncLock Info
            EventNo += 1
            Dim k As Integer = EventNo, rate As Integer = 1024
            Dim n As Integer = rate * Math.Min(CInt(EnDecord_Module.fromREC_Value(Info(10))), 8)
            Dim fx As Double = 10 + 3 * k, fy As Double = 15 + 3 * k, fz As Double = 20 + 3 * k
            Dim px As Double = 1 + 0.5 * k, py As Double = 0.8 + 0.4 * k, pz As Double = 1.2 + 0.6 * k
            e.Result.EventTime = at.ToString("yy-MM-dd-HH-mm-ss") & "-00-00"
            e.Result.rec = Dec(Info(10))
            e.Result.x_pzv = px : e.Result.y_pzv = py : e.Result.z_pzv = pz
            e.Result.vecsum = Math.Sqrt(px * px + py * py + pz * pz)
            e.Result.x_frq = fx : e.Result.y_frq = fy : e.Result.z_frq = fz
            e.battery = CSng(Val(Info(2))) : e.totalmemory = CSng(Val(Info(7)))
            e.usedmemory = 1 : e.NumOfEventsInUSB = k
            With e.parameter
                .rec = Dec(Info(10)) : .measmode = measmode : .unit = Dec(Info(12))
                .printer_option1 = "0" : .printer_option2 = "0"
                .geotrig = CSng(Val(Info(13))) : .ecotrig = CSng(Val(Info(14))) : .mictrig = CSng(Val(Info(15)))
                .ti = Dec(Info(16)) : .sampling = Dec(Info(17))
                .project = Left(Info(3).PadRight(9), 9) : .company = Left(Info(4).PadRight(9), 9)
                .user = Left(Info(5).PadRight(9), 9) : .location = Left(Info(6).PadRight(9), 9)
                .ip = Info(18).Replace(".", "-") : .port = CInt(Info(19))
            End With
            e.x_SelfTestResult = Info(20) : e.y_SelfTestResult = Info(21) : e.z_SelfTestResult = Info(22) : e.mic_SelfTestResult = Info(23)
            e.GeoMode = geoMode
            e.ProductNo = CInt(Kept("PN")) : e.CalibrationDate = Kept("CD")
            If measmode = "2" Then
                e.histo_x_mms_NumOfEvents = 60 : e.histo_y_mms_NumOfEvents = 60 : e.histo_z_mms_NumOfEvents = 60
                e.histo_max_mms_x = px : e.histo_max_mms_y = py : e.histo_max_mms_z = pz
                e.RawData.Histo_X = Decay(60, px, fx / 10, 60).Select(Function(v) Math.Abs(v)).ToArray()
                e.RawData.Histo_Y = Decay(60, py, fy / 10, 60).Select(Function(v) Math.Abs(v)).ToArray()
                e.RawData.Histo_Z = Decay(60, pz, fz / 10, 60).Select(Function(v) Math.Abs(v)).ToArray()
            ElseIf geoMode = "1" Then
                Dim m As Integer = 600
                e.eco_x_NumOfEvents = m : e.eco_y_NumOfEvents = m : e.eco_z_NumOfEvents = m
                e.eco_dbl_NumOfEvents = m : e.eco_dba_NumOfEvents = m : e.eco_dbc_NumOfEvents = m
                e.RawData.Eco_X = Decay(m, px * 5, fx, rate, 60) : e.RawData.Eco_Y = Decay(m, py * 5, fy, rate, 62)
                e.RawData.Eco_Z = Decay(m, pz * 5, fz, rate, 64) : e.RawData.Eco_dbl = Decay(m, 5, 8, rate, 70)
                e.RawData.Eco_dba = Decay(m, 5, 8, rate, 66) : e.RawData.Eco_dbc = Decay(m, 5, 8, rate, 68)
                Dim z = Levels(e.RawData.Eco_Z), y = Levels(e.RawData.Eco_Y), x = Levels(e.RawData.Eco_X)
                Dim a = Levels(e.RawData.Eco_dba), c = Levels(e.RawData.Eco_dbc), l = Levels(e.RawData.Eco_dbl)
                With e.Result
                    .z_dBV = z(0) : .z_Leq = z(1) : .z_Lmax = z(2) : .z_Lmin = z(3) : .z_L05 = z(4) : .z_L10 = z(5) : .z_L50 = z(6) : .z_L90 = z(7) : .z_L95 = z(8)
                    .y_dBV = y(0) : .y_Leq = y(1) : .y_Lmax = y(2) : .y_Lmin = y(3) : .y_L05 = y(4) : .y_L10 = y(5) : .y_L50 = y(6) : .y_L90 = y(7) : .y_L95 = y(8)
                    .x_dBV = x(0) : .x_Leq = x(1) : .x_Lmax = x(2) : .x_Lmin = x(3) : .x_L05 = x(4) : .x_L10 = x(5) : .x_L50 = x(6) : .x_L90 = x(7) : .x_L95 = x(8)
                    .dBA_Lp = a(0) : .dBA_Leq = a(1) : .dBA_Lmax = a(2) : .dBA_Lmin = a(3) : .dBA_L05 = a(4) : .dBA_L10 = a(5) : .dBA_L50 = a(6) : .dBA_L90 = a(7) : .dBA_L95 = a(8)
                    .dBC_Lp = c(0) : .dBC_Leq = c(1) : .dBC_Lmax = c(2) : .dBC_Lmin = c(3) : .dBC_L05 = c(4) : .dBC_L10 = c(5) : .dBC_L50 = c(6) : .dBC_L90 = c(7) : .dBC_L95 = c(8)
                    .dBL_Lp = l(0) : .dBL_Leq = l(1) : .dBL_Lmax = l(2) : .dBL_Lmin = l(3) : .dBL_L05 = l(4) : .dBL_L10 = l(5) : .dBL_L50 = l(6) : .dBL_L90 = l(7) : .dBL_L95 = l(8)
                End With
            Else
                e.geo_x_NumOfEvents = n : e.geo_y_NumOfEvents = n : e.geo_z_NumOfEvents = n : e.geo_dbl_NumOfEvents = n
                e.RawData.Geo_X = Decay(n, px, fx, rate) : e.RawData.Geo_Y = Decay(n, py, fy, rate)
                e.RawData.Geo_Z = Decay(n, pz, fz, rate) : e.RawData.Geo_dBl = Decay(n, 10, 50, rate, 100)
                e.Result.dBL_pv = 110
            End If
        End SyncLock
        Dim fileName As String = Path.Combine(folder, at.ToString("HHmmss") & ".txt")
        Main_Module.WriteFile(fileName, e, True)
        Console.WriteLine(String.Format(Globalization.CultureInfo.InvariantCulture,
            "event {0} mode {1} GeoMode {2}: X {3} Hz {4:0.0}, Y {5} Hz {6:0.0}, Z {7} Hz {8:0.0} mm/s",
            fileName, measmode, geoMode, e.Result.x_frq, e.Result.x_pzv, e.Result.y_frq, e.Result.y_pzv, e.Result.z_frq, e.Result.z_pzv))
    End Sub

    ''' <summary>A level series' statistics: last level, Leq (energy mean), Lmax, Lmin, L05, L10, L50, L90, L95
    ''' (the level exceeded that share of the time).</summary>
    Function Levels(series As Double()) As Double()
        Dim sorted = series.OrderByDescending(Function(v) v).ToArray()
        Dim leq As Double = 10 * Math.Log10(series.Average(Function(v) Math.Pow(10, v / 10)))
        Dim at = Function(p As Integer) sorted(Math.Min(sorted.Length - 1, sorted.Length * p \ 100))
        Return {series.Last(), leq, sorted.First(), sorted.Last(), at(5), at(10), at(50), at(90), at(95)}
    End Function

    ''' <summary>While real time runs: a file of 1024 lines "time,Z,Y,X,mic" a second into home/pi/realtime.</summary>
    Sub WriteChunks()
        Dim started As Date = Now
        Dim s As Integer = 0
        While RealTime
            Dim lines As New StringBuilder()
            ' Every chunk in this stub carries the same fixed sines: Z at 12 Hz, Y at 25 Hz, X at
            ' 40 Hz, and a mic level of 80 ± 5 at 60 Hz. Because these are generated rather than
            ' recorded, successive chunks differ only in their time column.
            For i As Integer = 0 To 1023
                Dim t As Double = s + i / 1024.0
                lines.AppendLine(String.Format(Globalization.CultureInfo.InvariantCulture, "{0:0.000000},{1:0.0000},{2:0.0000},{3:0.0000},{4:0.00}",
                    t, 1.5 * Math.Sin(2 * Math.PI * 12 * t), 1.0 * Math.Sin(2 * Math.PI * 25 * t), 0.5 * Math.Sin(2 * Math.PI * 40 * t), 80 + 5 * Math.Sin(2 * Math.PI * 60 * t)))
            Next
            Dim name As String = Path.Combine(Root, "home", "pi", "realtime", DeviceNow().ToString("yyyyMMddHHmmss") & ".txt")
            File.WriteAllText(Path.Combine(Root, "home", "pi", "chunk.tmp"), lines.ToString())
            File.Move(Path.Combine(Root, "home", "pi", "chunk.tmp"), name)
            Console.WriteLine("realtime chunk " & name)
            s += 1
            Thread.Sleep(Math.Max(0, CInt((started.AddSeconds(s) - Now).TotalMilliseconds)))
        End While
    End Sub

End Module
