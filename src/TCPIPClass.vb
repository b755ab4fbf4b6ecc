' Runs a single-client TCP server. StartListening binds every local interface on the given port
' and starts one read thread. That thread accepts a client, passes received bytes to RxData as
' ASCII text in chunks of at most 16 bytes, and goes back to accepting when the client
' disconnects. SendData writes to whichever client is current, encoding text as UTF-8. The stored
' IP is not used for binding, and listening begins only when ListeningMode is True or
' StartListening is called.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Public Class StateObject
    Public workSocket As Socket = Nothing
    Public BufferSize As Integer = 4096    ' Size of receive buffer. 
    ''' <summary>
    ''' A VB array bound of 4096 gives 4097 bytes, one more than BufferSize.
    ''' </summary>
    Public buffer(4096) As Byte      ' Receive buffer. 
    Public sb As StringBuilder = New StringBuilder  ' Received data string.


End Class

Public Class TCPIPClass
    Private cListener As Socket
    Private cClient As Socket
    Private cPort As Integer
    Private cIP As String
    Private cReadData As Thread
    Private cAutoReset As AutoResetEvent = New AutoResetEvent(False)

    Event TxData(ByVal Data As String)
    Event RxData(ByVal Data As String)

    Private SendCount As Integer

    ReadOnly Property Connected As Boolean
        Get
            ' Before any client has been accepted, this reports False instead of failing on
            ' Nothing.
            If IsNothing(cClient) = True Then Return False
            Return cClient.Connected
        End Get
    End Property

    Sub New(ByVal RemoteIP As String, ByVal RemotePort As Integer, Optional ByVal ListeningMode As Boolean = False)
        '통신이 시작되면 항상 서버모드로 작동..assume as Server


        cPort = RemotePort
        cIP = RemoteIP


        ' The thread is created once per instance, and a Thread cannot be restarted, so
        ' StartListening may run only once.
        cReadData = New Thread(AddressOf tReadData)
        ' As a foreground thread it keeps the process alive until Close aborts it.
        cReadData.IsBackground = False

        cReadData.Priority = ThreadPriority.Normal

        If ListeningMode = True Then
            StartListening()
        Else

        End If


    End Sub

    Sub StartListening()
        cListener = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        Try
            cListener.Bind(New IPEndPoint(IPAddress.Any, cPort))
        Catch ex As Exception
            'SOCKET 오류가 날 경우에는 
            cListener.Close()
            cListener = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            cListener.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
            cListener.Bind(New IPEndPoint(IPAddress.Any, cPort))
        End Try


        ' Up to 5 pending connections queue while one client is being served.
        cListener.Listen(5)


        cReadData.Start()
    End Sub

    Sub Close()
        Try
            ' Aborting first stops the loop from accepting a new client while the sockets close.
            cReadData.Abort()
            Try
                cListener.Close()
                cClient.Close()
                cListener = Nothing
                cClient = Nothing
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub


    Private Sub tReadData()
        Dim NumberOfBytes As Integer = 0
        Dim WholeString As String = ""
        Dim ReceiveByte(1024) As Byte

        Do While (1 = 1)

            Try
                ' Blocks until a client connects, and replaces cClient, closed first.
                If cClient IsNot Nothing Then cClient.Close()
                cClient = cListener.Accept()
            Catch ex As Exception
            End Try

            Try
                Do While (cClient.Connected = True)
                    ' At most 16 bytes are read per call, so a 40-byte message arrives as three
                    ' RxData events of 16, 16 and 8 bytes. Only the first 16 bytes of the
                    ' 1025-byte buffer are used.
                    NumberOfBytes = cClient.Receive(ReceiveByte, 0, 16, SocketFlags.None)
                    If NumberOfBytes > 0 Then
                        ' Incoming bytes are decoded as ASCII, but SendData encodes outgoing text
                        ' as UTF-8.
                        WholeString = System.Text.ASCIIEncoding.ASCII.GetString(ReceiveByte, 0, NumberOfBytes)
                        RaiseEvent RxData(WholeString)
                    Else
                        ' 0 bytes: the client closed its side, so the next one is accepted.
                        Exit Do
                    End If

                    Thread.Sleep(10)
                Loop
            Catch ex As Exception

            End Try
            Thread.Sleep(10)
        Loop

    End Sub

    Public Overridable Shadows Sub SendData(ByVal Data As String, ByVal CONNECT_INDEX As Integer)
        On Error Resume Next

        ' If no client has connected yet, cClient is Nothing and On Error Resume Next skips the
        ' resulting error, so nothing is sent.
        If cClient.Connected = True Then

            Dim sendBytes As Byte()

            ' The carriage return terminator is added only to non-empty text; an empty string
            ' sends zero bytes.
            If Data <> "" Then
                sendBytes = System.Text.UTF8Encoding.UTF8.GetBytes(Data & vbCr)
            Else
                sendBytes = System.Text.UTF8Encoding.UTF8.GetBytes(Data)    '있을수있음..
            End If

            cClient.Send(sendBytes, sendBytes.Length, SocketFlags.None)
        End If

    End Sub

    ''' <summary>
    ''' Raw bytes go out unchanged, with no terminator added.
    ''' </summary>
    Public Overridable Shadows Sub SendData(ByVal Data As Byte())
        On Error Resume Next

        If cClient.Connected = True Then
            cClient.Send(Data, Data.Length, SocketFlags.None)
        End If

    End Sub


End Class
