' Drives a device over a serial port using ASCII-framed Modbus and mode-control packets, and
' counts how each exchange turned out. Each public operation builds a packet through AsciiProtocol
' and may first reset the port's speed and number. It then hands the packet to EnviarPaquete,
' which sends it, waits for the line that the port's ReadLine event stores in a shared field,
' checks that line and retries up to a limit. The parameterless overloads read the port's current
' speed and number, or the stored wait and retry defaults, and pass them on. CommStatistics holds
' the counters, CommSettings is a text snapshot of the connection, and DiferenciaFechas measures
' the reply timeout.
Imports System.Text
Imports System.ComponentModel
Imports System.Diagnostics
Imports Solnetra.Comm
Imports Solnetra.ModbusHelper

''' <summary>
''' Owns the serial port object, so disposing a Comunicador also disposes its port.
''' </summary>
Public Class Comunicador
    Implements IDisposable

    ''' <summary>
    ''' WithEvents is what lets the Handles methods below fire, but only once a PuertoSerie has been
    ''' assigned here, which SerialPort does on first use.
    ''' </summary>
    Private WithEvents oSerie As PuertoSerie
    Private m_SerialCOMM As Boolean = True
    ''' <summary>
    ''' Device address written into every packet built in this class.
    ''' </summary>
    Private m_IdentEquipo As Byte = 0

    ''' <summary>
    ''' Last line received from the port, written by oSerie_ReadLine and polled by EnviarPaquete,
    ''' which clears it at the start of each attempt so an earlier line is never taken as the new
    ''' reply.
    ''' </summary>
    Private m_ModbusResponse As String
    ''' <summary>
    ''' Counters shared by every exchange; ResetCommCounter zeroes them and so does the port's
    ''' ParameterChange event.
    ''' </summary>
    Private m_Estadisticas As New CommStatistics(0)
    ''' <summary>
    ''' Retry and wait defaults used by the overloads that take no timing arguments.
    ''' </summary>
    Private m_Reintentos As Byte = 5
    Private m_SegEspera As Short = 5
    Private m_ClosePort As Boolean = True
    Private m_commSettings As New CommSettings

    ''' <summary>
    ''' The general configuration is both read and written as 50 holding registers starting at 1, so
    ''' both directions address the same block.
    ''' </summary>
    Private Enum HoldingRegister As Integer
        TAGINI_CFGGRAL = 1
        CANTIDAD_TAG_CFGGRAL = 50
    End Enum

    ''' <summary>
    ''' Refreshes the cached object on every read and returns that same instance, so a reference
    ''' taken earlier shows the new values too. Non-serial fields become "-", and port and speed are
    ''' formatted as, for example, "COM: 3" and "9600 bps".
    ''' </summary>
    Public ReadOnly Property CurrentCommSettings() As CommSettings
        Get
            If m_commSettings Is Nothing Then
                m_commSettings = New CommSettings
            End If
            With m_commSettings
                .EsSerial = EsSerial
                .Telefono = "-"
                .DireccionIP = "-"
                .SocketPort = "-"
                .CommPort = String.Format("COM: {0}", SerialPort.Puerto.ToString)
                .BaudRate = String.Format("{0} bps", SerialPort.Velocidad.ToString)
                .Reintentos = Reintentos
                .SegEspera = EsperaSegundos
            End With
            Return m_commSettings
        End Get
    End Property

    Public Property EsperaSegundos() As Short
        Get
            Return m_SegEspera
        End Get
        Set(ByVal Value As Short)
            m_SegEspera = Value
        End Set
    End Property

    Public Property Reintentos() As Byte
        Get
            Return m_Reintentos
        End Get
        Set(ByVal Value As Byte)
            m_Reintentos = Value
        End Set
    End Property

    ''' <summary>
    ''' Creates the port lazily; assigning it to the WithEvents field connects the event handlers,
    ''' so code should reach the port through this property.
    ''' </summary>
    Public ReadOnly Property SerialPort() As PuertoSerie
        Get
            If oSerie Is Nothing Then
                oSerie = New PuertoSerie
            End If
            Return oSerie
        End Get
    End Property
    'Fin Manejo de conexiones

    Public Property EsSerial() As Boolean
        Get
            Return m_SerialCOMM
        End Get
        Set(ByVal Value As Boolean)
            m_SerialCOMM = Value
            ' Turning serial mode on also sets ClosePort to True, and turning it off sets it to
            ' False.
            ClosePort = m_SerialCOMM
        End Set
    End Property
    Public Property IdentificadorEquipo() As Byte
        Get
            Return m_IdentEquipo
        End Get
        Set(ByVal Value As Byte)
            m_IdentEquipo = Value
        End Set
    End Property
    Public Property ClosePort() As Boolean
        Get
            Return m_ClosePort
        End Get
        Set(ByVal Value As Boolean)
            m_ClosePort = Value
        End Set
    End Property

    'Funciones relacionadas con protocolo Modbus
    Public Function LeerConfiguracionGeneral(ByVal segundosEspera As Integer, ByVal numReintentos As Byte) As cfgGral
        Try
            Dim resp As String
            Dim sPaquete As String

            ' Requests the 50-register block from IdentificadorEquipo; the cfgGral constructor
            ' parses the reply text.
            sPaquete = AsciiProtocol.ArmarPaqueteModbus(CommandFunctionCode.ReadHoldingRegisters, IdentificadorEquipo, Comunicador.HoldingRegister.TAGINI_CFGGRAL, Comunicador.HoldingRegister.CANTIDAD_TAG_CFGGRAL)
            resp = EnviarPaquete(sPaquete, segundosEspera, numReintentos)

            ' An empty string means every attempt failed or was rejected, which is reported as an
            ' exception rather than returned as an empty configuration.
            If resp.Length <> 0 Then Return New cfgGral(resp)
            Throw New Exception("No se puede leer la configuración general")

        Catch ex As Exception
            Throw ex
        Finally
            ManagePortStatus()
        End Try
    End Function
    Public Function LeerConfiguracionGeneral() As cfgGral
        Try
            Return LeerConfiguracionGeneral(m_SegEspera, m_Reintentos)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Iniciar Modo Configuracion
    Public Function InicioModoConfiguracion() As Boolean
        Try
            Dim strVelocidad As String
            Dim vel As Byte
            'Verifica la velocidad
            strVelocidad = SerialPort.Velocidad.ToString
            ' Turns the port speed into a BaudRates member name: 9600 becomes "9600" and then
            ' "BR_9600". Dropping commas and periods makes a formatted value such as 9.600 give
            ' the same name. A speed with no matching member makes Enum.Parse throw.
            strVelocidad = strVelocidad.Replace(",", "")
            strVelocidad = strVelocidad.Replace(".", "")
            strVelocidad = ("BR_" & strVelocidad.Trim)
            ' Convert.ToByte throws OverflowException if the member's value is above 255, and the
            ' port number below must fit in a Byte as well.
            vel = Convert.ToByte([Enum].Parse(GetType(BaudRates), strVelocidad, True))
            Return InicioModoConfiguracion(vel, Convert.ToByte(SerialPort.Puerto))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function InicioModoConfiguracion(ByVal velocidad As BaudRates, ByVal numPuerto As Byte) As Boolean
        Dim oBuffer As New StringBuilder("")

        Try
            ' Header carrying the start command and the device address, closed by FinalPaquete.
            oBuffer.Append(AsciiProtocol.InicioPaquete(CommandModoConfig.Start, IdentificadorEquipo))
            Dim sPaquete As String = AsciiProtocol.FinalPaquete(oBuffer.ToString)

            With SerialPort
                Try
                    ' The port is closed first so the new speed and port number take effect when
                    ' EnviarPaquete reopens it; errors from closing are ignored.
                    If .IsOpen Then .Close()
                Catch ex As Exception
                End Try

                ' Reverses the naming used by the parameterless overload: "BR_19200" loses its
                ' prefix, and 19200 becomes the port speed.
                .Velocidad = Convert.ToInt32([Enum].GetName(GetType(BaudRates), velocidad).Replace("BR_", ""))
                .Puerto = numPuerto
            End With


            ' Short one-second idle wait, with up to ten attempts.
            Dim sRta As String = EnviarPaquete(sPaquete, 1, 10)
            ' Any reply that passed verification has a nonzero length and gives True; an empty
            ' string gives False.
            Return Convert.ToBoolean(sRta.Length)

        Catch ex As Exception
            Throw ex
        Finally
            ManagePortStatus()
        End Try

    End Function

    Public Function FinalizarModoConfiguracion() As Boolean
        Try
            Dim strVelocidad As String
            Dim vel As Byte
            'Verifica la velocidad
            strVelocidad = SerialPort.Velocidad.ToString
            strVelocidad = strVelocidad.Replace(",", "")
            strVelocidad = strVelocidad.Replace(".", "")
            strVelocidad = ("BR_" & strVelocidad.Trim)
            vel = Convert.ToByte([Enum].Parse(GetType(BaudRates), strVelocidad, True))
            ' Same speed lookup as InicioModoConfiguracion, leading to the stop command.
            Return FinalizarModoConfiguracion(vel, Convert.ToByte(SerialPort.Puerto))
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function FinalizarModoConfiguracion(ByVal velocidad As BaudRates, ByVal numPuerto As Byte) As Boolean
        Dim oBuffer As New StringBuilder("")

        Try
            ' Same sequence as starting configuration mode, but with the stop command and three
            ' seconds and three attempts.
            oBuffer.Append(AsciiProtocol.InicioPaquete(CommandModoConfig.Stop, IdentificadorEquipo))
            Dim sPaquete As String = AsciiProtocol.FinalPaquete(oBuffer.ToString)

            With SerialPort
                Try
                    If .IsOpen Then .Close()
                Catch ex As Exception
                End Try

                .Velocidad = Convert.ToInt32([Enum].GetName(GetType(BaudRates), velocidad).Replace("BR_", ""))
                .Puerto = numPuerto
            End With


            Dim sRta As String = EnviarPaquete(sPaquete, 3, 3)
            Return Convert.ToBoolean(sRta.Length)

        Catch ex As Exception
            Throw ex
        Finally
            ManagePortStatus()
        End Try

    End Function

    Public Function ComprobarSenal() As Integer
        Try
            Dim strVelocidad As String
            Dim vel As Byte
            'Verifica la velocidad
            strVelocidad = SerialPort.Velocidad.ToString
            strVelocidad = strVelocidad.Replace(",", "")
            strVelocidad = strVelocidad.Replace(".", "")
            strVelocidad = ("BR_" & strVelocidad.Trim)
            vel = Convert.ToByte([Enum].Parse(GetType(BaudRates), strVelocidad, True))
            Return ComprobarSenal(vel, Convert.ToByte(SerialPort.Puerto))
        Catch ex As Exception
            Throw ex
        End Try


    End Function

    Public Function ComprobarSenal(ByVal velocidad As BaudRates, ByVal numPuerto As Byte) As Integer
        Dim oBuffer As New StringBuilder("")

        Try
            oBuffer.Append(AsciiProtocol.InicioPaquete(CommandModoConfig.ComprobarSenal, IdentificadorEquipo))
            ' Appends the standard GSM signal-quality query AT+CSQ?, encoded by StringToHexStr_LH,
            ' after the header.
            oBuffer.Append(AsciiProtocol.StringToHexStr_LH("AT+CSQ?", 0))

            Dim sPaquete As String = AsciiProtocol.FinalPaquete(oBuffer.ToString)

            With SerialPort
                Try
                    If .IsOpen Then .Close()
                Catch ex As Exception
                End Try

                .Velocidad = Convert.ToInt32([Enum].GetName(GetType(BaudRates), velocidad).Replace("BR_", ""))
                .Puerto = numPuerto
            End With


            Dim sRta As String = EnviarPaquete(sPaquete, 3, 3)
            ' No reply returns 0, so 0 covers both "no answer" and a reported level of 0.
            If sRta.Length = 0 Then
                Return 0
            Else

                ' Takes the characters at index 5 and 6 of the extracted text and drops a comma,
                ' so "7," gives 7 and "17" gives 17. Text shorter than 7 characters makes
                ' Substring throw, and non-digits make Convert.ToInt32 throw.
                sRta = AsciiProtocol.TraerCaracteres(sRta, 6, 7)
                sRta = sRta.Substring(5, 2).Replace(",", "")
                Return Convert.ToInt32(sRta)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ManagePortStatus()
        End Try

    End Function

    'Grabar y leer configuraciones
    Public Function GrabarConfiguracionGeneral(ByVal ocfgGral As cfgGral, ByVal segundosEspera As Integer, ByVal numReintentos As Byte) As Boolean
        Try
            Dim resp As String
            Dim sPaquete As String
            ' Writes the same 50-register block from ocfgGral.ToModbusString. Success means only
            ' that a reply passed VerificarRespuesta.
            sPaquete = AsciiProtocol.ArmarPaquetePresetMultipleRegister(IdentificadorEquipo, Comunicador.HoldingRegister.TAGINI_CFGGRAL, Comunicador.HoldingRegister.CANTIDAD_TAG_CFGGRAL, ocfgGral.ToModbusString)
            resp = EnviarPaquete(sPaquete, segundosEspera, numReintentos)

            Return resp.Length > 0

        Catch ex As Exception
            Throw ex
        Finally
            ManagePortStatus()
        End Try

    End Function

    Public Function GrabarConfiguracionGeneral(ByVal ocfgGral As cfgGral, ByVal segundosEspera As Integer, ByVal numReintentos As Byte, ByVal ResetEquipo As Boolean, ByVal BorrarRegistros As Boolean) As Boolean
        Try
            Dim resp As Boolean = GrabarConfiguracionGeneral(ocfgGral, segundosEspera, numReintentos)
            If resp Then
            End If
            Return resp
        Catch ex As Exception
            Throw ex
        Finally
            ManagePortStatus()
        End Try

    End Function

    Public Function GrabarConfiguracionGeneral(ByVal ocfgGral As cfgGral) As Boolean
        ' Uses the stored wait and retry defaults.
        Return GrabarConfiguracionGeneral(ocfgGral, m_SegEspera, m_Reintentos)
    End Function

    ''' <summary>
    ''' Returns the live counters object, so callers see later updates and can handle its
    ''' ValueChange event.
    ''' </summary>
    Public ReadOnly Property GetCurrentStatistics() As CommStatistics
        Get
            Return m_Estadisticas

        End Get
    End Property

    ''' <summary>
    ''' Each assignment raises ValueChange, so listeners are notified four times.
    ''' </summary>
    Public Sub ResetCommCounter()
        With m_Estadisticas
            .Enviados = 0
            .RtaInvalidas = 0
            .RtasValidas = 0
            .SinRta = 0
        End With
    End Sub

    Private Sub ManagePortStatus()
        Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first reply that passes verification, or an empty string once every attempt has
    ''' failed. A numReintentos of 0 sends nothing and returns an empty string.
    ''' </summary>
    Public Function EnviarPaquete(ByVal paquete As String, Optional ByVal segEspera As Integer = 5, Optional ByVal numReintentos As Byte = 5) As String
        Try
            Dim cmdModbus As String
            Dim rInicio As Date
            Dim r As Integer
            Dim indexRta As Integer
            Dim sRta As String = ""
            ' Characters 3 and 4 of the packet are kept and compared against each reply by
            ' VerificarRespuesta; a packet shorter than 5 characters throws here.
            cmdModbus = paquete.Substring(3, 2)
            For r = 1 To numReintentos
                m_ModbusResponse = ""
                If EsSerial Then
                    If Not SerialPort.IsOpen Then
                        ' Opens the port on demand. Open returning False becomes an exception,
                        ' which ends all remaining attempts.
                        If Not SerialPort.Open() Then Throw New Exception("No se puede abrir el puerto de comunicaciones")
                    End If
                    Debug.WriteLine(String.Format("Envio: {0}", paquete))
                    SerialPort.Send(paquete)
                    With m_Estadisticas
                        .Enviados += 1
                    End With
                Else
                End If

                ' The clock restarts whenever a longer line arrives, so segEspera limits silence
                ' rather than total time. With segEspera 5, a line arriving after 4 seconds
                ' restarts the clock. The loop then ends on the next pass if the line ends in CR
                ' LF; otherwise it ends 5 quiet seconds later. The loop polls continuously without
                ' pausing.
                rInicio = Date.Now
                Do
                    If m_ModbusResponse.Length Then
                        If m_ModbusResponse.Length > indexRta Then
                            indexRta = m_ModbusResponse.Length
                            rInicio = Date.Now
                        Else
                            If m_ModbusResponse.EndsWith(vbCrLf) Then
                                Exit Do
                            End If
                        End If
                    End If

                    ' Argument order makes this Now minus rInicio, a positive count of seconds.
                    If DiferenciaFechas(IntervalosFechas.Segundos, Date.Now, rInicio) >= segEspera Then
                        Exit Do
                    End If
                Loop
                ' A reply that fails the check counts as invalid and is cleared, so it is never
                ' returned. No reply at all counts as unanswered. Either way the next attempt
                ' follows. The reply is taken once, so a line that arrives later is not returned
                ' unchecked.
                sRta = m_ModbusResponse
                ' Each serial attempt adds one to Enviados and one to exactly one outcome counter.
                ' Three attempts that bring no reply, then a rejected one, then a valid one, leave
                ' Enviados at 3 and each outcome counter at 1.
                If sRta.Length > 0 Then
                    If AsciiProtocol.VerificarRespuesta(sRta, cmdModbus) Then
                        With m_Estadisticas
                            .RtasValidas += 1

                        End With
                        Exit For
                    Else
                        With m_Estadisticas
                            .RtaInvalidas += 1
                        End With
                        sRta = ""
                    End If
                Else
                    With m_Estadisticas
                        .SinRta += 1
                    End With

                End If
            Next
            Debug.WriteLine(String.Format("Respuesta: {0}", sRta))
            Return sRta
        Catch ex As Exception
            Throw ex
        Finally

        End Try
    End Function

    Private Sub oSerie_ReadLine(ByVal s As String) Handles oSerie.ReadLine
        ' Replaces rather than appends, so the length check in EnviarPaquete sees growth only when
        ' a longer line arrives.
        m_ModbusResponse = s
    End Sub
    Private Sub oSerie_EndTransmision() Handles oSerie.EndTransmision
    End Sub
    Private Sub oSerie_ReadChar(ByVal ch As Object) Handles oSerie.ReadChar
    End Sub
    Private Sub oSerie_ReadException(ByVal exc As System.Exception) Handles oSerie.ReadException
    End Sub
    Private Sub oSerie_Ring() Handles oSerie.Ring
    End Sub
    Private Sub oSerie_StatusChange(ByVal mask As Solnetra.Comm.CommBase.ModemStatus, ByVal state As Solnetra.Comm.CommBase.ModemStatus) Handles oSerie.StatusChange
    End Sub
    Private Sub oSerie_ParameterChange() Handles oSerie.ParameterChange
        Try
            ' Counters restart whenever the port reports a parameter change; errors from the reset
            ' are ignored.
            ResetCommCounter()
        Catch ex As Exception
        End Try

    End Sub

#Region " IDisposable Support "
    'This code added by Visual Basic to correctly implement the disposable pattern.
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) below.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Private disposed As Boolean = False
    'IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag turns repeated calls into no-ops. The port is disposed only when disposing is
        ' True, that is, through the public Dispose.
        If Not Me.disposed Then
            If disposing Then
                If Not Me.oSerie Is Nothing Then
                    oSerie.Dispose()
                End If
            End If

            ' Note disposing has been done.
            disposed = True
        End If
    End Sub

#End Region

End Class

''' <summary>
''' Four exchange counters. Every setter raises ValueChange, even when the value does not change, so
''' any assignment notifies listeners.
''' </summary>
Public Class CommStatistics
    Public Event ValueChange()

    Private m_Enviados As Long
    Private m_RtasValidas As Long
    Private m_RtaInvalidas As Long
    Private m_SinRta As Long

    Public Property Enviados() As Long
        Get
            Return m_Enviados
        End Get
        Set(ByVal Value As Long)
            m_Enviados = Value
            RaiseEvent ValueChange()
        End Set
    End Property
    Public Property RtasValidas() As Long
        Get
            Return m_RtasValidas
        End Get
        Set(ByVal Value As Long)
            m_RtasValidas = Value
            RaiseEvent ValueChange()
        End Set
    End Property
    Public Property RtaInvalidas() As Long
        Get
            Return m_RtaInvalidas
        End Get
        Set(ByVal Value As Long)
            m_RtaInvalidas = Value
            RaiseEvent ValueChange()
        End Set
    End Property
    Public Property SinRta() As Long
        Get
            Return m_SinRta
        End Get
        Set(ByVal Value As Long)
            m_SinRta = Value
            RaiseEvent ValueChange()
        End Set
    End Property

    ''' <summary>
    ''' One labelled line per counter, each ending with Environment.NewLine.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sBuffer As New System.Text.StringBuilder("")
        With sBuffer
            .AppendFormat("Enviados: {0}{1}", Enviados.ToString, Environment.NewLine)
            .AppendFormat("Respuestas válidas: {0}{1}", RtasValidas.ToString, Environment.NewLine)
            .AppendFormat("Respuestas inválidas: {0}{1}", RtaInvalidas.ToString, Environment.NewLine)
            .AppendFormat("Sin respuesta: {0}{1}", SinRta.ToString, Environment.NewLine)
        End With
        Return sBuffer.ToString
    End Function

    Friend Sub New(ByVal valorEnviados As Long)

    End Sub
End Class

''' <summary>
''' Text snapshot of connection settings, filled by Comunicador.CurrentCommSettings. Strings start
''' empty and counts start at zero.
''' </summary>
Public Class CommSettings
    Private m_EsSerial As Boolean = True
    Private m_PuertoCOMM As String = ""
    Private m_PuertoSocket As String = ""
    Private m_DireccionIP As String = ""
    Private m_Telefono As String = ""
    Private m_BaudRate As String = ""
    Private m_Reintentos As Integer = 0
    Private m_SegEspera As Integer = 0

    Public Property Reintentos() As Integer
        Get
            Return m_Reintentos
        End Get
        Set(ByVal Value As Integer)
            m_Reintentos = Value
        End Set
    End Property

    Public Property SegEspera() As Integer
        Get
            Return m_SegEspera
        End Get
        Set(ByVal Value As Integer)
            m_SegEspera = Value
        End Set
    End Property

    Public Property Telefono() As String
        Get
            Return m_Telefono
        End Get
        Set(ByVal Value As String)
            m_Telefono = Value
        End Set
    End Property

    Public Property BaudRate() As String
        Get
            Return m_BaudRate
        End Get
        Set(ByVal Value As String)
            m_BaudRate = Value
        End Set
    End Property

    Public Property DireccionIP() As String
        Get
            Return m_DireccionIP
        End Get
        Set(ByVal Value As String)
            m_DireccionIP = Value
        End Set
    End Property
    Public Property SocketPort() As String
        Get
            Return m_PuertoSocket
        End Get
        Set(ByVal Value As String)
            m_PuertoSocket = Value
        End Set
    End Property

    Public Property EsSerial() As Boolean
        Get
            Return m_EsSerial
        End Get
        Set(ByVal Value As Boolean)
            m_EsSerial = Value
        End Set
    End Property

    Public Property CommPort() As String
        Get
            Return m_PuertoCOMM
        End Get
        Set(ByVal Value As String)
            m_PuertoCOMM = Value
        End Set
    End Property

    ''' <summary>
    ''' One labelled line per setting, each ending with Environment.NewLine; the port and speed
    ''' appear as already-formatted text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sBuffer As New System.Text.StringBuilder("")
        With sBuffer
            .AppendFormat("Serial: {0}{1}", m_EsSerial.ToString, Environment.NewLine)
            .AppendFormat("Puerto COMM: {0}{1}", m_PuertoCOMM.ToString, Environment.NewLine)
            .AppendFormat("Baud Rate: {0}{1}", m_BaudRate.ToString, Environment.NewLine)
            .AppendFormat("Telefono: {0}{1}", m_Telefono.ToString, Environment.NewLine)
            .AppendFormat("Puerto Socket: {0}{1}", m_PuertoSocket.ToString, Environment.NewLine)
            .AppendFormat("Direccion IP: {0}{1}", m_DireccionIP.ToString, Environment.NewLine)
            .AppendFormat("Reintentos: {0}{1}", Reintentos.ToString, Environment.NewLine)
            .AppendFormat("Espera (seg): {0}{1}", SegEspera.ToString, Environment.NewLine)
        End With
        Return sBuffer.ToString
    End Function

    Public Sub New()
    End Sub

End Class


Module CommonFunctions

    Public Enum IntervalosFechas
        Año = 0
        Mes = 1
        Dia = 2
        Hora = 3
        Minutos = 4
        Segundos = 5
        Milisegundos = 6
        Ticks = 7
    End Enum

    ''' <summary>
    ''' Returns FechaInicio minus FechaFinal in the chosen unit, which is negative when FechaInicio
    ''' is earlier. Years and months are approximated as 365 and 30 days. For example, a 90-second
    ''' gap gives 90 for Segundos and 1.5 for Minutos, while Ticks returns the raw tick count. An
    ''' exception, such as an overflowing tick subtraction, gives NaN.
    ''' </summary>
    Public Function DiferenciaFechas(ByVal Intervalo As IntervalosFechas, ByVal FechaInicio As Date, ByVal FechaFinal As Date) As Double
        Dim dblResult As Double = 0
        Try
            Dim span As TimeSpan = New TimeSpan(FechaInicio.Ticks - FechaFinal.Ticks)
            With span
                Select Case Intervalo
                    Case IntervalosFechas.Año : dblResult = .TotalDays / 365
                    Case IntervalosFechas.Dia : dblResult = .TotalDays
                    Case IntervalosFechas.Hora : dblResult = .TotalHours
                    Case IntervalosFechas.Mes : dblResult = .TotalDays / 30
                    Case IntervalosFechas.Milisegundos : dblResult = .TotalMilliseconds
                    Case IntervalosFechas.Minutos : dblResult = .TotalMinutes
                    Case IntervalosFechas.Segundos : dblResult = .TotalSeconds
                    Case IntervalosFechas.Ticks : dblResult = .Ticks
                End Select
            End With
        Catch ex As Exception
            dblResult = Double.NaN
        End Try
        Return dblResult
    End Function

End Module
