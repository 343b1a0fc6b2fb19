Public Class VentanaTests

    Private Shared Function AbrirVentana(ByVal app As ConfiguradorGSM.Application) As frmPpal
        Dim ventana As New frmPpal
        ventana.Aplicacion = app
        ventana.Show()
        ' Runs pending messages, so the shown window has handled them before the test looks at it.
        Windows.Forms.Application.DoEvents()
        Return ventana
    End Function

    ''' <summary>
    ''' Runs the window's events until the condition holds, for at most ten seconds.
    ''' </summary>
    Private Shared Sub EsperarHasta(ByVal condicion As Func(Of Boolean))
        ' Polls every 50 ms while running window events, so timers and replies are handled; after
        ' ten seconds it returns without failing and the asserts that follow decide.
        Dim limite As Date = Date.Now.AddSeconds(10)
        Do Until condicion() OrElse Date.Now > limite
            Windows.Forms.Application.DoEvents()
            Thread.Sleep(50)
        Loop
    End Sub

    <Fact>
    Public Sub LaVentanaAbreConSusListasYSinEdicionHastaLeer()
        Using linea As New LineaPty(9), app As New ConfiguradorGSM.Application
            ' The port kept from the last run is the one selected.
            app.Comunicador.SerialPort.Puerto = 9
            Dim ventana As frmPpal = AbrirVentana(app)
            Dim puertos As List(Of Solnetra.Comm.Utilities.PuertoCom) = Solnetra.Comm.Utilities.GetCommPortDataSource()
            ' The list holds exactly the ports GetCommPortDataSource finds, and the port set
            ' before opening is selected and left unchanged.
            Assert.Equal(puertos.Count, ventana.cboPuertos.Items.Count)
            Assert.Equal(9, ventana.cboPuertos.SelectedValue)
            Assert.Equal(9, app.Comunicador.SerialPort.Puerto)
            Assert.Equal(New String() {"Receptor IP", "Módulo inteligente"}, ventana.cboEquipos.Items.Cast(Of frmPpal.ItemLista).Select(Function(i) i.Texto))
            Assert.Equal(New String() {"1200", "9600", "19200", "38400", "57600", "115200"}, ventana.cboVelocidades.Items.Cast(Of String))
            Assert.Equal("19200", ventana.cboVelocidades.SelectedItem)
            Assert.Equal(20, ventana.txtModemStrIdent.MaxLength)
            Assert.Equal(30, ventana.txtApn.MaxLength)

            ' Until a read, every data group is shown but disabled; only the port group and the
            ' read link are usable.
            For Each grupo As Control In New Control() {ventana.grpCfgGral, ventana.grpSignaltest, ventana.grpSk1, ventana.grpSk2, ventana.grpSk3, ventana.grpSk4}
                Assert.True(grupo.Visible)
                Assert.False(grupo.Enabled, grupo.Name)
            Next
            Assert.True(ventana.grpComm.Enabled)
            Assert.True(ventana.llReadCfgGral.Enabled)
            ventana.Dispose()
        End Using
        ' Lets the X server hear that the window is gone.
        Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ElTipoDeEquipoYCadaSocketHabilitanSusCampos()
        Using app As New ConfiguradorGSM.Application, ventana As frmPpal = AbrirVentana(app)
            ' As after a read: the groups are open for editing.
            ventana.grpCfgGral.Enabled = True
            ventana.grpSk2.Enabled = True

            ' Index 1, the intelligent module, disables the period and window fields; index 0
            ' enables them again.
            ventana.cboEquipos.SelectedIndex = 1
            Assert.False(ventana.txtPeriodoTX.Enabled)
            Assert.False(ventana.txtVentanaTx.Enabled)
            ventana.cboEquipos.SelectedIndex = 0
            Assert.True(ventana.txtPeriodoTX.Enabled)
            Assert.True(ventana.txtVentanaTx.Enabled)

            ' Each socket's check box enables or disables its own group.
            ventana.chkHabilitado2.Checked = True
            Assert.True(ventana.gbSocket2.Enabled)
            ventana.chkHabilitado2.Checked = False
            Assert.False(ventana.gbSocket2.Enabled)
        End Using
        Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ElCicloDeSenalSigueAlEquipoCadaDosSegundos()
        Using linea As New LineaPty(9), app As New ConfiguradorGSM.Application, ventana As frmPpal = AbrirVentana(app)
            linea.ConectarEquipo(7)
            app.Comunicador.SerialPort.Puerto = 9
            ventana.grpSignaltest.Enabled = True

            ventana.btnSignalTest.PerformClick()
            Assert.Equal("Finalizar Ciclo", ventana.btnSignalTest.Text)
            EsperarHasta(Function() ventana.lblNumSignal.Text = "7")
            Assert.Equal(7, ventana.pgbarSeñal.Value)
            Assert.Equal("7", ventana.lblNumSignal.Text)
            Assert.Equal("-99", ventana.lblvalDbm.Text)

            ' A second click stops the timer and restores the label.
            ventana.btnSignalTest.PerformClick()
            Assert.False(ventana.tmrSenal.Enabled)
            Assert.Equal("Iniciar Ciclo", ventana.btnSignalTest.Text)
        End Using
        Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub UnNivelDesconocidoDetieneElCicloYOtroClicLoReinicia()
        Using linea As New LineaPty(9), app As New ConfiguradorGSM.Application, ventana As frmPpal = AbrirVentana(app)
            ' Level 99 makes the window show an error box.
            linea.ConectarEquipo(99)
            app.Comunicador.SerialPort.Puerto = 9
            ventana.grpSignaltest.Enabled = True

            ' Closes the error box, noting whether the timer still ran while it was open.
            Dim tmrConAviso As Boolean? = Nothing
            ' Every 200 ms, closes any form other than the main window and notes the timer state
            ' at that moment.
            Dim cierre As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler cierre.Tick, Sub()
                                        Dim aviso As Form = Windows.Forms.Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot ventana)
                                        If aviso Is Nothing Then Return
                                        tmrConAviso = ventana.tmrSenal.Enabled
                                        aviso.Close()
                                    End Sub
            cierre.Start()
            ventana.btnSignalTest.PerformClick()
            EsperarHasta(Function() tmrConAviso.HasValue AndAlso ventana.btnSignalTest.Text = "Iniciar Ciclo")
            cierre.Dispose()
            ' The timer was already stopped while the box was open, and stays stopped afterwards.
            Assert.False(tmrConAviso)
            Assert.False(ventana.tmrSenal.Enabled)

            ' A further click starts the cycle again; the last click stops it before the window is
            ' disposed.
            ventana.btnSignalTest.PerformClick()
            Assert.True(ventana.tmrSenal.Enabled)
            Assert.Equal("Finalizar Ciclo", ventana.btnSignalTest.Text)
            ventana.btnSignalTest.PerformClick()
        End Using
        Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PuertoVelocidadYFuenteGuardadosAlSalirSeLeenAlIniciar()
        Using app As New ConfiguradorGSM.Application
            ' StartApplication loads the saved settings and EndApp saves them: the first app saves
            ' port 6 and a font, and the second finds them.
            app.StartApplication()
            app.Comunicador.SerialPort.Puerto = 6
            app.SystemFont = New Drawing.Font("DejaVu Serif", 11, Drawing.FontStyle.Italic)
            app.EndApp(Nothing, EventArgs.Empty)
        End Using

        Using app As New ConfiguradorGSM.Application
            app.StartApplication()
            Assert.Equal(6, app.Comunicador.SerialPort.Puerto)
            ' The speed is stored as 19200 under COMM, VELOCIDAD.
            Assert.Equal(19200.0, app.GetUserConfigurationDouble("COMM", "VELOCIDAD"))
            Assert.Equal("DejaVu Serif", app.SystemFont.Name)
            Assert.Equal(11, app.SystemFont.SizeInPoints)
            Assert.Equal(Drawing.FontStyle.Italic, app.SystemFont.Style)

            ' Port 3 is saved on this exit, so later starts find 3.
            app.Comunicador.SerialPort.Puerto = 3
            app.EndApp(Nothing, EventArgs.Empty)
        End Using
    End Sub

End Class
