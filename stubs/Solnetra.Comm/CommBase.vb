' Replacement for the maker's serial-line library (Solnetra.Comm), which cannot be had here.
' It holds only what the program calls. Port "COMn:" is the device file /dev/ttyS(n-1), opened
' and set up as a raw line at the chosen speed and data bits; a reader thread hands every byte to
' OnRxChar. Mono's SerialPort cannot open a pseudo-terminal, so the device file is used directly.
Public Class CommBase
    Implements IDisposable

    Public Enum Parity
        None = 0
    End Enum

    Public Enum StopBits
        One = 1
    End Enum

    Public Enum Handshake
        None = 0
    End Enum

    ''' <summary>
    ''' A device file carries no modem lines, so OnStatusChange is never raised here.
    ''' </summary>
    Public Enum ModemStatus
        None = 0
    End Enum

    Public Class CommBaseSettings
        Friend port As String = "COM1:"
        Friend baudRate As Integer = 19200
        Public dataBits As Integer = 8
        ''' <summary>
        ''' Only Parity.None and StopBits.One exist, and a raw line already has them.
        ''' </summary>
        Public parity As Parity = Parity.None
        Public stopBits As StopBits = StopBits.One
        ''' <summary>
        ''' Kept for the callers. A line that fails goes offline, and the next Open opens it again.
        ''' </summary>
        Public autoReopen As Boolean = False

        ''' <summary>
        ''' Only Handshake.None exists, so the line is always set up without flow control.
        ''' </summary>
        Public Sub SetStandard(ByVal Port As String, ByVal Baud As Integer, ByVal Hs As Handshake)
            Me.port = Port
            Me.baudRate = Baud
        End Sub
    End Class

    Private Structure PollFd
        Public fd As Integer
        Public events As Short
        Public revents As Short
    End Structure

    Private Const POLLIN As Short = 1
    Private Const TCSANOW As Integer = 0
    Private Const CSIZE As UInteger = &H30UI

    Private Declare Function poll Lib "libc" (ByRef fds As PollFd, ByVal nfds As UInteger, ByVal timeout As Integer) As Integer
    Private Declare Function tcgetattr Lib "libc" (ByVal fd As Integer, ByVal termios As Byte()) As Integer
    Private Declare Function tcsetattr Lib "libc" (ByVal fd As Integer, ByVal actions As Integer, ByVal termios As Byte()) As Integer
    Private Declare Sub cfmakeraw Lib "libc" (ByVal termios As Byte())
    Private Declare Function cfsetspeed Lib "libc" (ByVal termios As Byte(), ByVal speed As UInteger) As Integer

    Private m_Input As FileStream
    Private m_Output As FileStream
    Private m_Reader As Thread
    Private m_Online As Boolean

    Public ReadOnly Property Online() As Boolean
        Get
            Return m_Online
        End Get
    End Property

    ''' <summary>
    ''' Asks CommSettings for the port, speed and data bits, then opens the device. False when the
    ''' port name is not "COMn:" or the device cannot be opened and set up.
    ''' </summary>
    Public Function Open() As Boolean
        If m_Online Then Return True
        Dim settings As CommBaseSettings = CommSettings()
        Dim nombre As Match = Regex.Match(settings.port, "^COM(\d+):?$", RegexOptions.IgnoreCase)
        If Not nombre.Success Then Return False
        Dim device As String = "/dev/ttyS" & (CInt(nombre.Groups(1).Value) - 1).ToString

        CloseStreams()
        Try
            m_Input = New FileStream(device, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8)
            m_Output = New FileStream(device, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
        Catch ex As Exception
            CloseStreams()
            Return False
        End Try

        ' termios is opaque here: the C library fills it, makes it raw and sets the speed.
        Dim termios(255) As Byte
        Dim fd As Integer = m_Input.SafeFileHandle.DangerousGetHandle().ToInt32()
        If tcgetattr(fd, termios) <> 0 OrElse cfsetspeed(termios, CUInt(settings.baudRate)) <> 0 Then
            CloseStreams()
            Return False
        End If
        cfmakeraw(termios)
        ' c_cflag is the third 32-bit field; CSIZE (0x30) holds 5 to 8 data bits as 0 to 3.
        Dim cflag As UInteger = BitConverter.ToUInt32(termios, 8)
        cflag = (cflag And Not CSIZE) Or CUInt((settings.dataBits - 5) << 4)
        BitConverter.GetBytes(cflag).CopyTo(termios, 8)
        tcsetattr(fd, TCSANOW, termios)

        m_Online = True
        m_Reader = New Thread(AddressOf ReadLoop)
        m_Reader.IsBackground = True
        m_Reader.Start()
        Return True
    End Function

    ''' <summary>
    ''' Waits for the reader thread to stop, so no later Open shares the line with it.
    ''' </summary>
    Public Sub Close()
        m_Online = False
        If m_Reader IsNot Nothing AndAlso m_Reader IsNot Thread.CurrentThread Then m_Reader.Join()
        m_Reader = Nothing
        CloseStreams()
    End Sub

    Private Sub CloseStreams()
        If m_Input IsNot Nothing Then m_Input.Close()
        If m_Output IsNot Nothing Then m_Output.Close()
        m_Input = Nothing
        m_Output = Nothing
    End Sub

    Private Sub ReadLoop()
        Dim buffer(255) As Byte
        Dim fds As PollFd
        Try
            fds.fd = m_Input.SafeFileHandle.DangerousGetHandle().ToInt32()
            fds.events = POLLIN
            Do While m_Online
                ' A short wait lets Close stop the thread without data arriving.
                If poll(fds, 1, 100) > 0 Then
                    Dim leidos As Integer = m_Input.Read(buffer, 0, buffer.Length)
                    If leidos = 0 Then Throw New IOException("El dispositivo se ha cerrado")
                    For i As Integer = 0 To leidos - 1
                        OnRxChar(buffer(i))
                    Next
                End If
            Loop
        Catch ex As Exception
            If m_Online Then
                m_Online = False
                OnRxException(ex)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the bytes to the line, then calls OnTxDone.
    ''' </summary>
    Protected Sub Send(ByVal datos As Byte())
        m_Output.Write(datos, 0, datos.Length)
        m_Output.Flush()
        OnTxDone()
    End Sub

    Protected Overridable Function CommSettings() As CommBaseSettings
        Return New CommBaseSettings
    End Function

    Protected Overridable Sub OnRxChar(ByVal ch As Byte)
    End Sub

    Protected Overridable Sub OnBreak()
    End Sub

    Protected Overridable Sub OnRxException(ByVal e As Exception)
    End Sub

    Protected Overridable Sub OnStatusChange(ByVal mask As ModemStatus, ByVal state As ModemStatus)
    End Sub

    Protected Overridable Sub OnTxDone()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close()
    End Sub

End Class
