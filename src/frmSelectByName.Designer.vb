Partial Class frmSelectByName
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    '⁄ÿÊ„ «·Ã·Ì· ‘«‘… ‡ ”„Õ »«· Õ—Ì— ⁄·Ï ⁄÷Ê ⁄— ÌÌ. ﬁ„ »ﬁ’ -—   Ê«›— «·»—‰«„Ã «·‰«›ÿ… ·„Œ—ÊÃ «·‘«‘….
    ' ÌÃ»  «” Œœ«„Â ·ﬁ· Õ Ì „·— ”ÿ— Ê«ÕœÂ. Ì„ﬂ‰ «” Œœ«„  Õ—Ì— ﬂÊœ «·»—‰«„Ã ÌœÊÌÌ. 
    '·«  ” Œœ„ Õ—Ìﬂ ﬂÊœ «·»—‰«„Ã –·ﬂÊ— œ«Œ· “Ì«œ… «·Õ—Ìÿ….
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSelectByName))
        Me.txtSelText = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.chbIC = New System.Windows.Forms.CheckBox()
        Me.chbE = New System.Windows.Forms.CheckBox()
        Me.rbFileName = New System.Windows.Forms.RadioButton()
        Me.rbExt = New System.Windows.Forms.RadioButton()
        Me.gbGroup = New System.Windows.Forms.GroupBox()
        Me.rbDir = New System.Windows.Forms.RadioButton()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.llMore = New System.Windows.Forms.LinkLabel()
        Me.cmActions = New System.Windows.Forms.ContextMenu()
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem()
        Me.mnuDeselect = New System.Windows.Forms.MenuItem()
        Me.mnuInvert = New System.Windows.Forms.MenuItem()
        Me.mnuExclude = New System.Windows.Forms.MenuItem()
        Me.gbGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSelText
        '
        Me.txtSelText.AccessibleDescription = resources.GetString("txtSelText.AccessibleDescription")
        Me.txtSelText.AccessibleName = resources.GetString("txtSelText.AccessibleName")
        Me.txtSelText.Anchor = CType(resources.GetObject("txtSelText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSelText.AutoSize = CType(resources.GetObject("txtSelText.AutoSize"), Boolean)
        Me.txtSelText.BackgroundImage = CType(resources.GetObject("txtSelText.BackgroundImage"), System.Drawing.Image)
        Me.txtSelText.Dock = CType(resources.GetObject("txtSelText.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSelText.Enabled = CType(resources.GetObject("txtSelText.Enabled"), Boolean)
        Me.txtSelText.Font = CType(resources.GetObject("txtSelText.Font"), System.Drawing.Font)
        Me.txtSelText.ImeMode = CType(resources.GetObject("txtSelText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSelText.Location = CType(resources.GetObject("txtSelText.Location"), System.Drawing.Point)
        Me.txtSelText.MaxLength = CType(resources.GetObject("txtSelText.MaxLength"), Integer)
        Me.txtSelText.Multiline = CType(resources.GetObject("txtSelText.Multiline"), Boolean)
        Me.txtSelText.Name = "txtSelText"
        Me.txtSelText.PasswordChar = CType(resources.GetObject("txtSelText.PasswordChar"), Char)
        Me.txtSelText.RightToLeft = CType(resources.GetObject("txtSelText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSelText.ScrollBars = CType(resources.GetObject("txtSelText.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSelText.Size = CType(resources.GetObject("txtSelText.Size"), System.Drawing.Size)
        Me.txtSelText.TabIndex = CType(resources.GetObject("txtSelText.TabIndex"), Integer)
        Me.txtSelText.Text = resources.GetString("txtSelText.Text")
        Me.txtSelText.TextAlign = CType(resources.GetObject("txtSelText.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtSelText, resources.GetString("txtSelText.ToolTip"))
        Me.txtSelText.Visible = CType(resources.GetObject("txtSelText.Visible"), Boolean)
        Me.txtSelText.WordWrap = CType(resources.GetObject("txtSelText.WordWrap"), Boolean)
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = resources.GetString("btnClose.AccessibleDescription")
        Me.btnClose.AccessibleName = resources.GetString("btnClose.AccessibleName")
        Me.btnClose.Anchor = CType(resources.GetObject("btnClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        Me.ToolTip1.SetToolTip(Me.btnClose, resources.GetString("btnClose.ToolTip"))
        Me.btnClose.Visible = CType(resources.GetObject("btnClose.Visible"), Boolean)
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleDescription = resources.GetString("btnSelect.AccessibleDescription")
        Me.btnSelect.AccessibleName = resources.GetString("btnSelect.AccessibleName")
        Me.btnSelect.Anchor = CType(resources.GetObject("btnSelect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.BackgroundImage = CType(resources.GetObject("btnSelect.BackgroundImage"), System.Drawing.Image)
        Me.btnSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelect.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSelect.Dock = CType(resources.GetObject("btnSelect.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSelect.Enabled = CType(resources.GetObject("btnSelect.Enabled"), Boolean)
        Me.btnSelect.FlatStyle = CType(resources.GetObject("btnSelect.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSelect.Font = CType(resources.GetObject("btnSelect.Font"), System.Drawing.Font)
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.ImageAlign = CType(resources.GetObject("btnSelect.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSelect.ImageIndex = CType(resources.GetObject("btnSelect.ImageIndex"), Integer)
        Me.btnSelect.ImeMode = CType(resources.GetObject("btnSelect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSelect.Location = CType(resources.GetObject("btnSelect.Location"), System.Drawing.Point)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.RightToLeft = CType(resources.GetObject("btnSelect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSelect.Size = CType(resources.GetObject("btnSelect.Size"), System.Drawing.Size)
        Me.btnSelect.TabIndex = CType(resources.GetObject("btnSelect.TabIndex"), Integer)
        Me.btnSelect.Text = resources.GetString("btnSelect.Text")
        Me.btnSelect.TextAlign = CType(resources.GetObject("btnSelect.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnSelect, resources.GetString("btnSelect.ToolTip"))
        Me.btnSelect.Visible = CType(resources.GetObject("btnSelect.Visible"), Boolean)
        '
        'lblTitle
        '
        Me.lblTitle.AccessibleDescription = resources.GetString("lblTitle.AccessibleDescription")
        Me.lblTitle.AccessibleName = resources.GetString("lblTitle.AccessibleName")
        Me.lblTitle.Anchor = CType(resources.GetObject("lblTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = CType(resources.GetObject("lblTitle.AutoSize"), Boolean)
        Me.lblTitle.Dock = CType(resources.GetObject("lblTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitle.Enabled = CType(resources.GetObject("lblTitle.Enabled"), Boolean)
        Me.lblTitle.Font = CType(resources.GetObject("lblTitle.Font"), System.Drawing.Font)
        Me.lblTitle.Image = CType(resources.GetObject("lblTitle.Image"), System.Drawing.Image)
        Me.lblTitle.ImageAlign = CType(resources.GetObject("lblTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.ImageIndex = CType(resources.GetObject("lblTitle.ImageIndex"), Integer)
        Me.lblTitle.ImeMode = CType(resources.GetObject("lblTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.Point)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = CType(resources.GetObject("lblTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitle.Size = CType(resources.GetObject("lblTitle.Size"), System.Drawing.Size)
        Me.lblTitle.TabIndex = CType(resources.GetObject("lblTitle.TabIndex"), Integer)
        Me.lblTitle.Text = resources.GetString("lblTitle.Text")
        Me.lblTitle.TextAlign = CType(resources.GetObject("lblTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblTitle, resources.GetString("lblTitle.ToolTip"))
        Me.lblTitle.Visible = CType(resources.GetObject("lblTitle.Visible"), Boolean)
        '
        'chbIC
        '
        Me.chbIC.AccessibleDescription = resources.GetString("chbIC.AccessibleDescription")
        Me.chbIC.AccessibleName = resources.GetString("chbIC.AccessibleName")
        Me.chbIC.Anchor = CType(resources.GetObject("chbIC.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbIC.Appearance = CType(resources.GetObject("chbIC.Appearance"), System.Windows.Forms.Appearance)
        Me.chbIC.BackgroundImage = CType(resources.GetObject("chbIC.BackgroundImage"), System.Drawing.Image)
        Me.chbIC.CheckAlign = CType(resources.GetObject("chbIC.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbIC.Checked = True
        Me.chbIC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbIC.Dock = CType(resources.GetObject("chbIC.Dock"), System.Windows.Forms.DockStyle)
        Me.chbIC.Enabled = CType(resources.GetObject("chbIC.Enabled"), Boolean)
        Me.chbIC.FlatStyle = CType(resources.GetObject("chbIC.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbIC.Font = CType(resources.GetObject("chbIC.Font"), System.Drawing.Font)
        Me.chbIC.Image = CType(resources.GetObject("chbIC.Image"), System.Drawing.Image)
        Me.chbIC.ImageAlign = CType(resources.GetObject("chbIC.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbIC.ImageIndex = CType(resources.GetObject("chbIC.ImageIndex"), Integer)
        Me.chbIC.ImeMode = CType(resources.GetObject("chbIC.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbIC.Location = CType(resources.GetObject("chbIC.Location"), System.Drawing.Point)
        Me.chbIC.Name = "chbIC"
        Me.chbIC.RightToLeft = CType(resources.GetObject("chbIC.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chbIC.Size = CType(resources.GetObject("chbIC.Size"), System.Drawing.Size)
        Me.chbIC.TabIndex = CType(resources.GetObject("chbIC.TabIndex"), Integer)
        Me.chbIC.Text = resources.GetString("chbIC.Text")
        Me.chbIC.TextAlign = CType(resources.GetObject("chbIC.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.chbIC, resources.GetString("chbIC.ToolTip"))
        Me.chbIC.Visible = CType(resources.GetObject("chbIC.Visible"), Boolean)
        '
        'chbE
        '
        Me.chbE.AccessibleDescription = resources.GetString("chbE.AccessibleDescription")
        Me.chbE.AccessibleName = resources.GetString("chbE.AccessibleName")
        Me.chbE.Anchor = CType(resources.GetObject("chbE.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbE.Appearance = CType(resources.GetObject("chbE.Appearance"), System.Windows.Forms.Appearance)
        Me.chbE.BackgroundImage = CType(resources.GetObject("chbE.BackgroundImage"), System.Drawing.Image)
        Me.chbE.CheckAlign = CType(resources.GetObject("chbE.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbE.Dock = CType(resources.GetObject("chbE.Dock"), System.Windows.Forms.DockStyle)
        Me.chbE.Enabled = CType(resources.GetObject("chbE.Enabled"), Boolean)
        Me.chbE.FlatStyle = CType(resources.GetObject("chbE.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbE.Font = CType(resources.GetObject("chbE.Font"), System.Drawing.Font)
        Me.chbE.Image = CType(resources.GetObject("chbE.Image"), System.Drawing.Image)
        Me.chbE.ImageAlign = CType(resources.GetObject("chbE.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbE.ImageIndex = CType(resources.GetObject("chbE.ImageIndex"), Integer)
        Me.chbE.ImeMode = CType(resources.GetObject("chbE.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbE.Location = CType(resources.GetObject("chbE.Location"), System.Drawing.Point)
        Me.chbE.Name = "chbE"
        Me.chbE.RightToLeft = CType(resources.GetObject("chbE.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chbE.Size = CType(resources.GetObject("chbE.Size"), System.Drawing.Size)
        Me.chbE.TabIndex = CType(resources.GetObject("chbE.TabIndex"), Integer)
        Me.chbE.Text = resources.GetString("chbE.Text")
        Me.chbE.TextAlign = CType(resources.GetObject("chbE.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.chbE, resources.GetString("chbE.ToolTip"))
        Me.chbE.Visible = CType(resources.GetObject("chbE.Visible"), Boolean)
        '
        'rbFileName
        '
        Me.rbFileName.AccessibleDescription = resources.GetString("rbFileName.AccessibleDescription")
        Me.rbFileName.AccessibleName = resources.GetString("rbFileName.AccessibleName")
        Me.rbFileName.Anchor = CType(resources.GetObject("rbFileName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbFileName.Appearance = CType(resources.GetObject("rbFileName.Appearance"), System.Windows.Forms.Appearance)
        Me.rbFileName.BackgroundImage = CType(resources.GetObject("rbFileName.BackgroundImage"), System.Drawing.Image)
        Me.rbFileName.CheckAlign = CType(resources.GetObject("rbFileName.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbFileName.Checked = True
        Me.rbFileName.Dock = CType(resources.GetObject("rbFileName.Dock"), System.Windows.Forms.DockStyle)
        Me.rbFileName.Enabled = CType(resources.GetObject("rbFileName.Enabled"), Boolean)
        Me.rbFileName.FlatStyle = CType(resources.GetObject("rbFileName.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbFileName.Font = CType(resources.GetObject("rbFileName.Font"), System.Drawing.Font)
        Me.rbFileName.Image = CType(resources.GetObject("rbFileName.Image"), System.Drawing.Image)
        Me.rbFileName.ImageAlign = CType(resources.GetObject("rbFileName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbFileName.ImageIndex = CType(resources.GetObject("rbFileName.ImageIndex"), Integer)
        Me.rbFileName.ImeMode = CType(resources.GetObject("rbFileName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbFileName.Location = CType(resources.GetObject("rbFileName.Location"), System.Drawing.Point)
        Me.rbFileName.Name = "rbFileName"
        Me.rbFileName.RightToLeft = CType(resources.GetObject("rbFileName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbFileName.Size = CType(resources.GetObject("rbFileName.Size"), System.Drawing.Size)
        Me.rbFileName.TabIndex = CType(resources.GetObject("rbFileName.TabIndex"), Integer)
        Me.rbFileName.TabStop = True
        Me.rbFileName.Text = resources.GetString("rbFileName.Text")
        Me.rbFileName.TextAlign = CType(resources.GetObject("rbFileName.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.rbFileName, resources.GetString("rbFileName.ToolTip"))
        Me.rbFileName.Visible = CType(resources.GetObject("rbFileName.Visible"), Boolean)
        '
        'rbExt
        '
        Me.rbExt.AccessibleDescription = resources.GetString("rbExt.AccessibleDescription")
        Me.rbExt.AccessibleName = resources.GetString("rbExt.AccessibleName")
        Me.rbExt.Anchor = CType(resources.GetObject("rbExt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbExt.Appearance = CType(resources.GetObject("rbExt.Appearance"), System.Windows.Forms.Appearance)
        Me.rbExt.BackgroundImage = CType(resources.GetObject("rbExt.BackgroundImage"), System.Drawing.Image)
        Me.rbExt.CheckAlign = CType(resources.GetObject("rbExt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbExt.Dock = CType(resources.GetObject("rbExt.Dock"), System.Windows.Forms.DockStyle)
        Me.rbExt.Enabled = CType(resources.GetObject("rbExt.Enabled"), Boolean)
        Me.rbExt.FlatStyle = CType(resources.GetObject("rbExt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbExt.Font = CType(resources.GetObject("rbExt.Font"), System.Drawing.Font)
        Me.rbExt.Image = CType(resources.GetObject("rbExt.Image"), System.Drawing.Image)
        Me.rbExt.ImageAlign = CType(resources.GetObject("rbExt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbExt.ImageIndex = CType(resources.GetObject("rbExt.ImageIndex"), Integer)
        Me.rbExt.ImeMode = CType(resources.GetObject("rbExt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbExt.Location = CType(resources.GetObject("rbExt.Location"), System.Drawing.Point)
        Me.rbExt.Name = "rbExt"
        Me.rbExt.RightToLeft = CType(resources.GetObject("rbExt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbExt.Size = CType(resources.GetObject("rbExt.Size"), System.Drawing.Size)
        Me.rbExt.TabIndex = CType(resources.GetObject("rbExt.TabIndex"), Integer)
        Me.rbExt.Text = resources.GetString("rbExt.Text")
        Me.rbExt.TextAlign = CType(resources.GetObject("rbExt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.rbExt, resources.GetString("rbExt.ToolTip"))
        Me.rbExt.Visible = CType(resources.GetObject("rbExt.Visible"), Boolean)
        '
        'gbGroup
        '
        Me.gbGroup.AccessibleDescription = resources.GetString("gbGroup.AccessibleDescription")
        Me.gbGroup.AccessibleName = resources.GetString("gbGroup.AccessibleName")
        Me.gbGroup.Anchor = CType(resources.GetObject("gbGroup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbGroup.BackgroundImage = CType(resources.GetObject("gbGroup.BackgroundImage"), System.Drawing.Image)
        Me.gbGroup.Controls.Add(Me.rbFileName)
        Me.gbGroup.Controls.Add(Me.rbExt)
        Me.gbGroup.Controls.Add(Me.rbDir)
        Me.gbGroup.Dock = CType(resources.GetObject("gbGroup.Dock"), System.Windows.Forms.DockStyle)
        Me.gbGroup.Enabled = CType(resources.GetObject("gbGroup.Enabled"), Boolean)
        Me.gbGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbGroup.Font = CType(resources.GetObject("gbGroup.Font"), System.Drawing.Font)
        Me.gbGroup.ImeMode = CType(resources.GetObject("gbGroup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbGroup.Location = CType(resources.GetObject("gbGroup.Location"), System.Drawing.Point)
        Me.gbGroup.Name = "gbGroup"
        Me.gbGroup.RightToLeft = CType(resources.GetObject("gbGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbGroup.Size = CType(resources.GetObject("gbGroup.Size"), System.Drawing.Size)
        Me.gbGroup.TabIndex = CType(resources.GetObject("gbGroup.TabIndex"), Integer)
        Me.gbGroup.TabStop = False
        Me.gbGroup.Text = resources.GetString("gbGroup.Text")
        Me.ToolTip1.SetToolTip(Me.gbGroup, resources.GetString("gbGroup.ToolTip"))
        Me.gbGroup.Visible = CType(resources.GetObject("gbGroup.Visible"), Boolean)
        '
        'rbDir
        '
        Me.rbDir.AccessibleDescription = resources.GetString("rbDir.AccessibleDescription")
        Me.rbDir.AccessibleName = resources.GetString("rbDir.AccessibleName")
        Me.rbDir.Anchor = CType(resources.GetObject("rbDir.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbDir.Appearance = CType(resources.GetObject("rbDir.Appearance"), System.Windows.Forms.Appearance)
        Me.rbDir.BackgroundImage = CType(resources.GetObject("rbDir.BackgroundImage"), System.Drawing.Image)
        Me.rbDir.CheckAlign = CType(resources.GetObject("rbDir.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbDir.Dock = CType(resources.GetObject("rbDir.Dock"), System.Windows.Forms.DockStyle)
        Me.rbDir.Enabled = CType(resources.GetObject("rbDir.Enabled"), Boolean)
        Me.rbDir.FlatStyle = CType(resources.GetObject("rbDir.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbDir.Font = CType(resources.GetObject("rbDir.Font"), System.Drawing.Font)
        Me.rbDir.Image = CType(resources.GetObject("rbDir.Image"), System.Drawing.Image)
        Me.rbDir.ImageAlign = CType(resources.GetObject("rbDir.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbDir.ImageIndex = CType(resources.GetObject("rbDir.ImageIndex"), Integer)
        Me.rbDir.ImeMode = CType(resources.GetObject("rbDir.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbDir.Location = CType(resources.GetObject("rbDir.Location"), System.Drawing.Point)
        Me.rbDir.Name = "rbDir"
        Me.rbDir.RightToLeft = CType(resources.GetObject("rbDir.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbDir.Size = CType(resources.GetObject("rbDir.Size"), System.Drawing.Size)
        Me.rbDir.TabIndex = CType(resources.GetObject("rbDir.TabIndex"), Integer)
        Me.rbDir.Text = resources.GetString("rbDir.Text")
        Me.rbDir.TextAlign = CType(resources.GetObject("rbDir.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.rbDir, resources.GetString("rbDir.ToolTip"))
        Me.rbDir.Visible = CType(resources.GetObject("rbDir.Visible"), Boolean)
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
        Me.ToolTip1.SetToolTip(Me.btnAdd, resources.GetString("btnAdd.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.btnRemove, resources.GetString("btnRemove.ToolTip"))
        Me.btnRemove.Visible = CType(resources.GetObject("btnRemove.Visible"), Boolean)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 450
        '
        'llMore
        '
        Me.llMore.AccessibleDescription = resources.GetString("llMore.AccessibleDescription")
        Me.llMore.AccessibleName = resources.GetString("llMore.AccessibleName")
        Me.llMore.Anchor = CType(resources.GetObject("llMore.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.llMore.AutoSize = CType(resources.GetObject("llMore.AutoSize"), Boolean)
        Me.llMore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.llMore.Dock = CType(resources.GetObject("llMore.Dock"), System.Windows.Forms.DockStyle)
        Me.llMore.Enabled = CType(resources.GetObject("llMore.Enabled"), Boolean)
        Me.llMore.Font = CType(resources.GetObject("llMore.Font"), System.Drawing.Font)
        Me.llMore.Image = CType(resources.GetObject("llMore.Image"), System.Drawing.Image)
        Me.llMore.ImageAlign = CType(resources.GetObject("llMore.ImageAlign"), System.Drawing.ContentAlignment)
        Me.llMore.ImageIndex = CType(resources.GetObject("llMore.ImageIndex"), Integer)
        Me.llMore.ImeMode = CType(resources.GetObject("llMore.ImeMode"), System.Windows.Forms.ImeMode)
        Me.llMore.LinkArea = CType(resources.GetObject("llMore.LinkArea"), System.Windows.Forms.LinkArea)
        Me.llMore.Location = CType(resources.GetObject("llMore.Location"), System.Drawing.Point)
        Me.llMore.Name = "llMore"
        Me.llMore.RightToLeft = CType(resources.GetObject("llMore.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.llMore.Size = CType(resources.GetObject("llMore.Size"), System.Drawing.Size)
        Me.llMore.TabIndex = CType(resources.GetObject("llMore.TabIndex"), Integer)
        Me.llMore.TabStop = True
        Me.llMore.Text = resources.GetString("llMore.Text")
        Me.llMore.TextAlign = CType(resources.GetObject("llMore.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.llMore, resources.GetString("llMore.ToolTip"))
        Me.llMore.Visible = CType(resources.GetObject("llMore.Visible"), Boolean)
        '
        'cmActions
        '
        Me.cmActions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSelectAll, Me.mnuDeselect, Me.mnuInvert, Me.mnuExclude})
        Me.cmActions.RightToLeft = CType(resources.GetObject("cmActions.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Enabled = CType(resources.GetObject("mnuSelectAll.Enabled"), Boolean)
        Me.mnuSelectAll.Index = 0
        Me.mnuSelectAll.Shortcut = CType(resources.GetObject("mnuSelectAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSelectAll.ShowShortcut = CType(resources.GetObject("mnuSelectAll.ShowShortcut"), Boolean)
        Me.mnuSelectAll.Text = resources.GetString("mnuSelectAll.Text")
        Me.mnuSelectAll.Visible = CType(resources.GetObject("mnuSelectAll.Visible"), Boolean)
        '
        'mnuDeselect
        '
        Me.mnuDeselect.Enabled = CType(resources.GetObject("mnuDeselect.Enabled"), Boolean)
        Me.mnuDeselect.Index = 1
        Me.mnuDeselect.Shortcut = CType(resources.GetObject("mnuDeselect.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuDeselect.ShowShortcut = CType(resources.GetObject("mnuDeselect.ShowShortcut"), Boolean)
        Me.mnuDeselect.Text = resources.GetString("mnuDeselect.Text")
        Me.mnuDeselect.Visible = CType(resources.GetObject("mnuDeselect.Visible"), Boolean)
        '
        'mnuInvert
        '
        Me.mnuInvert.Enabled = CType(resources.GetObject("mnuInvert.Enabled"), Boolean)
        Me.mnuInvert.Index = 2
        Me.mnuInvert.Shortcut = CType(resources.GetObject("mnuInvert.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuInvert.ShowShortcut = CType(resources.GetObject("mnuInvert.ShowShortcut"), Boolean)
        Me.mnuInvert.Text = resources.GetString("mnuInvert.Text")
        Me.mnuInvert.Visible = CType(resources.GetObject("mnuInvert.Visible"), Boolean)
        '
        'mnuExclude
        '
        Me.mnuExclude.Enabled = CType(resources.GetObject("mnuExclude.Enabled"), Boolean)
        Me.mnuExclude.Index = 3
        Me.mnuExclude.Shortcut = CType(resources.GetObject("mnuExclude.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuExclude.ShowShortcut = CType(resources.GetObject("mnuExclude.ShowShortcut"), Boolean)
        Me.mnuExclude.Text = resources.GetString("mnuExclude.Text")
        Me.mnuExclude.Visible = CType(resources.GetObject("mnuExclude.Visible"), Boolean)
        '
        'frmSelectByName
        '
        Me.AcceptButton = Me.btnSelect
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnClose
        Me.CausesValidation = False
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.llMore)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.gbGroup)
        Me.Controls.Add(Me.chbE)
        Me.Controls.Add(Me.chbIC)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtSelText)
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
        Me.Name = "frmSelectByName"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.gbGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSelText As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cmActions As System.Windows.Forms.ContextMenu
    Friend WithEvents chbIC As System.Windows.Forms.CheckBox
    Friend WithEvents chbE As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents rbFileName As System.Windows.Forms.RadioButton
    Friend WithEvents rbExt As System.Windows.Forms.RadioButton
    Friend WithEvents gbGroup As System.Windows.Forms.GroupBox
    Friend WithEvents rbDir As System.Windows.Forms.RadioButton
    Friend WithEvents llMore As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeselect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInvert As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExclude As System.Windows.Forms.MenuItem
    Friend WithEvents lblTitle As System.Windows.Forms.Label
End Class
