''' <summary>
''' Checks cfgGral, which parses the device's reply to a register read into fields and writes the
''' fields back as register data with ToModbusString. Each test builds a reply from the fixed
''' register image DATOS through Respuesta, so parsing and writing can be compared byte for byte.
''' The tests cover field values, the rule that the device type rewrites other fields, a full edit
''' and reread, and rejected input.
''' </summary>
Public Class CfgGralTests

    ' The 50 registers as the device sends them: identifier (20), APN (30), four sockets (port low
    ' byte first, IP, enabled, unused), speed code, retries, device type, RTS, period, second
    ' timer, four receiver ids, window, and one spare byte.
    Friend Const DATOS As String =
        "47534D2D3031" & "2020202020202020202020202020" &
        "696E7465726E6574" & "20202020202020202020202020202020202020202020" &
        "8813" & "C0A8000A" & "01" & "00" &
        "F601" & "0A000002" & "00" & "00" &
        "0100" & "00000000" & "00" & "00" &
        "0100" & "00000000" & "00" & "00" &
        "02" & "03" & "00" & "00" & "0F00" & "0200" & "0000000000000000" & "1E" & "00"

    ''' <summary>
    ''' Wraps register data as the device's reply to a read: address 01, function 03, the byte count
    ''' as one hex byte (the 200 characters of DATOS give 100, or "64"), then the LRC and CR LF from
    ''' FinalPaquete.
    ''' </summary>
    Friend Shared Function Respuesta(ByVal datos As String) As String
        Return AsciiProtocol.FinalPaquete(":0103" & AsciiProtocol.LongToHexStr(datos.Length \ 2, 1) & datos)
    End Function

    <Fact>
    Public Sub LeeLosCamposDeLaRespuestaYLosVuelveAEscribir()
        Dim cfg As New cfgGral(Respuesta(DATOS))

        Assert.Equal("GSM-01".PadRight(20), cfg.IdentificadoEquipo)
        Assert.Equal("internet".PadRight(30), cfg.APN)
        ' Ports are low byte first: 8813 is 0x1388 = 5000 and F601 is 0x01F6 = 502; an IP is four
        ' bytes, so C0A8000A is 192.168.0.10.
        Assert.Equal(5000, cfg.g20ComUsrData(0).SocketDestino)
        Assert.Equal("192.168.0.10", cfg.g20ComUsrData(0).IpDestino)
        Assert.True(cfg.g20ComUsrData(0).SocketHabilitado)
        Assert.Equal(502, cfg.g20ComUsrData(1).SocketDestino)
        Assert.Equal("10.0.0.2", cfg.g20ComUsrData(1).IpDestino)
        Assert.False(cfg.g20ComUsrData(1).SocketHabilitado)
        ' Speed code 02 reads as BR_19200; 0F00 gives a period of 15 and 1E a window of 30.
        Assert.Equal(BaudRates.BR_19200, cfg.ComBaud)
        Assert.Equal(CByte(0), cfg.TipoEquipo)
        Assert.Equal(15, cfg.PeriodoTX)
        Assert.Equal(CByte(30), cfg.VentanaComm)

        ' Everything but the spare byte goes back unchanged.
        Assert.Equal(DATOS.Substring(0, 198), cfg.ToModbusString)
    End Sub

    <Fact>
    Public Sub ElTipoDeEquipoFijaLosIdsYElSegundoTemporizador()
        Dim cfg As New cfgGral(Respuesta(DATOS))
        cfg.TipoEquipo = 1
        cfg.comID(0) = 7

        Dim salida As String = cfg.ToModbusString
        ' From character 168: device type 01, RTS 00, period 0F00, then the second timer, now 0400
        ' instead of 0200, and all four ids FFFF, so the 7 written to comID(0) is replaced; the
        ' string stops before the spare byte.
        Assert.Equal("01" & "00" & "0F00" & "0400" & "FFFFFFFFFFFFFFFF" & "1E", salida.Substring(168))
        ' ToModbusString changes comID itself as well as its output.
        Assert.Equal(65535, cfg.comID(0))
    End Sub

    <Fact>
    Public Sub EditaYEscribeLosCamposQueMuestraLaVentana()
        Dim cfg As New cfgGral(Respuesta(DATOS))
        cfg.IdentificadoEquipo = "NUEVO"
        cfg.APN = "apn.movil"
        cfg.g20ComUsrData(2).IpDestino = "172.16.1.2"
        cfg.g20ComUsrData(2).SocketDestino = 8080
        cfg.g20ComUsrData(2).SocketHabilitado = True
        cfg.ComBaud = BaudRates.BR_115200

        ' ToModbusString holds 99 bytes, so the spare byte 00 is put back to make the 100 bytes
        ' that a read returns.
        Dim leida As New cfgGral(Respuesta(cfg.ToModbusString & "00"))
        Assert.Equal("NUEVO".PadRight(20), leida.IdentificadoEquipo)
        Assert.Equal("apn.movil".PadRight(30), leida.APN)
        Assert.Equal("172.16.1.2", leida.g20ComUsrData(2).IpDestino)
        Assert.Equal(8080, leida.g20ComUsrData(2).SocketDestino)
        Assert.True(leida.g20ComUsrData(2).SocketHabilitado)
        Assert.Equal(BaudRates.BR_115200, leida.ComBaud)
    End Sub

    <Fact>
    Public Sub RechazaTextosLargosYRespuestasCortas()
        Dim cfg As New cfgGral(Respuesta(DATOS))
        ' The setters reject text longer than the field: 21 characters for the identifier, 31 for
        ' the APN.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() cfg.IdentificadoEquipo = New String("x"c, 21))
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() cfg.APN = New String("x"c, 31))

        ' Half the data (50 bytes) is too short; the constructor wraps the failure in a plain
        ' Exception with this message and keeps the cause as InnerException.
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() New cfgGral(Respuesta(DATOS.Substring(0, 100))))
        Assert.Equal("Error leyendo el paquete recibido de Cfg Gral", ex.Message)
        Assert.NotNull(ex.InnerException)
    End Sub

End Class
