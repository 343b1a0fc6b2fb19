Partial Public Class frmPpal
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPpal))
        '
        'Label14
        '
        Me.Label14.ImeMode = CType(resources.GetObject("Label14.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.Point)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = CType(resources.GetObject("Label14.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label14.Size = CType(resources.GetObject("Label14.Size"), System.Drawing.Size)
        Me.Label14.TabIndex = CType(resources.GetObject("Label14.TabIndex"), Integer)
        Me.Label14.Text = resources.GetString("Label14.Text")
        Me.Label14.TextAlign = CType(resources.GetObject("Label14.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label14.Visible = CType(resources.GetObject("Label14.Visible"), Boolean)
        '
        'cboVelocidades
        '
        Me.cboVelocidades.AccessibleDescription = resources.GetString("cboVelocidades.AccessibleDescription")
        Me.cboVelocidades.AccessibleName = resources.GetString("cboVelocidades.AccessibleName")
        Me.cboVelocidades.Anchor = CType(resources.GetObject("cboVelocidades.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboVelocidades.BackgroundImage = CType(resources.GetObject("cboVelocidades.BackgroundImage"), System.Drawing.Image)
        Me.cboVelocidades.Dock = CType(resources.GetObject("cboVelocidades.Dock"), System.Windows.Forms.DockStyle)
        Me.cboVelocidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVelocidades.Enabled = CType(resources.GetObject("cboVelocidades.Enabled"), Boolean)
        Me.cboVelocidades.Font = CType(resources.GetObject("cboVelocidades.Font"), System.Drawing.Font)
        Me.cboVelocidades.ImeMode = CType(resources.GetObject("cboVelocidades.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboVelocidades.IntegralHeight = CType(resources.GetObject("cboVelocidades.IntegralHeight"), Boolean)
        Me.cboVelocidades.ItemHeight = CType(resources.GetObject("cboVelocidades.ItemHeight"), Integer)
        Me.cboVelocidades.Items.AddRange(New Object() {resources.GetString("cboVelocidades.Items"), resources.GetString("cboVelocidades.Items1")})
        Me.cboVelocidades.Location = CType(resources.GetObject("cboVelocidades.Location"), System.Drawing.Point)
        Me.cboVelocidades.MaxDropDownItems = CType(resources.GetObject("cboVelocidades.MaxDropDownItems"), Integer)
        Me.cboVelocidades.MaxLength = CType(resources.GetObject("cboVelocidades.MaxLength"), Integer)
        Me.cboVelocidades.Name = "cboVelocidades"
        Me.cboVelocidades.RightToLeft = CType(resources.GetObject("cboVelocidades.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboVelocidades.Size = CType(resources.GetObject("cboVelocidades.Size"), System.Drawing.Size)
        Me.cboVelocidades.TabIndex = CType(resources.GetObject("cboVelocidades.TabIndex"), Integer)
        Me.cboVelocidades.Text = resources.GetString("cboVelocidades.Text")
        Me.cboVelocidades.Visible = CType(resources.GetObject("cboVelocidades.Visible"), Boolean)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
        Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
        Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = resources.GetString("Button1.AccessibleDescription")
        Me.Button1.AccessibleName = resources.GetString("Button1.AccessibleName")
        Me.Button1.Anchor = CType(resources.GetObject("Button1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Dock = CType(resources.GetObject("Button1.Dock"), System.Windows.Forms.DockStyle)
        Me.Button1.Enabled = CType(resources.GetObject("Button1.Enabled"), Boolean)
        Me.Button1.FlatStyle = CType(resources.GetObject("Button1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button1.Font = CType(resources.GetObject("Button1.Font"), System.Drawing.Font)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = CType(resources.GetObject("Button1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button1.ImageIndex = CType(resources.GetObject("Button1.ImageIndex"), Integer)
        Me.Button1.ImeMode = CType(resources.GetObject("Button1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button1.Location = CType(resources.GetObject("Button1.Location"), System.Drawing.Point)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = CType(resources.GetObject("Button1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button1.Size = CType(resources.GetObject("Button1.Size"), System.Drawing.Size)
        Me.Button1.TabIndex = CType(resources.GetObject("Button1.TabIndex"), Integer)
        Me.Button1.Text = resources.GetString("Button1.Text")
        Me.Button1.TextAlign = CType(resources.GetObject("Button1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button1.Visible = CType(resources.GetObject("Button1.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'cboEquipos
        '
        Me.cboEquipos.AccessibleDescription = resources.GetString("cboEquipos.AccessibleDescription")
        Me.cboEquipos.AccessibleName = resources.GetString("cboEquipos.AccessibleName")
        Me.cboEquipos.Anchor = CType(resources.GetObject("cboEquipos.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboEquipos.BackgroundImage = CType(resources.GetObject("cboEquipos.BackgroundImage"), System.Drawing.Image)
        Me.cboEquipos.Dock = CType(resources.GetObject("cboEquipos.Dock"), System.Windows.Forms.DockStyle)
        Me.cboEquipos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEquipos.Enabled = CType(resources.GetObject("cboEquipos.Enabled"), Boolean)
        Me.cboEquipos.Font = CType(resources.GetObject("cboEquipos.Font"), System.Drawing.Font)
        Me.cboEquipos.ImeMode = CType(resources.GetObject("cboEquipos.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboEquipos.IntegralHeight = CType(resources.GetObject("cboEquipos.IntegralHeight"), Boolean)
        Me.cboEquipos.ItemHeight = CType(resources.GetObject("cboEquipos.ItemHeight"), Integer)
        Me.cboEquipos.Items.AddRange(New Object() {resources.GetString("cboEquipos.Items"), resources.GetString("cboEquipos.Items1")})
        Me.cboEquipos.Location = CType(resources.GetObject("cboEquipos.Location"), System.Drawing.Point)
        Me.cboEquipos.MaxDropDownItems = CType(resources.GetObject("cboEquipos.MaxDropDownItems"), Integer)
        Me.cboEquipos.MaxLength = CType(resources.GetObject("cboEquipos.MaxLength"), Integer)
        Me.cboEquipos.Name = "cboEquipos"
        Me.cboEquipos.RightToLeft = CType(resources.GetObject("cboEquipos.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboEquipos.Size = CType(resources.GetObject("cboEquipos.Size"), System.Drawing.Size)
        Me.cboEquipos.TabIndex = CType(resources.GetObject("cboEquipos.TabIndex"), Integer)
        Me.cboEquipos.Text = resources.GetString("cboEquipos.Text")
        Me.cboEquipos.Visible = CType(resources.GetObject("cboEquipos.Visible"), Boolean)
        '
        'lblEquipo
        '
        Me.lblEquipo.AccessibleDescription = resources.GetString("lblEquipo.AccessibleDescription")
        Me.lblEquipo.AccessibleName = resources.GetString("lblEquipo.AccessibleName")
        Me.lblEquipo.Anchor = CType(resources.GetObject("lblEquipo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEquipo.AutoSize = CType(resources.GetObject("lblEquipo.AutoSize"), Boolean)
        Me.lblEquipo.Dock = CType(resources.GetObject("lblEquipo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEquipo.Enabled = CType(resources.GetObject("lblEquipo.Enabled"), Boolean)
        Me.lblEquipo.Font = CType(resources.GetObject("lblEquipo.Font"), System.Drawing.Font)
        Me.lblEquipo.Image = CType(resources.GetObject("lblEquipo.Image"), System.Drawing.Image)
        Me.lblEquipo.ImageAlign = CType(resources.GetObject("lblEquipo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEquipo.ImageIndex = CType(resources.GetObject("lblEquipo.ImageIndex"), Integer)
        Me.lblEquipo.ImeMode = CType(resources.GetObject("lblEquipo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEquipo.Location = CType(resources.GetObject("lblEquipo.Location"), System.Drawing.Point)
        Me.lblEquipo.Name = "lblEquipo"
        Me.lblEquipo.RightToLeft = CType(resources.GetObject("lblEquipo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEquipo.Size = CType(resources.GetObject("lblEquipo.Size"), System.Drawing.Size)
        Me.lblEquipo.TabIndex = CType(resources.GetObject("lblEquipo.TabIndex"), Integer)
        Me.lblEquipo.Text = resources.GetString("lblEquipo.Text")
        Me.lblEquipo.TextAlign = CType(resources.GetObject("lblEquipo.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblEquipo.Visible = CType(resources.GetObject("lblEquipo.Visible"), Boolean)
        '
        'txtApn
        '
        Me.txtApn.AccessibleDescription = resources.GetString("txtApn.AccessibleDescription")
        Me.txtApn.AccessibleName = resources.GetString("txtApn.AccessibleName")
        Me.txtApn.Anchor = CType(resources.GetObject("txtApn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtApn.AutoSize = CType(resources.GetObject("txtApn.AutoSize"), Boolean)
        Me.txtApn.BackgroundImage = CType(resources.GetObject("txtApn.BackgroundImage"), System.Drawing.Image)
        Me.txtApn.Dock = CType(resources.GetObject("txtApn.Dock"), System.Windows.Forms.DockStyle)
        Me.txtApn.Enabled = CType(resources.GetObject("txtApn.Enabled"), Boolean)
        Me.txtApn.Font = CType(resources.GetObject("txtApn.Font"), System.Drawing.Font)
        Me.txtApn.ImeMode = CType(resources.GetObject("txtApn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtApn.Location = CType(resources.GetObject("txtApn.Location"), System.Drawing.Point)
        Me.txtApn.MaxLength = CType(resources.GetObject("txtApn.MaxLength"), Integer)
        Me.txtApn.Multiline = CType(resources.GetObject("txtApn.Multiline"), Boolean)
        Me.txtApn.Name = "txtApn"
        Me.txtApn.PasswordChar = CType(resources.GetObject("txtApn.PasswordChar"), Char)
        Me.txtApn.RightToLeft = CType(resources.GetObject("txtApn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtApn.ScrollBars = CType(resources.GetObject("txtApn.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtApn.Size = CType(resources.GetObject("txtApn.Size"), System.Drawing.Size)
        Me.txtApn.TabIndex = CType(resources.GetObject("txtApn.TabIndex"), Integer)
        Me.txtApn.Text = resources.GetString("txtApn.Text")
        Me.txtApn.TextAlign = CType(resources.GetObject("txtApn.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtApn.Visible = CType(resources.GetObject("txtApn.Visible"), Boolean)
        Me.txtApn.WordWrap = CType(resources.GetObject("txtApn.WordWrap"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'txtModemStrIdent
        '
        Me.txtModemStrIdent.AccessibleDescription = resources.GetString("txtModemStrIdent.AccessibleDescription")
        Me.txtModemStrIdent.AccessibleName = resources.GetString("txtModemStrIdent.AccessibleName")
        Me.txtModemStrIdent.Anchor = CType(resources.GetObject("txtModemStrIdent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtModemStrIdent.AutoSize = CType(resources.GetObject("txtModemStrIdent.AutoSize"), Boolean)
        Me.txtModemStrIdent.BackgroundImage = CType(resources.GetObject("txtModemStrIdent.BackgroundImage"), System.Drawing.Image)
        Me.txtModemStrIdent.Dock = CType(resources.GetObject("txtModemStrIdent.Dock"), System.Windows.Forms.DockStyle)
        Me.txtModemStrIdent.Enabled = CType(resources.GetObject("txtModemStrIdent.Enabled"), Boolean)
        Me.txtModemStrIdent.Font = CType(resources.GetObject("txtModemStrIdent.Font"), System.Drawing.Font)
        Me.txtModemStrIdent.ImeMode = CType(resources.GetObject("txtModemStrIdent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtModemStrIdent.Location = CType(resources.GetObject("txtModemStrIdent.Location"), System.Drawing.Point)
        Me.txtModemStrIdent.MaxLength = CType(resources.GetObject("txtModemStrIdent.MaxLength"), Integer)
        Me.txtModemStrIdent.Multiline = CType(resources.GetObject("txtModemStrIdent.Multiline"), Boolean)
        Me.txtModemStrIdent.Name = "txtModemStrIdent"
        Me.txtModemStrIdent.PasswordChar = CType(resources.GetObject("txtModemStrIdent.PasswordChar"), Char)
        Me.txtModemStrIdent.RightToLeft = CType(resources.GetObject("txtModemStrIdent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtModemStrIdent.ScrollBars = CType(resources.GetObject("txtModemStrIdent.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtModemStrIdent.Size = CType(resources.GetObject("txtModemStrIdent.Size"), System.Drawing.Size)
        Me.txtModemStrIdent.TabIndex = CType(resources.GetObject("txtModemStrIdent.TabIndex"), Integer)
        Me.txtModemStrIdent.Text = resources.GetString("txtModemStrIdent.Text")
        Me.txtModemStrIdent.TextAlign = CType(resources.GetObject("txtModemStrIdent.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtModemStrIdent.Visible = CType(resources.GetObject("txtModemStrIdent.Visible"), Boolean)
        Me.txtModemStrIdent.WordWrap = CType(resources.GetObject("txtModemStrIdent.WordWrap"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'grpComm
        '
        Me.grpComm.AccessibleDescription = resources.GetString("grpComm.AccessibleDescription")
        Me.grpComm.AccessibleName = resources.GetString("grpComm.AccessibleName")
        Me.grpComm.Anchor = CType(resources.GetObject("grpComm.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpComm.BackgroundImage = CType(resources.GetObject("grpComm.BackgroundImage"), System.Drawing.Image)
        Me.grpComm.Controls.Add(Me.lblCommPort)
        Me.grpComm.Controls.Add(Me.cboPuertos)
        Me.grpComm.Dock = CType(resources.GetObject("grpComm.Dock"), System.Windows.Forms.DockStyle)
        Me.grpComm.Enabled = CType(resources.GetObject("grpComm.Enabled"), Boolean)
        Me.grpComm.Font = CType(resources.GetObject("grpComm.Font"), System.Drawing.Font)
        Me.grpComm.ImeMode = CType(resources.GetObject("grpComm.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpComm.Location = CType(resources.GetObject("grpComm.Location"), System.Drawing.Point)
        Me.grpComm.Name = "grpComm"
        Me.grpComm.RightToLeft = CType(resources.GetObject("grpComm.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpComm.Size = CType(resources.GetObject("grpComm.Size"), System.Drawing.Size)
        Me.grpComm.TabIndex = CType(resources.GetObject("grpComm.TabIndex"), Integer)
        Me.grpComm.TabStop = False
        Me.grpComm.Text = resources.GetString("grpComm.Text")
        Me.grpComm.Visible = CType(resources.GetObject("grpComm.Visible"), Boolean)
        '
        'lblCommPort
        '
        Me.lblCommPort.AccessibleDescription = resources.GetString("lblCommPort.AccessibleDescription")
        Me.lblCommPort.AccessibleName = resources.GetString("lblCommPort.AccessibleName")
        Me.lblCommPort.Anchor = CType(resources.GetObject("lblCommPort.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCommPort.AutoSize = CType(resources.GetObject("lblCommPort.AutoSize"), Boolean)
        Me.lblCommPort.Dock = CType(resources.GetObject("lblCommPort.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCommPort.Enabled = CType(resources.GetObject("lblCommPort.Enabled"), Boolean)
        Me.lblCommPort.Font = CType(resources.GetObject("lblCommPort.Font"), System.Drawing.Font)
        Me.lblCommPort.Image = CType(resources.GetObject("lblCommPort.Image"), System.Drawing.Image)
        Me.lblCommPort.ImageAlign = CType(resources.GetObject("lblCommPort.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCommPort.ImageIndex = CType(resources.GetObject("lblCommPort.ImageIndex"), Integer)
        Me.lblCommPort.ImeMode = CType(resources.GetObject("lblCommPort.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCommPort.Location = CType(resources.GetObject("lblCommPort.Location"), System.Drawing.Point)
        Me.lblCommPort.Name = "lblCommPort"
        Me.lblCommPort.RightToLeft = CType(resources.GetObject("lblCommPort.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCommPort.Size = CType(resources.GetObject("lblCommPort.Size"), System.Drawing.Size)
        Me.lblCommPort.TabIndex = CType(resources.GetObject("lblCommPort.TabIndex"), Integer)
        Me.lblCommPort.Text = resources.GetString("lblCommPort.Text")
        Me.lblCommPort.TextAlign = CType(resources.GetObject("lblCommPort.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCommPort.Visible = CType(resources.GetObject("lblCommPort.Visible"), Boolean)
        '
        'cboPuertos
        '
        Me.cboPuertos.AccessibleDescription = resources.GetString("cboPuertos.AccessibleDescription")
        Me.cboPuertos.AccessibleName = resources.GetString("cboPuertos.AccessibleName")
        Me.cboPuertos.Anchor = CType(resources.GetObject("cboPuertos.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboPuertos.BackgroundImage = CType(resources.GetObject("cboPuertos.BackgroundImage"), System.Drawing.Image)
        Me.cboPuertos.Dock = CType(resources.GetObject("cboPuertos.Dock"), System.Windows.Forms.DockStyle)
        Me.cboPuertos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPuertos.Enabled = CType(resources.GetObject("cboPuertos.Enabled"), Boolean)
        Me.cboPuertos.Font = CType(resources.GetObject("cboPuertos.Font"), System.Drawing.Font)
        Me.cboPuertos.ImeMode = CType(resources.GetObject("cboPuertos.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboPuertos.IntegralHeight = CType(resources.GetObject("cboPuertos.IntegralHeight"), Boolean)
        Me.cboPuertos.ItemHeight = CType(resources.GetObject("cboPuertos.ItemHeight"), Integer)
        Me.cboPuertos.Location = CType(resources.GetObject("cboPuertos.Location"), System.Drawing.Point)
        Me.cboPuertos.MaxDropDownItems = CType(resources.GetObject("cboPuertos.MaxDropDownItems"), Integer)
        Me.cboPuertos.MaxLength = CType(resources.GetObject("cboPuertos.MaxLength"), Integer)
        Me.cboPuertos.Name = "cboPuertos"
        Me.cboPuertos.RightToLeft = CType(resources.GetObject("cboPuertos.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboPuertos.Size = CType(resources.GetObject("cboPuertos.Size"), System.Drawing.Size)
        Me.cboPuertos.TabIndex = CType(resources.GetObject("cboPuertos.TabIndex"), Integer)
        Me.cboPuertos.Text = resources.GetString("cboPuertos.Text")
        Me.cboPuertos.Visible = CType(resources.GetObject("cboPuertos.Visible"), Boolean)
        '
        'grpSocket1Cfg
        '
        Me.grpSocket1Cfg.AccessibleDescription = resources.GetString("grpSocket1Cfg.AccessibleDescription")
        Me.grpSocket1Cfg.AccessibleName = resources.GetString("grpSocket1Cfg.AccessibleName")
        Me.grpSocket1Cfg.Anchor = CType(resources.GetObject("grpSocket1Cfg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSocket1Cfg.BackgroundImage = CType(resources.GetObject("grpSocket1Cfg.BackgroundImage"), System.Drawing.Image)
        Me.grpSocket1Cfg.Dock = CType(resources.GetObject("grpSocket1Cfg.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSocket1Cfg.Enabled = CType(resources.GetObject("grpSocket1Cfg.Enabled"), Boolean)
        Me.grpSocket1Cfg.Font = CType(resources.GetObject("grpSocket1Cfg.Font"), System.Drawing.Font)
        Me.grpSocket1Cfg.ImeMode = CType(resources.GetObject("grpSocket1Cfg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSocket1Cfg.Location = CType(resources.GetObject("grpSocket1Cfg.Location"), System.Drawing.Point)
        Me.grpSocket1Cfg.Name = "grpSocket1Cfg"
        Me.grpSocket1Cfg.RightToLeft = CType(resources.GetObject("grpSocket1Cfg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSocket1Cfg.Size = CType(resources.GetObject("grpSocket1Cfg.Size"), System.Drawing.Size)
        Me.grpSocket1Cfg.TabIndex = CType(resources.GetObject("grpSocket1Cfg.TabIndex"), Integer)
        Me.grpSocket1Cfg.TabStop = False
        Me.grpSocket1Cfg.Text = resources.GetString("grpSocket1Cfg.Text")
        Me.grpSocket1Cfg.Visible = CType(resources.GetObject("grpSocket1Cfg.Visible"), Boolean)
        '
        'grpSk1
        '
        Me.grpSk1.AccessibleDescription = resources.GetString("grpSk1.AccessibleDescription")
        Me.grpSk1.AccessibleName = resources.GetString("grpSk1.AccessibleName")
        Me.grpSk1.Anchor = CType(resources.GetObject("grpSk1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSk1.BackgroundImage = CType(resources.GetObject("grpSk1.BackgroundImage"), System.Drawing.Image)
        Me.grpSk1.Controls.Add(Me.chkHabilitado1)
        Me.grpSk1.Controls.Add(Me.gbSocket1)
        Me.grpSk1.Dock = CType(resources.GetObject("grpSk1.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSk1.Enabled = CType(resources.GetObject("grpSk1.Enabled"), Boolean)
        Me.grpSk1.Font = CType(resources.GetObject("grpSk1.Font"), System.Drawing.Font)
        Me.grpSk1.ImeMode = CType(resources.GetObject("grpSk1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSk1.Location = CType(resources.GetObject("grpSk1.Location"), System.Drawing.Point)
        Me.grpSk1.Name = "grpSk1"
        Me.grpSk1.RightToLeft = CType(resources.GetObject("grpSk1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSk1.Size = CType(resources.GetObject("grpSk1.Size"), System.Drawing.Size)
        Me.grpSk1.TabIndex = CType(resources.GetObject("grpSk1.TabIndex"), Integer)
        Me.grpSk1.TabStop = False
        Me.grpSk1.Text = resources.GetString("grpSk1.Text")
        Me.grpSk1.Visible = CType(resources.GetObject("grpSk1.Visible"), Boolean)
        '
        'chkHabilitado1
        '
        Me.chkHabilitado1.AccessibleDescription = resources.GetString("chkHabilitado1.AccessibleDescription")
        Me.chkHabilitado1.AccessibleName = resources.GetString("chkHabilitado1.AccessibleName")
        Me.chkHabilitado1.Anchor = CType(resources.GetObject("chkHabilitado1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHabilitado1.Appearance = CType(resources.GetObject("chkHabilitado1.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHabilitado1.BackgroundImage = CType(resources.GetObject("chkHabilitado1.BackgroundImage"), System.Drawing.Image)
        Me.chkHabilitado1.CheckAlign = CType(resources.GetObject("chkHabilitado1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado1.Dock = CType(resources.GetObject("chkHabilitado1.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHabilitado1.Enabled = CType(resources.GetObject("chkHabilitado1.Enabled"), Boolean)
        Me.chkHabilitado1.FlatStyle = CType(resources.GetObject("chkHabilitado1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHabilitado1.Font = CType(resources.GetObject("chkHabilitado1.Font"), System.Drawing.Font)
        Me.chkHabilitado1.Image = CType(resources.GetObject("chkHabilitado1.Image"), System.Drawing.Image)
        Me.chkHabilitado1.ImageAlign = CType(resources.GetObject("chkHabilitado1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado1.ImageIndex = CType(resources.GetObject("chkHabilitado1.ImageIndex"), Integer)
        Me.chkHabilitado1.ImeMode = CType(resources.GetObject("chkHabilitado1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHabilitado1.Location = CType(resources.GetObject("chkHabilitado1.Location"), System.Drawing.Point)
        Me.chkHabilitado1.Name = "chkHabilitado1"
        Me.chkHabilitado1.RightToLeft = CType(resources.GetObject("chkHabilitado1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkHabilitado1.Size = CType(resources.GetObject("chkHabilitado1.Size"), System.Drawing.Size)
        Me.chkHabilitado1.TabIndex = CType(resources.GetObject("chkHabilitado1.TabIndex"), Integer)
        Me.chkHabilitado1.Text = resources.GetString("chkHabilitado1.Text")
        Me.chkHabilitado1.TextAlign = CType(resources.GetObject("chkHabilitado1.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado1.Visible = CType(resources.GetObject("chkHabilitado1.Visible"), Boolean)
        '
        'gbSocket1
        '
        Me.gbSocket1.AccessibleDescription = resources.GetString("gbSocket1.AccessibleDescription")
        Me.gbSocket1.AccessibleName = resources.GetString("gbSocket1.AccessibleName")
        Me.gbSocket1.Anchor = CType(resources.GetObject("gbSocket1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbSocket1.BackgroundImage = CType(resources.GetObject("gbSocket1.BackgroundImage"), System.Drawing.Image)
        Me.gbSocket1.Controls.Add(Me.txtSocket1)
        Me.gbSocket1.Controls.Add(Me.txtCommId1)
        Me.gbSocket1.Controls.Add(Me.Label17)
        Me.gbSocket1.Controls.Add(Me.DireccionIP1)
        Me.gbSocket1.Controls.Add(Me.lblSocket)
        Me.gbSocket1.Controls.Add(Me.lblDirIP1)
        Me.gbSocket1.Dock = CType(resources.GetObject("gbSocket1.Dock"), System.Windows.Forms.DockStyle)
        Me.gbSocket1.Enabled = CType(resources.GetObject("gbSocket1.Enabled"), Boolean)
        Me.gbSocket1.Font = CType(resources.GetObject("gbSocket1.Font"), System.Drawing.Font)
        Me.gbSocket1.ImeMode = CType(resources.GetObject("gbSocket1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbSocket1.Location = CType(resources.GetObject("gbSocket1.Location"), System.Drawing.Point)
        Me.gbSocket1.Name = "gbSocket1"
        Me.gbSocket1.RightToLeft = CType(resources.GetObject("gbSocket1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbSocket1.Size = CType(resources.GetObject("gbSocket1.Size"), System.Drawing.Size)
        Me.gbSocket1.TabIndex = CType(resources.GetObject("gbSocket1.TabIndex"), Integer)
        Me.gbSocket1.TabStop = False
        Me.gbSocket1.Text = resources.GetString("gbSocket1.Text")
        Me.gbSocket1.Visible = CType(resources.GetObject("gbSocket1.Visible"), Boolean)
        '
        'txtSocket1
        '
        Me.txtSocket1.AccessibleDescription = resources.GetString("txtSocket1.AccessibleDescription")
        Me.txtSocket1.AccessibleName = resources.GetString("txtSocket1.AccessibleName")
        Me.txtSocket1.Anchor = CType(resources.GetObject("txtSocket1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSocket1.Dock = CType(resources.GetObject("txtSocket1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSocket1.Enabled = CType(resources.GetObject("txtSocket1.Enabled"), Boolean)
        Me.txtSocket1.Font = CType(resources.GetObject("txtSocket1.Font"), System.Drawing.Font)
        Me.txtSocket1.ImeMode = CType(resources.GetObject("txtSocket1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSocket1.Location = CType(resources.GetObject("txtSocket1.Location"), System.Drawing.Point)
        Me.txtSocket1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txtSocket1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket1.Name = "txtSocket1"
        Me.txtSocket1.RightToLeft = CType(resources.GetObject("txtSocket1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSocket1.Size = CType(resources.GetObject("txtSocket1.Size"), System.Drawing.Size)
        Me.txtSocket1.TabIndex = CType(resources.GetObject("txtSocket1.TabIndex"), Integer)
        Me.txtSocket1.TextAlign = CType(resources.GetObject("txtSocket1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSocket1.ThousandsSeparator = CType(resources.GetObject("txtSocket1.ThousandsSeparator"), Boolean)
        Me.txtSocket1.UpDownAlign = CType(resources.GetObject("txtSocket1.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.txtSocket1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket1.Visible = CType(resources.GetObject("txtSocket1.Visible"), Boolean)
        '
        'txtCommId1
        '
        Me.txtCommId1.AccessibleDescription = resources.GetString("txtCommId1.AccessibleDescription")
        Me.txtCommId1.AccessibleName = resources.GetString("txtCommId1.AccessibleName")
        Me.txtCommId1.Anchor = CType(resources.GetObject("txtCommId1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCommId1.AutoSize = CType(resources.GetObject("txtCommId1.AutoSize"), Boolean)
        Me.txtCommId1.BackgroundImage = CType(resources.GetObject("txtCommId1.BackgroundImage"), System.Drawing.Image)
        Me.txtCommId1.Dock = CType(resources.GetObject("txtCommId1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCommId1.Enabled = CType(resources.GetObject("txtCommId1.Enabled"), Boolean)
    End Sub

#End Region

End Class
