' Drives a device configurator form: loading fills the port, device-type and speed lists and keeps
' the configuration groups disabled until a read succeeds. Reading asks m_oApp.Comunicador for the
' general configuration, keeps it in m_oCfgGral and copies it into the controls. Saving copies the
' controls back into that same object and sends it, so a read must come before any save. Port
' choices go through SetCommSettings, which also writes port and speed to the user configuration.
' A separate timer cycle polls the signal level every two seconds until it is stopped or a reading
' fails.
Option Strict Off
Option Explicit On 
Imports System.Configuration
Imports System.Math
Imports System.Threading
Imports ConfiguradorGSM.Modbus

Partial Public Class frmPpal
    Inherits System.Windows.Forms.Form

#Region "Miembros"

#End Region

#Region "Controles"

#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Main assigns this before Application.Run, so every handler below can rely on m_oApp being
    ''' set.
    ''' </summary>
    Public Property Aplicacion() As Application
        Get
            Return m_oApp
        End Get
        Set(ByVal Value As Application)
            m_oApp = Value
        End Set
    End Property
#End Region

#Region "Métodos de formulario"

    ''' <summary>
    ''' CargarPuertos runs before the other lists because binding it already raises
    ''' SelectedIndexChanged and SetCommSettings; an exception in any loader is logged and shown,
    ''' and the cursor is restored in Finally.
    ''' </summary>
    Private Sub frmPpal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Obtener los datos de puertos y velocidades
            System.Windows.Forms.Application.DoEvents()
            ' The configuration groups stay locked until llReadCfgGral_LinkClicked reads the
            ' device successfully.
            EstadoControles(False)
            Me.Cursor = Cursors.WaitCursor
            CargarPuertos()
            CargarComboEquipos()
            CargarVelocidades()
        Catch Ex As Exception
            m_oApp.WriteExceptionInformationToFile(Ex)
            MessageBox.Show(String.Format("{0}{1}{2}", "La operación solicitada no puede ser completada", Environment.NewLine, Ex.Message), "Configurador AS3006", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            System.Windows.Forms.Application.DoEvents()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The port is also closed in frmPpal_Closing, which Me.Close raises.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        m_oApp.Comunicador.SerialPort.Close()
        System.Windows.Forms.Application.DoEvents()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the selected port with a fixed speed of 19200; the speed chosen in cboVelocidades is
    ''' not used here. Both saves at the end read back from SerialPort, so they run even when
    ''' nothing is applied, and they store whatever the port currently holds.
    ''' </summary>
    Private Sub SetCommSettings()
        'Obtener los parametros elejidos y cargarlos 
        Dim Puerto As Integer
        Dim Velocidad As Integer

        ' With no selection Puerto stays 0, the block below is skipped and the port keeps its
        ' previous settings.
        If Not cboPuertos.SelectedItem Is Nothing Then
            Puerto = CInt(cboPuertos.SelectedValue)
        End If
        Velocidad = 19200

        If Puerto > 0 AndAlso Velocidad >= 0 Then
            Try
                With m_oApp.Comunicador.SerialPort
                    Try
                        ' The port is closed before Puerto and Velocidad change; an error while
                        ' closing is ignored so the new values are still assigned.
                        If .IsOpen Then .Close()
                    Catch ex As Exception
                    End Try

                    .Velocidad = 19200
                    .Puerto = Puerto
                End With
            Catch ex As Exception
            End Try
        End If

        'Guardar la configuracion en el almacen de datos
        m_oApp.SaveInUserConfiguration("COMM", "PUERTO", Me.m_oApp.Comunicador.SerialPort.Puerto)
        m_oApp.SaveInUserConfiguration("COMM", "VELOCIDAD", Me.m_oApp.Comunicador.SerialPort.Velocidad)

    End Sub
#End Region

#Region "Métodos privados"

    ''' <summary>
    ''' Without the value held here, the SelectedIndexChanged raised by binding would already have
    ''' put the first listed port into SerialPort.Puerto.
    ''' </summary>
    Private Sub CargarPuertos()
        Dim Puerto As Integer

        ' Holds the port number before the combo is bound.
        Puerto = m_oApp.Comunicador.SerialPort.Puerto
        'Puertos
        With cboPuertos
            ' DisplayMember and ValueMember are set before DataSource, so the event raised on
            ' binding already gets Numero from SelectedValue, which SetCommSettings converts with
            ' CInt.
            .DisplayMember = "Nombre"
            .ValueMember = "Numero"
            .DataSource = Solnetra.Comm.Utilities.GetCommPortDataSource()
        End With
        ' Binding selected the first port. Selecting the port held above raises
        ' SelectedIndexChanged, which runs SetCommSettings and stores the settings again.
        cboPuertos.SelectedValue = Puerto
    End Sub

    ''' <summary>
    ''' Lists each BaudRates name without its "BR_" prefix and selects the entry matching the port's
    ''' current speed; a name such as BR_19200 would show as 19200 and be selected at speed 19200.
    ''' Item positions follow the enum's name order, and the device's ComBaud is used as an index
    ''' into this list.
    ''' </summary>
    Private Sub CargarVelocidades()
        Dim sVelocidad As String
        Dim lSpeedStr As String
        Dim Velocidad As String

        Velocidad = Convert.ToString(m_oApp.Comunicador.SerialPort.Velocidad).Trim

        cboVelocidades.Items.Clear()

        For Each lSpeedStr In System.Enum.GetNames(GetType(BaudRates))
            sVelocidad = lSpeedStr.Replace("BR_", "")
            cboVelocidades.Items.Add(sVelocidad)

            If Velocidad.Length > 0 Then
                If Velocidad.ToUpper = lSpeedStr.Replace("BR_", "").ToUpper Then
                    cboVelocidades.SelectedIndex = cboVelocidades.Items.Count - 1
                End If
            End If
        Next lSpeedStr

    End Sub

    ''' <summary>
    ''' Splits the "Equipos" app setting on ';' and gives each entry its position as Indice, so
    ''' "A;B" gives (0,"A") and (1,"B"). Selecting index 0 raises cboEquipos_SelectedIndexChanged.
    ''' If the key is missing, Split on Nothing throws, the exception is caught and the combo stays
    ''' empty. No result is assigned, so it returns False.
    ''' </summary>
    Private Function CargarComboEquipos() As Boolean
        Dim Modelos As ArrayList = New ArrayList
        Dim arrModelos() As String

        Try
            arrModelos = System.Configuration.ConfigurationSettings.AppSettings("Equipos").Split(New Char() {";"c})
            For i As Integer = 0 To arrModelos.GetUpperBound(0)
                Modelos.Add(New ItemLista(i, arrModelos(i)))
            Next
            cboEquipos.Items.Clear()
            cboEquipos.DataSource = Modelos
            cboEquipos.DisplayMember = "Texto"
            cboEquipos.ValueMember = "Indice"
            'la primera opcion del array
            cboEquipos.SelectedIndex = 0
        Catch ex As Exception
        Finally
            ' Only the local reference is dropped; the combo's DataSource still holds the list.
            Modelos = Nothing
        End Try
    End Function

#End Region

#Region "Métodos de proceso de configuración"

    ''' <summary>
    ''' Only the general, signal-test and socket 1 groups follow Activado; the socket 2 to 4 groups
    ''' are disabled in both cases.
    ''' </summary>
    Private Sub EstadoControles(ByVal Activado As Boolean)
        Try
            grpCfgGral.Enabled = Activado
            grpSignaltest.Enabled = Activado
            grpSk1.Enabled = Activado

            grpSk2.Enabled = False
            grpSk3.Enabled = False
            grpSk4.Enabled = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Groups are disabled before the controls are filled and enabled only after all of them are
    ''' set. A value that fails, such as a TipoEquipo or ComBaud outside the list range, throws
    ''' ArgumentOutOfRangeException and leaves everything locked.
    ''' </summary>
    Private Sub llReadCfgGral_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llReadCfgGral.LinkClicked
        'Obtener datos desde el equipo

        Try
            Me.Cursor = Cursors.WaitCursor
            ' llSaveCfg_LinkClicked writes into this same object, so it stays Nothing, and saving
            ' is refused, until a read returns data.
            m_oCfgGral = m_oApp.Comunicador.LeerConfiguracionGeneral()
            SetCommSettings() 'para que tome los valores leidos

            EstadoControles(False)

            'Cargar los datos de la configuracion general
            If Not m_oCfgGral Is Nothing Then

                With m_oCfgGral

                    txtModemStrIdent.Text = .IdentificadoEquipo
                    txtApn.Text = .APN
                    txtVentanaTx.Value = .VentanaComm
                    txtPeriodoTX.Value = .PeriodoTX

                    ' TipoEquipo and ComBaud are used as list positions, not values; the save does
                    ' the reverse with SelectedIndex.
                    cboEquipos.SelectedIndex = .TipoEquipo
                    cboVelocidades.SelectedIndex = .ComBaud


                    'Socket1
                    DireccionIP1.DireccionIP() = .g20ComUsrData(0).IpDestino
                    'En fig tabla de protocolo, el SOCKET TIENE UN FORMATO DE 2 BYTES
                    txtSocket1.Text = .g20ComUsrData(0).SocketDestino
                    ' Setting Checked raises chkHabilitado1_CheckedChanged, which enables or
                    ' disables gbSocket1 to match; sockets 2 to 4 work the same way.
                    chkHabilitado1.Checked = .g20ComUsrData(0).SocketHabilitado
                    txtCommId1.Text = .comID(0)

                    'Socket2
                    DireccionIP2.DireccionIP = .g20ComUsrData(1).IpDestino
                    txtSocket2.Text = .g20ComUsrData(1).SocketDestino
                    chkHabilitado2.Checked = .g20ComUsrData(1).SocketHabilitado
                    txtCommId2.Text = .comID(1)

                    'Socket3
                    DireccionIP3.DireccionIP = .g20ComUsrData(2).IpDestino
                    txtSocket3.Text = .g20ComUsrData(2).SocketDestino
                    chkHabilitado3.Checked = .g20ComUsrData(2).SocketHabilitado
                    txtCommId3.Text = .comID(2)

                    'Socket4
                    DireccionIP4.DireccionIP = .g20ComUsrData(3).IpDestino
                    txtSocket4.Text = .g20ComUsrData(3).SocketDestino
                    chkHabilitado4.Checked = .g20ComUsrData(3).SocketHabilitado
                    txtCommId4.Text = .comID(3)

                End With

                EstadoControles(True)
                SetCommSettings() 'para tomar los valores leidos

                MessageBox.Show(String.Format("{0}{1}{2}", "La configuración fue leida exitosamente.", _
                               Environment.NewLine, "Cambio los parámetros y haga clic en -Guardar- para aplicar los cambios"), "Configurador AS3006", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A Nothing result is turned into an exception so that it reaches the same log and
                ' message as a failed read.
                Throw New Exception("Reinicie el equipo y vuelva a leer la Configuración General")
            End If

        Catch ex As Exception
            m_oApp.WriteExceptionInformationToFile(ex)
            ' The message does not show ex.Message; the detail is only in the log file.
            MessageBox.Show(String.Format("{0}{1}{2}", "La operación solicitada no puede ser completada", Environment.NewLine, "Reinicie el equipo y vuelva a leer la Configuración General"), "Lectura de Configuración General", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Controls are disabled on success and on failure, so editing again needs a new read.
    ''' </summary>
    Private Sub llFinCfgGral_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llFinCfgGral.LinkClicked
        'Finalizar el modo de configuración del equipo
        Try
            Me.Cursor = Cursors.WaitCursor
            m_oApp.Comunicador.FinalizarModoConfiguracion()
            EstadoControles(False)
        Catch ex As Exception
            'Informar
            m_oApp.WriteExceptionInformationToFile(ex)
            EstadoControles(False)
            MessageBox.Show(String.Format("{0}{1}{2}", "La operación solicitada no puede ser completada", Environment.NewLine, ex.Message), "Configurador AS3006", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Each socket's settings group is usable only while its enable box is checked; the same holds
    ''' for sockets 2 to 4 below.
    ''' </summary>
    Private Sub chkHabilitado1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHabilitado1.CheckedChanged
        gbSocket1.Enabled = chkHabilitado1.Checked
    End Sub

    Private Sub chkHabilitado2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHabilitado2.CheckedChanged
        gbSocket2.Enabled = chkHabilitado2.Checked
    End Sub

    Private Sub chkHabilitado3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHabilitado3.CheckedChanged
        gbSocket3.Enabled = chkHabilitado3.Checked
    End Sub

    Private Sub chkHabilitado4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHabilitado4.CheckedChanged
        gbSocket4.Enabled = chkHabilitado4.Checked
    End Sub

    ''' <summary>
    ''' Every text is converted before anything is sent, so one bad field (non-numeric, or out of
    ''' range such as "256" for the Byte window) throws, sends nothing and shows the error.
    ''' </summary>
    Private Sub llSaveCfg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSaveCfg.LinkClicked
        Try
            Me.Cursor = Cursors.WaitCursor

            If Not m_oCfgGral Is Nothing Then

                With m_oCfgGral

                    .IdentificadoEquipo = txtModemStrIdent.Text
                    .APN = txtApn.Text
                    .VentanaComm = CByte(txtVentanaTx.Text)
                    .PeriodoTX = CInt(txtPeriodoTX.Text)
                    .TipoEquipo = cboEquipos.SelectedIndex
                    .ComBaud = cboVelocidades.SelectedIndex

                    'Socket1
                    .g20ComUsrData(0).IpDestino = DireccionIP1.DireccionIP()
                    'En fig tabla de protocolo, el SOCKET TIENE UN FORMATO DE 2 BYTES
                    .g20ComUsrData(0).SocketDestino = CInt(txtSocket1.Text)
                    .g20ComUsrData(0).SocketHabilitado = chkHabilitado1.Checked
                    .comID(0) = CInt(txtCommId1.Text)

                    'Socket2
                    .g20ComUsrData(1).IpDestino = DireccionIP2.DireccionIP()
                    .g20ComUsrData(1).SocketDestino = CInt(txtSocket2.Text)
                    .g20ComUsrData(1).SocketHabilitado = chkHabilitado2.Checked
                    .comID(1) = CInt(txtCommId2.Text)

                    'Socket3
                    .g20ComUsrData(2).IpDestino = DireccionIP3.DireccionIP()
                    .g20ComUsrData(2).SocketDestino = CInt(txtSocket3.Text)
                    .g20ComUsrData(2).SocketHabilitado = chkHabilitado3.Checked
                    .comID(2) = CInt(txtCommId3.Text)


                    'Socket4
                    .g20ComUsrData(3).IpDestino = DireccionIP4.DireccionIP()
                    .g20ComUsrData(3).SocketDestino = CInt(txtSocket4.Text)
                    .g20ComUsrData(3).SocketHabilitado = chkHabilitado4.Checked
                    .comID(3) = CInt(txtCommId4.Text)

                End With

                ' The Boolean result is kept in m_bModoCfg and chooses between the success and
                ' failure messages.
                m_bModoCfg = m_oApp.Comunicador.GrabarConfiguracionGeneral(m_oCfgGral, 2, 3)

                If m_bModoCfg Then
                    MessageBox.Show(String.Format("{0}{1}{2}", "La configuración fue almacenada exitosamente.", _
                               Environment.NewLine, "Haga clic en -Finalizar- para volver a modo operación"), "Configurador AS3006", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(String.Format("{0}{1}{2}", "La configuración no pudo ser guardada.", _
                                   Environment.NewLine, "Reinicie el modem y haga clic en -Leer- obtener la configuración y luego grabarla"), "Configurador AS3006", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                ' This branch is reached when no read has filled m_oCfgGral yet.
                MessageBox.Show(String.Format("{0}{1}{2}", "La configuración no pudo ser guardada.", _
                                  Environment.NewLine, "Reinicie el modem y haga clic en -Leer- obtener la configuración y luego grabarla"), "Configurador AS3006", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            m_oApp.WriteExceptionInformationToFile(ex)
            MessageBox.Show(String.Format("{0}{1}{2}", "La operación solicitada no puede ser completada", Environment.NewLine, ex.Message), "Configurador AS3006", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Only indices 0 and 1 are handled; any other selection leaves the period and window fields as
    ''' they were.
    ''' </summary>
    Private Sub cboEquipos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEquipos.SelectedIndexChanged
        'Cambiar la configuracion del sistema - según sea enlace o supervision
        Select Case cboEquipos.SelectedIndex
            Case 0 'Info
                txtPeriodoTX.Enabled = True
                txtVentanaTx.Enabled = True
            Case 1 'Ping
                txtPeriodoTX.Enabled = False
                txtVentanaTx.Enabled = False
        End Select
    End Sub

#End Region

#Region "Procedimientos de señal"
    Private Sub btnSignalTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSignalTest.Click
        ' iniciar el tick que verifica nivel de señal
        Static estado As Integer

        Try
            Me.Cursor = Cursors.WaitCursor
            ' A failed reading stops the timer in tmrSenal_Tick; the cycle then starts again.
            If Not tmrSenal.Enabled Then estado = 0

            ' The Static estado persists across clicks: 0 starts the cycle and 1 stops it.
            Select Case estado
                Case 0
                    lblNumSignal.Text = "-" 'Nivel de 0 a 31, o 99 no conocido
                    lblvalDbm.Text = "-" '113 dBm para indication of 0, -51 dBm for 31

                    ' The first reading arrives only after the first 2000 ms interval, not at
                    ' once.
                    tmrSenal.Interval = 2000
                    tmrSenal.Enabled = True
                    pgbarSeñal.Value = 0
                    estado = 1
                    btnSignalTest.Text = "Finalizar Ciclo"

                Case 1
                    tmrSenal.Enabled = False
                    btnSignalTest.Text = "Iniciar Ciclo"

                    estado = 0
            End Select
        Catch ex As System.Exception
            m_oApp.WriteExceptionInformationToFile(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A reading outside the progress bar's range makes the Value assignment throw, which stops the
    ''' timer like any other failed reading.
    ''' </summary>
    Private Sub tmrSenal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSenal.Tick
        'chequear la señal
        Try
            Me.Cursor = Cursors.WaitCursor
            pgbarSeñal.Value = Me.m_oApp.Comunicador.ComprobarSenal
            ' Each step is 2 dBm from -113: a level of 0 shows -113, 15 shows -83, 31 shows -51.
            lblvalDbm.Text = CStr(-113 + (pgbarSeñal.Value * 2))
            lblNumSignal.Text = CStr(pgbarSeñal.Value)
        Catch ex As System.Exception
            tmrSenal.Enabled = False
            MessageBox.Show(ex.ToString)
            btnSignalTest.Text = "Iniciar Ciclo"
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Visual"

    ''' <summary>
    ''' Item for cboEquipos: Indice is the entry's position and Texto the configured name. Indice is
    ''' declared As String, so the Integer is converted and SelectedValue returns text such as "0".
    ''' </summary>
    Public Class ItemLista

        Private m_Index As Integer
        Private m_Texto As String

        Public Sub New(ByVal Indice As Integer, ByVal Cadena As String)
            m_Index = Indice
            m_Texto = Cadena
        End Sub

        Public ReadOnly Property Indice() As String
            Get
                Return m_Index
            End Get
        End Property

        Public ReadOnly Property Texto() As String
            Get
                Return m_Texto
            End Get
        End Property

        ''' <summary>
        ''' Gives the position and text joined by a dash, so (1, "X") becomes "1-X".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return m_Index & "-" & m_Texto
        End Function

    End Class


#End Region

#Region "Ayuda"
    Private Sub cmdAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAyuda.Click
        MostrarAyuda()
    End Sub

    ''' <summary>
    ''' A failure to open the help file is only logged; the user sees no message.
    ''' </summary>
    Private Sub MostrarAyuda()
        'carga la ayuda
        Try
            Help.ShowHelp(Me, "AS3006.chm")
        Catch ex As System.Exception
            m_oApp.WriteExceptionInformationToFile(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Raised both by the user's choice and by binding or selecting in CargarPuertos.
    ''' </summary>
    Private Sub cboPuertos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPuertos.SelectedIndexChanged
        SetCommSettings()
    End Sub

    ''' <summary>
    ''' Every way of closing passes through here, so the port is closed and the whole application
    ''' ends, not just this form.
    ''' </summary>
    Private Sub frmPpal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        m_oApp.Comunicador.SerialPort.Close()
        System.Windows.Forms.Application.DoEvents()
        ' Exit raises Closing again on this form; without this it would call itself forever.
        RemoveHandler Me.Closing, AddressOf frmPpal_Closing
        System.Windows.Forms.Application.Exit()
    End Sub

End Class
