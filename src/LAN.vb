Imports System.Net
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports System.Threading
''' <summary>
''' Stateless FTP helpers; each call opens its own request with KeepAlive off, so nothing carries
''' over between calls.
''' </summary>
Module Ftp_Module
    ''' <summary>
    ''' Returns the lines of an FTP name listing for a folder under /home/pi, or Nothing on any
    ''' failure (bad URI, login, timeout), so callers must test for Nothing before using the list.
    ''' </summary>
    Public Function GetList(ByVal DirectoryPath As String) As List(Of String)
        Try
            ' The encoded "%2F" after the host makes the path absolute from the server root rather
            ' than relative to the login directory.
            Dim FtpUri As New Uri(Path.Combine("ftp://" & SystemConfig.IP & "/%2F/home/pi/" & DirectoryPath, ""))
            Dim Request As FtpWebRequest = FtpWebRequest.Create(FtpUri)

            Request.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            Request.Method = WebRequestMethods.Ftp.ListDirectory


            ' Plain FTP, a new control connection per request, ASCII transfer type, and active
            ' mode (the server connects back to this machine for data).
            Request.EnableSsl = False 'SSL 
            Request.KeepAlive = False

            Request.UseBinary = False
            Request.UsePassive = False

            ' Both the request and each stream read give up after 2000 ms, and the resulting
            ' exception ends in the Catch that returns Nothing.
            Request.Timeout = 2000
            Request.GetResponse()
            Dim Response As FtpWebResponse = Request.GetResponse()
            Debug.Print(Response.StatusCode)
            Dim ResponseStream As Stream = Response.GetResponseStream()
            ResponseStream.ReadTimeout = 2000
            ' An upper bound of 1024 gives a 1025-byte buffer; Read fills at most that much per
            ' pass.
            Dim Buffer As Byte() = New Byte(1024) {}


            Dim DownloadStr As String = ""
            While True
                Dim ReadCount As Integer = ResponseStream.Read(Buffer, 0, Buffer.Length)
                If ReadCount = 0 Then
                    Exit While
                End If
                ' Only the ReadCount bytes just read are decoded, so stale bytes left from a
                ' longer earlier read are not appended.
                DownloadStr &= Encoding.ASCII.GetString(Buffer, 0, ReadCount)

                Debug.Print(Encoding.ASCII.GetString(Buffer))
            End While
            ResponseStream.Close()
            ' Removing CR and splitting on LF handles both CRLF and LF line endings; "a\r\nb\r\n"
            ' becomes "a", "b", "".
            DownloadStr = DownloadStr.Replace(ControlChars.Cr, "")
            Dim StrList As New List(Of String)
            StrList.AddRange(DownloadStr.Split(ControlChars.Lf))
            Debug.Print(StrList(0).Split(Chr(32R)).Count)

            ' Drops the empty piece produced by the trailing line feed. An empty listing gives a
            ' single "" and ends as an empty list.
            StrList.Remove(StrList.Last)
            Request = Nothing
            Response.Close()

            Return StrList

        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Copies one file from /home/pi/usbdisk/RemoteFolder to LocalFolder\RemoteFolder+FileName.
    ''' Every error is swallowed, so the caller gets no signal and must check the local file itself.
    ''' </summary>
    Public Sub Download_FTP(ByVal RemoteFolder As String, ByVal LocalFolder As String, ByVal FileName As String)
        Try
            Dim FtpUri As New Uri(Path.Combine("ftp://" & SystemConfig.IP & "/%2F/home/pi/usbdisk/" & RemoteFolder, FileName))

            ' RemoteFolder and FileName are joined with no separator, so RemoteFolder needs a
            ' trailing backslash; "C:\data", "logs\", "a.bin" gives "C:\data\logs\a.bin".
            Dim LocalFileFullName As String = LocalFolder & "\" & RemoteFolder & FileName
            ' Refuses any name that resolves outside LocalFolder, for example through ".."
            ' segments in RemoteFolder or FileName, before any network traffic happens.
            If Not IsInsideFolder(LocalFolder, LocalFileFullName) Then
                Exit Sub
            End If

            Dim Request As FtpWebRequest = FtpWebRequest.Create(FtpUri)

            Request.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            Request.Method = WebRequestMethods.Ftp.DownloadFile


            Request.EnableSsl = False 'SSL 
            Request.KeepAlive = False

            Request.UseBinary = False
            Request.UsePassive = False


            Dim Response As FtpWebResponse = Request.GetResponse()
            Dim ResponseStream As Stream = Response.GetResponseStream()

            ' FileMode.Create overwrites an existing file of the same name. The target subfolder
            ' must already exist, or this throws into the silent Catch.
            Dim LocalFileStream As New FileStream(LocalFileFullName, FileMode.Create, FileAccess.Write)
            Dim Buffer As Byte() = New Byte(1024) {}

            Dim DownloadStr As String = ""
            While True
                Dim ReadCount As Integer = ResponseStream.Read(Buffer, 0, Buffer.Length)
                If ReadCount = 0 Then
                    Exit While
                End If
                DownloadStr &= Encoding.ASCII.GetString(Buffer)

                Debug.Print(Encoding.ASCII.GetString(Buffer))
                ' Writes only the bytes actually read, so the local copy matches the stream
                ' length.
                LocalFileStream.Write(Buffer, 0, ReadCount)
            End While
            LocalFileStream.Close()
            ResponseStream.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same download as Download_FTP, but rooted at /home/pi instead of /home/pi/usbdisk, and the
    ''' remote file is deleted afterwards.
    ''' </summary>
    Public Sub RealDownload_FTP(ByVal RemoteFolder As String, ByVal LocalFolder As String, ByVal FileName As String)
        Try
            Dim FtpUri As New Uri(Path.Combine("ftp://" & SystemConfig.IP & "/%2F/home/pi/" & RemoteFolder, FileName))

            Dim LocalFileFullName As String = LocalFolder & "\" & RemoteFolder & FileName
            If Not IsInsideFolder(LocalFolder, LocalFileFullName) Then
                Exit Sub
            End If


            Dim Request As FtpWebRequest = FtpWebRequest.Create(FtpUri)

            Request.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            Request.Method = WebRequestMethods.Ftp.DownloadFile


            Request.EnableSsl = False 'SSL 
            Request.KeepAlive = False

            Request.UseBinary = False
            Request.UsePassive = False


            Dim Response As FtpWebResponse = Request.GetResponse()
            Dim ResponseStream As Stream = Response.GetResponseStream()

            Dim LocalFileStream As New FileStream(LocalFileFullName, FileMode.Create, FileAccess.Write)
            Dim Buffer As Byte() = New Byte(1024) {}

            Dim DownloadStr As String = ""
            While True
                Dim ReadCount As Integer = ResponseStream.Read(Buffer, 0, Buffer.Length)
                If ReadCount = 0 Then
                    Exit While
                End If
                DownloadStr &= Encoding.ASCII.GetString(Buffer)

                Debug.Print(Encoding.ASCII.GetString(Buffer))
                LocalFileStream.Write(Buffer, 0, ReadCount)
            End While
            LocalFileStream.Close()
            ResponseStream.Close()


            ' The delete runs only after the local file and the stream are closed. Any earlier
            ' exception jumps to the Catch, so a failed download never deletes the remote file.
            Dim DeleteRequest As FtpWebRequest = FtpWebRequest.Create(FtpUri)

            DeleteRequest.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            DeleteRequest.Method = WebRequestMethods.Ftp.DeleteFile

            Response = DeleteRequest.GetResponse()

            Response.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' True when FullName, after normalising, lies strictly below BaseFolder. For example, base
    ''' "C:\data" with "C:\data\..\x.bin" resolves to "C:\x.bin" and fails.
    ''' </summary>
    Private Function IsInsideFolder(ByVal BaseFolder As String, ByVal FullName As String) As Boolean
        Dim BaseFull As String = Path.GetFullPath((BaseFolder & "\").Replace("\"c, Path.DirectorySeparatorChar))
        ' The trailing separator keeps a sibling such as "C:\database\f" from passing the prefix
        ' test against "C:\data".
        If Not BaseFull.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            BaseFull &= Path.DirectorySeparatorChar
        End If
        Dim TargetFull As String = Path.GetFullPath(FullName.Replace("\"c, Path.DirectorySeparatorChar))
        ' The length test rejects a target equal to the base folder itself. The comparison ignores
        ' case, matching Windows paths.
        Return TargetFull.StartsWith(BaseFull, StringComparison.OrdinalIgnoreCase) AndAlso TargetFull.Length > BaseFull.Length
    End Function
End Module
''' <summary>
''' Wraps one TCPClass connection: COMMAND_ methods write protocol strings, and two worker threads
''' started by Connect handle incoming data.
''' </summary>
Public Class LAN_Module

    Public WithEvents mainClient As TCPClass
    Private RETURN_DATA As String
    ''' <summary>
    ''' Byte-array queue read by Parsing_Thread; no shown code in this class adds to it.
    ''' </summary>
    Private RETURN_DATA_QUE As New Queue(Of Byte())
    ''' <summary>
    ''' String queue shared by Receive (producer) and RAW_Parsing_Data (consumer); both lock on the
    ''' queue object itself.
    ''' </summary>
    Private RETURN_RAW_DATA_QUE As New Queue(Of String)
    Dim RETURN_RAW_DATA As Byte()
    Dim RAW_DATA_THREAD As Thread 'Get Data from USB
    Dim CLIENT_THREAD As Thread
    Dim Lan_Open As Boolean = False
    Public CONNECT_INDEX As Integer
    Public Enum emCommunicationMode
        mLAN
        mSerial
    End Enum
    Public Enum emIPSetup
        mSIP
        mDestIP
        mSubNet
        mDNS
        mMAC
        mFACTORY
    End Enum
    Public ControlMode As emCommunicationMode
    Private LockFlag As Boolean
    Private LockParsing As Boolean
    ''' <summary>
    ''' Current UTC time truncated to a whole second, minus one second, in ticks; at 12.7 s it holds
    ''' the ticks for 11 s.
    ''' </summary>
    Private STARTTIME As Long = Fix(DateTime.UtcNow.Ticks / TimeSpan.TicksPerSecond) * TimeSpan.TicksPerSecond - TimeSpan.TicksPerSecond
    ''' <summary>
    ''' In LAN mode, reports mainClient.Connecting. Any other mode reaches End Get without a Return,
    ''' so it yields False.
    ''' </summary>
    Public ReadOnly Property Status As Boolean
        Get
            If ControlMode = emCommunicationMode.mLAN Then
                Return mainClient.Connecting
            Else


            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates the client and starts both worker threads. It must run before any COMMAND_ method,
    ''' since those dereference mainClient.
    ''' </summary>
    Public Sub Connect(ByVal IpAddress As String, ByVal Port As String)

        ControlMode = emCommunicationMode.mLAN

        mainClient = New TCPClass(IpAddress, Port)

        CLIENT_THREAD = New Thread(AddressOf Parsing_Thread)
        CLIENT_THREAD.Priority = ThreadPriority.Normal
        ' Foreground threads keep the process alive after the forms close, so Close must be called
        ' before exit.
        CLIENT_THREAD.IsBackground = False
        CLIENT_THREAD.Start()


        RAW_DATA_THREAD = New Thread(AddressOf RAW_Parsing_Data)
        RAW_DATA_THREAD.Priority = ThreadPriority.Normal
        RAW_DATA_THREAD.IsBackground = False
        RAW_DATA_THREAD.Start()
        Lan_Open = True

    End Sub

    ''' <summary>
    ''' Aborts each thread in its own Try so that one failure does not stop the other, then closes
    ''' the client and sets it to Nothing.
    ''' </summary>
    Public Sub Close()
        Try
            CLIENT_THREAD.Abort()

        Catch ex As Exception

        End Try
        Try
            RAW_DATA_THREAD.Abort()
        Catch ex As Exception

        End Try


        ' Gives the aborted threads a moment to unwind before the client they may be using is
        ' closed.
        Thread.Sleep(200)

        Try
            mainClient.Close()

        Catch ex As Exception

        End Try

        mainClient = Nothing
    End Sub

    ''' <summary>
    ''' Runs on the client's RxData event and only queues the text, so the event source is never
    ''' held up by parsing.
    ''' </summary>
    Public Sub Receive(ByVal Data As String) Handles mainClient.RxData
        LockFlag = True

        SyncLock RETURN_RAW_DATA_QUE
            RETURN_RAW_DATA_QUE.Enqueue(Data)
        End SyncLock
        Debug.Print(RETURN_RAW_DATA_QUE.Count)

        LockFlag = False

    End Sub
    Private Sub RAW_Parsing_Data()
        ' A failing line is skipped rather than ending the thread. A short reply leaves the later
        ' ReturnInfo fields at their old values while ReadFlag is still set.
        On Error Resume Next

        Dim Data As String

        Dim ReturnPara As String()
        Dim ReturnTIPara As String()
        Dim ReturnIPPara As String()
        Do
            SyncLock RETURN_RAW_DATA_QUE

                If RETURN_RAW_DATA_QUE.Count > 0 Then

                    Data = RETURN_RAW_DATA_QUE.Dequeue()
                    ' Every "#" is stripped, not just the frame terminator, before the prefix
                    ' tests and the comma split.
                    Data = Data.Replace("#", "")
                    If Data.StartsWith("$RETURN INFO") Then
                        ' The ACK is sent while the queue lock is held, so Receive waits until it
                        ' has been sent.
                        COMMAND_ACK()
                        ReturnPara = Data.Split(",")


                        ' Fields are taken by position: index 0 is the "$RETURN INFO" tag itself,
                        ' and indexes 1 to 23 follow in order.
                        ReturnInfo.dTime = ReturnPara(1)
                        ReturnInfo.Battery = ReturnPara(2)
                        ReturnInfo.ProjectName = ReturnPara(3)
                        ReturnInfo.CompanyName = ReturnPara(4)
                        ReturnInfo.UserName = ReturnPara(5)
                        ReturnInfo.Location = ReturnPara(6)
                        ReturnInfo.USBSize = ReturnPara(7)
                        ReturnInfo.UsedUSB = ReturnPara(8)
                        ReturnInfo.USBEventCount = ReturnPara(9)
                        ReturnInfo.RecordTime = ReturnPara(10)
                        ReturnInfo.MeasureMode = ReturnPara(11)
                        ReturnInfo.Unit = ReturnPara(12)
                        ReturnInfo.GeoTrigger = ReturnPara(13)
                        ReturnInfo.EcoTrigger = ReturnPara(14)
                        ReturnInfo.MicTrigger = ReturnPara(15)
                        ReturnInfo.Ti = ReturnPara(16)
                        ReturnInfo.Sampling = ReturnPara(17)
                        ReturnInfo.IP = ReturnPara(18)
                        ReturnInfo.Port = ReturnPara(19)
                        ReturnInfo.SelfX = ReturnPara(20)
                        ReturnInfo.SelfY = ReturnPara(21)
                        ReturnInfo.SelfZ = ReturnPara(22)
                        ReturnInfo.SelfMic = ReturnPara(23)

                        ' The flag is raised after all fields are assigned, so code waiting on it
                        ' sees the filled values.
                        ReturnInfo.ReadFlag = True


                    ElseIf Data.StartsWith("$REALTIME DATA") Then
                        COMMAND_ACK()
                        ReturnPara = Data.Split(",")
                        ReturnRealPath.PathName = ReturnPara(1)

                        ReturnRealPath.ReadFlag = True


                    ElseIf Data.StartsWith("$RETURN WCDMA TI") Then
                        COMMAND_ACK()
                        ReturnTIPara = Data.Split(",")
                        ' "$RETURN WCDMA TI,060#" becomes "$RETURN WCDMA TI,060" and then splits
                        ' so that TI = "060".
                        WCDMAInfo.TI = ReturnTIPara(1)
                        WCDMAInfo.TI_ReadFlag = True

                    ElseIf Data.StartsWith("$RETURN WCDMA IP/PORT") Then
                        COMMAND_ACK()
                        ReturnIPPara = Data.Split(",")
                        WCDMAInfo.IP = ReturnIPPara(1)
                        WCDMAInfo.PORT = ReturnIPPara(2)
                        WCDMAInfo.IP_ReadFlag = True


                    End If

                End If


            End SyncLock
            ' Cleared on every pass, so Parsing_Thread is held back by LockParsing for at most one
            ' loop.
            LockParsing = False


            ' The sleep comes after End SyncLock so that Receive can take the lock between passes.
            Thread.Sleep(1)
        Loop
    End Sub

    ''' <summary>
    ''' Polls RETURN_DATA_QUE, sleeping 10 ms when it is empty or LockParsing is set, and otherwise
    ''' decodes one entry as ASCII into ASC. The lock object is local, so it is shared with no other
    ''' thread.
    ''' </summary>
    Private Sub Parsing_Thread()
        Dim lock As New Object

        Dim RETURN_DATA As Byte()
        Dim ASC As String
        Dim Times As Double = 0
        Do

            SyncLock lock

                If RETURN_DATA_QUE.Count > 0 And LockParsing = False Then

                    Try
                        RETURN_DATA = RETURN_DATA_QUE.Dequeue
                        ASC = Encoding.ASCII.GetString(RETURN_DATA)

                        Thread.Sleep(1)
                    Catch ex As Exception

                    End Try
                Else
                    Thread.Sleep(10)


                End If

            End SyncLock
        Loop

    End Sub

    ''' <summary>
    ''' Restarts the same client object; the worker threads and queues are left running.
    ''' </summary>
    Public Sub COMMAND_RECONNECTOR()
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.Close()
            mainClient.StartConnect()
        End If

    End Sub
    ''' <summary>
    ''' Sent from RAW_Parsing_Data for each reply it recognises, before the reply is parsed.
    ''' </summary>
    Public Sub COMMAND_ACK()
        Dim command As String = ""
        command = "$ACK#"
        ' In serial mode the COMMAND_ methods below build the string but send nothing.
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_INFO()
        Dim command As String = ""
        command = "$RETURN INFO#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub
    Public Sub COMMAND_SET_TIME(ByVal Data As String)
        Dim command As String = ""
        command = "$SET,TIME," & Data & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_SET_SITEINFO(ByVal Data1 As String, ByVal Data2 As String, ByVal Data3 As String, ByVal Data4 As String)
        Dim command As String = ""
        ' With a string argument the "c" specifier is ignored, and width 8 right-pads on the left;
        ' "ABC" becomes "     ABC", and longer text is not cut.
        command = "$SET,SITE INFO," & String.Format("{0,8:c}", Data1) & "," & String.Format("{0,8:c}", Data2) & "," & String.Format("{0,8:c}", Data3) & "," & String.Format("{0,8:c}", Data4) & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)

        End If
    End Sub

    Public Sub COMMAND_SET_PARAMETER(ByVal Data1 As String, ByVal Data2 As String, ByVal Data3 As String, ByVal Data4 As String, ByVal Data5 As String, ByVal Data6 As String, ByVal Data7 As String, ByVal Data8 As String)
        Dim command As String = ""
        ' Values are passed through unchanged, so a comma or "#" inside one would change the field
        ' layout.
        command = "$SET,PARAMETER," & Data1 & "," & Data2 & "," & Data3 & "," & Data4 & "," & Data5 & "," & Data6 & "," & Data7 & "," & Data8 & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If


    End Sub

    Public Sub COMMAND_SET_SENSOR(ByVal Data As String)
        Dim command As String = ""
        command = "$SET,GEOSENSOR," & Data & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub
    Public Sub COMMAND_SET_SPEED_PARA(ByVal Data1 As Single, ByVal Data2 As Single, ByVal Data3 As Single)


        Dim command As String = ""
        ' Each value gets at least three integer digits and exactly three decimals in the current
        ' culture's format; 1.5 becomes "001.500".
        command = "$SET,GEOSENSOR VELO PARAM," & Data1.ToString("000.000") & "," & Data2.ToString("000.000") & "," & Data3.ToString("000.000") & "#"

        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If

    End Sub


    Public Sub COMMAND_SET_ACC_PARA(ByVal Data1 As Single, ByVal Data2 As Single, ByVal Data3 As Single)
        Dim command As String = ""
        command = "$SET,GEOSENSOR ACC PARAM," & Data1.ToString("000.000") & "," & Data2.ToString("000.000") & "," & Data3.ToString("000.000") & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If

    End Sub
    Public Sub COMMAND_REAL_CONNECTION()
        Dim command As String = ""
        command = "$REALTIME CONNECT REQUEST#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_REAL_CLOSE()
        Dim command As String = ""
        command = "$REALTIME CLOSE REQUEST#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_REAL_REQUEST()
        Dim command As String = ""
        command = "$REALTIME DATA REQUEST#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub
    ''' <summary>
    ''' Sends an empty string with no framing.
    ''' </summary>
    Public Sub COMMAND_NOOP()
        Dim command As String = ""
        command = ""
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    ''' <summary>
    ''' Sends Data as given; the caller supplies "$" and "#".
    ''' </summary>
    Public Sub COMMAND_STRING(ByVal Data As String)
        Dim command As String = ""
        command = Data
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_SENDDATA(ByVal Data As String)
        Dim command As String = ""
        command = Data
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_SET_WCDMA_TI(ByVal Data As String)
        Dim command As String = ""
        ' Val reads the leading number and the result is rounded to three digits; "60" gives
        ' "060", "7.6" gives "008", and "abc" gives "000".
        command = "$SET,WCDMA TI," & Val(Data).ToString("000") & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_SET_WCDMA_IP(ByVal Data1 As String, ByVal Data2 As String)
        Dim command As String = ""
        ' The port is padded to four digits; "502" gives "0502".
        command = "$SET,WCDMA IP/PORT," & Data1 & "," & Val(Data2).ToString("0000") & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub
    Public Sub COMMAND_RETURN_WCDMA_TI()
        Dim command As String = ""
        command = "$RETURN WCDMA TI#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub
    Public Sub COMMAND_RETURN_WCDMA_IP()
        Dim command As String = ""
        command = "$RETURN WCDMA IP/PORT#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub
    ''' <summary>
    ''' Left-pads Data with zeros to six characters. Data must not be Nothing, and this method sends
    ''' without checking ControlMode.
    ''' </summary>
    Public Sub COMMAND_SET_NUMBER(ByVal Data As String)
        Dim Command As String

        ' The loop bound is fixed on entry: for "12" it runs Z = 0 to 3, adding four zeros for
        ' "000012". Six or more characters add none.
        For Z As Integer = 0 To (5 - Data.Length) Step 1
            Data = "0" + Data
        Next

        Command = "$SET,PN," + Data + "#"
        mainClient.SendData(Command)
    End Sub
    Public Sub COMMAND_SET_CALIBRATION(ByVal Data As String)
        Dim Command As String

        ' Like COMMAND_SET_NUMBER, this sends without checking ControlMode and needs a connected
        ' mainClient.
        Command = "$SET,CD," + Data + "#"
        mainClient.SendData(Command)
    End Sub

End Class
