Imports System.Resources

Partial Class frmFavorites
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

    Friend WithEvents lvFav As System.Windows.Forms.ListView
    Friend WithEvents fd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents lblExists As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFolder As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDirExists As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As ResourceManager = New ResourceManager(GetType(frmFavorites))
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.lvFav = New System.Windows.Forms.ListView
        Me.chName = New System.Windows.Forms.ColumnHeader
        Me.chFolder = New System.Windows.Forms.ColumnHeader
        Me.btnOK = New System.Windows.Forms.Button
        Me.fd = New System.Windows.Forms.FolderBrowserDialog
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnUp = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.lblExists = New System.Windows.Forms.Label
        Me.lblDirExists = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleDescription = resources.GetString("btnAdd.AccessibleDescription")
        Me.btnAdd.AccessibleName = resources.GetString("btnAdd.AccessibleName")
        Me.btnAdd.Anchor = CType(resources.GetObject("btnAdd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BackgroundImage = CType(resources.GetObject("btnAdd.BackgroundImage"), System.Drawing.Image)
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Dock = CType(resources.GetObject("btnAdd.Dock"), System.Windows.Forms.DockStyle)
        Me.btnAdd.Enabled = CType(resources.GetObject("btnAdd.Enabled"), Boolean)
        Me.btnAdd.FlatStyle = CType(resources.GetObject("btnAdd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnAdd.Font = CType(resources.GetObject("btnAdd.Font"), System.Drawing.Font)
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = CType(resources.GetObject("btnAdd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnAdd.ImageIndex = CType(resources.GetObject("btnAdd.ImageIndex"), Integer)
        Me.btnAdd.ImeMode = CType(resources.GetObject("btnAdd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnAdd.Location = CType(resources.GetObject("btnAdd.Location"), System.Drawing.Point)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RightToLeft = CType(resources.GetObject("btnAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnAdd.Size = CType(resources.GetObject("btnAdd.Size"), System.Drawing.Size)
        Me.btnAdd.TabIndex = CType(resources.GetObject("btnAdd.TabIndex"), Integer)
        Me.btnAdd.Text = resources.GetString("btnAdd.Text")
        Me.btnAdd.TextAlign = CType(resources.GetObject("btnAdd.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnAdd.Visible = CType(resources.GetObject("btnAdd.Visible"), Boolean)
        '
        'btnRemove
        '
        Me.btnRemove.AccessibleDescription = resources.GetString("btnRemove.AccessibleDescription")
        Me.btnRemove.AccessibleName = resources.GetString("btnRemove.AccessibleName")
        Me.btnRemove.Anchor = CType(resources.GetObject("btnRemove.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.BackgroundImage = CType(resources.GetObject("btnRemove.BackgroundImage"), System.Drawing.Image)
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemove.Dock = CType(resources.GetObject("btnRemove.Dock"), System.Windows.Forms.DockStyle)
        Me.btnRemove.Enabled = CType(resources.GetObject("btnRemove.Enabled"), Boolean)
        Me.btnRemove.FlatStyle = CType(resources.GetObject("btnRemove.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnRemove.Font = CType(resources.GetObject("btnRemove.Font"), System.Drawing.Font)
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.ImageAlign = CType(resources.GetObject("btnRemove.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnRemove.ImageIndex = CType(resources.GetObject("btnRemove.ImageIndex"), Integer)
        Me.btnRemove.ImeMode = CType(resources.GetObject("btnRemove.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnRemove.Location = CType(resources.GetObject("btnRemove.Location"), System.Drawing.Point)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.RightToLeft = CType(resources.GetObject("btnRemove.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnRemove.Size = CType(resources.GetObject("btnRemove.Size"), System.Drawing.Size)
        Me.btnRemove.TabIndex = CType(resources.GetObject("btnRemove.TabIndex"), Integer)
        Me.btnRemove.Text = resources.GetString("btnRemove.Text")
        Me.btnRemove.TextAlign = CType(resources.GetObject("btnRemove.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnRemove.Visible = CType(resources.GetObject("btnRemove.Visible"), Boolean)
        '
        'lvFav
        '
        Me.lvFav.AccessibleDescription = resources.GetString("lvFav.AccessibleDescription")
        Me.lvFav.AccessibleName = resources.GetString("lvFav.AccessibleName")
        Me.lvFav.Alignment = CType(resources.GetObject("lvFav.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lvFav.Anchor = CType(resources.GetObject("lvFav.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lvFav.BackgroundImage = CType(resources.GetObject("lvFav.BackgroundImage"), System.Drawing.Image)
        Me.lvFav.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chFolder})
        Me.lvFav.Dock = CType(resources.GetObject("lvFav.Dock"), System.Windows.Forms.DockStyle)
        Me.lvFav.Enabled = CType(resources.GetObject("lvFav.Enabled"), Boolean)
        Me.lvFav.Font = CType(resources.GetObject("lvFav.Font"), System.Drawing.Font)
        Me.lvFav.FullRowSelect = True
        Me.lvFav.GridLines = True
        Me.lvFav.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvFav.HideSelection = False
        Me.lvFav.ImeMode = CType(resources.GetObject("lvFav.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lvFav.LabelEdit = True
        Me.lvFav.LabelWrap = CType(resources.GetObject("lvFav.LabelWrap"), Boolean)
        Me.lvFav.Location = CType(resources.GetObject("lvFav.Location"), System.Drawing.Point)
        Me.lvFav.MultiSelect = False
        Me.lvFav.Name = "lvFav"
        Me.lvFav.RightToLeft = CType(resources.GetObject("lvFav.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lvFav.Size = CType(resources.GetObject("lvFav.Size"), System.Drawing.Size)
        Me.lvFav.TabIndex = CType(resources.GetObject("lvFav.TabIndex"), Integer)
        Me.lvFav.Text = resources.GetString("lvFav.Text")
        Me.lvFav.View = System.Windows.Forms.View.Details
        Me.lvFav.Visible = CType(resources.GetObject("lvFav.Visible"), Boolean)
        '
        'chName
        '
        Me.chName.Text = resources.GetString("chName.Text")
        Me.chName.TextAlign = CType(resources.GetObject("chName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.chName.Width = CType(resources.GetObject("chName.Width"), Integer)
        '
        'chFolder
        '
        Me.chFolder.Text = resources.GetString("chFolder.Text")
        Me.chFolder.TextAlign = CType(resources.GetObject("chFolder.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.chFolder.Width = CType(resources.GetObject("chFolder.Width"), Integer)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Dock = CType(resources.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOK.Enabled = CType(resources.GetObject("btnOK.Enabled"), Boolean)
        Me.btnOK.FlatStyle = CType(resources.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOK.Font = CType(resources.GetObject("btnOK.Font"), System.Drawing.Font)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'fd
        '
        Me.fd.Description = resources.GetString("fd.Description")
        Me.fd.SelectedPath = resources.GetString("fd.SelectedPath")
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleDescription = resources.GetString("btnEdit.AccessibleDescription")
        Me.btnEdit.AccessibleName = resources.GetString("btnEdit.AccessibleName")
        Me.btnEdit.Anchor = CType(resources.GetObject("btnEdit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.BackgroundImage = CType(resources.GetObject("btnEdit.BackgroundImage"), System.Drawing.Image)
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Dock = CType(resources.GetObject("btnEdit.Dock"), System.Windows.Forms.DockStyle)
        Me.btnEdit.Enabled = CType(resources.GetObject("btnEdit.Enabled"), Boolean)
        Me.btnEdit.FlatStyle = CType(resources.GetObject("btnEdit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnEdit.Font = CType(resources.GetObject("btnEdit.Font"), System.Drawing.Font)
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = CType(resources.GetObject("btnEdit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnEdit.ImageIndex = CType(resources.GetObject("btnEdit.ImageIndex"), Integer)
        Me.btnEdit.ImeMode = CType(resources.GetObject("btnEdit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnEdit.Location = CType(resources.GetObject("btnEdit.Location"), System.Drawing.Point)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RightToLeft = CType(resources.GetObject("btnEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnEdit.Size = CType(resources.GetObject("btnEdit.Size"), System.Drawing.Size)
        Me.btnEdit.TabIndex = CType(resources.GetObject("btnEdit.TabIndex"), Integer)
        Me.btnEdit.Text = resources.GetString("btnEdit.Text")
        Me.btnEdit.TextAlign = CType(resources.GetObject("btnEdit.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnEdit.Visible = CType(resources.GetObject("btnEdit.Visible"), Boolean)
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
        'btnUp
        '
        Me.btnUp.AccessibleDescription = resources.GetString("btnUp.AccessibleDescription")
        Me.btnUp.AccessibleName = resources.GetString("btnUp.AccessibleName")
        Me.btnUp.Anchor = CType(resources.GetObject("btnUp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnUp.BackgroundImage = CType(resources.GetObject("btnUp.BackgroundImage"), System.Drawing.Image)
        Me.btnUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUp.Dock = CType(resources.GetObject("btnUp.Dock"), System.Windows.Forms.DockStyle)
        Me.btnUp.Enabled = CType(resources.GetObject("btnUp.Enabled"), Boolean)
        Me.btnUp.FlatStyle = CType(resources.GetObject("btnUp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnUp.Font = CType(resources.GetObject("btnUp.Font"), System.Drawing.Font)
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.ImageAlign = CType(resources.GetObject("btnUp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnUp.ImageIndex = CType(resources.GetObject("btnUp.ImageIndex"), Integer)
        Me.btnUp.ImeMode = CType(resources.GetObject("btnUp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnUp.Location = CType(resources.GetObject("btnUp.Location"), System.Drawing.Point)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.RightToLeft = CType(resources.GetObject("btnUp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnUp.Size = CType(resources.GetObject("btnUp.Size"), System.Drawing.Size)
        Me.btnUp.TabIndex = CType(resources.GetObject("btnUp.TabIndex"), Integer)
        Me.btnUp.Text = resources.GetString("btnUp.Text")
        Me.btnUp.TextAlign = CType(resources.GetObject("btnUp.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnUp.Visible = CType(resources.GetObject("btnUp.Visible"), Boolean)
        '
        'btnDown
        '
        Me.btnDown.AccessibleDescription = resources.GetString("btnDown.AccessibleDescription")
        Me.btnDown.AccessibleName = resources.GetString("btnDown.AccessibleName")
        Me.btnDown.Anchor = CType(resources.GetObject("btnDown.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnDown.BackgroundImage = CType(resources.GetObject("btnDown.BackgroundImage"), System.Drawing.Image)
        Me.btnDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDown.Dock = CType(resources.GetObject("btnDown.Dock"), System.Windows.Forms.DockStyle)
        Me.btnDown.Enabled = CType(resources.GetObject("btnDown.Enabled"), Boolean)
        Me.btnDown.FlatStyle = CType(resources.GetObject("btnDown.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnDown.Font = CType(resources.GetObject("btnDown.Font"), System.Drawing.Font)
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.ImageAlign = CType(resources.GetObject("btnDown.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnDown.ImageIndex = CType(resources.GetObject("btnDown.ImageIndex"), Integer)
        Me.btnDown.ImeMode = CType(resources.GetObject("btnDown.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnDown.Location = CType(resources.GetObject("btnDown.Location"), System.Drawing.Point)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.RightToLeft = CType(resources.GetObject("btnDown.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnDown.Size = CType(resources.GetObject("btnDown.Size"), System.Drawing.Size)
        Me.btnDown.TabIndex = CType(resources.GetObject("btnDown.TabIndex"), Integer)
        Me.btnDown.Text = resources.GetString("btnDown.Text")
        Me.btnDown.TextAlign = CType(resources.GetObject("btnDown.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnDown.Visible = CType(resources.GetObject("btnDown.Visible"), Boolean)
        '
        'lblExists
        '
        Me.lblExists.AccessibleDescription = resources.GetString("lblExists.AccessibleDescription")
        Me.lblExists.AccessibleName = resources.GetString("lblExists.AccessibleName")
        Me.lblExists.Anchor = CType(resources.GetObject("lblExists.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblExists.AutoSize = CType(resources.GetObject("lblExists.AutoSize"), Boolean)
        Me.lblExists.Dock = CType(resources.GetObject("lblExists.Dock"), System.Windows.Forms.DockStyle)
        Me.lblExists.Enabled = CType(resources.GetObject("lblExists.Enabled"), Boolean)
        Me.lblExists.Font = CType(resources.GetObject("lblExists.Font"), System.Drawing.Font)
        Me.lblExists.Image = CType(resources.GetObject("lblExists.Image"), System.Drawing.Image)
        Me.lblExists.ImageAlign = CType(resources.GetObject("lblExists.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblExists.ImageIndex = CType(resources.GetObject("lblExists.ImageIndex"), Integer)
        Me.lblExists.ImeMode = CType(resources.GetObject("lblExists.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblExists.Location = CType(resources.GetObject("lblExists.Location"), System.Drawing.Point)
        Me.lblExists.Name = "lblExists"
        Me.lblExists.RightToLeft = CType(resources.GetObject("lblExists.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblExists.Size = CType(resources.GetObject("lblExists.Size"), System.Drawing.Size)
        Me.lblExists.TabIndex = CType(resources.GetObject("lblExists.TabIndex"), Integer)
        Me.lblExists.Text = resources.GetString("lblExists.Text")
        Me.lblExists.TextAlign = CType(resources.GetObject("lblExists.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblExists.Visible = CType(resources.GetObject("lblExists.Visible"), Boolean)
        '
        'lblDirExists
        '
        Me.lblDirExists.AccessibleDescription = resources.GetString("lblDirExists.AccessibleDescription")
        Me.lblDirExists.AccessibleName = resources.GetString("lblDirExists.AccessibleName")
        Me.lblDirExists.Anchor = CType(resources.GetObject("lblDirExists.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDirExists.AutoSize = CType(resources.GetObject("lblDirExists.AutoSize"), Boolean)
        Me.lblDirExists.Dock = CType(resources.GetObject("lblDirExists.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDirExists.Enabled = CType(resources.GetObject("lblDirExists.Enabled"), Boolean)
        Me.lblDirExists.Font = CType(resources.GetObject("lblDirExists.Font"), System.Drawing.Font)
        Me.lblDirExists.Image = CType(resources.GetObject("lblDirExists.Image"), System.Drawing.Image)
        Me.lblDirExists.ImageAlign = CType(resources.GetObject("lblDirExists.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDirExists.ImageIndex = CType(resources.GetObject("lblDirExists.ImageIndex"), Integer)
        Me.lblDirExists.ImeMode = CType(resources.GetObject("lblDirExists.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDirExists.Location = CType(resources.GetObject("lblDirExists.Location"), System.Drawing.Point)
        Me.lblDirExists.Name = "lblDirExists"
        Me.lblDirExists.RightToLeft = CType(resources.GetObject("lblDirExists.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDirExists.Size = CType(resources.GetObject("lblDirExists.Size"), System.Drawing.Size)
        Me.lblDirExists.TabIndex = CType(resources.GetObject("lblDirExists.TabIndex"), Integer)
        Me.lblDirExists.Text = resources.GetString("lblDirExists.Text")
        Me.lblDirExists.TextAlign = CType(resources.GetObject("lblDirExists.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDirExists.Visible = CType(resources.GetObject("lblDirExists.Visible"), Boolean)
        '
        'frmFavorites
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblDirExists)
        Me.Controls.Add(Me.lblExists)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lvFav)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDown)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmFavorites"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
