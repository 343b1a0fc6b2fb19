Partial Public Class frmPpal
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPpal))
        Me.btnCerrar = New System.Windows.Forms.Button
        Me.cmdAyuda = New System.Windows.Forms.Button
        Me.grpSignaltest = New System.Windows.Forms.GroupBox
        Me.pgbarSeñal = New System.Windows.Forms.ProgressBar
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblDBM = New System.Windows.Forms.Label
        Me.lblvalDbm = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblNumSignal = New System.Windows.Forms.Label
        Me.btnSignalTest = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.grpCfgGral = New System.Windows.Forms.GroupBox
        Me.txtVentanaTx = New System.Windows.Forms.NumericUpDown
        Me.txtPeriodoTX = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboVelocidades = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboEquipos = New System.Windows.Forms.ComboBox
        Me.lblEquipo = New System.Windows.Forms.Label
        Me.txtApn = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtModemStrIdent = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpComm = New System.Windows.Forms.GroupBox
        Me.lblCommPort = New System.Windows.Forms.Label
        Me.cboPuertos = New System.Windows.Forms.ComboBox
        Me.grpSocket1Cfg = New System.Windows.Forms.GroupBox
        Me.grpSk1 = New System.Windows.Forms.GroupBox
        Me.chkHabilitado1 = New System.Windows.Forms.CheckBox
        Me.gbSocket1 = New System.Windows.Forms.GroupBox
        Me.txtSocket1 = New System.Windows.Forms.NumericUpDown
        Me.txtCommId1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.DireccionIP1 = New ConfiguradorGSM.DireccionIP
        Me.lblSocket = New System.Windows.Forms.Label
        Me.lblDirIP1 = New System.Windows.Forms.Label
        Me.grpSk2 = New System.Windows.Forms.GroupBox
        Me.chkHabilitado2 = New System.Windows.Forms.CheckBox
        Me.gbSocket2 = New System.Windows.Forms.GroupBox
        Me.txtSocket2 = New System.Windows.Forms.NumericUpDown
        Me.txtCommId2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.DireccionIP2 = New ConfiguradorGSM.DireccionIP
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.grpSk3 = New System.Windows.Forms.GroupBox
        Me.chkHabilitado3 = New System.Windows.Forms.CheckBox
        Me.gbSocket3 = New System.Windows.Forms.GroupBox
        Me.txtSocket3 = New System.Windows.Forms.NumericUpDown
        Me.txtCommId3 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.DireccionIP3 = New ConfiguradorGSM.DireccionIP
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.grpSk4 = New System.Windows.Forms.GroupBox
        Me.chkHabilitado4 = New System.Windows.Forms.CheckBox
        Me.gbSocket4 = New System.Windows.Forms.GroupBox
        Me.txtSocket4 = New System.Windows.Forms.NumericUpDown
        Me.txtCommId4 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.DireccionIP4 = New ConfiguradorGSM.DireccionIP
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tmrSenal = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.llFinCfgGral = New System.Windows.Forms.LinkLabel
        Me.llSaveCfg = New System.Windows.Forms.LinkLabel
        Me.llReadCfgGral = New System.Windows.Forms.LinkLabel
        Me.grpSignaltest.SuspendLayout()
        Me.grpCfgGral.SuspendLayout()
        CType(Me.txtVentanaTx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriodoTX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpComm.SuspendLayout()
        Me.grpSk1.SuspendLayout()
        Me.gbSocket1.SuspendLayout()
        CType(Me.txtSocket1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSk2.SuspendLayout()
        Me.gbSocket2.SuspendLayout()
        CType(Me.txtSocket2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSk3.SuspendLayout()
        Me.gbSocket3.SuspendLayout()
        CType(Me.txtSocket3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSk4.SuspendLayout()
        Me.gbSocket4.SuspendLayout()
        CType(Me.txtSocket4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = resources.GetString("btnCerrar.AccessibleDescription")
        Me.btnCerrar.AccessibleName = resources.GetString("btnCerrar.AccessibleName")
        Me.btnCerrar.Anchor = CType(resources.GetObject("btnCerrar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.BackgroundImage = CType(resources.GetObject("btnCerrar.BackgroundImage"), System.Drawing.Image)
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCerrar.Dock = CType(resources.GetObject("btnCerrar.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCerrar.Enabled = CType(resources.GetObject("btnCerrar.Enabled"), Boolean)
        Me.btnCerrar.FlatStyle = CType(resources.GetObject("btnCerrar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCerrar.Font = CType(resources.GetObject("btnCerrar.Font"), System.Drawing.Font)
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageAlign = CType(resources.GetObject("btnCerrar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCerrar.ImageIndex = CType(resources.GetObject("btnCerrar.ImageIndex"), Integer)
        Me.btnCerrar.ImeMode = CType(resources.GetObject("btnCerrar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCerrar.Location = CType(resources.GetObject("btnCerrar.Location"), System.Drawing.Point)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.RightToLeft = CType(resources.GetObject("btnCerrar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCerrar.Size = CType(resources.GetObject("btnCerrar.Size"), System.Drawing.Size)
        Me.btnCerrar.TabIndex = CType(resources.GetObject("btnCerrar.TabIndex"), Integer)
        Me.btnCerrar.Text = resources.GetString("btnCerrar.Text")
        Me.btnCerrar.TextAlign = CType(resources.GetObject("btnCerrar.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCerrar.Visible = CType(resources.GetObject("btnCerrar.Visible"), Boolean)
        '
        'cmdAyuda
        '
        Me.cmdAyuda.AccessibleDescription = resources.GetString("cmdAyuda.AccessibleDescription")
        Me.cmdAyuda.AccessibleName = resources.GetString("cmdAyuda.AccessibleName")
        Me.cmdAyuda.Anchor = CType(resources.GetObject("cmdAyuda.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdAyuda.BackgroundImage = CType(resources.GetObject("cmdAyuda.BackgroundImage"), System.Drawing.Image)
        Me.cmdAyuda.Dock = CType(resources.GetObject("cmdAyuda.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdAyuda.Enabled = CType(resources.GetObject("cmdAyuda.Enabled"), Boolean)
        Me.cmdAyuda.FlatStyle = CType(resources.GetObject("cmdAyuda.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdAyuda.Font = CType(resources.GetObject("cmdAyuda.Font"), System.Drawing.Font)
        Me.cmdAyuda.Image = CType(resources.GetObject("cmdAyuda.Image"), System.Drawing.Image)
        Me.cmdAyuda.ImageAlign = CType(resources.GetObject("cmdAyuda.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdAyuda.ImageIndex = CType(resources.GetObject("cmdAyuda.ImageIndex"), Integer)
        Me.cmdAyuda.ImeMode = CType(resources.GetObject("cmdAyuda.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdAyuda.Location = CType(resources.GetObject("cmdAyuda.Location"), System.Drawing.Point)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.RightToLeft = CType(resources.GetObject("cmdAyuda.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdAyuda.Size = CType(resources.GetObject("cmdAyuda.Size"), System.Drawing.Size)
        Me.cmdAyuda.TabIndex = CType(resources.GetObject("cmdAyuda.TabIndex"), Integer)
        Me.cmdAyuda.Text = resources.GetString("cmdAyuda.Text")
        Me.cmdAyuda.TextAlign = CType(resources.GetObject("cmdAyuda.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdAyuda.Visible = CType(resources.GetObject("cmdAyuda.Visible"), Boolean)
        '
        'grpSignaltest
        '
        Me.grpSignaltest.AccessibleDescription = resources.GetString("grpSignaltest.AccessibleDescription")
        Me.grpSignaltest.AccessibleName = resources.GetString("grpSignaltest.AccessibleName")
        Me.grpSignaltest.Anchor = CType(resources.GetObject("grpSignaltest.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSignaltest.BackgroundImage = CType(resources.GetObject("grpSignaltest.BackgroundImage"), System.Drawing.Image)
        Me.grpSignaltest.Controls.Add(Me.pgbarSeñal)
        Me.grpSignaltest.Controls.Add(Me.Label21)
        Me.grpSignaltest.Controls.Add(Me.Label7)
        Me.grpSignaltest.Controls.Add(Me.lblDBM)
        Me.grpSignaltest.Controls.Add(Me.lblvalDbm)
        Me.grpSignaltest.Controls.Add(Me.Label5)
        Me.grpSignaltest.Controls.Add(Me.lblNumSignal)
        Me.grpSignaltest.Controls.Add(Me.btnSignalTest)
        Me.grpSignaltest.Controls.Add(Me.Label22)
        Me.grpSignaltest.Dock = CType(resources.GetObject("grpSignaltest.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSignaltest.Enabled = CType(resources.GetObject("grpSignaltest.Enabled"), Boolean)
        Me.grpSignaltest.Font = CType(resources.GetObject("grpSignaltest.Font"), System.Drawing.Font)
        Me.grpSignaltest.ImeMode = CType(resources.GetObject("grpSignaltest.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSignaltest.Location = CType(resources.GetObject("grpSignaltest.Location"), System.Drawing.Point)
        Me.grpSignaltest.Name = "grpSignaltest"
        Me.grpSignaltest.RightToLeft = CType(resources.GetObject("grpSignaltest.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSignaltest.Size = CType(resources.GetObject("grpSignaltest.Size"), System.Drawing.Size)
        Me.grpSignaltest.TabIndex = CType(resources.GetObject("grpSignaltest.TabIndex"), Integer)
        Me.grpSignaltest.TabStop = False
        Me.grpSignaltest.Text = resources.GetString("grpSignaltest.Text")
        Me.grpSignaltest.Visible = CType(resources.GetObject("grpSignaltest.Visible"), Boolean)
        '
        'pgbarSeñal
        '
        Me.pgbarSeñal.AccessibleDescription = resources.GetString("pgbarSeñal.AccessibleDescription")
        Me.pgbarSeñal.AccessibleName = resources.GetString("pgbarSeñal.AccessibleName")
        Me.pgbarSeñal.Anchor = CType(resources.GetObject("pgbarSeñal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pgbarSeñal.BackgroundImage = CType(resources.GetObject("pgbarSeñal.BackgroundImage"), System.Drawing.Image)
        Me.pgbarSeñal.Dock = CType(resources.GetObject("pgbarSeñal.Dock"), System.Windows.Forms.DockStyle)
        Me.pgbarSeñal.Enabled = CType(resources.GetObject("pgbarSeñal.Enabled"), Boolean)
        Me.pgbarSeñal.Font = CType(resources.GetObject("pgbarSeñal.Font"), System.Drawing.Font)
        Me.pgbarSeñal.ImeMode = CType(resources.GetObject("pgbarSeñal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pgbarSeñal.Location = CType(resources.GetObject("pgbarSeñal.Location"), System.Drawing.Point)
        Me.pgbarSeñal.Maximum = 31
        Me.pgbarSeñal.Name = "pgbarSeñal"
        Me.pgbarSeñal.RightToLeft = CType(resources.GetObject("pgbarSeñal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pgbarSeñal.Size = CType(resources.GetObject("pgbarSeñal.Size"), System.Drawing.Size)
        Me.pgbarSeñal.Step = 1
        Me.pgbarSeñal.TabIndex = CType(resources.GetObject("pgbarSeñal.TabIndex"), Integer)
        Me.pgbarSeñal.Text = resources.GetString("pgbarSeñal.Text")
        Me.pgbarSeñal.Visible = CType(resources.GetObject("pgbarSeñal.Visible"), Boolean)
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = resources.GetString("Label21.AccessibleDescription")
        Me.Label21.AccessibleName = resources.GetString("Label21.AccessibleName")
        Me.Label21.Anchor = CType(resources.GetObject("Label21.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = CType(resources.GetObject("Label21.AutoSize"), Boolean)
        Me.Label21.Dock = CType(resources.GetObject("Label21.Dock"), System.Windows.Forms.DockStyle)
        Me.Label21.Enabled = CType(resources.GetObject("Label21.Enabled"), Boolean)
        Me.Label21.Font = CType(resources.GetObject("Label21.Font"), System.Drawing.Font)
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.ImageAlign = CType(resources.GetObject("Label21.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label21.ImageIndex = CType(resources.GetObject("Label21.ImageIndex"), Integer)
        Me.Label21.ImeMode = CType(resources.GetObject("Label21.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.Point)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = CType(resources.GetObject("Label21.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label21.Size = CType(resources.GetObject("Label21.Size"), System.Drawing.Size)
        Me.Label21.TabIndex = CType(resources.GetObject("Label21.TabIndex"), Integer)
        Me.Label21.Text = resources.GetString("Label21.Text")
        Me.Label21.TextAlign = CType(resources.GetObject("Label21.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label21.Visible = CType(resources.GetObject("Label21.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'lblDBM
        '
        Me.lblDBM.AccessibleDescription = resources.GetString("lblDBM.AccessibleDescription")
        Me.lblDBM.AccessibleName = resources.GetString("lblDBM.AccessibleName")
        Me.lblDBM.Anchor = CType(resources.GetObject("lblDBM.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDBM.AutoSize = CType(resources.GetObject("lblDBM.AutoSize"), Boolean)
        Me.lblDBM.Dock = CType(resources.GetObject("lblDBM.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDBM.Enabled = CType(resources.GetObject("lblDBM.Enabled"), Boolean)
        Me.lblDBM.Font = CType(resources.GetObject("lblDBM.Font"), System.Drawing.Font)
        Me.lblDBM.Image = CType(resources.GetObject("lblDBM.Image"), System.Drawing.Image)
        Me.lblDBM.ImageAlign = CType(resources.GetObject("lblDBM.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDBM.ImageIndex = CType(resources.GetObject("lblDBM.ImageIndex"), Integer)
        Me.lblDBM.ImeMode = CType(resources.GetObject("lblDBM.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDBM.Location = CType(resources.GetObject("lblDBM.Location"), System.Drawing.Point)
        Me.lblDBM.Name = "lblDBM"
        Me.lblDBM.RightToLeft = CType(resources.GetObject("lblDBM.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDBM.Size = CType(resources.GetObject("lblDBM.Size"), System.Drawing.Size)
        Me.lblDBM.TabIndex = CType(resources.GetObject("lblDBM.TabIndex"), Integer)
        Me.lblDBM.Text = resources.GetString("lblDBM.Text")
        Me.lblDBM.TextAlign = CType(resources.GetObject("lblDBM.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDBM.Visible = CType(resources.GetObject("lblDBM.Visible"), Boolean)
        '
        'lblvalDbm
        '
        Me.lblvalDbm.AccessibleDescription = resources.GetString("lblvalDbm.AccessibleDescription")
        Me.lblvalDbm.AccessibleName = resources.GetString("lblvalDbm.AccessibleName")
        Me.lblvalDbm.Anchor = CType(resources.GetObject("lblvalDbm.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblvalDbm.AutoSize = CType(resources.GetObject("lblvalDbm.AutoSize"), Boolean)
        Me.lblvalDbm.Dock = CType(resources.GetObject("lblvalDbm.Dock"), System.Windows.Forms.DockStyle)
        Me.lblvalDbm.Enabled = CType(resources.GetObject("lblvalDbm.Enabled"), Boolean)
        Me.lblvalDbm.Font = CType(resources.GetObject("lblvalDbm.Font"), System.Drawing.Font)
        Me.lblvalDbm.Image = CType(resources.GetObject("lblvalDbm.Image"), System.Drawing.Image)
        Me.lblvalDbm.ImageAlign = CType(resources.GetObject("lblvalDbm.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblvalDbm.ImageIndex = CType(resources.GetObject("lblvalDbm.ImageIndex"), Integer)
        Me.lblvalDbm.ImeMode = CType(resources.GetObject("lblvalDbm.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblvalDbm.Location = CType(resources.GetObject("lblvalDbm.Location"), System.Drawing.Point)
        Me.lblvalDbm.Name = "lblvalDbm"
        Me.lblvalDbm.RightToLeft = CType(resources.GetObject("lblvalDbm.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblvalDbm.Size = CType(resources.GetObject("lblvalDbm.Size"), System.Drawing.Size)
        Me.lblvalDbm.TabIndex = CType(resources.GetObject("lblvalDbm.TabIndex"), Integer)
        Me.lblvalDbm.Text = resources.GetString("lblvalDbm.Text")
        Me.lblvalDbm.TextAlign = CType(resources.GetObject("lblvalDbm.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblvalDbm.Visible = CType(resources.GetObject("lblvalDbm.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'lblNumSignal
        '
        Me.lblNumSignal.AccessibleDescription = resources.GetString("lblNumSignal.AccessibleDescription")
        Me.lblNumSignal.AccessibleName = resources.GetString("lblNumSignal.AccessibleName")
        Me.lblNumSignal.Anchor = CType(resources.GetObject("lblNumSignal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNumSignal.AutoSize = CType(resources.GetObject("lblNumSignal.AutoSize"), Boolean)
        Me.lblNumSignal.Dock = CType(resources.GetObject("lblNumSignal.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNumSignal.Enabled = CType(resources.GetObject("lblNumSignal.Enabled"), Boolean)
        Me.lblNumSignal.Font = CType(resources.GetObject("lblNumSignal.Font"), System.Drawing.Font)
        Me.lblNumSignal.Image = CType(resources.GetObject("lblNumSignal.Image"), System.Drawing.Image)
        Me.lblNumSignal.ImageAlign = CType(resources.GetObject("lblNumSignal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNumSignal.ImageIndex = CType(resources.GetObject("lblNumSignal.ImageIndex"), Integer)
        Me.lblNumSignal.ImeMode = CType(resources.GetObject("lblNumSignal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNumSignal.Location = CType(resources.GetObject("lblNumSignal.Location"), System.Drawing.Point)
        Me.lblNumSignal.Name = "lblNumSignal"
        Me.lblNumSignal.RightToLeft = CType(resources.GetObject("lblNumSignal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNumSignal.Size = CType(resources.GetObject("lblNumSignal.Size"), System.Drawing.Size)
        Me.lblNumSignal.TabIndex = CType(resources.GetObject("lblNumSignal.TabIndex"), Integer)
        Me.lblNumSignal.Text = resources.GetString("lblNumSignal.Text")
        Me.lblNumSignal.TextAlign = CType(resources.GetObject("lblNumSignal.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNumSignal.Visible = CType(resources.GetObject("lblNumSignal.Visible"), Boolean)
        '
        'btnSignalTest
        '
        Me.btnSignalTest.AccessibleDescription = resources.GetString("btnSignalTest.AccessibleDescription")
        Me.btnSignalTest.AccessibleName = resources.GetString("btnSignalTest.AccessibleName")
        Me.btnSignalTest.Anchor = CType(resources.GetObject("btnSignalTest.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSignalTest.BackgroundImage = CType(resources.GetObject("btnSignalTest.BackgroundImage"), System.Drawing.Image)
        Me.btnSignalTest.Dock = CType(resources.GetObject("btnSignalTest.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSignalTest.Enabled = CType(resources.GetObject("btnSignalTest.Enabled"), Boolean)
        Me.btnSignalTest.FlatStyle = CType(resources.GetObject("btnSignalTest.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSignalTest.Font = CType(resources.GetObject("btnSignalTest.Font"), System.Drawing.Font)
        Me.btnSignalTest.Image = CType(resources.GetObject("btnSignalTest.Image"), System.Drawing.Image)
        Me.btnSignalTest.ImageAlign = CType(resources.GetObject("btnSignalTest.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSignalTest.ImageIndex = CType(resources.GetObject("btnSignalTest.ImageIndex"), Integer)
        Me.btnSignalTest.ImeMode = CType(resources.GetObject("btnSignalTest.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSignalTest.Location = CType(resources.GetObject("btnSignalTest.Location"), System.Drawing.Point)
        Me.btnSignalTest.Name = "btnSignalTest"
        Me.btnSignalTest.RightToLeft = CType(resources.GetObject("btnSignalTest.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSignalTest.Size = CType(resources.GetObject("btnSignalTest.Size"), System.Drawing.Size)
        Me.btnSignalTest.TabIndex = CType(resources.GetObject("btnSignalTest.TabIndex"), Integer)
        Me.btnSignalTest.Text = resources.GetString("btnSignalTest.Text")
        Me.btnSignalTest.TextAlign = CType(resources.GetObject("btnSignalTest.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnSignalTest.Visible = CType(resources.GetObject("btnSignalTest.Visible"), Boolean)
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = resources.GetString("Label22.AccessibleDescription")
        Me.Label22.AccessibleName = resources.GetString("Label22.AccessibleName")
        Me.Label22.Anchor = CType(resources.GetObject("Label22.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = CType(resources.GetObject("Label22.AutoSize"), Boolean)
        Me.Label22.Dock = CType(resources.GetObject("Label22.Dock"), System.Windows.Forms.DockStyle)
        Me.Label22.Enabled = CType(resources.GetObject("Label22.Enabled"), Boolean)
        Me.Label22.Font = CType(resources.GetObject("Label22.Font"), System.Drawing.Font)
        Me.Label22.Image = CType(resources.GetObject("Label22.Image"), System.Drawing.Image)
        Me.Label22.ImageAlign = CType(resources.GetObject("Label22.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label22.ImageIndex = CType(resources.GetObject("Label22.ImageIndex"), Integer)
        Me.Label22.ImeMode = CType(resources.GetObject("Label22.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.Point)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = CType(resources.GetObject("Label22.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label22.Size = CType(resources.GetObject("Label22.Size"), System.Drawing.Size)
        Me.Label22.TabIndex = CType(resources.GetObject("Label22.TabIndex"), Integer)
        Me.Label22.Text = resources.GetString("Label22.Text")
        Me.Label22.TextAlign = CType(resources.GetObject("Label22.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label22.Visible = CType(resources.GetObject("Label22.Visible"), Boolean)
        '
        'grpCfgGral
        '
        Me.grpCfgGral.AccessibleDescription = resources.GetString("grpCfgGral.AccessibleDescription")
        Me.grpCfgGral.AccessibleName = resources.GetString("grpCfgGral.AccessibleName")
        Me.grpCfgGral.Anchor = CType(resources.GetObject("grpCfgGral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpCfgGral.BackgroundImage = CType(resources.GetObject("grpCfgGral.BackgroundImage"), System.Drawing.Image)
        Me.grpCfgGral.Controls.Add(Me.txtVentanaTx)
        Me.grpCfgGral.Controls.Add(Me.txtPeriodoTX)
        Me.grpCfgGral.Controls.Add(Me.Label15)
        Me.grpCfgGral.Controls.Add(Me.Label16)
        Me.grpCfgGral.Controls.Add(Me.Label14)
        Me.grpCfgGral.Controls.Add(Me.cboVelocidades)
        Me.grpCfgGral.Controls.Add(Me.Label13)
        Me.grpCfgGral.Controls.Add(Me.Button1)
        Me.grpCfgGral.Controls.Add(Me.Label4)
        Me.grpCfgGral.Controls.Add(Me.Label3)
        Me.grpCfgGral.Controls.Add(Me.cboEquipos)
        Me.grpCfgGral.Controls.Add(Me.lblEquipo)
        Me.grpCfgGral.Controls.Add(Me.txtApn)
        Me.grpCfgGral.Controls.Add(Me.Label2)
        Me.grpCfgGral.Controls.Add(Me.txtModemStrIdent)
        Me.grpCfgGral.Controls.Add(Me.Label1)
        Me.grpCfgGral.Dock = CType(resources.GetObject("grpCfgGral.Dock"), System.Windows.Forms.DockStyle)
        Me.grpCfgGral.Enabled = CType(resources.GetObject("grpCfgGral.Enabled"), Boolean)
        Me.grpCfgGral.Font = CType(resources.GetObject("grpCfgGral.Font"), System.Drawing.Font)
        Me.grpCfgGral.ImeMode = CType(resources.GetObject("grpCfgGral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpCfgGral.Location = CType(resources.GetObject("grpCfgGral.Location"), System.Drawing.Point)
        Me.grpCfgGral.Name = "grpCfgGral"
        Me.grpCfgGral.RightToLeft = CType(resources.GetObject("grpCfgGral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpCfgGral.Size = CType(resources.GetObject("grpCfgGral.Size"), System.Drawing.Size)
        Me.grpCfgGral.TabIndex = CType(resources.GetObject("grpCfgGral.TabIndex"), Integer)
        Me.grpCfgGral.TabStop = False
        Me.grpCfgGral.Text = resources.GetString("grpCfgGral.Text")
        Me.grpCfgGral.Visible = CType(resources.GetObject("grpCfgGral.Visible"), Boolean)
        '
        'txtVentanaTx
        '
        Me.txtVentanaTx.AccessibleDescription = resources.GetString("txtVentanaTx.AccessibleDescription")
        Me.txtVentanaTx.AccessibleName = resources.GetString("txtVentanaTx.AccessibleName")
        Me.txtVentanaTx.Anchor = CType(resources.GetObject("txtVentanaTx.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtVentanaTx.Dock = CType(resources.GetObject("txtVentanaTx.Dock"), System.Windows.Forms.DockStyle)
        Me.txtVentanaTx.Enabled = CType(resources.GetObject("txtVentanaTx.Enabled"), Boolean)
        Me.txtVentanaTx.Font = CType(resources.GetObject("txtVentanaTx.Font"), System.Drawing.Font)
        Me.txtVentanaTx.ImeMode = CType(resources.GetObject("txtVentanaTx.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtVentanaTx.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtVentanaTx.Location = CType(resources.GetObject("txtVentanaTx.Location"), System.Drawing.Point)
        Me.txtVentanaTx.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.txtVentanaTx.Name = "txtVentanaTx"
        Me.txtVentanaTx.RightToLeft = CType(resources.GetObject("txtVentanaTx.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtVentanaTx.Size = CType(resources.GetObject("txtVentanaTx.Size"), System.Drawing.Size)
        Me.txtVentanaTx.TabIndex = CType(resources.GetObject("txtVentanaTx.TabIndex"), Integer)
        Me.txtVentanaTx.TextAlign = CType(resources.GetObject("txtVentanaTx.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtVentanaTx.ThousandsSeparator = CType(resources.GetObject("txtVentanaTx.ThousandsSeparator"), Boolean)
        Me.txtVentanaTx.UpDownAlign = CType(resources.GetObject("txtVentanaTx.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.txtVentanaTx.Visible = CType(resources.GetObject("txtVentanaTx.Visible"), Boolean)
        '
        'txtPeriodoTX
        '
        Me.txtPeriodoTX.AccessibleDescription = resources.GetString("txtPeriodoTX.AccessibleDescription")
        Me.txtPeriodoTX.AccessibleName = resources.GetString("txtPeriodoTX.AccessibleName")
        Me.txtPeriodoTX.Anchor = CType(resources.GetObject("txtPeriodoTX.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtPeriodoTX.Dock = CType(resources.GetObject("txtPeriodoTX.Dock"), System.Windows.Forms.DockStyle)
        Me.txtPeriodoTX.Enabled = CType(resources.GetObject("txtPeriodoTX.Enabled"), Boolean)
        Me.txtPeriodoTX.Font = CType(resources.GetObject("txtPeriodoTX.Font"), System.Drawing.Font)
        Me.txtPeriodoTX.ImeMode = CType(resources.GetObject("txtPeriodoTX.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtPeriodoTX.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtPeriodoTX.Location = CType(resources.GetObject("txtPeriodoTX.Location"), System.Drawing.Point)
        Me.txtPeriodoTX.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.txtPeriodoTX.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtPeriodoTX.Name = "txtPeriodoTX"
        Me.txtPeriodoTX.RightToLeft = CType(resources.GetObject("txtPeriodoTX.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtPeriodoTX.Size = CType(resources.GetObject("txtPeriodoTX.Size"), System.Drawing.Size)
        Me.txtPeriodoTX.TabIndex = CType(resources.GetObject("txtPeriodoTX.TabIndex"), Integer)
        Me.txtPeriodoTX.TextAlign = CType(resources.GetObject("txtPeriodoTX.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtPeriodoTX.ThousandsSeparator = CType(resources.GetObject("txtPeriodoTX.ThousandsSeparator"), Boolean)
        Me.txtPeriodoTX.UpDownAlign = CType(resources.GetObject("txtPeriodoTX.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.txtPeriodoTX.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtPeriodoTX.Visible = CType(resources.GetObject("txtPeriodoTX.Visible"), Boolean)
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = resources.GetString("Label15.AccessibleDescription")
        Me.Label15.AccessibleName = resources.GetString("Label15.AccessibleName")
        Me.Label15.Anchor = CType(resources.GetObject("Label15.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = CType(resources.GetObject("Label15.AutoSize"), Boolean)
        Me.Label15.Dock = CType(resources.GetObject("Label15.Dock"), System.Windows.Forms.DockStyle)
        Me.Label15.Enabled = CType(resources.GetObject("Label15.Enabled"), Boolean)
        Me.Label15.Font = CType(resources.GetObject("Label15.Font"), System.Drawing.Font)
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = CType(resources.GetObject("Label15.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label15.ImageIndex = CType(resources.GetObject("Label15.ImageIndex"), Integer)
        Me.Label15.ImeMode = CType(resources.GetObject("Label15.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.Point)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = CType(resources.GetObject("Label15.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label15.Size = CType(resources.GetObject("Label15.Size"), System.Drawing.Size)
        Me.Label15.TabIndex = CType(resources.GetObject("Label15.TabIndex"), Integer)
        Me.Label15.Text = resources.GetString("Label15.Text")
        Me.Label15.TextAlign = CType(resources.GetObject("Label15.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label15.Visible = CType(resources.GetObject("Label15.Visible"), Boolean)
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = resources.GetString("Label16.AccessibleDescription")
        Me.Label16.AccessibleName = resources.GetString("Label16.AccessibleName")
        Me.Label16.Anchor = CType(resources.GetObject("Label16.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = CType(resources.GetObject("Label16.AutoSize"), Boolean)
        Me.Label16.Dock = CType(resources.GetObject("Label16.Dock"), System.Windows.Forms.DockStyle)
        Me.Label16.Enabled = CType(resources.GetObject("Label16.Enabled"), Boolean)
        Me.Label16.Font = CType(resources.GetObject("Label16.Font"), System.Drawing.Font)
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = CType(resources.GetObject("Label16.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label16.ImageIndex = CType(resources.GetObject("Label16.ImageIndex"), Integer)
        Me.Label16.ImeMode = CType(resources.GetObject("Label16.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.Point)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = CType(resources.GetObject("Label16.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label16.Size = CType(resources.GetObject("Label16.Size"), System.Drawing.Size)
        Me.Label16.TabIndex = CType(resources.GetObject("Label16.TabIndex"), Integer)
        Me.Label16.Text = resources.GetString("Label16.Text")
        Me.Label16.TextAlign = CType(resources.GetObject("Label16.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label16.Visible = CType(resources.GetObject("Label16.Visible"), Boolean)
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = resources.GetString("Label14.AccessibleDescription")
        Me.Label14.AccessibleName = resources.GetString("Label14.AccessibleName")
        Me.Label14.Anchor = CType(resources.GetObject("Label14.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = CType(resources.GetObject("Label14.AutoSize"), Boolean)
        Me.Label14.Dock = CType(resources.GetObject("Label14.Dock"), System.Windows.Forms.DockStyle)
        Me.Label14.Enabled = CType(resources.GetObject("Label14.Enabled"), Boolean)
        Me.Label14.Font = CType(resources.GetObject("Label14.Font"), System.Drawing.Font)
        Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
        Me.Label14.ImageAlign = CType(resources.GetObject("Label14.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label14.ImageIndex = CType(resources.GetObject("Label14.ImageIndex"), Integer)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

#End Region

End Class
