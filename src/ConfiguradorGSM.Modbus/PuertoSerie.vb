' Wraps the ModBusAscii serial base class, exposing its receive, transmit and modem callbacks as
' events and its port parameters as properties. The base class calls CommSettings to get its
' settings, and that method builds them from the current property values, passes them to Setup and
' keeps them for CurrentSettings. Frames use a ':' start character and a CR LF terminator, as in
' Modbus ASCII. Changing Puerto or Velocidad raises ParameterChange, while the other port
' properties change silently and take effect the next time settings are built.
Option Explicit On

Imports Solnetra.Comm
Imports Solnetra.Comm.ModBusAscii
Imports Solnetra.Comm.CommBase

Public Class PuertoSerie
    Inherits ModBusAscii


    Public Event StatusChange(ByVal mask As ModemStatus, ByVal state As ModemStatus)
    Public Event Ring()
    Public Event ReadException(ByVal exc As Exception)
    Public Event ParameterChange()
    Public Event ReadChar(ByVal ch As Object)
    Public Event EndTransmision()
    Public Event ReadLine(ByVal s As String)
    Public Event CommBreak()

    Public Overridable Sub OnParameterChange()
        RaiseEvent ParameterChange()
    End Sub

    ' Métodos de evento especiales

    Protected Overrides Sub OnRxChar(ByVal ch As Byte)
        ' The base handling runs first; then the received byte becomes a one-character ASCII
        ' string for ReadChar listeners.
        MyBase.OnRxChar(ch)

        Dim destino(0) As Byte
        destino(0) = ch

        Dim valor As String = System.Text.Encoding.ASCII.GetString(destino)

        RaiseEvent ReadChar(valor)

    End Sub

    Protected Overrides Sub OnBreak()
        RaiseEvent CommBreak()
    End Sub

    Protected Overrides Sub OnRxException(ByVal e As Exception)
        RaiseEvent ReadException(e)
    End Sub

    Protected Overrides Sub OnRxLine(ByVal s As String)
        ' The last complete line is stored in m_Respuesta before listeners are notified.
        m_Respuesta = s
        RaiseEvent ReadLine(s)
    End Sub

    Protected Overrides Sub OnStatusChange(ByVal mask As ModemStatus, ByVal state As ModemStatus)
        RaiseEvent StatusChange(mask, state)
    End Sub

    Protected Overrides Sub OnTxDone()
        RaiseEvent EndTransmision()
    End Sub


    ' Propiedades
    Private m_SerialPort As String = "COM1:"

    Private m_Puerto As Integer
    Public Property Puerto() As Integer
        Get
            Return m_Puerto
        End Get
        Set(ByVal value As Integer)
            ' The port number rebuilds the port name, for example 3 gives "COM3:" and 12
            ' gives "COM12:".
            Select Case value
                ' Negative numbers are rejected, and any other value, including 0, is accepted.
                Case Is < 0
                    Throw New ApplicationException("El puerto especificado es inválido")
                Case Else
                    m_Puerto = value
                    m_SerialPort = "COM" & m_Puerto.ToString & ":"
                    OnParameterChange()
            End Select

        End Set
    End Property

    Private m_DataBits As Integer = 8
    Public Property DataBits() As Integer
        Get
            Return m_DataBits
        End Get
        Set(ByVal value As Integer)
            m_DataBits = value
        End Set
    End Property

    Private m_Velocidad As Integer = 19200
    Public Property Velocidad() As Integer
        Get
            Return m_Velocidad
        End Get
        Set(ByVal value As Integer)
            ' Zero is rejected. Setting a different speed while the port is open closes the port
            ' first, so it no longer runs at the old speed.
            If (value = 0) Then Throw New ApplicationException("La velocidad especificada es inválida")

            If (value <> m_Velocidad) AndAlso (IsOpen) Then
                Close()
            End If
            m_Velocidad = value
            OnParameterChange()

        End Set
    End Property

    Private m_StopBits As StopBits = CommBase.StopBits.One
    Public Property BitStop() As StopBits
        Get
            Return m_StopBits
        End Get
        Set(ByVal value As StopBits)
            m_StopBits = value
        End Set
    End Property

    Private m_HandShake As Handshake = CommBase.Handshake.None
    Public Property HandShaking() As Handshake
        Get
            Return m_HandShake
        End Get
        Set(ByVal value As Handshake)
            m_HandShake = value
        End Set
    End Property

    Private m_Paridad As Parity = CommBase.Parity.None
    Public Property Paridad() As Parity
        Get
            Return m_Paridad
        End Get
        Set(ByVal value As Parity)
            m_Paridad = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing until CommSettings has run; after that, it returns the settings last built.
    ''' </summary>
    Public ReadOnly Property CurrentSettings() As CommBaseSettings
        Get
            Return Me.m_Settings
        End Get
    End Property

    Private m_Settings As ModBusAsciiSettings
    Protected Overrides Function CommSettings() As Solnetra.Comm.CommBase.CommBaseSettings
        m_Settings = New ModBusAsciiSettings

        With m_Settings
            ' Port name, speed and handshake go into SetStandard; data bits, stop bits and
            ' parity are set after it.
            .SetStandard(m_SerialPort, Velocidad, HandShaking)
            .dataBits = DataBits
            .stopBits = BitStop
            .parity = Paridad
            .autoReopen = True

            ' The framing values come from the private fields below: a 2-byte CR LF terminator,
            ' the ':' start character and a 1024-character receive buffer.
            .rxTerminator = _RxTerminator
            .cantBytesrxTerminator = _cantBytesRxTerm
            .InicioPaquete = _carInicio
            .rxStringBufferSize = m_BufferRtaSize
        End With
        Setup(m_Settings)
        Return m_Settings
    End Function

    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return MyBase.Online
        End Get
    End Property

    ''' <summary>
    ''' These defaults follow Modbus ASCII framing, and nothing in this class changes them after
    ''' construction.
    ''' </summary>
    Private _RxTerminator As String = vbCrLf
    Private _cantBytesRxTerm As Integer = 2
    Private _carInicio As String = ":"
    Private m_Respuesta As String = ""
    Private m_BufferRtaSize As Integer = 1024

    Friend Sub New()
        MyBase.New()
    End Sub

End Class
