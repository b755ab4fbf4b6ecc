Imports System.Net
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports System.Threading
Module Ftp_Module
    Public Function GetList(ByVal DirectoryPath As String) As List(Of String)
        Try
            Dim B As New Uri(Path.Combine("ftp://" & SystemConfig.IP & "/%2F/home/pi/" & DirectoryPath, ""))
            Dim Resquest As FtpWebRequest = FtpWebRequest.Create(B)

            Resquest.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            Resquest.Method = WebRequestMethods.Ftp.ListDirectory


            Resquest.EnableSsl = False 'SSL 
            Resquest.KeepAlive = False

            Resquest.UseBinary = False
            Resquest.UsePassive = False

            Resquest.Timeout = 2000
            Resquest.GetResponse()
            Dim Response As FtpWebResponse = Resquest.GetResponse()
            Debug.Print(Response.StatusCode)
            Dim ResponseStream As Stream = Response.GetResponseStream()
            ResponseStream.ReadTimeout = 2000
            Dim Buffer As Byte() = New Byte(1024) {}


            Dim DownloadStr As String = ""
            While True
                Dim ReadCount As Integer = ResponseStream.Read(Buffer, 0, Buffer.Length)
                If ReadCount = 0 Then
                    Exit While
                End If
                DownloadStr &= Encoding.ASCII.GetString(Buffer, 0, ReadCount)

                Debug.Print(Encoding.ASCII.GetString(Buffer))
            End While
            ResponseStream.Close()
            DownloadStr = DownloadStr.Replace(Chr(13R), "")
            Dim StrList As New List(Of String)
            StrList.AddRange(DownloadStr.Split(Chr(10R)))
            Debug.Print(StrList(0).Split(Chr(32R)).Count)

            StrList.Remove(StrList.Last)
            Resquest = Nothing
            Response.Close()

            Return StrList

        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    Public Sub Download_FTP(ByVal RemoteFile As String, ByVal LocalFile As String, ByVal FileName As String)
        Try
            Dim B As New Uri(Path.Combine("ftp://" & SystemConfig.IP & "/%2F/home/pi/usbdisk/" & RemoteFile, FileName))

            Dim LocalFileFullName As String = LocalFile & "\" & RemoteFile & FileName
            If Not IsInsideFolder(LocalFile, LocalFileFullName) Then
                Exit Sub
            End If

            Dim Resquest As FtpWebRequest = FtpWebRequest.Create(B)

            Resquest.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            Resquest.Method = WebRequestMethods.Ftp.DownloadFile


            Resquest.EnableSsl = False 'SSL 
            Resquest.KeepAlive = False

            Resquest.UseBinary = False
            Resquest.UsePassive = False


            Dim Response As FtpWebResponse = Resquest.GetResponse()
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
        Catch ex As Exception

        End Try
    End Sub
    Public Sub RealDownload_FTP(ByVal RemoteFile As String, ByVal LocalFile As String, ByVal FileName As String)
        Try
            Dim B As New Uri(Path.Combine("ftp://" & SystemConfig.IP & "/%2F/home/pi/" & RemoteFile, FileName))

            Dim LocalFileFullName As String = LocalFile & "\" & RemoteFile & FileName
            If Not IsInsideFolder(LocalFile, LocalFileFullName) Then
                Exit Sub
            End If


            Dim Resquest As FtpWebRequest = FtpWebRequest.Create(B)

            Resquest.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            Resquest.Method = WebRequestMethods.Ftp.DownloadFile


            Resquest.EnableSsl = False 'SSL 
            Resquest.KeepAlive = False

            Resquest.UseBinary = False
            Resquest.UsePassive = False


            Dim Response As FtpWebResponse = Resquest.GetResponse()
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


            Dim File_Delete As FtpWebRequest = FtpWebRequest.Create(B)

            File_Delete.Credentials = New NetworkCredential(SystemConfig.ID, SystemConfig.PASS)

            File_Delete.Method = WebRequestMethods.Ftp.DeleteFile

            Response = File_Delete.GetResponse()

            Response.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Function IsInsideFolder(ByVal BaseFolder As String, ByVal FullName As String) As Boolean
        Dim BaseFull As String = Path.GetFullPath((BaseFolder & "\").Replace("\"c, Path.DirectorySeparatorChar))
        If Not BaseFull.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            BaseFull &= Path.DirectorySeparatorChar
        End If
        Dim TargetFull As String = Path.GetFullPath(FullName.Replace("\"c, Path.DirectorySeparatorChar))
        Return TargetFull.StartsWith(BaseFull, StringComparison.OrdinalIgnoreCase) AndAlso TargetFull.Length > BaseFull.Length
    End Function
End Module
Public Class LAN_Module

    Public WithEvents mainClient As TCPClass
    Private RETURN_DATA As String
    Private RETUEN_DATA_QUE As New Queue(Of Byte())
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
    Private STARTTIME As Long = Fix(DateTime.UtcNow.Ticks / 10000000) * 10000000 - 10000000
    Public ReadOnly Property Status As Boolean
        Get
            If ControlMode = emCommunicationMode.mLAN Then
                Return mainClient.Connecting
            Else


            End If
        End Get
    End Property

    Public Sub Connect(ByVal IpAddress As String, ByVal Port As String)

        ControlMode = emCommunicationMode.mLAN

        mainClient = New TCPClass(IpAddress, Port)

        CLIENT_THREAD = New Thread(AddressOf Parsing_Therad)
        CLIENT_THREAD.Priority = ThreadPriority.Normal
        CLIENT_THREAD.IsBackground = False
        CLIENT_THREAD.Start()


        RAW_DATA_THREAD = New Thread(AddressOf RAW_Parsing_Data)
        RAW_DATA_THREAD.Priority = ThreadPriority.Normal
        RAW_DATA_THREAD.IsBackground = False
        RAW_DATA_THREAD.Start()
        Lan_Open = True

    End Sub

    Public Sub Close()
        Try
            CLIENT_THREAD.Abort()

        Catch ex As Exception

        End Try
        Try
            RAW_DATA_THREAD.Abort()
        Catch ex As Exception

        End Try


        Thread.Sleep(200)

        Try
            mainClient.Close()

        Catch ex As Exception

        End Try

        mainClient = Nothing
    End Sub

    Public Sub Receve(ByVal Data As String) Handles mainClient.RxData
        LockFlag = True

        SyncLock RETURN_RAW_DATA_QUE
            RETURN_RAW_DATA_QUE.Enqueue(Data)
        End SyncLock
        Debug.Print(RETURN_RAW_DATA_QUE.Count)

        LockFlag = False

    End Sub
    Private Sub RAW_Parsing_Data()
        On Error Resume Next

        Dim lock As Object = RETURN_RAW_DATA_QUE
        Dim Data As String

        Dim ReturnParary As String()
        Dim ReturnTIPara As String()
        Dim ReturnIPPara As String()
        Do
            SyncLock lock

                If RETURN_RAW_DATA_QUE.Count > 0 Then

                    Data = RETURN_RAW_DATA_QUE.Dequeue()
                    Data = Data.Replace("#", "")
                    If Data.StartsWith("$RETURN INFO") Then
                        COMMAND_ACK()
                        ReturnParary = Data.Split(",")


                        ReturnInfo.dTime = ReturnParary(1)
                        ReturnInfo.Battery = ReturnParary(2)
                        ReturnInfo.ProjectName = ReturnParary(3)
                        ReturnInfo.CompanyName = ReturnParary(4)
                        ReturnInfo.UserName = ReturnParary(5)
                        ReturnInfo.Location = ReturnParary(6)
                        ReturnInfo.USBSize = ReturnParary(7)
                        ReturnInfo.UsedUSB = ReturnParary(8)
                        ReturnInfo.USBEventCount = ReturnParary(9)
                        ReturnInfo.RecordTime = ReturnParary(10)
                        ReturnInfo.MeasureMode = ReturnParary(11)
                        ReturnInfo.Unit = ReturnParary(12)
                        ReturnInfo.GeoTrigger = ReturnParary(13)
                        ReturnInfo.EcoTrigger = ReturnParary(14)
                        ReturnInfo.MicTrigger = ReturnParary(15)
                        ReturnInfo.Ti = ReturnParary(16)
                        ReturnInfo.Sampling = ReturnParary(17)
                        ReturnInfo.IP = ReturnParary(18)
                        ReturnInfo.Port = ReturnParary(19)
                        ReturnInfo.SelfX = ReturnParary(20)
                        ReturnInfo.SelfY = ReturnParary(21)
                        ReturnInfo.SelfZ = ReturnParary(22)
                        ReturnInfo.SelfMic = ReturnParary(23)

                        ReturnInfo.ReadFlag = True


                    ElseIf Data.StartsWith("$REALTIME DATA") Then
                        COMMAND_ACK()
                        ReturnParary = Data.Split(",")
                        ReturnRealPath.PathName = ReturnParary(1)

                        ReturnRealPath.ReadFlag = True


                    ElseIf Data.StartsWith("$RETURN WCDMA TI") Then
                        COMMAND_ACK()
                        ReturnTIPara = Data.Split(",")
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
            LockParsing = False


            Thread.Sleep(1)
        Loop
    End Sub

    Private Sub Parsing_Therad()
        Dim lock As New Object

        Dim RETURN_DATA As Byte()
        Dim ASC As String
        Dim Times As Double = 0
        Do

            SyncLock lock

                If RETUEN_DATA_QUE.Count > 0 And LockParsing = False Then

                    Try
                        RETURN_DATA = RETUEN_DATA_QUE.Dequeue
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

    Public Sub COMMAND_RECONNECTOR()
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.Close()
            mainClient.StartConnect()
        End If

    End Sub
    Public Sub COMMAND_ACK()
        Dim command As String = ""
        command = "$ACK#"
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
        command = "$SET,SITE INFO," & String.Format("{0,8:c}", Data1) & "," & String.Format("{0,8:c}", Data2) & "," & String.Format("{0,8:c}", Data3) & "," & String.Format("{0,8:c}", Data4) & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)

        End If
    End Sub

    Public Sub COMMAND_SET_PARAMETER(ByVal Data1 As String, ByVal Data2 As String, ByVal Data3 As String, ByVal Data4 As String, ByVal Data5 As String, ByVal Data6 As String, ByVal Data7 As String, ByVal Data8 As String)
        Dim command As String = ""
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
    Public Sub COMMAND_NOOP()
        Dim command As String = ""
        command = ""
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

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
        command = "$SET,WCDMA TI," & Val(Data).ToString("000") & "#"
        If ControlMode = emCommunicationMode.mLAN Then
            mainClient.SendData(command)
        End If
    End Sub

    Public Sub COMMAND_SET_WCDMA_IP(ByVal Data1 As String, ByVal Data2 As String)
        Dim command As String = ""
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
    Public Sub COMMAND_SET_NUMBER(ByVal Data As String)
        Dim Command As String

        For Z As Integer = 0 To (5 - Data.Length) Step 1
            Data = "0" + Data
        Next

        Command = "$SET,PN," + Data + "#"
        mainClient.SendData(Command)
    End Sub
    Public Sub COMMAND_SET_CALIBRATION(ByVal Data As String)
        Dim Command As String

        Command = "$SET,CD," + Data + "#"
        mainClient.SendData(Command)
    End Sub

End Class
