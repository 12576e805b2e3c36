Partial Class frmJoin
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
    Friend WithEvents btnJoin As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents chbDel As System.Windows.Forms.CheckBox
    Friend WithEvents cmParts As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents mnuRemoveItem As System.Windows.Forms.MenuItem
    Friend WithEvents lblOutCaption As System.Windows.Forms.GroupBox
    Friend WithEvents gbParts As System.Windows.Forms.GroupBox
    Friend WithEvents tb As System.Windows.Forms.ToolBar
    Friend WithEvents bUp As System.Windows.Forms.ToolBarButton
    Friend WithEvents bDown As System.Windows.Forms.ToolBarButton
    Friend WithEvents bRem As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmJoin))
        Me.lvFiles = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.cmParts = New System.Windows.Forms.ContextMenu
        Me.mnuRemoveItem = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.btnJoin = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pb = New System.Windows.Forms.ProgressBar
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.sfd = New System.Windows.Forms.SaveFileDialog
        Me.chbDel = New System.Windows.Forms.CheckBox
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.lblOutCaption = New System.Windows.Forms.GroupBox
        Me.gbParts = New System.Windows.Forms.GroupBox
        Me.tb = New System.Windows.Forms.ToolBar
        Me.bUp = New System.Windows.Forms.ToolBarButton
        Me.bDown = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.bRem = New System.Windows.Forms.ToolBarButton
        Me.lblOutCaption.SuspendLayout()
        Me.gbParts.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvFiles
        '
        Me.lvFiles.AccessibleDescription = resources.GetString("lvFiles.AccessibleDescription")
        Me.lvFiles.AccessibleName = resources.GetString("lvFiles.AccessibleName")
        Me.lvFiles.Alignment = CType(resources.GetObject("lvFiles.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lvFiles.Anchor = CType(resources.GetObject("lvFiles.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lvFiles.BackgroundImage = CType(resources.GetObject("lvFiles.BackgroundImage"), System.Drawing.Image)
        Me.lvFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvFiles.Dock = CType(resources.GetObject("lvFiles.Dock"), System.Windows.Forms.DockStyle)
        Me.lvFiles.Enabled = CType(resources.GetObject("lvFiles.Enabled"), Boolean)
        Me.lvFiles.Font = CType(resources.GetObject("lvFiles.Font"), System.Drawing.Font)
        Me.lvFiles.ImeMode = CType(resources.GetObject("lvFiles.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lvFiles.LabelWrap = CType(resources.GetObject("lvFiles.LabelWrap"), Boolean)
        Me.lvFiles.Location = CType(resources.GetObject("lvFiles.Location"), System.Drawing.Point)
        Me.lvFiles.MultiSelect = False
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.RightToLeft = CType(resources.GetObject("lvFiles.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lvFiles.Size = CType(resources.GetObject("lvFiles.Size"), System.Drawing.Size)
        Me.lvFiles.TabIndex = CType(resources.GetObject("lvFiles.TabIndex"), Integer)
        Me.lvFiles.Text = resources.GetString("lvFiles.Text")
        Me.lvFiles.View = System.Windows.Forms.View.Details
        Me.lvFiles.Visible = CType(resources.GetObject("lvFiles.Visible"), Boolean)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = resources.GetString("ColumnHeader1.Text")
        Me.ColumnHeader1.TextAlign = CType(resources.GetObject("ColumnHeader1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader1.Width = CType(resources.GetObject("ColumnHeader1.Width"), Integer)
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = resources.GetString("ColumnHeader2.Text")
        Me.ColumnHeader2.TextAlign = CType(resources.GetObject("ColumnHeader2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader2.Width = CType(resources.GetObject("ColumnHeader2.Width"), Integer)
        '
        'cmParts
        '
        Me.cmParts.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRemoveItem, Me.MenuItem2, Me.MenuItem3})
        Me.cmParts.RightToLeft = CType(resources.GetObject("cmParts.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'mnuRemoveItem
        '
        Me.mnuRemoveItem.Enabled = CType(resources.GetObject("mnuRemoveItem.Enabled"), Boolean)
        Me.mnuRemoveItem.Index = 0
        Me.mnuRemoveItem.Shortcut = CType(resources.GetObject("mnuRemoveItem.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuRemoveItem.ShowShortcut = CType(resources.GetObject("mnuRemoveItem.ShowShortcut"), Boolean)
        Me.mnuRemoveItem.Text = resources.GetString("mnuRemoveItem.Text")
        Me.mnuRemoveItem.Visible = CType(resources.GetObject("mnuRemoveItem.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'btnJoin
        '
        Me.btnJoin.AccessibleDescription = resources.GetString("btnJoin.AccessibleDescription")
        Me.btnJoin.AccessibleName = resources.GetString("btnJoin.AccessibleName")
        Me.btnJoin.Anchor = CType(resources.GetObject("btnJoin.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnJoin.BackgroundImage = CType(resources.GetObject("btnJoin.BackgroundImage"), System.Drawing.Image)
        Me.btnJoin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnJoin.Dock = CType(resources.GetObject("btnJoin.Dock"), System.Windows.Forms.DockStyle)
        Me.btnJoin.Enabled = CType(resources.GetObject("btnJoin.Enabled"), Boolean)
        Me.btnJoin.FlatStyle = CType(resources.GetObject("btnJoin.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnJoin.Font = CType(resources.GetObject("btnJoin.Font"), System.Drawing.Font)
        Me.btnJoin.Image = CType(resources.GetObject("btnJoin.Image"), System.Drawing.Image)
        Me.btnJoin.ImageAlign = CType(resources.GetObject("btnJoin.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnJoin.ImageIndex = CType(resources.GetObject("btnJoin.ImageIndex"), Integer)
        Me.btnJoin.ImeMode = CType(resources.GetObject("btnJoin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnJoin.Location = CType(resources.GetObject("btnJoin.Location"), System.Drawing.Point)
        Me.btnJoin.Name = "btnJoin"
        Me.btnJoin.RightToLeft = CType(resources.GetObject("btnJoin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnJoin.Size = CType(resources.GetObject("btnJoin.Size"), System.Drawing.Size)
        Me.btnJoin.TabIndex = CType(resources.GetObject("btnJoin.TabIndex"), Integer)
        Me.btnJoin.Text = resources.GetString("btnJoin.Text")
        Me.btnJoin.TextAlign = CType(resources.GetObject("btnJoin.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnJoin.Visible = CType(resources.GetObject("btnJoin.Visible"), Boolean)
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
        'pb
        '
        Me.pb.AccessibleDescription = resources.GetString("pb.AccessibleDescription")
        Me.pb.AccessibleName = resources.GetString("pb.AccessibleName")
        Me.pb.Anchor = CType(resources.GetObject("pb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pb.BackgroundImage = CType(resources.GetObject("pb.BackgroundImage"), System.Drawing.Image)
        Me.pb.Dock = CType(resources.GetObject("pb.Dock"), System.Windows.Forms.DockStyle)
        Me.pb.Enabled = CType(resources.GetObject("pb.Enabled"), Boolean)
        Me.pb.Font = CType(resources.GetObject("pb.Font"), System.Drawing.Font)
        Me.pb.ImeMode = CType(resources.GetObject("pb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pb.Location = CType(resources.GetObject("pb.Location"), System.Drawing.Point)
        Me.pb.Name = "pb"
        Me.pb.RightToLeft = CType(resources.GetObject("pb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pb.Size = CType(resources.GetObject("pb.Size"), System.Drawing.Size)
        Me.pb.TabIndex = CType(resources.GetObject("pb.TabIndex"), Integer)
        Me.pb.Text = resources.GetString("pb.Text")
        Me.pb.Visible = CType(resources.GetObject("pb.Visible"), Boolean)
        '
        'txtOut
        '
        Me.txtOut.AccessibleDescription = resources.GetString("txtOut.AccessibleDescription")
        Me.txtOut.AccessibleName = resources.GetString("txtOut.AccessibleName")
        Me.txtOut.Anchor = CType(resources.GetObject("txtOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtOut.AutoSize = CType(resources.GetObject("txtOut.AutoSize"), Boolean)
        Me.txtOut.BackgroundImage = CType(resources.GetObject("txtOut.BackgroundImage"), System.Drawing.Image)
        Me.txtOut.Dock = CType(resources.GetObject("txtOut.Dock"), System.Windows.Forms.DockStyle)
        Me.txtOut.Enabled = CType(resources.GetObject("txtOut.Enabled"), Boolean)
        Me.txtOut.Font = CType(resources.GetObject("txtOut.Font"), System.Drawing.Font)
        Me.txtOut.ImeMode = CType(resources.GetObject("txtOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtOut.Location = CType(resources.GetObject("txtOut.Location"), System.Drawing.Point)
        Me.txtOut.MaxLength = CType(resources.GetObject("txtOut.MaxLength"), Integer)
        Me.txtOut.Multiline = CType(resources.GetObject("txtOut.Multiline"), Boolean)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.PasswordChar = CType(resources.GetObject("txtOut.PasswordChar"), Char)
        Me.txtOut.ReadOnly = True
        Me.txtOut.RightToLeft = CType(resources.GetObject("txtOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtOut.ScrollBars = CType(resources.GetObject("txtOut.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtOut.Size = CType(resources.GetObject("txtOut.Size"), System.Drawing.Size)
        Me.txtOut.TabIndex = CType(resources.GetObject("txtOut.TabIndex"), Integer)
        Me.txtOut.Text = resources.GetString("txtOut.Text")
        Me.txtOut.TextAlign = CType(resources.GetObject("txtOut.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtOut.Visible = CType(resources.GetObject("txtOut.Visible"), Boolean)
        Me.txtOut.WordWrap = CType(resources.GetObject("txtOut.WordWrap"), Boolean)
        '
        'btnBrowse
        '
        Me.btnBrowse.AccessibleDescription = resources.GetString("btnBrowse.AccessibleDescription")
        Me.btnBrowse.AccessibleName = resources.GetString("btnBrowse.AccessibleName")
        Me.btnBrowse.Anchor = CType(resources.GetObject("btnBrowse.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.BackgroundImage = CType(resources.GetObject("btnBrowse.BackgroundImage"), System.Drawing.Image)
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.Dock = CType(resources.GetObject("btnBrowse.Dock"), System.Windows.Forms.DockStyle)
        Me.btnBrowse.Enabled = CType(resources.GetObject("btnBrowse.Enabled"), Boolean)
        Me.btnBrowse.FlatStyle = CType(resources.GetObject("btnBrowse.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnBrowse.Font = CType(resources.GetObject("btnBrowse.Font"), System.Drawing.Font)
        Me.btnBrowse.Image = CType(resources.GetObject("btnBrowse.Image"), System.Drawing.Image)
        Me.btnBrowse.ImageAlign = CType(resources.GetObject("btnBrowse.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnBrowse.ImageIndex = CType(resources.GetObject("btnBrowse.ImageIndex"), Integer)
        Me.btnBrowse.ImeMode = CType(resources.GetObject("btnBrowse.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnBrowse.Location = CType(resources.GetObject("btnBrowse.Location"), System.Drawing.Point)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.RightToLeft = CType(resources.GetObject("btnBrowse.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnBrowse.Size = CType(resources.GetObject("btnBrowse.Size"), System.Drawing.Size)
        Me.btnBrowse.TabIndex = CType(resources.GetObject("btnBrowse.TabIndex"), Integer)
        Me.btnBrowse.Text = resources.GetString("btnBrowse.Text")
        Me.btnBrowse.TextAlign = CType(resources.GetObject("btnBrowse.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnBrowse.Visible = CType(resources.GetObject("btnBrowse.Visible"), Boolean)
        '
        'sfd
        '
        Me.sfd.Filter = resources.GetString("sfd.Filter")
        Me.sfd.RestoreDirectory = True
        Me.sfd.Title = resources.GetString("sfd.Title")
        '
        'chbDel
        '
        Me.chbDel.AccessibleDescription = resources.GetString("chbDel.AccessibleDescription")
        Me.chbDel.AccessibleName = resources.GetString("chbDel.AccessibleName")
        Me.chbDel.Anchor = CType(resources.GetObject("chbDel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbDel.Appearance = CType(resources.GetObject("chbDel.Appearance"), System.Windows.Forms.Appearance)
        Me.chbDel.BackgroundImage = CType(resources.GetObject("chbDel.BackgroundImage"), System.Drawing.Image)
        Me.chbDel.CheckAlign = CType(resources.GetObject("chbDel.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbDel.Checked = True
        Me.chbDel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbDel.Dock = CType(resources.GetObject("chbDel.Dock"), System.Windows.Forms.DockStyle)
        Me.chbDel.Enabled = CType(resources.GetObject("chbDel.Enabled"), Boolean)
        Me.chbDel.FlatStyle = CType(resources.GetObject("chbDel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbDel.Font = CType(resources.GetObject("chbDel.Font"), System.Drawing.Font)
        Me.chbDel.Image = CType(resources.GetObject("chbDel.Image"), System.Drawing.Image)
        Me.chbDel.ImageAlign = CType(resources.GetObject("chbDel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbDel.ImageIndex = CType(resources.GetObject("chbDel.ImageIndex"), Integer)
        Me.chbDel.ImeMode = CType(resources.GetObject("chbDel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbDel.Location = CType(resources.GetObject("chbDel.Location"), System.Drawing.Point)
        Me.chbDel.Name = "chbDel"
        Me.chbDel.RightToLeft = CType(resources.GetObject("chbDel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chbDel.Size = CType(resources.GetObject("chbDel.Size"), System.Drawing.Size)
        Me.chbDel.TabIndex = CType(resources.GetObject("chbDel.TabIndex"), Integer)
        Me.chbDel.Text = resources.GetString("chbDel.Text")
        Me.chbDel.TextAlign = CType(resources.GetObject("chbDel.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbDel.Visible = CType(resources.GetObject("chbDel.Visible"), Boolean)
        '
        'ofd
        '
        Me.ofd.Filter = resources.GetString("ofd.Filter")
        Me.ofd.Multiselect = True
        Me.ofd.RestoreDirectory = True
        Me.ofd.Title = resources.GetString("ofd.Title")
        '
        'lblOutCaption
        '
        Me.lblOutCaption.AccessibleDescription = resources.GetString("lblOutCaption.AccessibleDescription")
        Me.lblOutCaption.AccessibleName = resources.GetString("lblOutCaption.AccessibleName")
        Me.lblOutCaption.Anchor = CType(resources.GetObject("lblOutCaption.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblOutCaption.BackgroundImage = CType(resources.GetObject("lblOutCaption.BackgroundImage"), System.Drawing.Image)
        Me.lblOutCaption.Controls.Add(Me.btnBrowse)
        Me.lblOutCaption.Controls.Add(Me.txtOut)
        Me.lblOutCaption.Dock = CType(resources.GetObject("lblOutCaption.Dock"), System.Windows.Forms.DockStyle)
        Me.lblOutCaption.Enabled = CType(resources.GetObject("lblOutCaption.Enabled"), Boolean)
        Me.lblOutCaption.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblOutCaption.Font = CType(resources.GetObject("lblOutCaption.Font"), System.Drawing.Font)
        Me.lblOutCaption.ImeMode = CType(resources.GetObject("lblOutCaption.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblOutCaption.Location = CType(resources.GetObject("lblOutCaption.Location"), System.Drawing.Point)
        Me.lblOutCaption.Name = "lblOutCaption"
        Me.lblOutCaption.RightToLeft = CType(resources.GetObject("lblOutCaption.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblOutCaption.Size = CType(resources.GetObject("lblOutCaption.Size"), System.Drawing.Size)
        Me.lblOutCaption.TabIndex = CType(resources.GetObject("lblOutCaption.TabIndex"), Integer)
        Me.lblOutCaption.TabStop = False
        Me.lblOutCaption.Text = resources.GetString("lblOutCaption.Text")
        Me.lblOutCaption.Visible = CType(resources.GetObject("lblOutCaption.Visible"), Boolean)
        '
        'gbParts
        '
        Me.gbParts.AccessibleDescription = resources.GetString("gbParts.AccessibleDescription")
        Me.gbParts.AccessibleName = resources.GetString("gbParts.AccessibleName")
        Me.gbParts.Anchor = CType(resources.GetObject("gbParts.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbParts.BackgroundImage = CType(resources.GetObject("gbParts.BackgroundImage"), System.Drawing.Image)
        Me.gbParts.Controls.Add(Me.lvFiles)
        Me.gbParts.Controls.Add(Me.tb)
        Me.gbParts.Controls.Add(Me.chbDel)
        Me.gbParts.Dock = CType(resources.GetObject("gbParts.Dock"), System.Windows.Forms.DockStyle)
        Me.gbParts.Enabled = CType(resources.GetObject("gbParts.Enabled"), Boolean)
        Me.gbParts.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbParts.Font = CType(resources.GetObject("gbParts.Font"), System.Drawing.Font)
        Me.gbParts.ImeMode = CType(resources.GetObject("gbParts.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbParts.Location = CType(resources.GetObject("gbParts.Location"), System.Drawing.Point)
        Me.gbParts.Name = "gbParts"
        Me.gbParts.RightToLeft = CType(resources.GetObject("gbParts.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbParts.Size = CType(resources.GetObject("gbParts.Size"), System.Drawing.Size)
        Me.gbParts.TabIndex = CType(resources.GetObject("gbParts.TabIndex"), Integer)
        Me.gbParts.TabStop = False
        Me.gbParts.Text = resources.GetString("gbParts.Text")
        Me.gbParts.Visible = CType(resources.GetObject("gbParts.Visible"), Boolean)
        '
        'tb
        '
        Me.tb.AccessibleDescription = resources.GetString("tb.AccessibleDescription")
        Me.tb.AccessibleName = resources.GetString("tb.AccessibleName")
        Me.tb.Anchor = CType(resources.GetObject("tb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tb.Appearance = CType(resources.GetObject("tb.Appearance"), System.Windows.Forms.ToolBarAppearance)
        Me.tb.AutoSize = CType(resources.GetObject("tb.AutoSize"), Boolean)
        Me.tb.BackgroundImage = CType(resources.GetObject("tb.BackgroundImage"), System.Drawing.Image)
        Me.tb.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.bUp, Me.bDown, Me.ToolBarButton1, Me.bRem})
        Me.tb.ButtonSize = CType(resources.GetObject("tb.ButtonSize"), System.Drawing.Size)
        Me.tb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb.Divider = False
        Me.tb.Dock = CType(resources.GetObject("tb.Dock"), System.Windows.Forms.DockStyle)
        Me.tb.DropDownArrows = CType(resources.GetObject("tb.DropDownArrows"), Boolean)
        Me.tb.Enabled = CType(resources.GetObject("tb.Enabled"), Boolean)
        Me.tb.Font = CType(resources.GetObject("tb.Font"), System.Drawing.Font)
        Me.tb.ImeMode = CType(resources.GetObject("tb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tb.Location = CType(resources.GetObject("tb.Location"), System.Drawing.Point)
        Me.tb.Name = "tb"
        Me.tb.RightToLeft = CType(resources.GetObject("tb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tb.ShowToolTips = CType(resources.GetObject("tb.ShowToolTips"), Boolean)
        Me.tb.Size = CType(resources.GetObject("tb.Size"), System.Drawing.Size)
        Me.tb.TabIndex = CType(resources.GetObject("tb.TabIndex"), Integer)
        Me.tb.TextAlign = CType(resources.GetObject("tb.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
        Me.tb.Visible = CType(resources.GetObject("tb.Visible"), Boolean)
        Me.tb.Wrappable = CType(resources.GetObject("tb.Wrappable"), Boolean)
        '
        'bUp
        '
        Me.bUp.Enabled = CType(resources.GetObject("bUp.Enabled"), Boolean)
        Me.bUp.ImageIndex = CType(resources.GetObject("bUp.ImageIndex"), Integer)
        Me.bUp.Text = resources.GetString("bUp.Text")
        Me.bUp.ToolTipText = resources.GetString("bUp.ToolTipText")
        Me.bUp.Visible = CType(resources.GetObject("bUp.Visible"), Boolean)
        '
        'bDown
        '
        Me.bDown.Enabled = CType(resources.GetObject("bDown.Enabled"), Boolean)
        Me.bDown.ImageIndex = CType(resources.GetObject("bDown.ImageIndex"), Integer)
        Me.bDown.Text = resources.GetString("bDown.Text")
        Me.bDown.ToolTipText = resources.GetString("bDown.ToolTipText")
        Me.bDown.Visible = CType(resources.GetObject("bDown.Visible"), Boolean)
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Enabled = CType(resources.GetObject("ToolBarButton1.Enabled"), Boolean)
        Me.ToolBarButton1.ImageIndex = CType(resources.GetObject("ToolBarButton1.ImageIndex"), Integer)
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton1.Text = resources.GetString("ToolBarButton1.Text")
        Me.ToolBarButton1.ToolTipText = resources.GetString("ToolBarButton1.ToolTipText")
        Me.ToolBarButton1.Visible = CType(resources.GetObject("ToolBarButton1.Visible"), Boolean)
        '
        'bRem
        '
        Me.bRem.Enabled = CType(resources.GetObject("bRem.Enabled"), Boolean)
        Me.bRem.ImageIndex = CType(resources.GetObject("bRem.ImageIndex"), Integer)
        Me.bRem.Text = resources.GetString("bRem.Text")
        Me.bRem.ToolTipText = resources.GetString("bRem.ToolTipText")
        Me.bRem.Visible = CType(resources.GetObject("bRem.Visible"), Boolean)
        '
        'frmJoin
        '
        Me.AcceptButton = Me.btnJoin
        Me.CancelButton = Me.btnCancel
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ContextMenu = Me.cmParts
        Me.Controls.Add(Me.gbParts)
        Me.Controls.Add(Me.lblOutCaption)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnJoin)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmJoin"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.lblOutCaption.ResumeLayout(False)
        Me.gbParts.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
