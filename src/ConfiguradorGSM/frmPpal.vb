' Partial form class that declares the controls and private state for a GSM modem configuration
' screen. The screen covers serial port and speed selection, a modem identification string, an
' APN, a signal-strength test with a progress bar, and up to four socket entries, each with a
' DireccionIP address field and a communication id text box. The constructor calls
' InitializeComponent. Dispose releases the components container before passing control to the
' Form base class.
Partial Public Class frmPpal
    Inherits System.Windows.Forms.Form

#Region "Declaraciones de control"
    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events with Handles clauses.
    ''' Friend makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents cmdAyuda As System.Windows.Forms.Button
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblNumSignal As System.Windows.Forms.Label
    Friend WithEvents btnSignalTest As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboEquipos As System.Windows.Forms.ComboBox
    Friend WithEvents lblEquipo As System.Windows.Forms.Label
    Friend WithEvents txtApn As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtModemStrIdent As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpComm As System.Windows.Forms.GroupBox
    Friend WithEvents lblCommPort As System.Windows.Forms.Label
    Friend WithEvents cboPuertos As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboVelocidades As System.Windows.Forms.ComboBox
    Friend WithEvents pgbarSeñal As System.Windows.Forms.ProgressBar
    Friend WithEvents grpSocket1Cfg As System.Windows.Forms.GroupBox
    Friend WithEvents chkHabilitado1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCommId1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' The socket address fields use the project's own DireccionIP type rather than a plain
    ''' TextBox.
    ''' </summary>
    Friend WithEvents DireccionIP1 As ConfiguradorGSM.DireccionIP
    Friend WithEvents lblSocket As System.Windows.Forms.Label
    Friend WithEvents lblDirIP1 As System.Windows.Forms.Label
    Friend WithEvents chkHabilitado2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCommId2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DireccionIP2 As ConfiguradorGSM.DireccionIP
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCommId3 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DireccionIP3 As ConfiguradorGSM.DireccionIP
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCommId4 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DireccionIP4 As ConfiguradorGSM.DireccionIP
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents gbSocket2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbSocket3 As System.Windows.Forms.GroupBox
#End Region

#Region "Declaraciones de variables"
    ''' <summary>
    ''' This container stays Nothing unless something assigns it, which is why Dispose checks it
    ''' first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private m_oApp As Application
    Private m_bModoCfg As Boolean
    Private m_oCfgGral As ConfiguradorGSM.Modbus.cfgGral
#End Region

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent runs, so no code here may touch a
    ''' control before that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is False the call comes from finalization, and other managed objects may
    ''' already be gone, so the container is only released on an explicit Dispose. MyBase.Dispose
    ''' runs in both cases so the Form releases its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
