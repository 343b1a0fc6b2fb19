' Stand-in for the GSM device, which is not on this machine. It answers the program's Modbus
' ASCII requests on its end of a socat pty pair whose other end is the program's COM port:
' reading and writing the 50 holding registers of the general configuration, starting and ending
' configuration mode, and the signal level query.
'
'   mono EquipoGSM.exe [end of the pty pair] [signal level 0-31] [slave address]
'
' Defaults: /tmp/equipo, 20, and CommIdent of the program's App.config. Requests for another
' address or with a wrong LRC get no reply.
Module EquipoGSM

    Private Const FUNCION_ESCRIBIR_REGISTROS As Integer = &H10
    Private m_Registros(99) As Byte
    Private m_Esclavo As Integer
    Private m_Nivel As Integer

    Sub Main(ByVal args As String())
        Dim extremo As String = If(args.Length > 0, args(0), "/tmp/equipo")
        m_Nivel = If(args.Length > 1, CInt(args(1)), 20)
        m_Esclavo = If(args.Length > 2, CInt(args(2)), CInt(ConfigurationManager.AppSettings("CommIdent")))
        CargarConfiguracionInicial()

        Using entrada As New FileStream(extremo, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8),
              salida As New FileStream(extremo, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
            Dim lector As New StreamReader(entrada, Encoding.ASCII)
            Console.WriteLine("Equipo {0} en {1}, nivel de señal {2}", m_Esclavo, extremo, m_Nivel)
            Do
                Dim linea As String = lector.ReadLine()
                If linea Is Nothing Then Exit Do
                Dim respuesta As String = Responder(linea)
                Console.WriteLine("<- {0}{1}-> {2}", linea, Environment.NewLine, If(respuesta, "(sin respuesta)").TrimEnd())
                If respuesta IsNot Nothing Then
                    Dim datos As Byte() = Encoding.ASCII.GetBytes(respuesta)
                    salida.Write(datos, 0, datos.Length)
                    salida.Flush()
                End If
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' A plain configuration that the window accepts: identifier, APN, the first of four sockets
    ''' enabled, 19200 bps, IP receiver, period 15, window 30.
    ''' </summary>
    Private Sub CargarConfiguracionInicial()
        Dim datos As New List(Of Byte)
        datos.AddRange(Encoding.ASCII.GetBytes("GSM-01".PadRight(20)))
        datos.AddRange(Encoding.ASCII.GetBytes("internet".PadRight(30)))
        For socket As Integer = 0 To 3
            ' Port (low byte first), IP, enabled flag, unused byte.
            Dim puerto As Integer = 5000 + socket
            datos.AddRange(New Byte() {CByte(puerto And &HFF), CByte(puerto >> 8)})
            datos.AddRange(If(socket = 0, New Byte() {192, 168, 0, 10}, New Byte() {0, 0, 0, 0}))
            datos.AddRange(New Byte() {If(socket = 0, CByte(1), CByte(0)), 0})
        Next
        ' Speed code, retries, device type, RTS, period, second timer, four receiver ids, window.
        datos.AddRange(New Byte() {2, 3, 0, 0, 15, 0, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 30})
        datos.CopyTo(m_Registros)
    End Sub

    ''' <summary>
    ''' The reply to one request (a line without its CR LF), or Nothing when there is none.
    ''' </summary>
    Private Function Responder(ByVal linea As String) As String
        Dim inicio As Integer = linea.LastIndexOf(":"c)
        If inicio < 0 OrElse linea.Length - inicio < 7 Then Return Nothing
        Dim trama As String = linea.Substring(inicio)
        If AsciiProtocol.CalculateLRC(trama.Substring(1, trama.Length - 3)) <> trama.Substring(trama.Length - 2) Then Return Nothing
        If Convert.ToInt32(trama.Substring(1, 2), 16) <> m_Esclavo Then Return Nothing

        Dim funcion As Integer = Convert.ToInt32(trama.Substring(3, 2), 16)
        Dim datos As String = trama.Substring(5, trama.Length - 7)
        Dim respuesta As String = AsciiProtocol.InicioPaquete(funcion, m_Esclavo)
        Select Case funcion
            Case CommandFunctionCode.ReadHoldingRegisters, FUNCION_ESCRIBIR_REGISTROS
                ' Registers are numbered from 1, two bytes each.
                Dim primero As Integer = (Convert.ToInt32(datos.Substring(0, 4), 16) - 1) * 2
                Dim bytes As Integer = Convert.ToInt32(datos.Substring(4, 4), 16) * 2
                If primero < 0 OrElse primero + bytes > m_Registros.Length Then Return Nothing
                If funcion = CommandFunctionCode.ReadHoldingRegisters Then
                    respuesta &= AsciiProtocol.LongToHexStr(bytes, 1)
                    For i As Integer = primero To primero + bytes - 1
                        respuesta &= AsciiProtocol.LongToHexStr(m_Registros(i), 1)
                    Next
                Else
                    ' Byte count, then the data bytes; the reply repeats address and count.
                    Dim cuenta As Integer = Convert.ToInt32(datos.Substring(8, 2), 16)
                    For i As Integer = 0 To Math.Min(cuenta, bytes) - 1
                        m_Registros(primero + i) = Convert.ToByte(datos.Substring(10 + i * 2, 2), 16)
                    Next
                    respuesta &= datos.Substring(0, 8)
                End If
            Case CommandModoConfig.Start, CommandModoConfig.Stop
            Case CommandModoConfig.ComprobarSenal
                If datos <> AsciiProtocol.StringToHexStr_LH("AT+CSQ?") Then Return Nothing
                respuesta &= AsciiProtocol.StringToHexStr_LH(String.Format("+CSQ:{0},99", m_Nivel))
            Case Else
                Return Nothing
        End Select
        Return AsciiProtocol.FinalPaquete(respuesta)
    End Function

End Module
