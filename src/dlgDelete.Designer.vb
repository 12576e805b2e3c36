Partial Public Class dlgDelete
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents ckbDontShow As System.Windows.Forms.CheckBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim componentResourceManager As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(dlgDelete))
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.ckbDontShow = New System.Windows.Forms.CheckBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.btnOK = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'PictureBox1
		'
		Me.PictureBox1.AccessibleDescription = componentResourceManager.GetString("PictureBox1.AccessibleDescription")
		Me.PictureBox1.AccessibleName = componentResourceManager.GetString("PictureBox1.AccessibleName")
		Me.PictureBox1.Anchor = CType(componentResourceManager.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.PictureBox1.BackgroundImage = CType(componentResourceManager.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
		Me.PictureBox1.Dock = CType(componentResourceManager.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
		Me.PictureBox1.Enabled = CType(componentResourceManager.GetObject("PictureBox1.Enabled"), Boolean)
		Me.PictureBox1.Font = CType(componentResourceManager.GetObject("PictureBox1.Font"), System.Drawing.Font)
		Me.PictureBox1.Image = CType(componentResourceManager.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.ImeMode = CType(componentResourceManager.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.PictureBox1.Location = CType(componentResourceManager.GetObject("PictureBox1.Location"), System.Drawing.Point)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.RightToLeft = CType(componentResourceManager.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.PictureBox1.Size = CType(componentResourceManager.GetObject("PictureBox1.Size"), System.Drawing.Size)
		Me.PictureBox1.SizeMode = CType(componentResourceManager.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
		Me.PictureBox1.TabIndex = CType(componentResourceManager.GetObject("PictureBox1.TabIndex"), Integer)
		Me.PictureBox1.TabStop = False
		Me.PictureBox1.Text = componentResourceManager.GetString("PictureBox1.Text")
		Me.PictureBox1.Visible = CType(componentResourceManager.GetObject("PictureBox1.Visible"), Boolean)
		'
		'ckbDontShow
		'
		Me.ckbDontShow.AccessibleDescription = componentResourceManager.GetString("ckbDontShow.AccessibleDescription")
		Me.ckbDontShow.AccessibleName = componentResourceManager.GetString("ckbDontShow.AccessibleName")
		Me.ckbDontShow.Anchor = CType(componentResourceManager.GetObject("ckbDontShow.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ckbDontShow.Appearance = CType(componentResourceManager.GetObject("ckbDontShow.Appearance"), System.Windows.Forms.Appearance)
		Me.ckbDontShow.BackgroundImage = CType(componentResourceManager.GetObject("ckbDontShow.BackgroundImage"), System.Drawing.Image)
		Me.ckbDontShow.CheckAlign = CType(componentResourceManager.GetObject("ckbDontShow.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ckbDontShow.Dock = CType(componentResourceManager.GetObject("ckbDontShow.Dock"), System.Windows.Forms.DockStyle)
		Me.ckbDontShow.Enabled = CType(componentResourceManager.GetObject("ckbDontShow.Enabled"), Boolean)
		Me.ckbDontShow.FlatStyle = CType(componentResourceManager.GetObject("ckbDontShow.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ckbDontShow.Font = CType(componentResourceManager.GetObject("ckbDontShow.Font"), System.Drawing.Font)
		Me.ckbDontShow.Image = CType(componentResourceManager.GetObject("ckbDontShow.Image"), System.Drawing.Image)
		Me.ckbDontShow.ImageAlign = CType(componentResourceManager.GetObject("ckbDontShow.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ckbDontShow.ImageIndex = CType(componentResourceManager.GetObject("ckbDontShow.ImageIndex"), Integer)
		Me.ckbDontShow.ImeMode = CType(componentResourceManager.GetObject("ckbDontShow.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ckbDontShow.Location = CType(componentResourceManager.GetObject("ckbDontShow.Location"), System.Drawing.Point)
		Me.ckbDontShow.Name = "ckbDontShow"
		Me.ckbDontShow.RightToLeft = CType(componentResourceManager.GetObject("ckbDontShow.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ckbDontShow.Size = CType(componentResourceManager.GetObject("ckbDontShow.Size"), System.Drawing.Size)
		Me.ckbDontShow.TabIndex = CType(componentResourceManager.GetObject("ckbDontShow.TabIndex"), Integer)
		Me.ckbDontShow.Text = componentResourceManager.GetString("ckbDontShow.Text")
		Me.ckbDontShow.TextAlign = CType(componentResourceManager.GetObject("ckbDontShow.TextAlign"), System.Drawing.ContentAlignment)
		Me.ckbDontShow.Visible = CType(componentResourceManager.GetObject("ckbDontShow.Visible"), Boolean)
		'
		'Label1
		'
		Me.Label1.AccessibleDescription = componentResourceManager.GetString("Label1.AccessibleDescription")
		Me.Label1.AccessibleName = componentResourceManager.GetString("Label1.AccessibleName")
		Me.Label1.Anchor = CType(componentResourceManager.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label1.AutoSize = CType(componentResourceManager.GetObject("Label1.AutoSize"), Boolean)
		Me.Label1.Dock = CType(componentResourceManager.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
		Me.Label1.Enabled = CType(componentResourceManager.GetObject("Label1.Enabled"), Boolean)
		Me.Label1.Font = CType(componentResourceManager.GetObject("Label1.Font"), System.Drawing.Font)
		Me.Label1.Image = CType(componentResourceManager.GetObject("Label1.Image"), System.Drawing.Image)
		Me.Label1.ImageAlign = CType(componentResourceManager.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label1.ImageIndex = CType(componentResourceManager.GetObject("Label1.ImageIndex"), Integer)
		Me.Label1.ImeMode = CType(componentResourceManager.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label1.Location = CType(componentResourceManager.GetObject("Label1.Location"), System.Drawing.Point)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = CType(componentResourceManager.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label1.Size = CType(componentResourceManager.GetObject("Label1.Size"), System.Drawing.Size)
		Me.Label1.TabIndex = CType(componentResourceManager.GetObject("Label1.TabIndex"), Integer)
		Me.Label1.Text = componentResourceManager.GetString("Label1.Text")
		Me.Label1.TextAlign = CType(componentResourceManager.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
		Me.Label1.Visible = CType(componentResourceManager.GetObject("Label1.Visible"), Boolean)
		'
		'btnOK
		'
		Me.btnOK.AccessibleDescription = componentResourceManager.GetString("btnOK.AccessibleDescription")
		Me.btnOK.AccessibleName = componentResourceManager.GetString("btnOK.AccessibleName")
		Me.btnOK.Anchor = CType(componentResourceManager.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.btnOK.BackgroundImage = CType(componentResourceManager.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
		Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Yes
		Me.btnOK.Dock = CType(componentResourceManager.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
		Me.btnOK.Enabled = CType(componentResourceManager.GetObject("btnOK.Enabled"), Boolean)
		Me.btnOK.FlatStyle = CType(componentResourceManager.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.btnOK.Font = CType(componentResourceManager.GetObject("btnOK.Font"), System.Drawing.Font)
		Me.btnOK.Image = CType(componentResourceManager.GetObject("btnOK.Image"), System.Drawing.Image)
		Me.btnOK.ImageAlign = CType(componentResourceManager.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
		Me.btnOK.ImageIndex = CType(componentResourceManager.GetObject("btnOK.ImageIndex"), Integer)
		Me.btnOK.ImeMode = CType(componentResourceManager.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
		Me.btnOK.Location = CType(componentResourceManager.GetObject("btnOK.Location"), System.Drawing.Point)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.RightToLeft = CType(componentResourceManager.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.btnOK.Size = CType(componentResourceManager.GetObject("btnOK.Size"), System.Drawing.Size)
		Me.btnOK.TabIndex = CType(componentResourceManager.GetObject("btnOK.TabIndex"), Integer)
		Me.btnOK.Text = componentResourceManager.GetString("btnOK.Text")
		Me.btnOK.TextAlign = CType(componentResourceManager.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
		Me.btnOK.Visible = CType(componentResourceManager.GetObject("btnOK.Visible"), Boolean)
		'
		'btnCancel
		'
		Me.btnCancel.AccessibleDescription = componentResourceManager.GetString("btnCancel.AccessibleDescription")
		Me.btnCancel.AccessibleName = componentResourceManager.GetString("btnCancel.AccessibleName")
		Me.btnCancel.Anchor = CType(componentResourceManager.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.BackgroundImage = CType(componentResourceManager.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Dock = CType(componentResourceManager.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
		Me.btnCancel.Enabled = CType(componentResourceManager.GetObject("btnCancel.Enabled"), Boolean)
		Me.btnCancel.FlatStyle = CType(componentResourceManager.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.btnCancel.Font = CType(componentResourceManager.GetObject("btnCancel.Font"), System.Drawing.Font)
		Me.btnCancel.Image = CType(componentResourceManager.GetObject("btnCancel.Image"), System.Drawing.Image)
		Me.btnCancel.ImageAlign = CType(componentResourceManager.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
		Me.btnCancel.ImageIndex = CType(componentResourceManager.GetObject("btnCancel.ImageIndex"), Integer)
		Me.btnCancel.ImeMode = CType(componentResourceManager.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
		Me.btnCancel.Location = CType(componentResourceManager.GetObject("btnCancel.Location"), System.Drawing.Point)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.RightToLeft = CType(componentResourceManager.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.btnCancel.Size = CType(componentResourceManager.GetObject("btnCancel.Size"), System.Drawing.Size)
		Me.btnCancel.TabIndex = CType(componentResourceManager.GetObject("btnCancel.TabIndex"), Integer)
		Me.btnCancel.Text = componentResourceManager.GetString("btnCancel.Text")
		Me.btnCancel.TextAlign = CType(componentResourceManager.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
		Me.btnCancel.Visible = CType(componentResourceManager.GetObject("btnCancel.Visible"), Boolean)
		'
		'dlgDelete
		'
		Me.AccessibleDescription = componentResourceManager.GetString("$this.AccessibleDescription")
		Me.AccessibleName = componentResourceManager.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(componentResourceManager.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(componentResourceManager.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(componentResourceManager.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(componentResourceManager.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackgroundImage = CType(componentResourceManager.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(componentResourceManager.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.ckbDontShow)
		Me.Controls.Add(Me.PictureBox1)
		Me.Enabled = CType(componentResourceManager.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(componentResourceManager.GetObject("$this.Font"), System.Drawing.Font)
		Me.Icon = CType(componentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(componentResourceManager.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(componentResourceManager.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximizeBox = False
		Me.MaximumSize = CType(componentResourceManager.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimizeBox = False
		Me.MinimumSize = CType(componentResourceManager.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "dlgDelete"
		Me.RightToLeft = CType(componentResourceManager.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(componentResourceManager.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = componentResourceManager.GetString("$this.Text")
		Me.TopMost = True
		Me.ResumeLayout(False)

	End Sub
End Class
