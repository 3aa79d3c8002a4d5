Imports System.Net
Imports System.Net.Sockets

Public Class ServerSocket
    Private _port As Integer
    Private _listen As Socket
    Private _socket As Socket

    Public Event Notify(ByVal command As NotifyCommand, ByVal data As Object)

    Public Sub Start(ByVal portNumber As Integer)
        _port = portNumber
        Close()
        Threading.ThreadPool.QueueUserWorkItem(AddressOf Listen)
    End Sub

    Public Sub Close()
        If Not _socket Is Nothing Then
            If _socket.Connected Then
                _socket.Shutdown(SocketShutdown.Both)
            End If

            _socket.Close()
            _socket = Nothing
            RaiseNotifyEvent(NotifyCommand.Disconnected, Nothing)
        End If

        If Not _listen Is Nothing Then
            _listen.Close()
            _listen = Nothing
        End If
    End Sub

    Public Sub Restart()
        Close()
        Start(_port)
    End Sub

    Private Sub Listen(ByVal state As Object)
        Dim he As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim hostAddress As IPAddress = he.AddressList(0)
        ' The scanner reaches this machine at any of its IPv4 addresses (the first one of the host
        ' name may be IPv6, which this IPv4 socket can't bind); the status shows the host's address.
        Dim endPoint As New IPEndPoint(IPAddress.Any, _port)
        Try
            _listen = New Socket(AddressFamily.InterNetwork, _
                SocketType.Stream, ProtocolType.Tcp)
            _listen.Blocking = True
            _listen.Bind(endPoint)
            _listen.Listen(0)

            RaiseNotifyEvent(NotifyCommand.Listen, hostAddress.ToString)

            _socket = _listen.Accept
            _listen.Close()

            RaiseNotifyEvent(NotifyCommand.Connected, _socket.RemoteEndPoint.ToString)

            Dim loop_on As Boolean = True
            While loop_on
                Dim receiveLoop As Boolean = True
                Dim smartBuffer(1023) As Byte
                Dim bytesRead As Integer = 0
                Dim bytesTotal As Integer = 0
                Dim receiveStream As New System.IO.MemoryStream()
                While receiveLoop
                    bytesRead = _socket.Receive(smartBuffer)
                    If bytesRead > 0 Then
                        receiveStream.Write(smartBuffer, 0, bytesRead)
                        receiveLoop = Not Network.CheckForTerminator(receiveStream.ToArray)
                        bytesTotal += bytesRead
                    Else
                        Restart()
                        Throw New Exception("Client disconnected.")
                    End If
                End While

                ProcessCommand(receiveStream)

                receiveStream.Close()
            End While
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ProcessCommand(ByVal streamRead As System.IO.MemoryStream)
        Try
            streamRead.SetLength(streamRead.Length - Network.Terminator.Length())
            streamRead.Position = 0
            Dim bytes() As Byte = streamRead.ToArray

            RaiseNotifyEvent(NotifyCommand.ReceivedData, bytes)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RaiseNotifyEvent(ByVal command As NotifyCommand, ByVal data As Object)
        RaiseEvent Notify(command, data)
    End Sub


    Public Sub SendData(ByVal SendStr As String)
        Dim OkByte() As Byte
        Dim ByteArray() As Byte
        Dim GenericByte() As Byte

        ' With no scanner connected (scans applied from a batch) there is no one to prompt.
        If _socket Is Nothing Then Exit Sub
        ReDim GenericByte(0)
        ReDim OkByte(0)
        OkByte(0) = 1
        ReDim ByteArray(System.Text.Encoding.ASCII.GetByteCount(SendStr))
        ByteArray = System.Text.Encoding.ASCII.GetBytes(SendStr & "<data_end>")
        _socket.Send(ByteArray, 0, ByteArray.Length, SocketFlags.None)

        _socket.Receive(OkByte, OkByte.Length, SocketFlags.None)
        Dim Result As Integer
        Result = 1
    End Sub
    Public Sub SendImage(ByVal Img() As Byte)
        Dim TermStr() As Byte = New Byte(9) {}
        Dim Length As Integer
        Dim OkByte() As Byte
        ReDim OkByte(0)

        If _socket Is Nothing Then Exit Sub
        Length = Img.Length
        ReDim Preserve Img(Length + 9)
        Img(Length) = 60
        Img(Length + 1) = 100
        Img(Length + 2) = 97
        Img(Length + 3) = 116
        Img(Length + 4) = 97
        Img(Length + 5) = 95
        Img(Length + 6) = 101
        Img(Length + 7) = 110
        Img(Length + 8) = 100
        Img(Length + 9) = 62
        OkByte(0) = 1
        _socket.Send(Img, 0, Img.Length, SocketFlags.None)
        _socket.Receive(OkByte, OkByte.Length, SocketFlags.None)
        Exit Sub
    End Sub
    Public Sub SendBlank()
        Dim OkByte() As Byte
        Dim ByteArray() As Byte
        Dim GenericByte() As Byte

        ReDim GenericByte(0)
        ReDim OkByte(0)
        OkByte(0) = 1

        _socket.Send(GenericByte, 0, GenericByte.Length, SocketFlags.None)
        _socket.Receive(OkByte, OkByte.Length, SocketFlags.None)
    End Sub

End Class
