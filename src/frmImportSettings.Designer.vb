<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportSettings
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents gb As System.Windows.Forms.GroupBox
  Friend WithEvents btnImport As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents chbPrefs As System.Windows.Forms.CheckBox
  Friend WithEvents chbFavs As System.Windows.Forms.CheckBox
  Friend WithEvents chbOW As System.Windows.Forms.CheckBox
  Friend WithEvents chbWinPos As System.Windows.Forms.CheckBox
  Friend WithEvents chbAutoMem As System.Windows.Forms.CheckBox

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImportSettings))
    Me.gb = New System.Windows.Forms.GroupBox
    Me.chbPrefs = New System.Windows.Forms.CheckBox
    Me.chbFavs = New System.Windows.Forms.CheckBox
    Me.chbOW = New System.Windows.Forms.CheckBox
    Me.chbWinPos = New System.Windows.Forms.CheckBox
    Me.chbAutoMem = New System.Windows.Forms.CheckBox
    Me.btnImport = New System.Windows.Forms.Button
    Me.btnCancel = New System.Windows.Forms.Button
    Me.gb.SuspendLayout()
    Me.SuspendLayout()
    '
    'gb
    '
    Me.gb.AccessibleDescription = resources.GetString("gb.AccessibleDescription")
    Me.gb.AccessibleName = resources.GetString("gb.AccessibleName")
    Me.gb.Anchor = CType(resources.GetObject("gb.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.gb.BackgroundImage = CType(resources.GetObject("gb.BackgroundImage"), System.Drawing.Image)
    Me.gb.Controls.Add(Me.chbPrefs)
    Me.gb.Controls.Add(Me.chbFavs)
    Me.gb.Controls.Add(Me.chbOW)
    Me.gb.Controls.Add(Me.chbWinPos)
    Me.gb.Controls.Add(Me.chbAutoMem)
    Me.gb.Dock = CType(resources.GetObject("gb.Dock"), System.Windows.Forms.DockStyle)
    Me.gb.Enabled = CType(resources.GetObject("gb.Enabled"), Boolean)
    Me.gb.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.gb.Font = CType(resources.GetObject("gb.Font"), System.Drawing.Font)
    Me.gb.ImeMode = CType(resources.GetObject("gb.ImeMode"), System.Windows.Forms.ImeMode)
    Me.gb.Location = CType(resources.GetObject("gb.Location"), System.Drawing.Point)
    Me.gb.Name = "gb"
    Me.gb.RightToLeft = CType(resources.GetObject("gb.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.gb.Size = CType(resources.GetObject("gb.Size"), System.Drawing.Size)
    Me.gb.TabIndex = CType(resources.GetObject("gb.TabIndex"), Integer)
    Me.gb.TabStop = False
    Me.gb.Text = resources.GetString("gb.Text")
    Me.gb.Visible = CType(resources.GetObject("gb.Visible"), Boolean)
    '
    'chbPrefs
    '
    Me.chbPrefs.AccessibleDescription = resources.GetString("chbPrefs.AccessibleDescription")
    Me.chbPrefs.AccessibleName = resources.GetString("chbPrefs.AccessibleName")
    Me.chbPrefs.Anchor = CType(resources.GetObject("chbPrefs.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.chbPrefs.Appearance = CType(resources.GetObject("chbPrefs.Appearance"), System.Windows.Forms.Appearance)
    Me.chbPrefs.BackgroundImage = CType(resources.GetObject("chbPrefs.BackgroundImage"), System.Drawing.Image)
    Me.chbPrefs.CheckAlign = CType(resources.GetObject("chbPrefs.CheckAlign"), System.Drawing.ContentAlignment)
    Me.chbPrefs.Checked = True
    Me.chbPrefs.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbPrefs.Dock = CType(resources.GetObject("chbPrefs.Dock"), System.Windows.Forms.DockStyle)
    Me.chbPrefs.Enabled = CType(resources.GetObject("chbPrefs.Enabled"), Boolean)
    Me.chbPrefs.FlatStyle = CType(resources.GetObject("chbPrefs.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.chbPrefs.Font = CType(resources.GetObject("chbPrefs.Font"), System.Drawing.Font)
    Me.chbPrefs.Image = CType(resources.GetObject("chbPrefs.Image"), System.Drawing.Image)
    Me.chbPrefs.ImageAlign = CType(resources.GetObject("chbPrefs.ImageAlign"), System.Drawing.ContentAlignment)
    Me.chbPrefs.ImageIndex = CType(resources.GetObject("chbPrefs.ImageIndex"), Integer)
    Me.chbPrefs.ImeMode = CType(resources.GetObject("chbPrefs.ImeMode"), System.Windows.Forms.ImeMode)
    Me.chbPrefs.Location = CType(resources.GetObject("chbPrefs.Location"), System.Drawing.Point)
    Me.chbPrefs.Name = "chbPrefs"
    Me.chbPrefs.RightToLeft = CType(resources.GetObject("chbPrefs.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.chbPrefs.Size = CType(resources.GetObject("chbPrefs.Size"), System.Drawing.Size)
    Me.chbPrefs.TabIndex = CType(resources.GetObject("chbPrefs.TabIndex"), Integer)
    Me.chbPrefs.Text = resources.GetString("chbPrefs.Text")
    Me.chbPrefs.TextAlign = CType(resources.GetObject("chbPrefs.TextAlign"), System.Drawing.ContentAlignment)
    Me.chbPrefs.Visible = CType(resources.GetObject("chbPrefs.Visible"), Boolean)
    '
    'chbFavs
    '
    Me.chbFavs.AccessibleDescription = resources.GetString("chbFavs.AccessibleDescription")
    Me.chbFavs.AccessibleName = resources.GetString("chbFavs.AccessibleName")
    Me.chbFavs.Anchor = CType(resources.GetObject("chbFavs.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.chbFavs.Appearance = CType(resources.GetObject("chbFavs.Appearance"), System.Windows.Forms.Appearance)
    Me.chbFavs.BackgroundImage = CType(resources.GetObject("chbFavs.BackgroundImage"), System.Drawing.Image)
    Me.chbFavs.CheckAlign = CType(resources.GetObject("chbFavs.CheckAlign"), System.Drawing.ContentAlignment)
    Me.chbFavs.Checked = True
    Me.chbFavs.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbFavs.Dock = CType(resources.GetObject("chbFavs.Dock"), System.Windows.Forms.DockStyle)
    Me.chbFavs.Enabled = CType(resources.GetObject("chbFavs.Enabled"), Boolean)
    Me.chbFavs.FlatStyle = CType(resources.GetObject("chbFavs.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.chbFavs.Font = CType(resources.GetObject("chbFavs.Font"), System.Drawing.Font)
    Me.chbFavs.Image = CType(resources.GetObject("chbFavs.Image"), System.Drawing.Image)
    Me.chbFavs.ImageAlign = CType(resources.GetObject("chbFavs.ImageAlign"), System.Drawing.ContentAlignment)
    Me.chbFavs.ImageIndex = CType(resources.GetObject("chbFavs.ImageIndex"), Integer)
    Me.chbFavs.ImeMode = CType(resources.GetObject("chbFavs.ImeMode"), System.Windows.Forms.ImeMode)
    Me.chbFavs.Location = CType(resources.GetObject("chbFavs.Location"), System.Drawing.Point)
    Me.chbFavs.Name = "chbFavs"
    Me.chbFavs.RightToLeft = CType(resources.GetObject("chbFavs.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.chbFavs.Size = CType(resources.GetObject("chbFavs.Size"), System.Drawing.Size)
    Me.chbFavs.TabIndex = CType(resources.GetObject("chbFavs.TabIndex"), Integer)
    Me.chbFavs.Text = resources.GetString("chbFavs.Text")
    Me.chbFavs.TextAlign = CType(resources.GetObject("chbFavs.TextAlign"), System.Drawing.ContentAlignment)
    Me.chbFavs.Visible = CType(resources.GetObject("chbFavs.Visible"), Boolean)
    '
    'chbOW
    '
    Me.chbOW.AccessibleDescription = resources.GetString("chbOW.AccessibleDescription")
    Me.chbOW.AccessibleName = resources.GetString("chbOW.AccessibleName")
    Me.chbOW.Anchor = CType(resources.GetObject("chbOW.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.chbOW.Appearance = CType(resources.GetObject("chbOW.Appearance"), System.Windows.Forms.Appearance)
    Me.chbOW.BackgroundImage = CType(resources.GetObject("chbOW.BackgroundImage"), System.Drawing.Image)
    Me.chbOW.CheckAlign = CType(resources.GetObject("chbOW.CheckAlign"), System.Drawing.ContentAlignment)
    Me.chbOW.Checked = True
    Me.chbOW.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbOW.Dock = CType(resources.GetObject("chbOW.Dock"), System.Windows.Forms.DockStyle)
    Me.chbOW.Enabled = CType(resources.GetObject("chbOW.Enabled"), Boolean)
    Me.chbOW.FlatStyle = CType(resources.GetObject("chbOW.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.chbOW.Font = CType(resources.GetObject("chbOW.Font"), System.Drawing.Font)
    Me.chbOW.Image = CType(resources.GetObject("chbOW.Image"), System.Drawing.Image)
    Me.chbOW.ImageAlign = CType(resources.GetObject("chbOW.ImageAlign"), System.Drawing.ContentAlignment)
    Me.chbOW.ImageIndex = CType(resources.GetObject("chbOW.ImageIndex"), Integer)
    Me.chbOW.ImeMode = CType(resources.GetObject("chbOW.ImeMode"), System.Windows.Forms.ImeMode)
    Me.chbOW.Location = CType(resources.GetObject("chbOW.Location"), System.Drawing.Point)
    Me.chbOW.Name = "chbOW"
    Me.chbOW.RightToLeft = CType(resources.GetObject("chbOW.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.chbOW.Size = CType(resources.GetObject("chbOW.Size"), System.Drawing.Size)
    Me.chbOW.TabIndex = CType(resources.GetObject("chbOW.TabIndex"), Integer)
    Me.chbOW.Text = resources.GetString("chbOW.Text")
    Me.chbOW.TextAlign = CType(resources.GetObject("chbOW.TextAlign"), System.Drawing.ContentAlignment)
    Me.chbOW.Visible = CType(resources.GetObject("chbOW.Visible"), Boolean)
    '
    'chbWinPos
    '
    Me.chbWinPos.AccessibleDescription = resources.GetString("chbWinPos.AccessibleDescription")
    Me.chbWinPos.AccessibleName = resources.GetString("chbWinPos.AccessibleName")
    Me.chbWinPos.Anchor = CType(resources.GetObject("chbWinPos.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.chbWinPos.Appearance = CType(resources.GetObject("chbWinPos.Appearance"), System.Windows.Forms.Appearance)
    Me.chbWinPos.BackgroundImage = CType(resources.GetObject("chbWinPos.BackgroundImage"), System.Drawing.Image)
    Me.chbWinPos.CheckAlign = CType(resources.GetObject("chbWinPos.CheckAlign"), System.Drawing.ContentAlignment)
    Me.chbWinPos.Checked = True
    Me.chbWinPos.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbWinPos.Dock = CType(resources.GetObject("chbWinPos.Dock"), System.Windows.Forms.DockStyle)
    Me.chbWinPos.Enabled = CType(resources.GetObject("chbWinPos.Enabled"), Boolean)
    Me.chbWinPos.FlatStyle = CType(resources.GetObject("chbWinPos.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.chbWinPos.Font = CType(resources.GetObject("chbWinPos.Font"), System.Drawing.Font)
    Me.chbWinPos.Image = CType(resources.GetObject("chbWinPos.Image"), System.Drawing.Image)
    Me.chbWinPos.ImageAlign = CType(resources.GetObject("chbWinPos.ImageAlign"), System.Drawing.ContentAlignment)
    Me.chbWinPos.ImageIndex = CType(resources.GetObject("chbWinPos.ImageIndex"), Integer)
    Me.chbWinPos.ImeMode = CType(resources.GetObject("chbWinPos.ImeMode"), System.Windows.Forms.ImeMode)
    Me.chbWinPos.Location = CType(resources.GetObject("chbWinPos.Location"), System.Drawing.Point)
    Me.chbWinPos.Name = "chbWinPos"
    Me.chbWinPos.RightToLeft = CType(resources.GetObject("chbWinPos.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.chbWinPos.Size = CType(resources.GetObject("chbWinPos.Size"), System.Drawing.Size)
    Me.chbWinPos.TabIndex = CType(resources.GetObject("chbWinPos.TabIndex"), Integer)
    Me.chbWinPos.Text = resources.GetString("chbWinPos.Text")
    Me.chbWinPos.TextAlign = CType(resources.GetObject("chbWinPos.TextAlign"), System.Drawing.ContentAlignment)
    Me.chbWinPos.Visible = CType(resources.GetObject("chbWinPos.Visible"), Boolean)
    '
    'chbAutoMem
    '
    Me.chbAutoMem.AccessibleDescription = resources.GetString("chbAutoMem.AccessibleDescription")
    Me.chbAutoMem.AccessibleName = resources.GetString("chbAutoMem.AccessibleName")
    Me.chbAutoMem.Anchor = CType(resources.GetObject("chbAutoMem.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.chbAutoMem.Appearance = CType(resources.GetObject("chbAutoMem.Appearance"), System.Windows.Forms.Appearance)
    Me.chbAutoMem.BackgroundImage = CType(resources.GetObject("chbAutoMem.BackgroundImage"), System.Drawing.Image)
    Me.chbAutoMem.CheckAlign = CType(resources.GetObject("chbAutoMem.CheckAlign"), System.Drawing.ContentAlignment)
    Me.chbAutoMem.Checked = True
    Me.chbAutoMem.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbAutoMem.Dock = CType(resources.GetObject("chbAutoMem.Dock"), System.Windows.Forms.DockStyle)
    Me.chbAutoMem.Enabled = CType(resources.GetObject("chbAutoMem.Enabled"), Boolean)
    Me.chbAutoMem.FlatStyle = CType(resources.GetObject("chbAutoMem.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.chbAutoMem.Font = CType(resources.GetObject("chbAutoMem.Font"), System.Drawing.Font)
    Me.chbAutoMem.Image = CType(resources.GetObject("chbAutoMem.Image"), System.Drawing.Image)
    Me.chbAutoMem.ImageAlign = CType(resources.GetObject("chbAutoMem.ImageAlign"), System.Drawing.ContentAlignment)
    Me.chbAutoMem.ImageIndex = CType(resources.GetObject("chbAutoMem.ImageIndex"), Integer)
    Me.chbAutoMem.ImeMode = CType(resources.GetObject("chbAutoMem.ImeMode"), System.Windows.Forms.ImeMode)
    Me.chbAutoMem.Location = CType(resources.GetObject("chbAutoMem.Location"), System.Drawing.Point)
    Me.chbAutoMem.Name = "chbAutoMem"
    Me.chbAutoMem.RightToLeft = CType(resources.GetObject("chbAutoMem.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.chbAutoMem.Size = CType(resources.GetObject("chbAutoMem.Size"), System.Drawing.Size)
    Me.chbAutoMem.TabIndex = CType(resources.GetObject("chbAutoMem.TabIndex"), Integer)
    Me.chbAutoMem.Text = resources.GetString("chbAutoMem.Text")
    Me.chbAutoMem.TextAlign = CType(resources.GetObject("chbAutoMem.TextAlign"), System.Drawing.ContentAlignment)
    Me.chbAutoMem.Visible = CType(resources.GetObject("chbAutoMem.Visible"), Boolean)
    '
    'btnImport
    '
    Me.btnImport.AccessibleDescription = resources.GetString("btnImport.AccessibleDescription")
    Me.btnImport.AccessibleName = resources.GetString("btnImport.AccessibleName")
    Me.btnImport.Anchor = CType(resources.GetObject("btnImport.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.btnImport.BackgroundImage = CType(resources.GetObject("btnImport.BackgroundImage"), System.Drawing.Image)
    Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnImport.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnImport.Dock = CType(resources.GetObject("btnImport.Dock"), System.Windows.Forms.DockStyle)
    Me.btnImport.Enabled = CType(resources.GetObject("btnImport.Enabled"), Boolean)
    Me.btnImport.FlatStyle = CType(resources.GetObject("btnImport.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.btnImport.Font = CType(resources.GetObject("btnImport.Font"), System.Drawing.Font)
    Me.btnImport.Image = CType(resources.GetObject("btnImport.Image"), System.Drawing.Image)
    Me.btnImport.ImageAlign = CType(resources.GetObject("btnImport.ImageAlign"), System.Drawing.ContentAlignment)
    Me.btnImport.ImageIndex = CType(resources.GetObject("btnImport.ImageIndex"), Integer)
    Me.btnImport.ImeMode = CType(resources.GetObject("btnImport.ImeMode"), System.Windows.Forms.ImeMode)
    Me.btnImport.Location = CType(resources.GetObject("btnImport.Location"), System.Drawing.Point)
    Me.btnImport.Name = "btnImport"
    Me.btnImport.RightToLeft = CType(resources.GetObject("btnImport.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.btnImport.Size = CType(resources.GetObject("btnImport.Size"), System.Drawing.Size)
    Me.btnImport.TabIndex = CType(resources.GetObject("btnImport.TabIndex"), Integer)
    Me.btnImport.Text = resources.GetString("btnImport.Text")
    Me.btnImport.TextAlign = CType(resources.GetObject("btnImport.TextAlign"), System.Drawing.ContentAlignment)
    Me.btnImport.Visible = CType(resources.GetObject("btnImport.Visible"), Boolean)
    '
    'btnCancel
    '
    Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
    Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
    Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
    Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
    Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
    Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
    Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
    Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
    Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
    Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
    Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
    Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
    Me.btnCancel.Text = resources.GetString("btnCancel.Text")
    Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
    Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
    '
    'frmImportSettings
    '
    Me.AcceptButton = Me.btnImport
    Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
    Me.AccessibleName = resources.GetString("$this.AccessibleName")
    Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
    Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
    Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
    Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
    Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
    Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnImport)
    Me.Controls.Add(Me.gb)
    Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
    Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
    Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
    Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
    Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
    Me.Name = "frmImportSettings"
    Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.ShowInTaskbar = False
    Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
    Me.Text = resources.GetString("$this.Text")
    Me.gb.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
