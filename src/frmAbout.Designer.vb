Partial Class frmAbout
#Region " Windows Form Designer generated code "

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNET As System.Windows.Forms.Label
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents lblTeam As System.Windows.Forms.Label
    Friend WithEvents txtContributorsold As System.Windows.Forms.RichTextBox
    Friend WithEvents txtContributors As System.Windows.Forms.RichTextBox

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
		Me.Button1 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.lblVer = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.lblNET = New System.Windows.Forms.Label
		Me.lblTeam = New System.Windows.Forms.Label
		Me.txtContributorsold = New System.Windows.Forms.RichTextBox
		Me.txtContributors = New System.Windows.Forms.RichTextBox
		Me.SuspendLayout()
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
		'Label1
		'
		Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
		Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
		Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
		Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
		Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
		Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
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
		'lblVer
		'
		Me.lblVer.AccessibleDescription = resources.GetString("lblVer.AccessibleDescription")
		Me.lblVer.AccessibleName = resources.GetString("lblVer.AccessibleName")
		Me.lblVer.Anchor = CType(resources.GetObject("lblVer.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblVer.AutoSize = CType(resources.GetObject("lblVer.AutoSize"), Boolean)
		Me.lblVer.BackColor = System.Drawing.Color.Transparent
		Me.lblVer.Dock = CType(resources.GetObject("lblVer.Dock"), System.Windows.Forms.DockStyle)
		Me.lblVer.Enabled = CType(resources.GetObject("lblVer.Enabled"), Boolean)
		Me.lblVer.Font = CType(resources.GetObject("lblVer.Font"), System.Drawing.Font)
		Me.lblVer.ForeColor = System.Drawing.Color.SteelBlue
		Me.lblVer.Image = CType(resources.GetObject("lblVer.Image"), System.Drawing.Image)
		Me.lblVer.ImageAlign = CType(resources.GetObject("lblVer.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblVer.ImageIndex = CType(resources.GetObject("lblVer.ImageIndex"), Integer)
		Me.lblVer.ImeMode = CType(resources.GetObject("lblVer.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblVer.Location = CType(resources.GetObject("lblVer.Location"), System.Drawing.Point)
		Me.lblVer.Name = "lblVer"
		Me.lblVer.RightToLeft = CType(resources.GetObject("lblVer.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblVer.Size = CType(resources.GetObject("lblVer.Size"), System.Drawing.Size)
		Me.lblVer.TabIndex = CType(resources.GetObject("lblVer.TabIndex"), Integer)
		Me.lblVer.Text = resources.GetString("lblVer.Text")
		Me.lblVer.TextAlign = CType(resources.GetObject("lblVer.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblVer.Visible = CType(resources.GetObject("lblVer.Visible"), Boolean)
		'
		'Label3
		'
		Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
		Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
		Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
		Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
		Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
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
		'PictureBox2
		'
		Me.PictureBox2.AccessibleDescription = resources.GetString("PictureBox2.AccessibleDescription")
		Me.PictureBox2.AccessibleName = resources.GetString("PictureBox2.AccessibleName")
		Me.PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
		Me.PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
		Me.PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
		Me.PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
		Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
		Me.PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
		Me.PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
		Me.PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
		Me.PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
		Me.PictureBox2.TabStop = False
		Me.PictureBox2.Text = resources.GetString("PictureBox2.Text")
		Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
		'
		'lblNET
		'
		Me.lblNET.AccessibleDescription = resources.GetString("lblNET.AccessibleDescription")
		Me.lblNET.AccessibleName = resources.GetString("lblNET.AccessibleName")
		Me.lblNET.Anchor = CType(resources.GetObject("lblNET.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblNET.AutoSize = CType(resources.GetObject("lblNET.AutoSize"), Boolean)
		Me.lblNET.Dock = CType(resources.GetObject("lblNET.Dock"), System.Windows.Forms.DockStyle)
		Me.lblNET.Enabled = CType(resources.GetObject("lblNET.Enabled"), Boolean)
		Me.lblNET.Font = CType(resources.GetObject("lblNET.Font"), System.Drawing.Font)
		Me.lblNET.Image = CType(resources.GetObject("lblNET.Image"), System.Drawing.Image)
		Me.lblNET.ImageAlign = CType(resources.GetObject("lblNET.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblNET.ImageIndex = CType(resources.GetObject("lblNET.ImageIndex"), Integer)
		Me.lblNET.ImeMode = CType(resources.GetObject("lblNET.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblNET.Location = CType(resources.GetObject("lblNET.Location"), System.Drawing.Point)
		Me.lblNET.Name = "lblNET"
		Me.lblNET.RightToLeft = CType(resources.GetObject("lblNET.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblNET.Size = CType(resources.GetObject("lblNET.Size"), System.Drawing.Size)
		Me.lblNET.TabIndex = CType(resources.GetObject("lblNET.TabIndex"), Integer)
		Me.lblNET.Text = resources.GetString("lblNET.Text")
		Me.lblNET.TextAlign = CType(resources.GetObject("lblNET.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblNET.Visible = CType(resources.GetObject("lblNET.Visible"), Boolean)
		'
		'lblTeam
		'
		Me.lblTeam.AccessibleDescription = resources.GetString("lblTeam.AccessibleDescription")
		Me.lblTeam.AccessibleName = resources.GetString("lblTeam.AccessibleName")
		Me.lblTeam.Anchor = CType(resources.GetObject("lblTeam.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblTeam.AutoSize = CType(resources.GetObject("lblTeam.AutoSize"), Boolean)
		Me.lblTeam.Dock = CType(resources.GetObject("lblTeam.Dock"), System.Windows.Forms.DockStyle)
		Me.lblTeam.Enabled = CType(resources.GetObject("lblTeam.Enabled"), Boolean)
		Me.lblTeam.Font = CType(resources.GetObject("lblTeam.Font"), System.Drawing.Font)
		Me.lblTeam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTeam.Image = CType(resources.GetObject("lblTeam.Image"), System.Drawing.Image)
		Me.lblTeam.ImageAlign = CType(resources.GetObject("lblTeam.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblTeam.ImageIndex = CType(resources.GetObject("lblTeam.ImageIndex"), Integer)
		Me.lblTeam.ImeMode = CType(resources.GetObject("lblTeam.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblTeam.Location = CType(resources.GetObject("lblTeam.Location"), System.Drawing.Point)
		Me.lblTeam.Name = "lblTeam"
		Me.lblTeam.RightToLeft = CType(resources.GetObject("lblTeam.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblTeam.Size = CType(resources.GetObject("lblTeam.Size"), System.Drawing.Size)
		Me.lblTeam.TabIndex = CType(resources.GetObject("lblTeam.TabIndex"), Integer)
		Me.lblTeam.Text = resources.GetString("lblTeam.Text")
		Me.lblTeam.TextAlign = CType(resources.GetObject("lblTeam.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblTeam.Visible = CType(resources.GetObject("lblTeam.Visible"), Boolean)
		'
		'txtContributorsold
		'
		Me.txtContributorsold.AccessibleDescription = resources.GetString("txtContributorsold.AccessibleDescription")
		Me.txtContributorsold.AccessibleName = resources.GetString("txtContributorsold.AccessibleName")
		Me.txtContributorsold.Anchor = CType(resources.GetObject("txtContributorsold.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.txtContributorsold.AutoSize = CType(resources.GetObject("txtContributorsold.AutoSize"), Boolean)
		Me.txtContributorsold.BackgroundImage = CType(resources.GetObject("txtContributorsold.BackgroundImage"), System.Drawing.Image)
		Me.txtContributorsold.BulletIndent = CType(resources.GetObject("txtContributorsold.BulletIndent"), Integer)
		Me.txtContributorsold.Dock = CType(resources.GetObject("txtContributorsold.Dock"), System.Windows.Forms.DockStyle)
		Me.txtContributorsold.Enabled = CType(resources.GetObject("txtContributorsold.Enabled"), Boolean)
		Me.txtContributorsold.Font = CType(resources.GetObject("txtContributorsold.Font"), System.Drawing.Font)
		Me.txtContributorsold.ImeMode = CType(resources.GetObject("txtContributorsold.ImeMode"), System.Windows.Forms.ImeMode)
		Me.txtContributorsold.Location = CType(resources.GetObject("txtContributorsold.Location"), System.Drawing.Point)
		Me.txtContributorsold.MaxLength = CType(resources.GetObject("txtContributorsold.MaxLength"), Integer)
		Me.txtContributorsold.Multiline = CType(resources.GetObject("txtContributorsold.Multiline"), Boolean)
		Me.txtContributorsold.Name = "txtContributorsold"
		Me.txtContributorsold.ReadOnly = True
		Me.txtContributorsold.RightMargin = CType(resources.GetObject("txtContributorsold.RightMargin"), Integer)
		Me.txtContributorsold.RightToLeft = CType(resources.GetObject("txtContributorsold.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.txtContributorsold.ScrollBars = CType(resources.GetObject("txtContributorsold.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		Me.txtContributorsold.Size = CType(resources.GetObject("txtContributorsold.Size"), System.Drawing.Size)
		Me.txtContributorsold.TabIndex = CType(resources.GetObject("txtContributorsold.TabIndex"), Integer)
		Me.txtContributorsold.Text = resources.GetString("txtContributorsold.Text")
		Me.txtContributorsold.Visible = CType(resources.GetObject("txtContributorsold.Visible"), Boolean)
		Me.txtContributorsold.WordWrap = CType(resources.GetObject("txtContributorsold.WordWrap"), Boolean)
		Me.txtContributorsold.ZoomFactor = CType(resources.GetObject("txtContributorsold.ZoomFactor"), Single)
		'
		'txtContributors
		'
		Me.txtContributors.AccessibleDescription = resources.GetString("txtContributors.AccessibleDescription")
		Me.txtContributors.AccessibleName = resources.GetString("txtContributors.AccessibleName")
		Me.txtContributors.Anchor = CType(resources.GetObject("txtContributors.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.txtContributors.AutoSize = CType(resources.GetObject("txtContributors.AutoSize"), Boolean)
		Me.txtContributors.BackgroundImage = CType(resources.GetObject("txtContributors.BackgroundImage"), System.Drawing.Image)
		Me.txtContributors.BulletIndent = CType(resources.GetObject("txtContributors.BulletIndent"), Integer)
		Me.txtContributors.Dock = CType(resources.GetObject("txtContributors.Dock"), System.Windows.Forms.DockStyle)
		Me.txtContributors.Enabled = CType(resources.GetObject("txtContributors.Enabled"), Boolean)
		Me.txtContributors.Font = CType(resources.GetObject("txtContributors.Font"), System.Drawing.Font)
		Me.txtContributors.ImeMode = CType(resources.GetObject("txtContributors.ImeMode"), System.Windows.Forms.ImeMode)
		Me.txtContributors.Location = CType(resources.GetObject("txtContributors.Location"), System.Drawing.Point)
		Me.txtContributors.MaxLength = CType(resources.GetObject("txtContributors.MaxLength"), Integer)
		Me.txtContributors.Multiline = CType(resources.GetObject("txtContributors.Multiline"), Boolean)
		Me.txtContributors.Name = "txtContributors"
		Me.txtContributors.ReadOnly = True
		Me.txtContributors.RightMargin = CType(resources.GetObject("txtContributors.RightMargin"), Integer)
		Me.txtContributors.RightToLeft = CType(resources.GetObject("txtContributors.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.txtContributors.ScrollBars = CType(resources.GetObject("txtContributors.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		Me.txtContributors.Size = CType(resources.GetObject("txtContributors.Size"), System.Drawing.Size)
		Me.txtContributors.TabIndex = CType(resources.GetObject("txtContributors.TabIndex"), Integer)
		Me.txtContributors.Text = resources.GetString("txtContributors.Text")
		Me.txtContributors.Visible = CType(resources.GetObject("txtContributors.Visible"), Boolean)
		Me.txtContributors.WordWrap = CType(resources.GetObject("txtContributors.WordWrap"), Boolean)
		Me.txtContributors.ZoomFactor = CType(resources.GetObject("txtContributors.ZoomFactor"), Single)
		'
		'frmAbout
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.txtContributors)
		Me.Controls.Add(Me.txtContributorsold)
		Me.Controls.Add(Me.lblVer)
		Me.Controls.Add(Me.PictureBox2)
		Me.Controls.Add(Me.lblTeam)
		Me.Controls.Add(Me.lblNET)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Button1)
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.ForeColor = System.Drawing.SystemColors.Desktop
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximizeBox = False
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimizeBox = False
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "frmAbout"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ShowInTaskbar = False
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.TopMost = True
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
