Partial Class frmFindInFile
	Inherits System.Windows.Forms.Form
	
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing as Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.   
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFindInFile))
		Me.btnSearch = New System.Windows.Forms.Button
		Me.gb1 = New System.Windows.Forms.GroupBox
		Me.chbIC = New System.Windows.Forms.CheckBox
		Me.cboText = New System.Windows.Forms.ComboBox
		Me.chbWholeWord = New System.Windows.Forms.CheckBox
		Me.btnClose = New System.Windows.Forms.Button
		Me.lblStatus = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.txtResult = New System.Windows.Forms.RichTextBox
		Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
		Me.mnuCopy = New System.Windows.Forms.MenuItem
		Me.MenuItem2 = New System.Windows.Forms.MenuItem
		Me.mnuSelAll = New System.Windows.Forms.MenuItem
		Me.Splitter1 = New System.Windows.Forms.Splitter
		Me.lvResults = New System.Windows.Forms.ListView
		Me.chLine = New System.Windows.Forms.ColumnHeader
		Me.chText = New System.Windows.Forms.ColumnHeader
		Me.gb1.SuspendLayout
		Me.Panel1.SuspendLayout
		Me.SuspendLayout
		'
		'btnSearch
		'
		Me.btnSearch.AccessibleDescription = resources.GetString("btnSearch.AccessibleDescription")
		Me.btnSearch.AccessibleName = resources.GetString("btnSearch.AccessibleName")
		Me.btnSearch.Anchor = CType(resources.GetObject("btnSearch.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"),System.Drawing.Image)
		Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnSearch.Dock = CType(resources.GetObject("btnSearch.Dock"),System.Windows.Forms.DockStyle)
		Me.btnSearch.Enabled = CType(resources.GetObject("btnSearch.Enabled"),Boolean)
		Me.btnSearch.FlatStyle = CType(resources.GetObject("btnSearch.FlatStyle"),System.Windows.Forms.FlatStyle)
		Me.btnSearch.Font = CType(resources.GetObject("btnSearch.Font"),System.Drawing.Font)
		Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"),System.Drawing.Image)
		Me.btnSearch.ImageAlign = CType(resources.GetObject("btnSearch.ImageAlign"),System.Drawing.ContentAlignment)
		Me.btnSearch.ImageIndex = CType(resources.GetObject("btnSearch.ImageIndex"),Integer)
		Me.btnSearch.ImeMode = CType(resources.GetObject("btnSearch.ImeMode"),System.Windows.Forms.ImeMode)
		Me.btnSearch.Location = CType(resources.GetObject("btnSearch.Location"),System.Drawing.Point)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.RightToLeft = CType(resources.GetObject("btnSearch.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.btnSearch.Size = CType(resources.GetObject("btnSearch.Size"),System.Drawing.Size)
		Me.btnSearch.TabIndex = CType(resources.GetObject("btnSearch.TabIndex"),Integer)
		Me.btnSearch.Text = resources.GetString("btnSearch.Text")
		Me.btnSearch.TextAlign = CType(resources.GetObject("btnSearch.TextAlign"),System.Drawing.ContentAlignment)
		Me.btnSearch.Visible = CType(resources.GetObject("btnSearch.Visible"),Boolean)
		'
		'gb1
		'
		Me.gb1.AccessibleDescription = resources.GetString("gb1.AccessibleDescription")
		Me.gb1.AccessibleName = resources.GetString("gb1.AccessibleName")
		Me.gb1.Anchor = CType(resources.GetObject("gb1.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.gb1.BackColor = System.Drawing.SystemColors.Control
		Me.gb1.BackgroundImage = CType(resources.GetObject("gb1.BackgroundImage"),System.Drawing.Image)
		Me.gb1.Controls.Add(Me.chbIC)
		Me.gb1.Controls.Add(Me.cboText)
		Me.gb1.Controls.Add(Me.btnSearch)
		Me.gb1.Controls.Add(Me.chbWholeWord)
		Me.gb1.Controls.Add(Me.btnClose)
		Me.gb1.Controls.Add(Me.lblStatus)
		Me.gb1.Dock = CType(resources.GetObject("gb1.Dock"),System.Windows.Forms.DockStyle)
		Me.gb1.Enabled = CType(resources.GetObject("gb1.Enabled"),Boolean)
		Me.gb1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.gb1.Font = CType(resources.GetObject("gb1.Font"),System.Drawing.Font)
		Me.gb1.ImeMode = CType(resources.GetObject("gb1.ImeMode"),System.Windows.Forms.ImeMode)
		Me.gb1.Location = CType(resources.GetObject("gb1.Location"),System.Drawing.Point)
		Me.gb1.Name = "gb1"
		Me.gb1.RightToLeft = CType(resources.GetObject("gb1.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.gb1.Size = CType(resources.GetObject("gb1.Size"),System.Drawing.Size)
		Me.gb1.TabIndex = CType(resources.GetObject("gb1.TabIndex"),Integer)
		Me.gb1.TabStop = false
		Me.gb1.Text = resources.GetString("gb1.Text")
		Me.gb1.Visible = CType(resources.GetObject("gb1.Visible"),Boolean)
		'
		'chbIC
		'
		Me.chbIC.AccessibleDescription = resources.GetString("chbIC.AccessibleDescription")
		Me.chbIC.AccessibleName = resources.GetString("chbIC.AccessibleName")
		Me.chbIC.Anchor = CType(resources.GetObject("chbIC.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.chbIC.Appearance = CType(resources.GetObject("chbIC.Appearance"),System.Windows.Forms.Appearance)
		Me.chbIC.BackgroundImage = CType(resources.GetObject("chbIC.BackgroundImage"),System.Drawing.Image)
		Me.chbIC.CheckAlign = CType(resources.GetObject("chbIC.CheckAlign"),System.Drawing.ContentAlignment)
		Me.chbIC.Checked = true
		Me.chbIC.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chbIC.Dock = CType(resources.GetObject("chbIC.Dock"),System.Windows.Forms.DockStyle)
		Me.chbIC.Enabled = CType(resources.GetObject("chbIC.Enabled"),Boolean)
		Me.chbIC.FlatStyle = CType(resources.GetObject("chbIC.FlatStyle"),System.Windows.Forms.FlatStyle)
		Me.chbIC.Font = CType(resources.GetObject("chbIC.Font"),System.Drawing.Font)
		Me.chbIC.Image = CType(resources.GetObject("chbIC.Image"),System.Drawing.Image)
		Me.chbIC.ImageAlign = CType(resources.GetObject("chbIC.ImageAlign"),System.Drawing.ContentAlignment)
		Me.chbIC.ImageIndex = CType(resources.GetObject("chbIC.ImageIndex"),Integer)
		Me.chbIC.ImeMode = CType(resources.GetObject("chbIC.ImeMode"),System.Windows.Forms.ImeMode)
		Me.chbIC.Location = CType(resources.GetObject("chbIC.Location"),System.Drawing.Point)
		Me.chbIC.Name = "chbIC"
		Me.chbIC.RightToLeft = CType(resources.GetObject("chbIC.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.chbIC.Size = CType(resources.GetObject("chbIC.Size"),System.Drawing.Size)
		Me.chbIC.TabIndex = CType(resources.GetObject("chbIC.TabIndex"),Integer)
		Me.chbIC.Text = resources.GetString("chbIC.Text")
		Me.chbIC.TextAlign = CType(resources.GetObject("chbIC.TextAlign"),System.Drawing.ContentAlignment)
		Me.chbIC.Visible = CType(resources.GetObject("chbIC.Visible"),Boolean)
		'
		'cboText
		'
		Me.cboText.AccessibleDescription = resources.GetString("cboText.AccessibleDescription")
		Me.cboText.AccessibleName = resources.GetString("cboText.AccessibleName")
		Me.cboText.Anchor = CType(resources.GetObject("cboText.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.cboText.BackgroundImage = CType(resources.GetObject("cboText.BackgroundImage"),System.Drawing.Image)
		Me.cboText.Dock = CType(resources.GetObject("cboText.Dock"),System.Windows.Forms.DockStyle)
		Me.cboText.Enabled = CType(resources.GetObject("cboText.Enabled"),Boolean)
		Me.cboText.Font = CType(resources.GetObject("cboText.Font"),System.Drawing.Font)
		Me.cboText.ImeMode = CType(resources.GetObject("cboText.ImeMode"),System.Windows.Forms.ImeMode)
		Me.cboText.IntegralHeight = CType(resources.GetObject("cboText.IntegralHeight"),Boolean)
		Me.cboText.ItemHeight = CType(resources.GetObject("cboText.ItemHeight"),Integer)
		Me.cboText.Location = CType(resources.GetObject("cboText.Location"),System.Drawing.Point)
		Me.cboText.MaxDropDownItems = CType(resources.GetObject("cboText.MaxDropDownItems"),Integer)
		Me.cboText.MaxLength = CType(resources.GetObject("cboText.MaxLength"),Integer)
		Me.cboText.Name = "cboText"
		Me.cboText.RightToLeft = CType(resources.GetObject("cboText.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.cboText.Size = CType(resources.GetObject("cboText.Size"),System.Drawing.Size)
		Me.cboText.TabIndex = CType(resources.GetObject("cboText.TabIndex"),Integer)
		Me.cboText.Text = resources.GetString("cboText.Text")
		Me.cboText.Visible = CType(resources.GetObject("cboText.Visible"),Boolean)
		'
		'chbWholeWord
		'
		Me.chbWholeWord.AccessibleDescription = resources.GetString("chbWholeWord.AccessibleDescription")
		Me.chbWholeWord.AccessibleName = resources.GetString("chbWholeWord.AccessibleName")
		Me.chbWholeWord.Anchor = CType(resources.GetObject("chbWholeWord.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.chbWholeWord.Appearance = CType(resources.GetObject("chbWholeWord.Appearance"),System.Windows.Forms.Appearance)
		Me.chbWholeWord.BackgroundImage = CType(resources.GetObject("chbWholeWord.BackgroundImage"),System.Drawing.Image)
		Me.chbWholeWord.CheckAlign = CType(resources.GetObject("chbWholeWord.CheckAlign"),System.Drawing.ContentAlignment)
		Me.chbWholeWord.Dock = CType(resources.GetObject("chbWholeWord.Dock"),System.Windows.Forms.DockStyle)
		Me.chbWholeWord.Enabled = CType(resources.GetObject("chbWholeWord.Enabled"),Boolean)
		Me.chbWholeWord.FlatStyle = CType(resources.GetObject("chbWholeWord.FlatStyle"),System.Windows.Forms.FlatStyle)
		Me.chbWholeWord.Font = CType(resources.GetObject("chbWholeWord.Font"),System.Drawing.Font)
		Me.chbWholeWord.Image = CType(resources.GetObject("chbWholeWord.Image"),System.Drawing.Image)
		Me.chbWholeWord.ImageAlign = CType(resources.GetObject("chbWholeWord.ImageAlign"),System.Drawing.ContentAlignment)
		Me.chbWholeWord.ImageIndex = CType(resources.GetObject("chbWholeWord.ImageIndex"),Integer)
		Me.chbWholeWord.ImeMode = CType(resources.GetObject("chbWholeWord.ImeMode"),System.Windows.Forms.ImeMode)
		Me.chbWholeWord.Location = CType(resources.GetObject("chbWholeWord.Location"),System.Drawing.Point)
		Me.chbWholeWord.Name = "chbWholeWord"
		Me.chbWholeWord.RightToLeft = CType(resources.GetObject("chbWholeWord.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.chbWholeWord.Size = CType(resources.GetObject("chbWholeWord.Size"),System.Drawing.Size)
		Me.chbWholeWord.TabIndex = CType(resources.GetObject("chbWholeWord.TabIndex"),Integer)
		Me.chbWholeWord.Text = resources.GetString("chbWholeWord.Text")
		Me.chbWholeWord.TextAlign = CType(resources.GetObject("chbWholeWord.TextAlign"),System.Drawing.ContentAlignment)
		Me.chbWholeWord.Visible = CType(resources.GetObject("chbWholeWord.Visible"),Boolean)
		'
		'btnClose
		'
		Me.btnClose.AccessibleDescription = resources.GetString("btnClose.AccessibleDescription")
		Me.btnClose.AccessibleName = resources.GetString("btnClose.AccessibleName")
		Me.btnClose.Anchor = CType(resources.GetObject("btnClose.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"),System.Drawing.Image)
		Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnClose.Dock = CType(resources.GetObject("btnClose.Dock"),System.Windows.Forms.DockStyle)
		Me.btnClose.Enabled = CType(resources.GetObject("btnClose.Enabled"),Boolean)
		Me.btnClose.FlatStyle = CType(resources.GetObject("btnClose.FlatStyle"),System.Windows.Forms.FlatStyle)
		Me.btnClose.Font = CType(resources.GetObject("btnClose.Font"),System.Drawing.Font)
		Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"),System.Drawing.Image)
		Me.btnClose.ImageAlign = CType(resources.GetObject("btnClose.ImageAlign"),System.Drawing.ContentAlignment)
		Me.btnClose.ImageIndex = CType(resources.GetObject("btnClose.ImageIndex"),Integer)
		Me.btnClose.ImeMode = CType(resources.GetObject("btnClose.ImeMode"),System.Windows.Forms.ImeMode)
		Me.btnClose.Location = CType(resources.GetObject("btnClose.Location"),System.Drawing.Point)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.RightToLeft = CType(resources.GetObject("btnClose.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.btnClose.Size = CType(resources.GetObject("btnClose.Size"),System.Drawing.Size)
		Me.btnClose.TabIndex = CType(resources.GetObject("btnClose.TabIndex"),Integer)
		Me.btnClose.Text = resources.GetString("btnClose.Text")
		Me.btnClose.TextAlign = CType(resources.GetObject("btnClose.TextAlign"),System.Drawing.ContentAlignment)
		Me.btnClose.Visible = CType(resources.GetObject("btnClose.Visible"),Boolean)
		'
		'lblStatus
		'
		Me.lblStatus.AccessibleDescription = resources.GetString("lblStatus.AccessibleDescription")
		Me.lblStatus.AccessibleName = resources.GetString("lblStatus.AccessibleName")
		Me.lblStatus.Anchor = CType(resources.GetObject("lblStatus.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.lblStatus.AutoSize = CType(resources.GetObject("lblStatus.AutoSize"),Boolean)
		Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblStatus.Dock = CType(resources.GetObject("lblStatus.Dock"),System.Windows.Forms.DockStyle)
		Me.lblStatus.Enabled = CType(resources.GetObject("lblStatus.Enabled"),Boolean)
		Me.lblStatus.Font = CType(resources.GetObject("lblStatus.Font"),System.Drawing.Font)
		Me.lblStatus.ForeColor = System.Drawing.Color.Gray
		Me.lblStatus.Image = CType(resources.GetObject("lblStatus.Image"),System.Drawing.Image)
		Me.lblStatus.ImageAlign = CType(resources.GetObject("lblStatus.ImageAlign"),System.Drawing.ContentAlignment)
		Me.lblStatus.ImageIndex = CType(resources.GetObject("lblStatus.ImageIndex"),Integer)
		Me.lblStatus.ImeMode = CType(resources.GetObject("lblStatus.ImeMode"),System.Windows.Forms.ImeMode)
		Me.lblStatus.Location = CType(resources.GetObject("lblStatus.Location"),System.Drawing.Point)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.RightToLeft = CType(resources.GetObject("lblStatus.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.lblStatus.Size = CType(resources.GetObject("lblStatus.Size"),System.Drawing.Size)
		Me.lblStatus.TabIndex = CType(resources.GetObject("lblStatus.TabIndex"),Integer)
		Me.lblStatus.Text = resources.GetString("lblStatus.Text")
		Me.lblStatus.TextAlign = CType(resources.GetObject("lblStatus.TextAlign"),System.Drawing.ContentAlignment)
		Me.lblStatus.Visible = CType(resources.GetObject("lblStatus.Visible"),Boolean)
		'
		'Panel1
		'
		Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
		Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
		Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"),Boolean)
		Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"),System.Drawing.Size)
		Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"),System.Drawing.Size)
		Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"),System.Drawing.Image)
		Me.Panel1.Controls.Add(Me.txtResult)
		Me.Panel1.Controls.Add(Me.Splitter1)
		Me.Panel1.Controls.Add(Me.lvResults)
		Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"),System.Windows.Forms.DockStyle)
		Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"),Boolean)
		Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"),System.Drawing.Font)
		Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"),System.Windows.Forms.ImeMode)
		Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"),System.Drawing.Point)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"),System.Drawing.Size)
		Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"),Integer)
		Me.Panel1.Text = resources.GetString("Panel1.Text")
		Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"),Boolean)
		'
		'txtResult
		'
		Me.txtResult.AccessibleDescription = resources.GetString("txtResult.AccessibleDescription")
		Me.txtResult.AccessibleName = resources.GetString("txtResult.AccessibleName")
		Me.txtResult.Anchor = CType(resources.GetObject("txtResult.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.txtResult.AutoSize = CType(resources.GetObject("txtResult.AutoSize"),Boolean)
		Me.txtResult.BackColor = System.Drawing.Color.Ivory
		Me.txtResult.BackgroundImage = CType(resources.GetObject("txtResult.BackgroundImage"),System.Drawing.Image)
		Me.txtResult.BulletIndent = CType(resources.GetObject("txtResult.BulletIndent"),Integer)
		Me.txtResult.ContextMenu = Me.ContextMenu1
		Me.txtResult.Dock = CType(resources.GetObject("txtResult.Dock"),System.Windows.Forms.DockStyle)
		Me.txtResult.Enabled = CType(resources.GetObject("txtResult.Enabled"),Boolean)
		Me.txtResult.Font = CType(resources.GetObject("txtResult.Font"),System.Drawing.Font)
		Me.txtResult.HideSelection = false
		Me.txtResult.ImeMode = CType(resources.GetObject("txtResult.ImeMode"),System.Windows.Forms.ImeMode)
		Me.txtResult.Location = CType(resources.GetObject("txtResult.Location"),System.Drawing.Point)
		Me.txtResult.MaxLength = CType(resources.GetObject("txtResult.MaxLength"),Integer)
		Me.txtResult.Multiline = CType(resources.GetObject("txtResult.Multiline"),Boolean)
		Me.txtResult.Name = "txtResult"
		Me.txtResult.RightMargin = CType(resources.GetObject("txtResult.RightMargin"),Integer)
		Me.txtResult.RightToLeft = CType(resources.GetObject("txtResult.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.txtResult.ScrollBars = CType(resources.GetObject("txtResult.ScrollBars"),System.Windows.Forms.RichTextBoxScrollBars)
		Me.txtResult.Size = CType(resources.GetObject("txtResult.Size"),System.Drawing.Size)
		Me.txtResult.TabIndex = CType(resources.GetObject("txtResult.TabIndex"),Integer)
		Me.txtResult.Text = resources.GetString("txtResult.Text")
		Me.txtResult.Visible = CType(resources.GetObject("txtResult.Visible"),Boolean)
		Me.txtResult.WordWrap = CType(resources.GetObject("txtResult.WordWrap"),Boolean)
		Me.txtResult.ZoomFactor = CType(resources.GetObject("txtResult.ZoomFactor"),Single)
		'
		'ContextMenu1
		'
		Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCopy, Me.MenuItem2, Me.mnuSelAll})
		Me.ContextMenu1.RightToLeft = CType(resources.GetObject("ContextMenu1.RightToLeft"),System.Windows.Forms.RightToLeft)
		'
		'mnuCopy
		'
		Me.mnuCopy.Enabled = CType(resources.GetObject("mnuCopy.Enabled"),Boolean)
		Me.mnuCopy.Index = 0
		Me.mnuCopy.Shortcut = CType(resources.GetObject("mnuCopy.Shortcut"),System.Windows.Forms.Shortcut)
		Me.mnuCopy.ShowShortcut = CType(resources.GetObject("mnuCopy.ShowShortcut"),Boolean)
		Me.mnuCopy.Text = resources.GetString("mnuCopy.Text")
		Me.mnuCopy.Visible = CType(resources.GetObject("mnuCopy.Visible"),Boolean)
		'
		'MenuItem2
		'
		Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"),Boolean)
		Me.MenuItem2.Index = 1
		Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"),System.Windows.Forms.Shortcut)
		Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"),Boolean)
		Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
		Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"),Boolean)
		'
		'mnuSelAll
		'
		Me.mnuSelAll.Enabled = CType(resources.GetObject("mnuSelAll.Enabled"),Boolean)
		Me.mnuSelAll.Index = 2
		Me.mnuSelAll.Shortcut = CType(resources.GetObject("mnuSelAll.Shortcut"),System.Windows.Forms.Shortcut)
		Me.mnuSelAll.ShowShortcut = CType(resources.GetObject("mnuSelAll.ShowShortcut"),Boolean)
		Me.mnuSelAll.Text = resources.GetString("mnuSelAll.Text")
		Me.mnuSelAll.Visible = CType(resources.GetObject("mnuSelAll.Visible"),Boolean)
		'
		'Splitter1
		'
		Me.Splitter1.AccessibleDescription = resources.GetString("Splitter1.AccessibleDescription")
		Me.Splitter1.AccessibleName = resources.GetString("Splitter1.AccessibleName")
		Me.Splitter1.Anchor = CType(resources.GetObject("Splitter1.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.Splitter1.BackgroundImage = CType(resources.GetObject("Splitter1.BackgroundImage"),System.Drawing.Image)
		Me.Splitter1.Cursor = System.Windows.Forms.Cursors.HSplit
		Me.Splitter1.Dock = CType(resources.GetObject("Splitter1.Dock"),System.Windows.Forms.DockStyle)
		Me.Splitter1.Enabled = CType(resources.GetObject("Splitter1.Enabled"),Boolean)
		Me.Splitter1.Font = CType(resources.GetObject("Splitter1.Font"),System.Drawing.Font)
		Me.Splitter1.ImeMode = CType(resources.GetObject("Splitter1.ImeMode"),System.Windows.Forms.ImeMode)
		Me.Splitter1.Location = CType(resources.GetObject("Splitter1.Location"),System.Drawing.Point)
		Me.Splitter1.MinExtra = CType(resources.GetObject("Splitter1.MinExtra"),Integer)
		Me.Splitter1.MinSize = CType(resources.GetObject("Splitter1.MinSize"),Integer)
		Me.Splitter1.Name = "Splitter1"
		Me.Splitter1.RightToLeft = CType(resources.GetObject("Splitter1.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.Splitter1.Size = CType(resources.GetObject("Splitter1.Size"),System.Drawing.Size)
		Me.Splitter1.TabIndex = CType(resources.GetObject("Splitter1.TabIndex"),Integer)
		Me.Splitter1.TabStop = false
		Me.Splitter1.Visible = CType(resources.GetObject("Splitter1.Visible"),Boolean)
		'
		'lvResults
		'
		Me.lvResults.AccessibleDescription = resources.GetString("lvResults.AccessibleDescription")
		Me.lvResults.AccessibleName = resources.GetString("lvResults.AccessibleName")
		Me.lvResults.Alignment = CType(resources.GetObject("lvResults.Alignment"),System.Windows.Forms.ListViewAlignment)
		Me.lvResults.Anchor = CType(resources.GetObject("lvResults.Anchor"),System.Windows.Forms.AnchorStyles)
		Me.lvResults.BackgroundImage = CType(resources.GetObject("lvResults.BackgroundImage"),System.Drawing.Image)
		Me.lvResults.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chLine, Me.chText})
		Me.lvResults.Dock = CType(resources.GetObject("lvResults.Dock"),System.Windows.Forms.DockStyle)
		Me.lvResults.Enabled = CType(resources.GetObject("lvResults.Enabled"),Boolean)
		Me.lvResults.Font = CType(resources.GetObject("lvResults.Font"),System.Drawing.Font)
		Me.lvResults.FullRowSelect = true
		Me.lvResults.GridLines = true
		Me.lvResults.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.lvResults.HideSelection = false
		Me.lvResults.ImeMode = CType(resources.GetObject("lvResults.ImeMode"),System.Windows.Forms.ImeMode)
		Me.lvResults.LabelWrap = CType(resources.GetObject("lvResults.LabelWrap"),Boolean)
		Me.lvResults.Location = CType(resources.GetObject("lvResults.Location"),System.Drawing.Point)
		Me.lvResults.MultiSelect = false
		Me.lvResults.Name = "lvResults"
		Me.lvResults.RightToLeft = CType(resources.GetObject("lvResults.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.lvResults.Size = CType(resources.GetObject("lvResults.Size"),System.Drawing.Size)
		Me.lvResults.TabIndex = CType(resources.GetObject("lvResults.TabIndex"),Integer)
		Me.lvResults.Text = resources.GetString("lvResults.Text")
		Me.lvResults.View = System.Windows.Forms.View.Details
		Me.lvResults.Visible = CType(resources.GetObject("lvResults.Visible"),Boolean)
		'
		'chLine
		'
		Me.chLine.Text = resources.GetString("chLine.Text")
		Me.chLine.TextAlign = CType(resources.GetObject("chLine.TextAlign"),System.Windows.Forms.HorizontalAlignment)
		Me.chLine.Width = CType(resources.GetObject("chLine.Width"),Integer)
		'
		'chText
		'
		Me.chText.Text = resources.GetString("chText.Text")
		Me.chText.TextAlign = CType(resources.GetObject("chText.TextAlign"),System.Windows.Forms.HorizontalAlignment)
		Me.chText.Width = CType(resources.GetObject("chText.Width"),Integer)
		'
		'frmFindInFile
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"),System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"),Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"),System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"),System.Drawing.Size)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"),System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"),System.Drawing.Size)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.gb1)
		Me.Enabled = CType(resources.GetObject("$this.Enabled"),Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"),System.Drawing.Font)
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"),System.Windows.Forms.ImeMode)
		Me.KeyPreview = true
		Me.Location = CType(resources.GetObject("$this.Location"),System.Drawing.Point)
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"),System.Drawing.Size)
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"),System.Drawing.Size)
		Me.Name = "frmFindInFile"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"),System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"),System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.gb1.ResumeLayout(false)
		Me.Panel1.ResumeLayout(false)
		Me.ResumeLayout(false)
		
	End Sub
	
	Friend WithEvents btnSearch As System.Windows.Forms.Button
	Friend WithEvents gb1 As System.Windows.Forms.GroupBox
	Friend WithEvents cboText As System.Windows.Forms.ComboBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents lvResults As System.Windows.Forms.ListView
	Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
	Friend WithEvents txtResult As System.Windows.Forms.RichTextBox
	Friend WithEvents chLine As System.Windows.Forms.ColumnHeader
	Friend WithEvents chText As System.Windows.Forms.ColumnHeader
	Friend WithEvents lblStatus As System.Windows.Forms.Label
	Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
	Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents mnuSelAll As System.Windows.Forms.MenuItem
	Friend WithEvents chbIC As System.Windows.Forms.CheckBox
	Friend WithEvents chbWholeWord As System.Windows.Forms.CheckBox
End Class
