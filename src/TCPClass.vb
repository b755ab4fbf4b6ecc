' Despite the class name, exchanges text over UDP. A UdpClient bound to local port 54 is given a
' default remote endpoint on a background connect thread. A second thread then loops forever,
' raising RxData with each datagram decoded as ASCII. Sends append a carriage return and record
' the unterminated text for LAST_PACKET. The client object and LAST_PACKET_DATA are shared between
' the caller's thread and these threads.
Imports System.Net
Imports System.Net.Sockets

Public Class TCPClass

    Dim nST As NetworkStream
    ''' <summary>
    ''' Binding happens at construction, so a second instance in the same process cannot bind port
    ''' 54.
    ''' </summary>
    Dim Client As New UdpClient(54)
    Dim mvarRemoteIP As String
    Dim mvarRemotePort As Integer
    Dim mvarConnected As Boolean = False
    Dim mvarConnecting As Boolean = False
    Dim LAST_PACKET_DATA As String
    Dim ReceiveThread As New Threading.Thread(AddressOf tReceiveData)
    Dim ConnectThread As New Threading.Thread(AddressOf tStartConnect)

    Event TxData(ByVal Data As String)
    Event RxData(ByVal Data As String)

    Dim ReceivedDataBuffer As New List(Of Byte)

    ReadOnly Property Connecting As Boolean
        Get
            Return mvarConnecting
        End Get
    End Property

    ReadOnly Property LAST_PACKET As String
        Get
            Return LAST_PACKET_DATA
        End Get
    End Property

    Sub New(ByVal RemoteIP As String, ByVal RemotePort As Integer)
        mvarRemoteIP = RemoteIP
        mvarRemotePort = RemotePort

        StartConnect()
    End Sub

    Sub StartConnect()
        ' The thread created at field initialisation is unstarted and not alive, so the first call
        ' starts a connect. Calls made while a connect is still running are ignored.
        If ConnectThread.IsAlive = False Then
            Try
                ConnectThread = New Threading.Thread(AddressOf tStartConnect)
                Threading.Thread.Sleep(100)
            Catch ex As Exception

            End Try

            ConnectThread.Start()
        End If
    End Sub

    Private Sub tStartConnect()
        Try
            ' For UDP this only fixes the default destination, so Send(bytes, length) works
            ' without an endpoint. If it throws, the flags stay False and no receive thread
            ' starts.
            Client.Connect(mvarRemoteIP, mvarRemotePort)
            Threading.Thread.Sleep(200)
            ReceiveThread = New Threading.Thread(AddressOf tReceiveData)
            ReceiveThread.Start()

            Me.mvarConnecting = True
            Me.mvarConnected = True
        Catch ex As Exception

        End Try
    End Sub

    Sub Close()
        Client.Close()

        Try
            ' Abort is needed because the receive loop swallows the exception a closed client
            ' raises and would otherwise keep looping.
            ReceiveThread.Abort()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SendData(ByVal Data As String)
        Debug.Print("Write Data +>" & Data)
        Send(Data & vbCr)
        LAST_PACKET_DATA = Data
    End Sub

    Public Sub SendData_Any(ByVal Data As String)
        ' Sends only when received data is waiting unread; otherwise nothing happens. After a
        ' send, it waits 100 ms.
        If Client.Available = 0 Then
            Exit Sub
        End If

        Send(Data & vbCr)
        LAST_PACKET_DATA = Data
        Debug.Print(Data)
        Threading.Thread.Sleep(100)

    End Sub

    Private Sub Send(ByVal Data As String)
        On Error Resume Next
        Dim sendBytes As Byte()
        ' ASCII encoding turns any non-ASCII character into '?'.
        sendBytes = System.Text.ASCIIEncoding.ASCII.GetBytes(Data)

        Client.Send(sendBytes, sendBytes.Length)
    End Sub

    Private Sub tReceiveData()
        Dim WholeString As String = ""
        Dim nBytes(2047) As Byte
        Dim rdob As New Object
        Dim receivedBytes As Byte()
        Dim RemoteIpEndPoint As New IPEndPoint(IPAddress.Any, 54)
        Dim receivedText As String

        Do While (1 = 1)
            Try
                ' Blocks until a datagram arrives and overwrites the endpoint with the sender's
                ' address. Each datagram is raised whole as one event, on this thread rather than
                ' the caller's.
                receivedBytes = Client.Receive(RemoteIpEndPoint)
                receivedText = System.Text.ASCIIEncoding.ASCII.GetString(receivedBytes)

                Debug.Print(receivedText)

                Debug.Print("")

                RaiseEvent RxData(receivedText)

            Catch ex As Exception

            End Try

            Threading.Thread.Sleep(1)
        Loop
    End Sub

End Class
