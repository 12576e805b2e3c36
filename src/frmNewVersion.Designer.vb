Partial Public Class frmNewVersion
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

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents lblCurrentV As System.Windows.Forms.Label
	Friend WithEvents lblCurrent As System.Windows.Forms.Label
	Friend WithEvents lblNewV As System.Windows.Forms.Label
	Friend WithEvents lblNew As System.Windows.Forms.Label
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnVisitSite As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewVersion))
		Me.lblCurrentV = New System.Windows.Forms.Label
		Me.lblCurrent = New System.Windows.Forms.Label
		Me.lblNewV = New System.Windows.Forms.Label
		Me.lblNew = New System.Windows.Forms.Label
		Me.btnClose = New System.Windows.Forms.Button
		Me.btnVisitSite = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'lblCurrentV
		'
		Me.lblCurrentV.AccessibleDescription = resources.GetString("lblCurrentV.AccessibleDescription")
		Me.lblCurrentV.AccessibleName = resources.GetString("lblCurrentV.AccessibleName")
		Me.lblCurrentV.Anchor = CType(resources.GetObject("lblCurrentV.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblCurrentV.AutoSize = CType(resources.GetObject("lblCurrentV.AutoSize"), Boolean)
		Me.lblCurrentV.Dock = CType(resources.GetObject("lblCurrentV.Dock"), System.Windows.Forms.DockStyle)
		Me.lblCurrentV.Enabled = CType(resources.GetObject("lblCurrentV.Enabled"), Boolean)
		Me.lblCurrentV.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblCurrentV.Font = CType(resources.GetObject("lblCurrentV.Font"), System.Drawing.Font)
		Me.lblCurrentV.Image = CType(resources.GetObject("lblCurrentV.Image"), System.Drawing.Image)
		Me.lblCurrentV.ImageAlign = CType(resources.GetObject("lblCurrentV.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblCurrentV.ImageIndex = CType(resources.GetObject("lblCurrentV.ImageIndex"), Integer)
		Me.lblCurrentV.ImeMode = CType(resources.GetObject("lblCurrentV.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblCurrentV.Location = CType(resources.GetObject("lblCurrentV.Location"), System.Drawing.Point)
		Me.lblCurrentV.Name = "lblCurrentV"
		Me.lblCurrentV.RightToLeft = CType(resources.GetObject("lblCurrentV.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblCurrentV.Size = CType(resources.GetObject("lblCurrentV.Size"), System.Drawing.Size)
		Me.lblCurrentV.TabIndex = CType(resources.GetObject("lblCurrentV.TabIndex"), Integer)
		Me.lblCurrentV.Text = resources.GetString("lblCurrentV.Text")
		Me.lblCurrentV.TextAlign = CType(resources.GetObject("lblCurrentV.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblCurrentV.Visible = CType(resources.GetObject("lblCurrentV.Visible"), Boolean)
		'
		'lblCurrent
		'
		Me.lblCurrent.AccessibleDescription = resources.GetString("lblCurrent.AccessibleDescription")
		Me.lblCurrent.AccessibleName = resources.GetString("lblCurrent.AccessibleName")
		Me.lblCurrent.Anchor = CType(resources.GetObject("lblCurrent.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblCurrent.AutoSize = CType(resources.GetObject("lblCurrent.AutoSize"), Boolean)
		Me.lblCurrent.Dock = CType(resources.GetObject("lblCurrent.Dock"), System.Windows.Forms.DockStyle)
		Me.lblCurrent.Enabled = CType(resources.GetObject("lblCurrent.Enabled"), Boolean)
		Me.lblCurrent.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblCurrent.Font = CType(resources.GetObject("lblCurrent.Font"), System.Drawing.Font)
		Me.lblCurrent.Image = CType(resources.GetObject("lblCurrent.Image"), System.Drawing.Image)
		Me.lblCurrent.ImageAlign = CType(resources.GetObject("lblCurrent.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblCurrent.ImageIndex = CType(resources.GetObject("lblCurrent.ImageIndex"), Integer)
		Me.lblCurrent.ImeMode = CType(resources.GetObject("lblCurrent.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblCurrent.Location = CType(resources.GetObject("lblCurrent.Location"), System.Drawing.Point)
		Me.lblCurrent.Name = "lblCurrent"
		Me.lblCurrent.RightToLeft = CType(resources.GetObject("lblCurrent.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblCurrent.Size = CType(resources.GetObject("lblCurrent.Size"), System.Drawing.Size)
		Me.lblCurrent.TabIndex = CType(resources.GetObject("lblCurrent.TabIndex"), Integer)
		Me.lblCurrent.Text = resources.GetString("lblCurrent.Text")
		Me.lblCurrent.TextAlign = CType(resources.GetObject("lblCurrent.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblCurrent.Visible = CType(resources.GetObject("lblCurrent.Visible"), Boolean)
		'
		'lblNewV
		'
		Me.lblNewV.AccessibleDescription = resources.GetString("lblNewV.AccessibleDescription")
		Me.lblNewV.AccessibleName = resources.GetString("lblNewV.AccessibleName")
		Me.lblNewV.Anchor = CType(resources.GetObject("lblNewV.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblNewV.AutoSize = CType(resources.GetObject("lblNewV.AutoSize"), Boolean)
		Me.lblNewV.Dock = CType(resources.GetObject("lblNewV.Dock"), System.Windows.Forms.DockStyle)
		Me.lblNewV.Enabled = CType(resources.GetObject("lblNewV.Enabled"), Boolean)
		Me.lblNewV.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblNewV.Font = CType(resources.GetObject("lblNewV.Font"), System.Drawing.Font)
		Me.lblNewV.Image = CType(resources.GetObject("lblNewV.Image"), System.Drawing.Image)
		Me.lblNewV.ImageAlign = CType(resources.GetObject("lblNewV.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblNewV.ImageIndex = CType(resources.GetObject("lblNewV.ImageIndex"), Integer)
		Me.lblNewV.ImeMode = CType(resources.GetObject("lblNewV.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblNewV.Location = CType(resources.GetObject("lblNewV.Location"), System.Drawing.Point)
		Me.lblNewV.Name = "lblNewV"
		Me.lblNewV.RightToLeft = CType(resources.GetObject("lblNewV.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblNewV.Size = CType(resources.GetObject("lblNewV.Size"), System.Drawing.Size)
		Me.lblNewV.TabIndex = CType(resources.GetObject("lblNewV.TabIndex"), Integer)
		Me.lblNewV.Text = resources.GetString("lblNewV.Text")
		Me.lblNewV.TextAlign = CType(resources.GetObject("lblNewV.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblNewV.Visible = CType(resources.GetObject("lblNewV.Visible"), Boolean)
		'
		'lblNew
		'
		Me.lblNew.AccessibleDescription = resources.GetString("lblNew.AccessibleDescription")
		Me.lblNew.AccessibleName = resources.GetString("lblNew.AccessibleName")
		Me.lblNew.Anchor = CType(resources.GetObject("lblNew.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblNew.AutoSize = CType(resources.GetObject("lblNew.AutoSize"), Boolean)
		Me.lblNew.Dock = CType(resources.GetObject("lblNew.Dock"), System.Windows.Forms.DockStyle)
		Me.lblNew.Enabled = CType(resources.GetObject("lblNew.Enabled"), Boolean)
		Me.lblNew.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblNew.Font = CType(resources.GetObject("lblNew.Font"), System.Drawing.Font)
		Me.lblNew.Image = CType(resources.GetObject("lblNew.Image"), System.Drawing.Image)
		Me.lblNew.ImageAlign = CType(resources.GetObject("lblNew.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblNew.ImageIndex = CType(resources.GetObject("lblNew.ImageIndex"), Integer)
		Me.lblNew.ImeMode = CType(resources.GetObject("lblNew.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblNew.Location = CType(resources.GetObject("lblNew.Location"), System.Drawing.Point)
		Me.lblNew.Name = "lblNew"
		Me.lblNew.RightToLeft = CType(resources.GetObject("lblNew.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblNew.Size = CType(resources.GetObject("lblNew.Size"), System.Drawing.Size)
		Me.lblNew.TabIndex = CType(resources.GetObject("lblNew.TabIndex"), Integer)
		Me.lblNew.Text = resources.GetString("lblNew.Text")
		Me.lblNew.TextAlign = CType(resources.GetObject("lblNew.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblNew.Visible = CType(resources.GetObject("lblNew.Visible"), Boolean)
		'
		'btnClose
		'
		Me.btnClose.AccessibleDescription = resources.GetString("btnClose.AccessibleDescription")
		Me.btnClose.AccessibleName = resources.GetString("btnClose.AccessibleName")
		Me.btnClose.Anchor = CType(resources.GetObject("btnClose.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
		Me.btnClose.Dock = CType(resources.GetObject("btnClose.Dock"), System.Windows.Forms.DockStyle)
		Me.btnClose.Enabled = CType(resources.GetObject("btnClose.Enabled"), Boolean)
		Me.btnClose.FlatStyle = CType(resources.GetObject("btnClose.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.btnClose.Font = CType(resources.GetObject("btnClose.Font"), System.Drawing.Font)
		Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
		Me.btnClose.ImageAlign = CType(resources.GetObject("btnClose.ImageAlign"), System.Drawing.ContentAlignment)
		Me.btnClose.ImageIndex = CType(resources.GetObject("btnClose.ImageIndex"), Integer)
		Me.btnClose.ImeMode = CType(resources.GetObject("btnClose.ImeMode"), System.Windows.Forms.ImeMode)
		Me.btnClose.Location = CType(resources.GetObject("btnClose.Location"), System.Drawing.Point)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.RightToLeft = CType(resources.GetObject("btnClose.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.btnClose.Size = CType(resources.GetObject("btnClose.Size"), System.Drawing.Size)
		Me.btnClose.TabIndex = CType(resources.GetObject("btnClose.TabIndex"), Integer)
		Me.btnClose.Text = resources.GetString("btnClose.Text")
		Me.btnClose.TextAlign = CType(resources.GetObject("btnClose.TextAlign"), System.Drawing.ContentAlignment)
		Me.btnClose.Visible = CType(resources.GetObject("btnClose.Visible"), Boolean)
		'
		'btnVisitSite
		'
		Me.btnVisitSite.AccessibleDescription = resources.GetString("btnVisitSite.AccessibleDescription")
		Me.btnVisitSite.AccessibleName = resources.GetString("btnVisitSite.AccessibleName")
		Me.btnVisitSite.Anchor = CType(resources.GetObject("btnVisitSite.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.btnVisitSite.BackgroundImage = CType(resources.GetObject("btnVisitSite.BackgroundImage"), System.Drawing.Image)
		Me.btnVisitSite.Dock = CType(resources.GetObject("btnVisitSite.Dock"), System.Windows.Forms.DockStyle)
		Me.btnVisitSite.Enabled = CType(resources.GetObject("btnVisitSite.Enabled"), Boolean)
		Me.btnVisitSite.FlatStyle = CType(resources.GetObject("btnVisitSite.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.btnVisitSite.Font = CType(resources.GetObject("btnVisitSite.Font"), System.Drawing.Font)
		Me.btnVisitSite.Image = CType(resources.GetObject("btnVisitSite.Image"), System.Drawing.Image)
		Me.btnVisitSite.ImageAlign = CType(resources.GetObject("btnVisitSite.ImageAlign"), System.Drawing.ContentAlignment)
		Me.btnVisitSite.ImageIndex = CType(resources.GetObject("btnVisitSite.ImageIndex"), Integer)
		Me.btnVisitSite.ImeMode = CType(resources.GetObject("btnVisitSite.ImeMode"), System.Windows.Forms.ImeMode)
		Me.btnVisitSite.Location = CType(resources.GetObject("btnVisitSite.Location"), System.Drawing.Point)
		Me.btnVisitSite.Name = "btnVisitSite"
		Me.btnVisitSite.RightToLeft = CType(resources.GetObject("btnVisitSite.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.btnVisitSite.Size = CType(resources.GetObject("btnVisitSite.Size"), System.Drawing.Size)
		Me.btnVisitSite.TabIndex = CType(resources.GetObject("btnVisitSite.TabIndex"), Integer)
		Me.btnVisitSite.Text = resources.GetString("btnVisitSite.Text")
		Me.btnVisitSite.TextAlign = CType(resources.GetObject("btnVisitSite.TextAlign"), System.Drawing.ContentAlignment)
		Me.btnVisitSite.Visible = CType(resources.GetObject("btnVisitSite.Visible"), Boolean)
		'
		'frmNewVersion
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.btnVisitSite)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.lblNew)
		Me.Controls.Add(Me.lblNewV)
		Me.Controls.Add(Me.lblCurrent)
		Me.Controls.Add(Me.lblCurrentV)
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximizeBox = False
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimizeBox = False
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "frmNewVersion"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.TopMost = True
		Me.ResumeLayout(False)

	End Sub

End Class
