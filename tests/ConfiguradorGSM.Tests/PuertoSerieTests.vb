Public Class PuertoSerieTests

    <Fact>
    Public Sub UnaTramaCruzaLaLineaEnteraEnAmbosSentidos()
        Using linea As New LineaPty(9), com As New Comunicador
            Dim recibidas As New Concurrent.BlockingCollection(Of String)
            AddHandler com.SerialPort.ReadLine, Sub(s) recibidas.Add(s)
            com.SerialPort.Puerto = 9
            Assert.True(com.SerialPort.Open())

            Dim pedido As String = AsciiProtocol.ArmarPaqueteModbus(3, 1, 1, 50)
            com.SerialPort.Send(pedido)
            Assert.Equal(pedido, linea.LeerTrama())

            ' Bytes before the start character are dropped; a frame split across writes arrives
            ' whole, with its start character and terminator.
            Dim respuesta As String = CfgGralTests.Respuesta(CfgGralTests.DATOS)
            linea.Escribir("ruido" & respuesta.Substring(0, 50))
            Thread.Sleep(100)
            linea.Escribir(respuesta.Substring(50))
            Dim recibida As String = Nothing
            Assert.True(recibidas.TryTake(recibida, 5000))
            Assert.Equal(respuesta, recibida)

            com.SerialPort.Close()
            Assert.False(com.SerialPort.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub AbreElPuertoElegidoConSusBitsDeDatos()
        Using linea As New LineaPty(12), com As New Comunicador
            ' COM9 chosen first, then COM12 (/dev/ttyS11).
            com.SerialPort.Puerto = 9
            com.SerialPort.Puerto = 12
            com.SerialPort.DataBits = 7
            Assert.True(com.SerialPort.Open())
            ' A pty keeps 8 data bits whatever it is asked, so the settings opened with are read.
            Assert.Equal(7, com.SerialPort.CurrentSettings.dataBits)
            com.SerialPort.Close()
        End Using
    End Sub

End Class
