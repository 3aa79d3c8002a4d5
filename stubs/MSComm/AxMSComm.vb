' Stand-in for the MSComm serial communications ActiveX control (AxMSCommLib.AxMSComm, the
' Windows Forms wrapper that the forms place in their designer code, and MSCommLib, its
' constants). It hands on to System.IO.Ports.SerialPort. CommPort n opens the device that the
' environment variable ALLATO_COMM<n> names (for example ALLATO_COMM1=/dev/pts/3, so a
' pseudo-terminal can stand for the label printer or the scanner), else /dev/ttyS<n-1>.
' Mono's SerialPort sets the port's line settings and then fails on a device without modem lines
' (a pseudo-terminal); such a device is then read and written as a plain file.
' A reader thread fills the receive buffer; OnComm is raised on the thread that opened the port
' (the form's) whenever the buffer holds at least RThreshold characters (0 raises none).
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms

Namespace Global.MSCommLib

    Public Enum HandshakeConstants
        comNone = 0
        comXOnXoff = 1
        comRTS = 2
        comRTSXOnXOff = 3
    End Enum

End Namespace

Namespace Global.AxMSCommLib

    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        ' The control sends and receives characters 0-255 as the bytes of the same value.
        Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

        Private m_Port As SerialPort
        Private m_Stream As Stream
        Private m_Reader As Thread
        Private ReadOnly m_InBuffer As New StringBuilder
        Private m_Raising As Boolean
        Private m_Context As SynchronizationContext

        Public Event OnComm As EventHandler

        Public Property CommPort As Short = 1
        Public Property Settings As String = "9600,N,8,1"
        Public Property InputLen As Short
        Public Property RTSEnable As Boolean
        Public Property RThreshold As Short
        Public Property Handshaking As MSCommLib.HandshakeConstants
        ''' <summary>The designer state of the ActiveX control; kept, not used (it may be Nothing).</summary>
        Public Property OcxState As AxHost.State

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The device path that CommPort stands for.</summary>
        Public Function DevicePath() As String
            Dim p As String = Environment.GetEnvironmentVariable("ALLATO_COMM" & CommPort)
            If String.IsNullOrEmpty(p) Then p = "/dev/ttyS" & (CommPort - 1)
            Return p
        End Function

        Public Property PortOpen As Boolean
            Get
                Return m_Stream IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value = PortOpen Then Return
                If value Then
                    Open()
                Else
                    Close()
                End If
            End Set
        End Property

        Private Sub Open()
            Dim s() As String = Settings.Split(","c)
            Dim port As New SerialPort(DevicePath(), CInt(s(0)))
            Select Case UCase(Trim(s(1)))
                Case "E" : port.Parity = Parity.Even
                Case "O" : port.Parity = Parity.Odd
                Case "M" : port.Parity = Parity.Mark
                Case "S" : port.Parity = Parity.Space
                Case Else : port.Parity = Parity.None
            End Select
            port.DataBits = CInt(s(2))
            Select Case Trim(s(3))
                Case "2" : port.StopBits = StopBits.Two
                Case "1.5" : port.StopBits = StopBits.OnePointFive
                Case Else : port.StopBits = StopBits.One
            End Select
            Select Case Handshaking
                Case MSCommLib.HandshakeConstants.comXOnXoff : port.Handshake = Handshake.XOnXOff
                Case MSCommLib.HandshakeConstants.comRTS : port.Handshake = Handshake.RequestToSend
                Case MSCommLib.HandshakeConstants.comRTSXOnXOff : port.Handshake = Handshake.RequestToSendXOnXOff
                Case Else : port.Handshake = Handshake.None
            End Select
            ' With RTS handshaking the port drives the RTS line itself.
            If port.Handshake = Handshake.None OrElse port.Handshake = Handshake.XOnXOff Then port.RtsEnable = RTSEnable
            port.ReadTimeout = 100
            Try
                port.Open()
                m_Port = port
                m_Stream = port.BaseStream
            Catch ex As IOException When File.Exists(DevicePath())
                m_Port = Nothing
                m_Stream = New FileStream(DevicePath(), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            End Try
            SyncLock m_InBuffer
                m_InBuffer.Length = 0
            End SyncLock
            m_Context = SynchronizationContext.Current
            m_Reader = New Thread(AddressOf ReadLoop)
            m_Reader.IsBackground = True
            m_Reader.Start(m_Stream)
        End Sub

        Private Sub Close()
            Dim stream As Stream = m_Stream
            m_Stream = Nothing
            If m_Reader IsNot Nothing AndAlso m_Reader IsNot Thread.CurrentThread Then m_Reader.Join(1000)
            m_Reader = Nothing
            If m_Port IsNot Nothing Then m_Port.Close() Else stream.Close()
            m_Port = Nothing
        End Sub

        <StructLayout(LayoutKind.Sequential)>
        Private Structure PollFd
            Public Fd As Integer
            Public Events As Short
            Public REvents As Short
        End Structure

        <DllImport("libc", EntryPoint:="poll")>
        Private Shared Function Poll(ByRef fds As PollFd, ByVal nfds As UInteger, ByVal timeout As Integer) As Integer
        End Function

        Private Sub ReadLoop(ByVal state As Object)
            Dim stream As Stream = DirectCast(state, Stream)
            Dim file As FileStream = TryCast(stream, FileStream)
            Dim buf(1023) As Byte
            While m_Stream Is stream
                Dim n As Integer = 0
                Try
                    If file Is Nothing Then
                        n = stream.Read(buf, 0, buf.Length)
                    Else
                        ' A plain file read would block past Close: wait for input 100 ms at a time.
                        Dim pfd As New PollFd With {.Fd = file.SafeFileHandle.DangerousGetHandle().ToInt32(), .Events = 1}
                        If Poll(pfd, 1, 100) > 0 Then n = stream.Read(buf, 0, buf.Length)
                    End If
                Catch ex As TimeoutException
                Catch ex As Exception
                    If m_Stream IsNot stream Then Exit While
                    Thread.Sleep(100)
                End Try
                If n > 0 Then
                    SyncLock m_InBuffer
                        m_InBuffer.Append(Latin1.GetString(buf, 0, n))
                    End SyncLock
                End If
                If RThreshold > 0 AndAlso InBufferCount >= RThreshold AndAlso Not m_Raising Then
                    m_Raising = True
                    If m_Context IsNot Nothing Then
                        m_Context.Post(AddressOf RaiseOnComm, Nothing)
                    Else
                        RaiseOnComm(Nothing)
                    End If
                End If
            End While
        End Sub

        Private Sub RaiseOnComm(ByVal state As Object)
            Try
                RaiseEvent OnComm(Me, EventArgs.Empty)
            Finally
                m_Raising = False
            End Try
        End Sub

        ''' <summary>Number of received characters waiting in the buffer.</summary>
        Public ReadOnly Property InBufferCount As Short
            Get
                SyncLock m_InBuffer
                    Return CShort(Math.Min(m_InBuffer.Length, Short.MaxValue))
                End SyncLock
            End Get
        End Property

        ''' <summary>Takes InputLen characters from the buffer, or all of them when InputLen is 0.</summary>
        Public ReadOnly Property Input As String
            Get
                SyncLock m_InBuffer
                    Dim n As Integer = m_InBuffer.Length
                    If InputLen > 0 AndAlso InputLen < n Then n = InputLen
                    Dim s As String = m_InBuffer.ToString(0, n)
                    m_InBuffer.Remove(0, n)
                    Return s
                End SyncLock
            End Get
        End Property

        ''' <summary>Sends a string (or a byte array) through the open port.</summary>
        Public WriteOnly Property Output As Object
            Set(ByVal value As Object)
                If Not PortOpen Then Throw New InvalidOperationException("Port is not open")
                Dim b() As Byte = TryCast(value, Byte())
                If b Is Nothing Then b = Latin1.GetBytes(CStr(value))
                m_Stream.Write(b, 0, b.Length)
                m_Stream.Flush()
            End Set
        End Property

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso PortOpen Then Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
