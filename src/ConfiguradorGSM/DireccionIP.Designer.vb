Partial Class DireccionIP
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtDirIP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDirIP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDirIP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDirIP3 As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DireccionIP))
        Me.txtDirIP1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDirIP2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDirIP4 = New System.Windows.Forms.TextBox
        Me.txtDirIP3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtDirIP1
        '
        Me.txtDirIP1.AccessibleDescription = resources.GetString("txtDirIP1.AccessibleDescription")
        Me.txtDirIP1.AccessibleName = resources.GetString("txtDirIP1.AccessibleName")
        Me.txtDirIP1.Anchor = CType(resources.GetObject("txtDirIP1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDirIP1.AutoSize = CType(resources.GetObject("txtDirIP1.AutoSize"), Boolean)
        Me.txtDirIP1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDirIP1.BackgroundImage = CType(resources.GetObject("txtDirIP1.BackgroundImage"), System.Drawing.Image)
        Me.txtDirIP1.Dock = CType(resources.GetObject("txtDirIP1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDirIP1.Enabled = CType(resources.GetObject("txtDirIP1.Enabled"), Boolean)
        Me.txtDirIP1.Font = CType(resources.GetObject("txtDirIP1.Font"), System.Drawing.Font)
        Me.txtDirIP1.ImeMode = CType(resources.GetObject("txtDirIP1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDirIP1.Location = CType(resources.GetObject("txtDirIP1.Location"), System.Drawing.Point)
        Me.txtDirIP1.MaxLength = CType(resources.GetObject("txtDirIP1.MaxLength"), Integer)
        Me.txtDirIP1.Multiline = CType(resources.GetObject("txtDirIP1.Multiline"), Boolean)
        Me.txtDirIP1.Name = "txtDirIP1"
        Me.txtDirIP1.PasswordChar = CType(resources.GetObject("txtDirIP1.PasswordChar"), Char)
        Me.txtDirIP1.RightToLeft = CType(resources.GetObject("txtDirIP1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDirIP1.ScrollBars = CType(resources.GetObject("txtDirIP1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtDirIP1.Size = CType(resources.GetObject("txtDirIP1.Size"), System.Drawing.Size)
        Me.txtDirIP1.TabIndex = CType(resources.GetObject("txtDirIP1.TabIndex"), Integer)
        Me.txtDirIP1.Text = resources.GetString("txtDirIP1.Text")
        Me.txtDirIP1.TextAlign = CType(resources.GetObject("txtDirIP1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtDirIP1.Visible = CType(resources.GetObject("txtDirIP1.Visible"), Boolean)
        Me.txtDirIP1.WordWrap = CType(resources.GetObject("txtDirIP1.WordWrap"), Boolean)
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
        'txtDirIP2
        '
        Me.txtDirIP2.AccessibleDescription = resources.GetString("txtDirIP2.AccessibleDescription")
        Me.txtDirIP2.AccessibleName = resources.GetString("txtDirIP2.AccessibleName")
        Me.txtDirIP2.Anchor = CType(resources.GetObject("txtDirIP2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDirIP2.AutoSize = CType(resources.GetObject("txtDirIP2.AutoSize"), Boolean)
        Me.txtDirIP2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDirIP2.BackgroundImage = CType(resources.GetObject("txtDirIP2.BackgroundImage"), System.Drawing.Image)
        Me.txtDirIP2.Dock = CType(resources.GetObject("txtDirIP2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDirIP2.Enabled = CType(resources.GetObject("txtDirIP2.Enabled"), Boolean)
        Me.txtDirIP2.Font = CType(resources.GetObject("txtDirIP2.Font"), System.Drawing.Font)
        Me.txtDirIP2.ImeMode = CType(resources.GetObject("txtDirIP2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDirIP2.Location = CType(resources.GetObject("txtDirIP2.Location"), System.Drawing.Point)
        Me.txtDirIP2.MaxLength = CType(resources.GetObject("txtDirIP2.MaxLength"), Integer)
        Me.txtDirIP2.Multiline = CType(resources.GetObject("txtDirIP2.Multiline"), Boolean)
        Me.txtDirIP2.Name = "txtDirIP2"
        Me.txtDirIP2.PasswordChar = CType(resources.GetObject("txtDirIP2.PasswordChar"), Char)
        Me.txtDirIP2.RightToLeft = CType(resources.GetObject("txtDirIP2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDirIP2.ScrollBars = CType(resources.GetObject("txtDirIP2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtDirIP2.Size = CType(resources.GetObject("txtDirIP2.Size"), System.Drawing.Size)
        Me.txtDirIP2.TabIndex = CType(resources.GetObject("txtDirIP2.TabIndex"), Integer)
        Me.txtDirIP2.Text = resources.GetString("txtDirIP2.Text")
        Me.txtDirIP2.TextAlign = CType(resources.GetObject("txtDirIP2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtDirIP2.Visible = CType(resources.GetObject("txtDirIP2.Visible"), Boolean)
        Me.txtDirIP2.WordWrap = CType(resources.GetObject("txtDirIP2.WordWrap"), Boolean)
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
        'txtDirIP4
        '
        Me.txtDirIP4.AccessibleDescription = resources.GetString("txtDirIP4.AccessibleDescription")
        Me.txtDirIP4.AccessibleName = resources.GetString("txtDirIP4.AccessibleName")
        Me.txtDirIP4.Anchor = CType(resources.GetObject("txtDirIP4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDirIP4.AutoSize = CType(resources.GetObject("txtDirIP4.AutoSize"), Boolean)
        Me.txtDirIP4.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDirIP4.BackgroundImage = CType(resources.GetObject("txtDirIP4.BackgroundImage"), System.Drawing.Image)
        Me.txtDirIP4.Dock = CType(resources.GetObject("txtDirIP4.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDirIP4.Enabled = CType(resources.GetObject("txtDirIP4.Enabled"), Boolean)
        Me.txtDirIP4.Font = CType(resources.GetObject("txtDirIP4.Font"), System.Drawing.Font)
        Me.txtDirIP4.ImeMode = CType(resources.GetObject("txtDirIP4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDirIP4.Location = CType(resources.GetObject("txtDirIP4.Location"), System.Drawing.Point)
        Me.txtDirIP4.MaxLength = CType(resources.GetObject("txtDirIP4.MaxLength"), Integer)
        Me.txtDirIP4.Multiline = CType(resources.GetObject("txtDirIP4.Multiline"), Boolean)
        Me.txtDirIP4.Name = "txtDirIP4"
        Me.txtDirIP4.PasswordChar = CType(resources.GetObject("txtDirIP4.PasswordChar"), Char)
        Me.txtDirIP4.RightToLeft = CType(resources.GetObject("txtDirIP4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDirIP4.ScrollBars = CType(resources.GetObject("txtDirIP4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtDirIP4.Size = CType(resources.GetObject("txtDirIP4.Size"), System.Drawing.Size)
        Me.txtDirIP4.TabIndex = CType(resources.GetObject("txtDirIP4.TabIndex"), Integer)
        Me.txtDirIP4.Text = resources.GetString("txtDirIP4.Text")
        Me.txtDirIP4.TextAlign = CType(resources.GetObject("txtDirIP4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtDirIP4.Visible = CType(resources.GetObject("txtDirIP4.Visible"), Boolean)
        Me.txtDirIP4.WordWrap = CType(resources.GetObject("txtDirIP4.WordWrap"), Boolean)
        '
        'txtDirIP3
        '
        Me.txtDirIP3.AccessibleDescription = resources.GetString("txtDirIP3.AccessibleDescription")
        Me.txtDirIP3.AccessibleName = resources.GetString("txtDirIP3.AccessibleName")
        Me.txtDirIP3.Anchor = CType(resources.GetObject("txtDirIP3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDirIP3.AutoSize = CType(resources.GetObject("txtDirIP3.AutoSize"), Boolean)
        Me.txtDirIP3.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDirIP3.BackgroundImage = CType(resources.GetObject("txtDirIP3.BackgroundImage"), System.Drawing.Image)
        Me.txtDirIP3.Dock = CType(resources.GetObject("txtDirIP3.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDirIP3.Enabled = CType(resources.GetObject("txtDirIP3.Enabled"), Boolean)
        Me.txtDirIP3.Font = CType(resources.GetObject("txtDirIP3.Font"), System.Drawing.Font)
        Me.txtDirIP3.ImeMode = CType(resources.GetObject("txtDirIP3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDirIP3.Location = CType(resources.GetObject("txtDirIP3.Location"), System.Drawing.Point)
        Me.txtDirIP3.MaxLength = CType(resources.GetObject("txtDirIP3.MaxLength"), Integer)
        Me.txtDirIP3.Multiline = CType(resources.GetObject("txtDirIP3.Multiline"), Boolean)
        Me.txtDirIP3.Name = "txtDirIP3"
        Me.txtDirIP3.PasswordChar = CType(resources.GetObject("txtDirIP3.PasswordChar"), Char)
        Me.txtDirIP3.RightToLeft = CType(resources.GetObject("txtDirIP3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDirIP3.ScrollBars = CType(resources.GetObject("txtDirIP3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtDirIP3.Size = CType(resources.GetObject("txtDirIP3.Size"), System.Drawing.Size)
        Me.txtDirIP3.TabIndex = CType(resources.GetObject("txtDirIP3.TabIndex"), Integer)
        Me.txtDirIP3.Text = resources.GetString("txtDirIP3.Text")
        Me.txtDirIP3.TextAlign = CType(resources.GetObject("txtDirIP3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtDirIP3.Visible = CType(resources.GetObject("txtDirIP3.Visible"), Boolean)
        Me.txtDirIP3.WordWrap = CType(resources.GetObject("txtDirIP3.WordWrap"), Boolean)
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
        'DireccionIP
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.txtDirIP4)
        Me.Controls.Add(Me.txtDirIP3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDirIP2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDirIP1)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.Name = "DireccionIP"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Size = CType(resources.GetObject("$this.Size"), System.Drawing.Size)
        Me.ResumeLayout(False)

    End Sub

End Class
