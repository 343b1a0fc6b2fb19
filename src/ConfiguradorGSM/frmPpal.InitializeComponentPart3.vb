Partial Public Class frmPpal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPpal))
        '
        'txtCommId1
        '
        Me.txtCommId1.Font = CType(resources.GetObject("txtCommId1.Font"), System.Drawing.Font)
        Me.txtCommId1.ImeMode = CType(resources.GetObject("txtCommId1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCommId1.Location = CType(resources.GetObject("txtCommId1.Location"), System.Drawing.Point)
        Me.txtCommId1.MaxLength = CType(resources.GetObject("txtCommId1.MaxLength"), Integer)
        Me.txtCommId1.Multiline = CType(resources.GetObject("txtCommId1.Multiline"), Boolean)
        Me.txtCommId1.Name = "txtCommId1"
        Me.txtCommId1.PasswordChar = CType(resources.GetObject("txtCommId1.PasswordChar"), Char)
        Me.txtCommId1.RightToLeft = CType(resources.GetObject("txtCommId1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCommId1.ScrollBars = CType(resources.GetObject("txtCommId1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCommId1.Size = CType(resources.GetObject("txtCommId1.Size"), System.Drawing.Size)
        Me.txtCommId1.TabIndex = CType(resources.GetObject("txtCommId1.TabIndex"), Integer)
        Me.txtCommId1.Text = resources.GetString("txtCommId1.Text")
        Me.txtCommId1.TextAlign = CType(resources.GetObject("txtCommId1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCommId1.Visible = CType(resources.GetObject("txtCommId1.Visible"), Boolean)
        Me.txtCommId1.WordWrap = CType(resources.GetObject("txtCommId1.WordWrap"), Boolean)
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = resources.GetString("Label17.AccessibleDescription")
        Me.Label17.AccessibleName = resources.GetString("Label17.AccessibleName")
        Me.Label17.Anchor = CType(resources.GetObject("Label17.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = CType(resources.GetObject("Label17.AutoSize"), Boolean)
        Me.Label17.Dock = CType(resources.GetObject("Label17.Dock"), System.Windows.Forms.DockStyle)
        Me.Label17.Enabled = CType(resources.GetObject("Label17.Enabled"), Boolean)
        Me.Label17.Font = CType(resources.GetObject("Label17.Font"), System.Drawing.Font)
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.ImageAlign = CType(resources.GetObject("Label17.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label17.ImageIndex = CType(resources.GetObject("Label17.ImageIndex"), Integer)
        Me.Label17.ImeMode = CType(resources.GetObject("Label17.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.Point)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = CType(resources.GetObject("Label17.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label17.Size = CType(resources.GetObject("Label17.Size"), System.Drawing.Size)
        Me.Label17.TabIndex = CType(resources.GetObject("Label17.TabIndex"), Integer)
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.Label17.TextAlign = CType(resources.GetObject("Label17.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label17.Visible = CType(resources.GetObject("Label17.Visible"), Boolean)
        '
        'DireccionIP1
        '
        Me.DireccionIP1.AccessibleDescription = resources.GetString("DireccionIP1.AccessibleDescription")
        Me.DireccionIP1.AccessibleName = resources.GetString("DireccionIP1.AccessibleName")
        Me.DireccionIP1.Anchor = CType(resources.GetObject("DireccionIP1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DireccionIP1.AutoScroll = CType(resources.GetObject("DireccionIP1.AutoScroll"), Boolean)
        Me.DireccionIP1.AutoScrollMargin = CType(resources.GetObject("DireccionIP1.AutoScrollMargin"), System.Drawing.Size)
        Me.DireccionIP1.AutoScrollMinSize = CType(resources.GetObject("DireccionIP1.AutoScrollMinSize"), System.Drawing.Size)
        Me.DireccionIP1.BackgroundImage = CType(resources.GetObject("DireccionIP1.BackgroundImage"), System.Drawing.Image)
        Me.DireccionIP1.direccionIP = "255.255.255.255"
        Me.DireccionIP1.Dock = CType(resources.GetObject("DireccionIP1.Dock"), System.Windows.Forms.DockStyle)
        Me.DireccionIP1.Enabled = CType(resources.GetObject("DireccionIP1.Enabled"), Boolean)
        Me.DireccionIP1.Font = CType(resources.GetObject("DireccionIP1.Font"), System.Drawing.Font)
        Me.DireccionIP1.ImeMode = CType(resources.GetObject("DireccionIP1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DireccionIP1.Location = CType(resources.GetObject("DireccionIP1.Location"), System.Drawing.Point)
        Me.DireccionIP1.Name = "DireccionIP1"
        Me.DireccionIP1.RightToLeft = CType(resources.GetObject("DireccionIP1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DireccionIP1.Size = CType(resources.GetObject("DireccionIP1.Size"), System.Drawing.Size)
        Me.DireccionIP1.TabIndex = CType(resources.GetObject("DireccionIP1.TabIndex"), Integer)
        Me.DireccionIP1.Visible = CType(resources.GetObject("DireccionIP1.Visible"), Boolean)
        '
        'lblSocket
        '
        Me.lblSocket.AccessibleDescription = resources.GetString("lblSocket.AccessibleDescription")
        Me.lblSocket.AccessibleName = resources.GetString("lblSocket.AccessibleName")
        Me.lblSocket.Anchor = CType(resources.GetObject("lblSocket.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSocket.AutoSize = CType(resources.GetObject("lblSocket.AutoSize"), Boolean)
        Me.lblSocket.Dock = CType(resources.GetObject("lblSocket.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSocket.Enabled = CType(resources.GetObject("lblSocket.Enabled"), Boolean)
        Me.lblSocket.Font = CType(resources.GetObject("lblSocket.Font"), System.Drawing.Font)
        Me.lblSocket.Image = CType(resources.GetObject("lblSocket.Image"), System.Drawing.Image)
        Me.lblSocket.ImageAlign = CType(resources.GetObject("lblSocket.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSocket.ImageIndex = CType(resources.GetObject("lblSocket.ImageIndex"), Integer)
        Me.lblSocket.ImeMode = CType(resources.GetObject("lblSocket.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSocket.Location = CType(resources.GetObject("lblSocket.Location"), System.Drawing.Point)
        Me.lblSocket.Name = "lblSocket"
        Me.lblSocket.RightToLeft = CType(resources.GetObject("lblSocket.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSocket.Size = CType(resources.GetObject("lblSocket.Size"), System.Drawing.Size)
        Me.lblSocket.TabIndex = CType(resources.GetObject("lblSocket.TabIndex"), Integer)
        Me.lblSocket.Text = resources.GetString("lblSocket.Text")
        Me.lblSocket.TextAlign = CType(resources.GetObject("lblSocket.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSocket.Visible = CType(resources.GetObject("lblSocket.Visible"), Boolean)
        '
        'lblDirIP1
        '
        Me.lblDirIP1.AccessibleDescription = resources.GetString("lblDirIP1.AccessibleDescription")
        Me.lblDirIP1.AccessibleName = resources.GetString("lblDirIP1.AccessibleName")
        Me.lblDirIP1.Anchor = CType(resources.GetObject("lblDirIP1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDirIP1.AutoSize = CType(resources.GetObject("lblDirIP1.AutoSize"), Boolean)
        Me.lblDirIP1.Dock = CType(resources.GetObject("lblDirIP1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDirIP1.Enabled = CType(resources.GetObject("lblDirIP1.Enabled"), Boolean)
        Me.lblDirIP1.Font = CType(resources.GetObject("lblDirIP1.Font"), System.Drawing.Font)
        Me.lblDirIP1.Image = CType(resources.GetObject("lblDirIP1.Image"), System.Drawing.Image)
        Me.lblDirIP1.ImageAlign = CType(resources.GetObject("lblDirIP1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDirIP1.ImageIndex = CType(resources.GetObject("lblDirIP1.ImageIndex"), Integer)
        Me.lblDirIP1.ImeMode = CType(resources.GetObject("lblDirIP1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDirIP1.Location = CType(resources.GetObject("lblDirIP1.Location"), System.Drawing.Point)
        Me.lblDirIP1.Name = "lblDirIP1"
        Me.lblDirIP1.RightToLeft = CType(resources.GetObject("lblDirIP1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDirIP1.Size = CType(resources.GetObject("lblDirIP1.Size"), System.Drawing.Size)
        Me.lblDirIP1.TabIndex = CType(resources.GetObject("lblDirIP1.TabIndex"), Integer)
        Me.lblDirIP1.Text = resources.GetString("lblDirIP1.Text")
        Me.lblDirIP1.TextAlign = CType(resources.GetObject("lblDirIP1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDirIP1.Visible = CType(resources.GetObject("lblDirIP1.Visible"), Boolean)
        '
        'grpSk2
        '
        Me.grpSk2.AccessibleDescription = resources.GetString("grpSk2.AccessibleDescription")
        Me.grpSk2.AccessibleName = resources.GetString("grpSk2.AccessibleName")
        Me.grpSk2.Anchor = CType(resources.GetObject("grpSk2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSk2.BackgroundImage = CType(resources.GetObject("grpSk2.BackgroundImage"), System.Drawing.Image)
        Me.grpSk2.Controls.Add(Me.chkHabilitado2)
        Me.grpSk2.Controls.Add(Me.gbSocket2)
        Me.grpSk2.Dock = CType(resources.GetObject("grpSk2.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSk2.Enabled = CType(resources.GetObject("grpSk2.Enabled"), Boolean)
        Me.grpSk2.Font = CType(resources.GetObject("grpSk2.Font"), System.Drawing.Font)
        Me.grpSk2.ImeMode = CType(resources.GetObject("grpSk2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSk2.Location = CType(resources.GetObject("grpSk2.Location"), System.Drawing.Point)
        Me.grpSk2.Name = "grpSk2"
        Me.grpSk2.RightToLeft = CType(resources.GetObject("grpSk2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSk2.Size = CType(resources.GetObject("grpSk2.Size"), System.Drawing.Size)
        Me.grpSk2.TabIndex = CType(resources.GetObject("grpSk2.TabIndex"), Integer)
        Me.grpSk2.TabStop = False
        Me.grpSk2.Text = resources.GetString("grpSk2.Text")
        Me.grpSk2.Visible = CType(resources.GetObject("grpSk2.Visible"), Boolean)
        '
        'chkHabilitado2
        '
        Me.chkHabilitado2.AccessibleDescription = resources.GetString("chkHabilitado2.AccessibleDescription")
        Me.chkHabilitado2.AccessibleName = resources.GetString("chkHabilitado2.AccessibleName")
        Me.chkHabilitado2.Anchor = CType(resources.GetObject("chkHabilitado2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHabilitado2.Appearance = CType(resources.GetObject("chkHabilitado2.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHabilitado2.BackgroundImage = CType(resources.GetObject("chkHabilitado2.BackgroundImage"), System.Drawing.Image)
        Me.chkHabilitado2.CheckAlign = CType(resources.GetObject("chkHabilitado2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado2.Dock = CType(resources.GetObject("chkHabilitado2.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHabilitado2.Enabled = CType(resources.GetObject("chkHabilitado2.Enabled"), Boolean)
        Me.chkHabilitado2.FlatStyle = CType(resources.GetObject("chkHabilitado2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHabilitado2.Font = CType(resources.GetObject("chkHabilitado2.Font"), System.Drawing.Font)
        Me.chkHabilitado2.Image = CType(resources.GetObject("chkHabilitado2.Image"), System.Drawing.Image)
        Me.chkHabilitado2.ImageAlign = CType(resources.GetObject("chkHabilitado2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado2.ImageIndex = CType(resources.GetObject("chkHabilitado2.ImageIndex"), Integer)
        Me.chkHabilitado2.ImeMode = CType(resources.GetObject("chkHabilitado2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHabilitado2.Location = CType(resources.GetObject("chkHabilitado2.Location"), System.Drawing.Point)
        Me.chkHabilitado2.Name = "chkHabilitado2"
        Me.chkHabilitado2.RightToLeft = CType(resources.GetObject("chkHabilitado2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkHabilitado2.Size = CType(resources.GetObject("chkHabilitado2.Size"), System.Drawing.Size)
        Me.chkHabilitado2.TabIndex = CType(resources.GetObject("chkHabilitado2.TabIndex"), Integer)
        Me.chkHabilitado2.Text = resources.GetString("chkHabilitado2.Text")
        Me.chkHabilitado2.TextAlign = CType(resources.GetObject("chkHabilitado2.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado2.Visible = CType(resources.GetObject("chkHabilitado2.Visible"), Boolean)
        '
        'gbSocket2
        '
        Me.gbSocket2.AccessibleDescription = resources.GetString("gbSocket2.AccessibleDescription")
        Me.gbSocket2.AccessibleName = resources.GetString("gbSocket2.AccessibleName")
        Me.gbSocket2.Anchor = CType(resources.GetObject("gbSocket2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbSocket2.BackgroundImage = CType(resources.GetObject("gbSocket2.BackgroundImage"), System.Drawing.Image)
        Me.gbSocket2.Controls.Add(Me.txtSocket2)
        Me.gbSocket2.Controls.Add(Me.txtCommId2)
        Me.gbSocket2.Controls.Add(Me.Label18)
        Me.gbSocket2.Controls.Add(Me.DireccionIP2)
        Me.gbSocket2.Controls.Add(Me.Label6)
        Me.gbSocket2.Controls.Add(Me.Label8)
        Me.gbSocket2.Dock = CType(resources.GetObject("gbSocket2.Dock"), System.Windows.Forms.DockStyle)
        Me.gbSocket2.Enabled = CType(resources.GetObject("gbSocket2.Enabled"), Boolean)
        Me.gbSocket2.Font = CType(resources.GetObject("gbSocket2.Font"), System.Drawing.Font)
        Me.gbSocket2.ImeMode = CType(resources.GetObject("gbSocket2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbSocket2.Location = CType(resources.GetObject("gbSocket2.Location"), System.Drawing.Point)
        Me.gbSocket2.Name = "gbSocket2"
        Me.gbSocket2.RightToLeft = CType(resources.GetObject("gbSocket2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbSocket2.Size = CType(resources.GetObject("gbSocket2.Size"), System.Drawing.Size)
        Me.gbSocket2.TabIndex = CType(resources.GetObject("gbSocket2.TabIndex"), Integer)
        Me.gbSocket2.TabStop = False
        Me.gbSocket2.Text = resources.GetString("gbSocket2.Text")
        Me.gbSocket2.Visible = CType(resources.GetObject("gbSocket2.Visible"), Boolean)
        '
        'txtSocket2
        '
        Me.txtSocket2.AccessibleDescription = resources.GetString("txtSocket2.AccessibleDescription")
        Me.txtSocket2.AccessibleName = resources.GetString("txtSocket2.AccessibleName")
        Me.txtSocket2.Anchor = CType(resources.GetObject("txtSocket2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSocket2.Dock = CType(resources.GetObject("txtSocket2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSocket2.Enabled = CType(resources.GetObject("txtSocket2.Enabled"), Boolean)
        Me.txtSocket2.Font = CType(resources.GetObject("txtSocket2.Font"), System.Drawing.Font)
        Me.txtSocket2.ImeMode = CType(resources.GetObject("txtSocket2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSocket2.Location = CType(resources.GetObject("txtSocket2.Location"), System.Drawing.Point)
        Me.txtSocket2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txtSocket2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket2.Name = "txtSocket2"
        Me.txtSocket2.RightToLeft = CType(resources.GetObject("txtSocket2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSocket2.Size = CType(resources.GetObject("txtSocket2.Size"), System.Drawing.Size)
        Me.txtSocket2.TabIndex = CType(resources.GetObject("txtSocket2.TabIndex"), Integer)
        Me.txtSocket2.TextAlign = CType(resources.GetObject("txtSocket2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSocket2.ThousandsSeparator = CType(resources.GetObject("txtSocket2.ThousandsSeparator"), Boolean)
        Me.txtSocket2.UpDownAlign = CType(resources.GetObject("txtSocket2.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.txtSocket2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket2.Visible = CType(resources.GetObject("txtSocket2.Visible"), Boolean)
        '
        'txtCommId2
        '
        Me.txtCommId2.AccessibleDescription = resources.GetString("txtCommId2.AccessibleDescription")
        Me.txtCommId2.AccessibleName = resources.GetString("txtCommId2.AccessibleName")
        Me.txtCommId2.Anchor = CType(resources.GetObject("txtCommId2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCommId2.AutoSize = CType(resources.GetObject("txtCommId2.AutoSize"), Boolean)
        Me.txtCommId2.BackgroundImage = CType(resources.GetObject("txtCommId2.BackgroundImage"), System.Drawing.Image)
        Me.txtCommId2.Dock = CType(resources.GetObject("txtCommId2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCommId2.Enabled = CType(resources.GetObject("txtCommId2.Enabled"), Boolean)
        Me.txtCommId2.Font = CType(resources.GetObject("txtCommId2.Font"), System.Drawing.Font)
        Me.txtCommId2.ImeMode = CType(resources.GetObject("txtCommId2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCommId2.Location = CType(resources.GetObject("txtCommId2.Location"), System.Drawing.Point)
        Me.txtCommId2.MaxLength = CType(resources.GetObject("txtCommId2.MaxLength"), Integer)
        Me.txtCommId2.Multiline = CType(resources.GetObject("txtCommId2.Multiline"), Boolean)
        Me.txtCommId2.Name = "txtCommId2"
        Me.txtCommId2.PasswordChar = CType(resources.GetObject("txtCommId2.PasswordChar"), Char)
        Me.txtCommId2.RightToLeft = CType(resources.GetObject("txtCommId2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCommId2.ScrollBars = CType(resources.GetObject("txtCommId2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCommId2.Size = CType(resources.GetObject("txtCommId2.Size"), System.Drawing.Size)
        Me.txtCommId2.TabIndex = CType(resources.GetObject("txtCommId2.TabIndex"), Integer)
        Me.txtCommId2.Text = resources.GetString("txtCommId2.Text")
        Me.txtCommId2.TextAlign = CType(resources.GetObject("txtCommId2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCommId2.Visible = CType(resources.GetObject("txtCommId2.Visible"), Boolean)
        Me.txtCommId2.WordWrap = CType(resources.GetObject("txtCommId2.WordWrap"), Boolean)
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = resources.GetString("Label18.AccessibleDescription")
        Me.Label18.AccessibleName = resources.GetString("Label18.AccessibleName")
        Me.Label18.Anchor = CType(resources.GetObject("Label18.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = CType(resources.GetObject("Label18.AutoSize"), Boolean)
        Me.Label18.Dock = CType(resources.GetObject("Label18.Dock"), System.Windows.Forms.DockStyle)
        Me.Label18.Enabled = CType(resources.GetObject("Label18.Enabled"), Boolean)
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.ImageAlign = CType(resources.GetObject("Label18.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label18.ImageIndex = CType(resources.GetObject("Label18.ImageIndex"), Integer)
        Me.Label18.ImeMode = CType(resources.GetObject("Label18.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.Point)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = CType(resources.GetObject("Label18.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label18.Size = CType(resources.GetObject("Label18.Size"), System.Drawing.Size)
        Me.Label18.TabIndex = CType(resources.GetObject("Label18.TabIndex"), Integer)
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = CType(resources.GetObject("Label18.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label18.Visible = CType(resources.GetObject("Label18.Visible"), Boolean)
        '
        'DireccionIP2
        '
        Me.DireccionIP2.AccessibleDescription = resources.GetString("DireccionIP2.AccessibleDescription")
        Me.DireccionIP2.AccessibleName = resources.GetString("DireccionIP2.AccessibleName")
        Me.DireccionIP2.Anchor = CType(resources.GetObject("DireccionIP2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DireccionIP2.AutoScroll = CType(resources.GetObject("DireccionIP2.AutoScroll"), Boolean)
        Me.DireccionIP2.AutoScrollMargin = CType(resources.GetObject("DireccionIP2.AutoScrollMargin"), System.Drawing.Size)
        Me.DireccionIP2.AutoScrollMinSize = CType(resources.GetObject("DireccionIP2.AutoScrollMinSize"), System.Drawing.Size)
        Me.DireccionIP2.BackgroundImage = CType(resources.GetObject("DireccionIP2.BackgroundImage"), System.Drawing.Image)
        Me.DireccionIP2.direccionIP = "255.255.255.255"
        Me.DireccionIP2.Dock = CType(resources.GetObject("DireccionIP2.Dock"), System.Windows.Forms.DockStyle)
        Me.DireccionIP2.Enabled = CType(resources.GetObject("DireccionIP2.Enabled"), Boolean)
        Me.DireccionIP2.Font = CType(resources.GetObject("DireccionIP2.Font"), System.Drawing.Font)
        Me.DireccionIP2.ImeMode = CType(resources.GetObject("DireccionIP2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DireccionIP2.Location = CType(resources.GetObject("DireccionIP2.Location"), System.Drawing.Point)
        Me.DireccionIP2.Name = "DireccionIP2"
        Me.DireccionIP2.RightToLeft = CType(resources.GetObject("DireccionIP2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DireccionIP2.Size = CType(resources.GetObject("DireccionIP2.Size"), System.Drawing.Size)
        Me.DireccionIP2.TabIndex = CType(resources.GetObject("DireccionIP2.TabIndex"), Integer)
        Me.DireccionIP2.Visible = CType(resources.GetObject("DireccionIP2.Visible"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'grpSk3
        '
        Me.grpSk3.AccessibleDescription = resources.GetString("grpSk3.AccessibleDescription")
        Me.grpSk3.AccessibleName = resources.GetString("grpSk3.AccessibleName")
        Me.grpSk3.Anchor = CType(resources.GetObject("grpSk3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSk3.BackgroundImage = CType(resources.GetObject("grpSk3.BackgroundImage"), System.Drawing.Image)
        Me.grpSk3.Controls.Add(Me.chkHabilitado3)
        Me.grpSk3.Controls.Add(Me.gbSocket3)
        Me.grpSk3.Dock = CType(resources.GetObject("grpSk3.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSk3.Enabled = CType(resources.GetObject("grpSk3.Enabled"), Boolean)
        Me.grpSk3.Font = CType(resources.GetObject("grpSk3.Font"), System.Drawing.Font)
        Me.grpSk3.ImeMode = CType(resources.GetObject("grpSk3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSk3.Location = CType(resources.GetObject("grpSk3.Location"), System.Drawing.Point)
        Me.grpSk3.Name = "grpSk3"
        Me.grpSk3.RightToLeft = CType(resources.GetObject("grpSk3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSk3.Size = CType(resources.GetObject("grpSk3.Size"), System.Drawing.Size)
        Me.grpSk3.TabIndex = CType(resources.GetObject("grpSk3.TabIndex"), Integer)
        Me.grpSk3.TabStop = False
        Me.grpSk3.Text = resources.GetString("grpSk3.Text")
        Me.grpSk3.Visible = CType(resources.GetObject("grpSk3.Visible"), Boolean)
        '
        'chkHabilitado3
        '
        Me.chkHabilitado3.AccessibleDescription = resources.GetString("chkHabilitado3.AccessibleDescription")
        Me.chkHabilitado3.AccessibleName = resources.GetString("chkHabilitado3.AccessibleName")
        Me.chkHabilitado3.Anchor = CType(resources.GetObject("chkHabilitado3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHabilitado3.Appearance = CType(resources.GetObject("chkHabilitado3.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHabilitado3.BackgroundImage = CType(resources.GetObject("chkHabilitado3.BackgroundImage"), System.Drawing.Image)
        Me.chkHabilitado3.CheckAlign = CType(resources.GetObject("chkHabilitado3.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado3.Dock = CType(resources.GetObject("chkHabilitado3.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHabilitado3.Enabled = CType(resources.GetObject("chkHabilitado3.Enabled"), Boolean)
        Me.chkHabilitado3.FlatStyle = CType(resources.GetObject("chkHabilitado3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHabilitado3.Font = CType(resources.GetObject("chkHabilitado3.Font"), System.Drawing.Font)
        Me.chkHabilitado3.Image = CType(resources.GetObject("chkHabilitado3.Image"), System.Drawing.Image)
        Me.chkHabilitado3.ImageAlign = CType(resources.GetObject("chkHabilitado3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado3.ImageIndex = CType(resources.GetObject("chkHabilitado3.ImageIndex"), Integer)
        Me.chkHabilitado3.ImeMode = CType(resources.GetObject("chkHabilitado3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHabilitado3.Location = CType(resources.GetObject("chkHabilitado3.Location"), System.Drawing.Point)
        Me.chkHabilitado3.Name = "chkHabilitado3"
        Me.chkHabilitado3.RightToLeft = CType(resources.GetObject("chkHabilitado3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkHabilitado3.Size = CType(resources.GetObject("chkHabilitado3.Size"), System.Drawing.Size)
        Me.chkHabilitado3.TabIndex = CType(resources.GetObject("chkHabilitado3.TabIndex"), Integer)
        Me.chkHabilitado3.Text = resources.GetString("chkHabilitado3.Text")
        Me.chkHabilitado3.TextAlign = CType(resources.GetObject("chkHabilitado3.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado3.Visible = CType(resources.GetObject("chkHabilitado3.Visible"), Boolean)
        '
        'gbSocket3
        '
        Me.gbSocket3.AccessibleDescription = resources.GetString("gbSocket3.AccessibleDescription")
        Me.gbSocket3.AccessibleName = resources.GetString("gbSocket3.AccessibleName")
        Me.gbSocket3.Anchor = CType(resources.GetObject("gbSocket3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbSocket3.BackgroundImage = CType(resources.GetObject("gbSocket3.BackgroundImage"), System.Drawing.Image)
        Me.gbSocket3.Controls.Add(Me.txtSocket3)
        Me.gbSocket3.Controls.Add(Me.txtCommId3)
        Me.gbSocket3.Controls.Add(Me.Label19)
        Me.gbSocket3.Controls.Add(Me.DireccionIP3)
        Me.gbSocket3.Controls.Add(Me.Label9)
        Me.gbSocket3.Controls.Add(Me.Label10)
        Me.gbSocket3.Dock = CType(resources.GetObject("gbSocket3.Dock"), System.Windows.Forms.DockStyle)
        Me.gbSocket3.Enabled = CType(resources.GetObject("gbSocket3.Enabled"), Boolean)
        Me.gbSocket3.Font = CType(resources.GetObject("gbSocket3.Font"), System.Drawing.Font)
        Me.gbSocket3.ImeMode = CType(resources.GetObject("gbSocket3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbSocket3.Location = CType(resources.GetObject("gbSocket3.Location"), System.Drawing.Point)
        Me.gbSocket3.Name = "gbSocket3"
        Me.gbSocket3.RightToLeft = CType(resources.GetObject("gbSocket3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbSocket3.Size = CType(resources.GetObject("gbSocket3.Size"), System.Drawing.Size)
        Me.gbSocket3.TabIndex = CType(resources.GetObject("gbSocket3.TabIndex"), Integer)
        Me.gbSocket3.TabStop = False
        Me.gbSocket3.Text = resources.GetString("gbSocket3.Text")
        Me.gbSocket3.Visible = CType(resources.GetObject("gbSocket3.Visible"), Boolean)
        '
        'txtSocket3
        '
        Me.txtSocket3.AccessibleDescription = resources.GetString("txtSocket3.AccessibleDescription")
        Me.txtSocket3.AccessibleName = resources.GetString("txtSocket3.AccessibleName")
        Me.txtSocket3.Anchor = CType(resources.GetObject("txtSocket3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSocket3.Dock = CType(resources.GetObject("txtSocket3.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSocket3.Enabled = CType(resources.GetObject("txtSocket3.Enabled"), Boolean)
        Me.txtSocket3.Font = CType(resources.GetObject("txtSocket3.Font"), System.Drawing.Font)
        Me.txtSocket3.ImeMode = CType(resources.GetObject("txtSocket3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSocket3.Location = CType(resources.GetObject("txtSocket3.Location"), System.Drawing.Point)
        Me.txtSocket3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txtSocket3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket3.Name = "txtSocket3"
        Me.txtSocket3.RightToLeft = CType(resources.GetObject("txtSocket3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSocket3.Size = CType(resources.GetObject("txtSocket3.Size"), System.Drawing.Size)
        Me.txtSocket3.TabIndex = CType(resources.GetObject("txtSocket3.TabIndex"), Integer)
        Me.txtSocket3.TextAlign = CType(resources.GetObject("txtSocket3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSocket3.ThousandsSeparator = CType(resources.GetObject("txtSocket3.ThousandsSeparator"), Boolean)
        Me.txtSocket3.UpDownAlign = CType(resources.GetObject("txtSocket3.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.txtSocket3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket3.Visible = CType(resources.GetObject("txtSocket3.Visible"), Boolean)
        '
        'txtCommId3
        '
        Me.txtCommId3.AccessibleDescription = resources.GetString("txtCommId3.AccessibleDescription")
        Me.txtCommId3.AccessibleName = resources.GetString("txtCommId3.AccessibleName")
        Me.txtCommId3.Anchor = CType(resources.GetObject("txtCommId3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCommId3.AutoSize = CType(resources.GetObject("txtCommId3.AutoSize"), Boolean)
        Me.txtCommId3.BackgroundImage = CType(resources.GetObject("txtCommId3.BackgroundImage"), System.Drawing.Image)
        Me.txtCommId3.Dock = CType(resources.GetObject("txtCommId3.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCommId3.Enabled = CType(resources.GetObject("txtCommId3.Enabled"), Boolean)
        Me.txtCommId3.Font = CType(resources.GetObject("txtCommId3.Font"), System.Drawing.Font)
        Me.txtCommId3.ImeMode = CType(resources.GetObject("txtCommId3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCommId3.Location = CType(resources.GetObject("txtCommId3.Location"), System.Drawing.Point)
        Me.txtCommId3.MaxLength = CType(resources.GetObject("txtCommId3.MaxLength"), Integer)
        Me.txtCommId3.Multiline = CType(resources.GetObject("txtCommId3.Multiline"), Boolean)
        Me.txtCommId3.Name = "txtCommId3"
        Me.txtCommId3.PasswordChar = CType(resources.GetObject("txtCommId3.PasswordChar"), Char)
        Me.txtCommId3.RightToLeft = CType(resources.GetObject("txtCommId3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCommId3.ScrollBars = CType(resources.GetObject("txtCommId3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCommId3.Size = CType(resources.GetObject("txtCommId3.Size"), System.Drawing.Size)
        Me.txtCommId3.TabIndex = CType(resources.GetObject("txtCommId3.TabIndex"), Integer)
        Me.txtCommId3.Text = resources.GetString("txtCommId3.Text")
        Me.txtCommId3.TextAlign = CType(resources.GetObject("txtCommId3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCommId3.Visible = CType(resources.GetObject("txtCommId3.Visible"), Boolean)
        Me.txtCommId3.WordWrap = CType(resources.GetObject("txtCommId3.WordWrap"), Boolean)
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = resources.GetString("Label19.AccessibleDescription")
        Me.Label19.AccessibleName = resources.GetString("Label19.AccessibleName")
        Me.Label19.Anchor = CType(resources.GetObject("Label19.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = CType(resources.GetObject("Label19.AutoSize"), Boolean)
        Me.Label19.Dock = CType(resources.GetObject("Label19.Dock"), System.Windows.Forms.DockStyle)
        Me.Label19.Enabled = CType(resources.GetObject("Label19.Enabled"), Boolean)
        Me.Label19.Font = CType(resources.GetObject("Label19.Font"), System.Drawing.Font)
        Me.Label19.Image = CType(resources.GetObject("Label19.Image"), System.Drawing.Image)
        Me.Label19.ImageAlign = CType(resources.GetObject("Label19.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label19.ImageIndex = CType(resources.GetObject("Label19.ImageIndex"), Integer)
        Me.Label19.ImeMode = CType(resources.GetObject("Label19.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.Point)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = CType(resources.GetObject("Label19.RightToLeft"), System.Windows.Forms.RightToLeft)
    End Sub

End Class
