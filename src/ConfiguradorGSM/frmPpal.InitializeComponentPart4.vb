Partial Public Class frmPpal
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPpal))
        '
        'Label19
        '
        Me.Label19.Size = CType(resources.GetObject("Label19.Size"), System.Drawing.Size)
        Me.Label19.TabIndex = CType(resources.GetObject("Label19.TabIndex"), Integer)
        Me.Label19.Text = resources.GetString("Label19.Text")
        Me.Label19.TextAlign = CType(resources.GetObject("Label19.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label19.Visible = CType(resources.GetObject("Label19.Visible"), Boolean)
        '
        'DireccionIP3
        '
        Me.DireccionIP3.AccessibleDescription = resources.GetString("DireccionIP3.AccessibleDescription")
        Me.DireccionIP3.AccessibleName = resources.GetString("DireccionIP3.AccessibleName")
        Me.DireccionIP3.Anchor = CType(resources.GetObject("DireccionIP3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DireccionIP3.AutoScroll = CType(resources.GetObject("DireccionIP3.AutoScroll"), Boolean)
        Me.DireccionIP3.AutoScrollMargin = CType(resources.GetObject("DireccionIP3.AutoScrollMargin"), System.Drawing.Size)
        Me.DireccionIP3.AutoScrollMinSize = CType(resources.GetObject("DireccionIP3.AutoScrollMinSize"), System.Drawing.Size)
        Me.DireccionIP3.BackgroundImage = CType(resources.GetObject("DireccionIP3.BackgroundImage"), System.Drawing.Image)
        Me.DireccionIP3.direccionIP = "255.255.255.255"
        Me.DireccionIP3.Dock = CType(resources.GetObject("DireccionIP3.Dock"), System.Windows.Forms.DockStyle)
        Me.DireccionIP3.Enabled = CType(resources.GetObject("DireccionIP3.Enabled"), Boolean)
        Me.DireccionIP3.Font = CType(resources.GetObject("DireccionIP3.Font"), System.Drawing.Font)
        Me.DireccionIP3.ImeMode = CType(resources.GetObject("DireccionIP3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DireccionIP3.Location = CType(resources.GetObject("DireccionIP3.Location"), System.Drawing.Point)
        Me.DireccionIP3.Name = "DireccionIP3"
        Me.DireccionIP3.RightToLeft = CType(resources.GetObject("DireccionIP3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DireccionIP3.Size = CType(resources.GetObject("DireccionIP3.Size"), System.Drawing.Size)
        Me.DireccionIP3.TabIndex = CType(resources.GetObject("DireccionIP3.TabIndex"), Integer)
        Me.DireccionIP3.Visible = CType(resources.GetObject("DireccionIP3.Visible"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
        Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
        Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'grpSk4
        '
        Me.grpSk4.AccessibleDescription = resources.GetString("grpSk4.AccessibleDescription")
        Me.grpSk4.AccessibleName = resources.GetString("grpSk4.AccessibleName")
        Me.grpSk4.Anchor = CType(resources.GetObject("grpSk4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSk4.BackgroundImage = CType(resources.GetObject("grpSk4.BackgroundImage"), System.Drawing.Image)
        Me.grpSk4.Controls.Add(Me.chkHabilitado4)
        Me.grpSk4.Controls.Add(Me.gbSocket4)
        Me.grpSk4.Dock = CType(resources.GetObject("grpSk4.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSk4.Enabled = CType(resources.GetObject("grpSk4.Enabled"), Boolean)
        Me.grpSk4.Font = CType(resources.GetObject("grpSk4.Font"), System.Drawing.Font)
        Me.grpSk4.ImeMode = CType(resources.GetObject("grpSk4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSk4.Location = CType(resources.GetObject("grpSk4.Location"), System.Drawing.Point)
        Me.grpSk4.Name = "grpSk4"
        Me.grpSk4.RightToLeft = CType(resources.GetObject("grpSk4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSk4.Size = CType(resources.GetObject("grpSk4.Size"), System.Drawing.Size)
        Me.grpSk4.TabIndex = CType(resources.GetObject("grpSk4.TabIndex"), Integer)
        Me.grpSk4.TabStop = False
        Me.grpSk4.Text = resources.GetString("grpSk4.Text")
        Me.grpSk4.Visible = CType(resources.GetObject("grpSk4.Visible"), Boolean)
        '
        'chkHabilitado4
        '
        Me.chkHabilitado4.AccessibleDescription = resources.GetString("chkHabilitado4.AccessibleDescription")
        Me.chkHabilitado4.AccessibleName = resources.GetString("chkHabilitado4.AccessibleName")
        Me.chkHabilitado4.Anchor = CType(resources.GetObject("chkHabilitado4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHabilitado4.Appearance = CType(resources.GetObject("chkHabilitado4.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHabilitado4.BackgroundImage = CType(resources.GetObject("chkHabilitado4.BackgroundImage"), System.Drawing.Image)
        Me.chkHabilitado4.CheckAlign = CType(resources.GetObject("chkHabilitado4.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado4.Dock = CType(resources.GetObject("chkHabilitado4.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHabilitado4.Enabled = CType(resources.GetObject("chkHabilitado4.Enabled"), Boolean)
        Me.chkHabilitado4.FlatStyle = CType(resources.GetObject("chkHabilitado4.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHabilitado4.Font = CType(resources.GetObject("chkHabilitado4.Font"), System.Drawing.Font)
        Me.chkHabilitado4.Image = CType(resources.GetObject("chkHabilitado4.Image"), System.Drawing.Image)
        Me.chkHabilitado4.ImageAlign = CType(resources.GetObject("chkHabilitado4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado4.ImageIndex = CType(resources.GetObject("chkHabilitado4.ImageIndex"), Integer)
        Me.chkHabilitado4.ImeMode = CType(resources.GetObject("chkHabilitado4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHabilitado4.Location = CType(resources.GetObject("chkHabilitado4.Location"), System.Drawing.Point)
        Me.chkHabilitado4.Name = "chkHabilitado4"
        Me.chkHabilitado4.RightToLeft = CType(resources.GetObject("chkHabilitado4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkHabilitado4.Size = CType(resources.GetObject("chkHabilitado4.Size"), System.Drawing.Size)
        Me.chkHabilitado4.TabIndex = CType(resources.GetObject("chkHabilitado4.TabIndex"), Integer)
        Me.chkHabilitado4.Text = resources.GetString("chkHabilitado4.Text")
        Me.chkHabilitado4.TextAlign = CType(resources.GetObject("chkHabilitado4.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHabilitado4.Visible = CType(resources.GetObject("chkHabilitado4.Visible"), Boolean)
        '
        'gbSocket4
        '
        Me.gbSocket4.AccessibleDescription = resources.GetString("gbSocket4.AccessibleDescription")
        Me.gbSocket4.AccessibleName = resources.GetString("gbSocket4.AccessibleName")
        Me.gbSocket4.Anchor = CType(resources.GetObject("gbSocket4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbSocket4.BackgroundImage = CType(resources.GetObject("gbSocket4.BackgroundImage"), System.Drawing.Image)
        Me.gbSocket4.Controls.Add(Me.txtSocket4)
        Me.gbSocket4.Controls.Add(Me.txtCommId4)
        Me.gbSocket4.Controls.Add(Me.Label20)
        Me.gbSocket4.Controls.Add(Me.DireccionIP4)
        Me.gbSocket4.Controls.Add(Me.Label11)
        Me.gbSocket4.Controls.Add(Me.Label12)
        Me.gbSocket4.Dock = CType(resources.GetObject("gbSocket4.Dock"), System.Windows.Forms.DockStyle)
        Me.gbSocket4.Enabled = CType(resources.GetObject("gbSocket4.Enabled"), Boolean)
        Me.gbSocket4.Font = CType(resources.GetObject("gbSocket4.Font"), System.Drawing.Font)
        Me.gbSocket4.ImeMode = CType(resources.GetObject("gbSocket4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbSocket4.Location = CType(resources.GetObject("gbSocket4.Location"), System.Drawing.Point)
        Me.gbSocket4.Name = "gbSocket4"
        Me.gbSocket4.RightToLeft = CType(resources.GetObject("gbSocket4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbSocket4.Size = CType(resources.GetObject("gbSocket4.Size"), System.Drawing.Size)
        Me.gbSocket4.TabIndex = CType(resources.GetObject("gbSocket4.TabIndex"), Integer)
        Me.gbSocket4.TabStop = False
        Me.gbSocket4.Text = resources.GetString("gbSocket4.Text")
        Me.gbSocket4.Visible = CType(resources.GetObject("gbSocket4.Visible"), Boolean)
        '
        'txtSocket4
        '
        Me.txtSocket4.AccessibleDescription = resources.GetString("txtSocket4.AccessibleDescription")
        Me.txtSocket4.AccessibleName = resources.GetString("txtSocket4.AccessibleName")
        Me.txtSocket4.Anchor = CType(resources.GetObject("txtSocket4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSocket4.Dock = CType(resources.GetObject("txtSocket4.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSocket4.Enabled = CType(resources.GetObject("txtSocket4.Enabled"), Boolean)
        Me.txtSocket4.Font = CType(resources.GetObject("txtSocket4.Font"), System.Drawing.Font)
        Me.txtSocket4.ImeMode = CType(resources.GetObject("txtSocket4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSocket4.Location = CType(resources.GetObject("txtSocket4.Location"), System.Drawing.Point)
        Me.txtSocket4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txtSocket4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket4.Name = "txtSocket4"
        Me.txtSocket4.RightToLeft = CType(resources.GetObject("txtSocket4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSocket4.Size = CType(resources.GetObject("txtSocket4.Size"), System.Drawing.Size)
        Me.txtSocket4.TabIndex = CType(resources.GetObject("txtSocket4.TabIndex"), Integer)
        Me.txtSocket4.TextAlign = CType(resources.GetObject("txtSocket4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSocket4.ThousandsSeparator = CType(resources.GetObject("txtSocket4.ThousandsSeparator"), Boolean)
        Me.txtSocket4.UpDownAlign = CType(resources.GetObject("txtSocket4.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.txtSocket4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSocket4.Visible = CType(resources.GetObject("txtSocket4.Visible"), Boolean)
        '
        'txtCommId4
        '
        Me.txtCommId4.AccessibleDescription = resources.GetString("txtCommId4.AccessibleDescription")
        Me.txtCommId4.AccessibleName = resources.GetString("txtCommId4.AccessibleName")
        Me.txtCommId4.Anchor = CType(resources.GetObject("txtCommId4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCommId4.AutoSize = CType(resources.GetObject("txtCommId4.AutoSize"), Boolean)
        Me.txtCommId4.BackgroundImage = CType(resources.GetObject("txtCommId4.BackgroundImage"), System.Drawing.Image)
        Me.txtCommId4.Dock = CType(resources.GetObject("txtCommId4.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCommId4.Enabled = CType(resources.GetObject("txtCommId4.Enabled"), Boolean)
        Me.txtCommId4.Font = CType(resources.GetObject("txtCommId4.Font"), System.Drawing.Font)
        Me.txtCommId4.ImeMode = CType(resources.GetObject("txtCommId4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCommId4.Location = CType(resources.GetObject("txtCommId4.Location"), System.Drawing.Point)
        Me.txtCommId4.MaxLength = CType(resources.GetObject("txtCommId4.MaxLength"), Integer)
        Me.txtCommId4.Multiline = CType(resources.GetObject("txtCommId4.Multiline"), Boolean)
        Me.txtCommId4.Name = "txtCommId4"
        Me.txtCommId4.PasswordChar = CType(resources.GetObject("txtCommId4.PasswordChar"), Char)
        Me.txtCommId4.RightToLeft = CType(resources.GetObject("txtCommId4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCommId4.ScrollBars = CType(resources.GetObject("txtCommId4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCommId4.Size = CType(resources.GetObject("txtCommId4.Size"), System.Drawing.Size)
        Me.txtCommId4.TabIndex = CType(resources.GetObject("txtCommId4.TabIndex"), Integer)
        Me.txtCommId4.Text = resources.GetString("txtCommId4.Text")
        Me.txtCommId4.TextAlign = CType(resources.GetObject("txtCommId4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCommId4.Visible = CType(resources.GetObject("txtCommId4.Visible"), Boolean)
        Me.txtCommId4.WordWrap = CType(resources.GetObject("txtCommId4.WordWrap"), Boolean)
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = resources.GetString("Label20.AccessibleDescription")
        Me.Label20.AccessibleName = resources.GetString("Label20.AccessibleName")
        Me.Label20.Anchor = CType(resources.GetObject("Label20.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = CType(resources.GetObject("Label20.AutoSize"), Boolean)
        Me.Label20.Dock = CType(resources.GetObject("Label20.Dock"), System.Windows.Forms.DockStyle)
        Me.Label20.Enabled = CType(resources.GetObject("Label20.Enabled"), Boolean)
        Me.Label20.Font = CType(resources.GetObject("Label20.Font"), System.Drawing.Font)
        Me.Label20.Image = CType(resources.GetObject("Label20.Image"), System.Drawing.Image)
        Me.Label20.ImageAlign = CType(resources.GetObject("Label20.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label20.ImageIndex = CType(resources.GetObject("Label20.ImageIndex"), Integer)
        Me.Label20.ImeMode = CType(resources.GetObject("Label20.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.Point)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = CType(resources.GetObject("Label20.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label20.Size = CType(resources.GetObject("Label20.Size"), System.Drawing.Size)
        Me.Label20.TabIndex = CType(resources.GetObject("Label20.TabIndex"), Integer)
        Me.Label20.Text = resources.GetString("Label20.Text")
        Me.Label20.TextAlign = CType(resources.GetObject("Label20.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label20.Visible = CType(resources.GetObject("Label20.Visible"), Boolean)
        '
        'DireccionIP4
        '
        Me.DireccionIP4.AccessibleDescription = resources.GetString("DireccionIP4.AccessibleDescription")
        Me.DireccionIP4.AccessibleName = resources.GetString("DireccionIP4.AccessibleName")
        Me.DireccionIP4.Anchor = CType(resources.GetObject("DireccionIP4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DireccionIP4.AutoScroll = CType(resources.GetObject("DireccionIP4.AutoScroll"), Boolean)
        Me.DireccionIP4.AutoScrollMargin = CType(resources.GetObject("DireccionIP4.AutoScrollMargin"), System.Drawing.Size)
        Me.DireccionIP4.AutoScrollMinSize = CType(resources.GetObject("DireccionIP4.AutoScrollMinSize"), System.Drawing.Size)
        Me.DireccionIP4.BackgroundImage = CType(resources.GetObject("DireccionIP4.BackgroundImage"), System.Drawing.Image)
        Me.DireccionIP4.direccionIP = "255.255.255.255"
        Me.DireccionIP4.Dock = CType(resources.GetObject("DireccionIP4.Dock"), System.Windows.Forms.DockStyle)
        Me.DireccionIP4.Enabled = CType(resources.GetObject("DireccionIP4.Enabled"), Boolean)
        Me.DireccionIP4.Font = CType(resources.GetObject("DireccionIP4.Font"), System.Drawing.Font)
        Me.DireccionIP4.ImeMode = CType(resources.GetObject("DireccionIP4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DireccionIP4.Location = CType(resources.GetObject("DireccionIP4.Location"), System.Drawing.Point)
        Me.DireccionIP4.Name = "DireccionIP4"
        Me.DireccionIP4.RightToLeft = CType(resources.GetObject("DireccionIP4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DireccionIP4.Size = CType(resources.GetObject("DireccionIP4.Size"), System.Drawing.Size)
        Me.DireccionIP4.TabIndex = CType(resources.GetObject("DireccionIP4.TabIndex"), Integer)
        Me.DireccionIP4.Visible = CType(resources.GetObject("DireccionIP4.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = CType(resources.GetObject("Label11.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label11.ImageIndex = CType(resources.GetObject("Label11.ImageIndex"), Integer)
        Me.Label11.ImeMode = CType(resources.GetObject("Label11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.Point)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = CType(resources.GetObject("Label11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label11.Size = CType(resources.GetObject("Label11.Size"), System.Drawing.Size)
        Me.Label11.TabIndex = CType(resources.GetObject("Label11.TabIndex"), Integer)
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = CType(resources.GetObject("Label11.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = resources.GetString("Label12.AccessibleDescription")
        Me.Label12.AccessibleName = resources.GetString("Label12.AccessibleName")
        Me.Label12.Anchor = CType(resources.GetObject("Label12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = CType(resources.GetObject("Label12.AutoSize"), Boolean)
        Me.Label12.Dock = CType(resources.GetObject("Label12.Dock"), System.Windows.Forms.DockStyle)
        Me.Label12.Enabled = CType(resources.GetObject("Label12.Enabled"), Boolean)
        Me.Label12.Font = CType(resources.GetObject("Label12.Font"), System.Drawing.Font)
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = CType(resources.GetObject("Label12.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label12.ImageIndex = CType(resources.GetObject("Label12.ImageIndex"), Integer)
        Me.Label12.ImeMode = CType(resources.GetObject("Label12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.Point)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = CType(resources.GetObject("Label12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label12.Size = CType(resources.GetObject("Label12.Size"), System.Drawing.Size)
        Me.Label12.TabIndex = CType(resources.GetObject("Label12.TabIndex"), Integer)
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = CType(resources.GetObject("Label12.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label12.Visible = CType(resources.GetObject("Label12.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.llFinCfgGral)
        Me.GroupBox2.Controls.Add(Me.llSaveCfg)
        Me.GroupBox2.Controls.Add(Me.llReadCfgGral)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'llFinCfgGral
        '
        Me.llFinCfgGral.AccessibleDescription = resources.GetString("llFinCfgGral.AccessibleDescription")
        Me.llFinCfgGral.AccessibleName = resources.GetString("llFinCfgGral.AccessibleName")
        Me.llFinCfgGral.Anchor = CType(resources.GetObject("llFinCfgGral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.llFinCfgGral.AutoSize = CType(resources.GetObject("llFinCfgGral.AutoSize"), Boolean)
        Me.llFinCfgGral.Dock = CType(resources.GetObject("llFinCfgGral.Dock"), System.Windows.Forms.DockStyle)
        Me.llFinCfgGral.Enabled = CType(resources.GetObject("llFinCfgGral.Enabled"), Boolean)
        Me.llFinCfgGral.Font = CType(resources.GetObject("llFinCfgGral.Font"), System.Drawing.Font)
        Me.llFinCfgGral.Image = CType(resources.GetObject("llFinCfgGral.Image"), System.Drawing.Image)
        Me.llFinCfgGral.ImageAlign = CType(resources.GetObject("llFinCfgGral.ImageAlign"), System.Drawing.ContentAlignment)
        Me.llFinCfgGral.ImageIndex = CType(resources.GetObject("llFinCfgGral.ImageIndex"), Integer)
        Me.llFinCfgGral.ImeMode = CType(resources.GetObject("llFinCfgGral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.llFinCfgGral.LinkArea = CType(resources.GetObject("llFinCfgGral.LinkArea"), System.Windows.Forms.LinkArea)
        Me.llFinCfgGral.Location = CType(resources.GetObject("llFinCfgGral.Location"), System.Drawing.Point)
        Me.llFinCfgGral.Name = "llFinCfgGral"
        Me.llFinCfgGral.RightToLeft = CType(resources.GetObject("llFinCfgGral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.llFinCfgGral.Size = CType(resources.GetObject("llFinCfgGral.Size"), System.Drawing.Size)
        Me.llFinCfgGral.TabIndex = CType(resources.GetObject("llFinCfgGral.TabIndex"), Integer)
        Me.llFinCfgGral.TabStop = True
        Me.llFinCfgGral.Text = resources.GetString("llFinCfgGral.Text")
        Me.llFinCfgGral.TextAlign = CType(resources.GetObject("llFinCfgGral.TextAlign"), System.Drawing.ContentAlignment)
        Me.llFinCfgGral.Visible = CType(resources.GetObject("llFinCfgGral.Visible"), Boolean)
        '
        'llSaveCfg
        '
        Me.llSaveCfg.AccessibleDescription = resources.GetString("llSaveCfg.AccessibleDescription")
        Me.llSaveCfg.AccessibleName = resources.GetString("llSaveCfg.AccessibleName")
        Me.llSaveCfg.Anchor = CType(resources.GetObject("llSaveCfg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.llSaveCfg.AutoSize = CType(resources.GetObject("llSaveCfg.AutoSize"), Boolean)
        Me.llSaveCfg.Dock = CType(resources.GetObject("llSaveCfg.Dock"), System.Windows.Forms.DockStyle)
        Me.llSaveCfg.Enabled = CType(resources.GetObject("llSaveCfg.Enabled"), Boolean)
        Me.llSaveCfg.Font = CType(resources.GetObject("llSaveCfg.Font"), System.Drawing.Font)
        Me.llSaveCfg.Image = CType(resources.GetObject("llSaveCfg.Image"), System.Drawing.Image)
        Me.llSaveCfg.ImageAlign = CType(resources.GetObject("llSaveCfg.ImageAlign"), System.Drawing.ContentAlignment)
        Me.llSaveCfg.ImageIndex = CType(resources.GetObject("llSaveCfg.ImageIndex"), Integer)
        Me.llSaveCfg.ImeMode = CType(resources.GetObject("llSaveCfg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.llSaveCfg.LinkArea = CType(resources.GetObject("llSaveCfg.LinkArea"), System.Windows.Forms.LinkArea)
        Me.llSaveCfg.Location = CType(resources.GetObject("llSaveCfg.Location"), System.Drawing.Point)
        Me.llSaveCfg.Name = "llSaveCfg"
        Me.llSaveCfg.RightToLeft = CType(resources.GetObject("llSaveCfg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.llSaveCfg.Size = CType(resources.GetObject("llSaveCfg.Size"), System.Drawing.Size)
        Me.llSaveCfg.TabIndex = CType(resources.GetObject("llSaveCfg.TabIndex"), Integer)
        Me.llSaveCfg.TabStop = True
        Me.llSaveCfg.Text = resources.GetString("llSaveCfg.Text")
        Me.llSaveCfg.TextAlign = CType(resources.GetObject("llSaveCfg.TextAlign"), System.Drawing.ContentAlignment)
        Me.llSaveCfg.Visible = CType(resources.GetObject("llSaveCfg.Visible"), Boolean)
        '
        'llReadCfgGral
        '
        Me.llReadCfgGral.AccessibleDescription = resources.GetString("llReadCfgGral.AccessibleDescription")
        Me.llReadCfgGral.AccessibleName = resources.GetString("llReadCfgGral.AccessibleName")
        Me.llReadCfgGral.Anchor = CType(resources.GetObject("llReadCfgGral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.llReadCfgGral.AutoSize = CType(resources.GetObject("llReadCfgGral.AutoSize"), Boolean)
        Me.llReadCfgGral.Dock = CType(resources.GetObject("llReadCfgGral.Dock"), System.Windows.Forms.DockStyle)
        Me.llReadCfgGral.Enabled = CType(resources.GetObject("llReadCfgGral.Enabled"), Boolean)
        Me.llReadCfgGral.Font = CType(resources.GetObject("llReadCfgGral.Font"), System.Drawing.Font)
        Me.llReadCfgGral.Image = CType(resources.GetObject("llReadCfgGral.Image"), System.Drawing.Image)
        Me.llReadCfgGral.ImageAlign = CType(resources.GetObject("llReadCfgGral.ImageAlign"), System.Drawing.ContentAlignment)
        Me.llReadCfgGral.ImageIndex = CType(resources.GetObject("llReadCfgGral.ImageIndex"), Integer)
        Me.llReadCfgGral.ImeMode = CType(resources.GetObject("llReadCfgGral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.llReadCfgGral.LinkArea = CType(resources.GetObject("llReadCfgGral.LinkArea"), System.Windows.Forms.LinkArea)
        Me.llReadCfgGral.Location = CType(resources.GetObject("llReadCfgGral.Location"), System.Drawing.Point)
        Me.llReadCfgGral.Name = "llReadCfgGral"
        Me.llReadCfgGral.RightToLeft = CType(resources.GetObject("llReadCfgGral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.llReadCfgGral.Size = CType(resources.GetObject("llReadCfgGral.Size"), System.Drawing.Size)
        Me.llReadCfgGral.TabIndex = CType(resources.GetObject("llReadCfgGral.TabIndex"), Integer)
        Me.llReadCfgGral.TabStop = True
        Me.llReadCfgGral.Text = resources.GetString("llReadCfgGral.Text")
        Me.llReadCfgGral.TextAlign = CType(resources.GetObject("llReadCfgGral.TextAlign"), System.Drawing.ContentAlignment)
        Me.llReadCfgGral.Visible = CType(resources.GetObject("llReadCfgGral.Visible"), Boolean)
        '
        'frmPpal
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCerrar
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grpSignaltest)
        Me.Controls.Add(Me.grpSk4)
        Me.Controls.Add(Me.grpSk3)
        Me.Controls.Add(Me.grpSk2)
        Me.Controls.Add(Me.grpSk1)
        Me.Controls.Add(Me.grpCfgGral)
        Me.Controls.Add(Me.grpComm)
        Me.Controls.Add(Me.cmdAyuda)
        Me.Controls.Add(Me.btnCerrar)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmPpal"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grpSignaltest.ResumeLayout(False)
        Me.grpCfgGral.ResumeLayout(False)
        CType(Me.txtVentanaTx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriodoTX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpComm.ResumeLayout(False)
        Me.grpSk1.ResumeLayout(False)
        Me.gbSocket1.ResumeLayout(False)
        CType(Me.txtSocket1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSk2.ResumeLayout(False)
        Me.gbSocket2.ResumeLayout(False)
        CType(Me.txtSocket2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSk3.ResumeLayout(False)
        Me.gbSocket3.ResumeLayout(False)
        CType(Me.txtSocket3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSk4.ResumeLayout(False)
        Me.gbSocket4.ResumeLayout(False)
        CType(Me.txtSocket4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
