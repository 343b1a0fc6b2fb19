''' <summary>
''' Drives Comunicador end to end over a pty line to the device program that LineaPty starts:
''' reading the general configuration, writing it back, entering and leaving configuration mode, and
''' reading the signal level, while checking the statistics it keeps. Each test creates its own line
''' on COM9 and its own Application, whose Comunicador Conectar points at that port before any call.
''' Tests without ConectarEquipo leave the line silent or answer it by hand, to reach the no-reply,
''' bad-LRC and cannot-open paths.
''' </summary>
Public Class ComunicadorTests

    Private Const PUERTO As Integer = 9

    ''' <summary>
    ''' The communicator as the program sets it up, on the test's port.
    ''' </summary>
    Private Shared Function Conectar(ByVal app As ConfiguradorGSM.Application) As Comunicador
        ' Only the port number changes; the other settings stay as the Application set them, which
        ' is why 19200 bps is expected below.
        app.Comunicador.SerialPort.Puerto = PUERTO
        Return app.Comunicador
    End Function

    <Fact>
    Public Sub LeeLaConfiguracionDelEquipo()
        Using linea As New LineaPty(PUERTO), app As New ConfiguradorGSM.Application
            linea.ConectarEquipo()
            Dim com As Comunicador = Conectar(app)

            Dim cfg As cfgGral = com.LeerConfiguracionGeneral()
            Assert.Equal("GSM-01".PadRight(20), cfg.IdentificadoEquipo)
            Assert.Equal("192.168.0.10", cfg.g20ComUsrData(0).IpDestino)
            Assert.Equal(5003, cfg.g20ComUsrData(3).SocketDestino)
            Assert.Equal(15, cfg.PeriodoTX)

            ' One read gives one valid reply, and each request sent is counted either as a valid
            ' reply or as one with no reply.
            Assert.Equal(1, com.GetCurrentStatistics.RtasValidas)
            Assert.Equal(com.GetCurrentStatistics.Enviados, com.GetCurrentStatistics.RtasValidas + com.GetCurrentStatistics.SinRta)
            Assert.Equal("COM: 9", com.CurrentCommSettings.CommPort)
            Assert.Equal("19200 bps", com.CurrentCommSettings.BaudRate)
        End Using
    End Sub

    <Fact>
    Public Sub GuardaYReleeLoGuardado()
        Using linea As New LineaPty(PUERTO), app As New ConfiguradorGSM.Application
            linea.ConectarEquipo()
            Dim com As Comunicador = Conectar(app)
            Dim cfg As cfgGral = com.LeerConfiguracionGeneral()

            cfg.APN = "apn.movil"
            cfg.g20ComUsrData(1).IpDestino = "10.1.2.3"
            cfg.g20ComUsrData(1).SocketHabilitado = True
            cfg.PeriodoTX = 45
            ' The configuration is written twice, once with explicit arguments and once with the
            ' defaults; the reread shows the second write carries both the earlier edits and the
            ' new identifier.
            Assert.True(com.GrabarConfiguracionGeneral(cfg, 2, 2, False, False))
            cfg.IdentificadoEquipo = "OTRO"
            Assert.True(com.GrabarConfiguracionGeneral(cfg))

            Dim leida As cfgGral = com.LeerConfiguracionGeneral()
            Assert.Equal("OTRO".PadRight(20), leida.IdentificadoEquipo)
            Assert.Equal("apn.movil".PadRight(30), leida.APN)
            Assert.Equal("10.1.2.3", leida.g20ComUsrData(1).IpDestino)
            Assert.True(leida.g20ComUsrData(1).SocketHabilitado)
            Assert.Equal(45, leida.PeriodoTX)
        End Using
    End Sub

    <Fact>
    Public Sub IniciaYFinalizaElModoConfiguracion()
        Using linea As New LineaPty(PUERTO), app As New ConfiguradorGSM.Application
            linea.ConectarEquipo()
            Dim com As Comunicador = Conectar(app)
            Assert.True(com.InicioModoConfiguracion())
            Assert.True(com.FinalizarModoConfiguracion())
            ' Leaving configuration mode keeps the chosen port.
            Assert.Equal(PUERTO, com.SerialPort.Puerto)
        End Using
    End Sub

    <Fact>
    Public Sub LeeElNivelDeSenal()
        Using linea As New LineaPty(PUERTO), app As New ConfiguradorGSM.Application
            linea.ConectarEquipo(7)
            Assert.Equal(7, Conectar(app).ComprobarSenal())
        End Using
    End Sub

    <Fact>
    Public Sub SinRespuestaNoDevuelveNadaYLaLecturaFalla()
        Using linea As New LineaPty(PUERTO), app As New ConfiguradorGSM.Application
            Dim com As Comunicador = Conectar(app)

            ' With no device on the line, the arguments 1 and 2 give two sends, each counted as
            ' unanswered, and an empty string back.
            Assert.Equal("", com.EnviarPaquete(AsciiProtocol.ArmarPaqueteModbus(3, 1, 1, 50), 1, 2))
            Assert.Equal(2, com.GetCurrentStatistics.Enviados)
            Assert.Equal(2, com.GetCurrentStatistics.SinRta)

            ' A read that gets no reply throws with this message.
            Dim ex As Exception = Assert.Throws(Of Exception)(Function() com.LeerConfiguracionGeneral(1, 1))
            Assert.Equal("No se puede leer la configuración general", ex.Message)
        End Using
    End Sub

    <Fact>
    Public Sub UnaRespuestaConLrcErroneoSeCuentaYNoSeDevuelve()
        Using linea As New LineaPty(PUERTO), app As New ConfiguradorGSM.Application
            Dim com As Comunicador = Conectar(app)
            ' Acts as the device: it waits for the request, then answers with F7 where
            ' 01+03+04+00+01+00+02 = 0x0B gives F5.
            Dim equipo As Task = Task.Run(Sub()
                                              linea.LeerTrama()
                                              linea.Escribir(":01030400010002F7" & vbCrLf)
                                          End Sub)

            Assert.Equal("", com.EnviarPaquete(AsciiProtocol.ArmarPaqueteModbus(3, 1, 1, 2), 2, 1))
            Assert.True(equipo.Wait(5000))
            Assert.Equal(1, com.GetCurrentStatistics.RtaInvalidas)
            Assert.Equal(0, com.GetCurrentStatistics.RtasValidas)
        End Using
    End Sub

    <Fact>
    Public Sub UnPuertoQueNoSeAbreEsUnError()
        Using app As New ConfiguradorGSM.Application
            ' No line is created here, so the port cannot be opened and the read throws.
            Dim ex As Exception = Assert.Throws(Of Exception)(Function() Conectar(app).LeerConfiguracionGeneral(1, 1))
            Assert.Equal("No se puede abrir el puerto de comunicaciones", ex.Message)
        End Using
    End Sub

End Class
