Partial Class frmSelectBySize
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents nudFrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTo As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents cmActions As System.Windows.Forms.ContextMenu
    Friend WithEvents lblIn As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeselect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInvert As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExclude As System.Windows.Forms.MenuItem
    Friend WithEvents llMore As System.Windows.Forms.LinkLabel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSelectBySize))
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnadd = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblIn = New System.Windows.Forms.Label
        Me.nudFrom = New System.Windows.Forms.NumericUpDown
        Me.nudTo = New System.Windows.Forms.NumericUpDown
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.llMore = New System.Windows.Forms.LinkLabel
        Me.cmActions = New System.Windows.Forms.ContextMenu
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuDeselect = New System.Windows.Forms.MenuItem
        Me.mnuInvert = New System.Windows.Forms.MenuItem
        Me.mnuExclude = New System.Windows.Forms.MenuItem
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'btnadd
        '
        Me.btnadd.AccessibleDescription = resources.GetString("btnadd.AccessibleDescription")
        Me.btnadd.AccessibleName = resources.GetString("btnadd.AccessibleName")
        Me.btnadd.Anchor = CType(resources.GetObject("btnadd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnadd.BackgroundImage = CType(resources.GetObject("btnadd.BackgroundImage"), System.Drawing.Image)
        Me.btnadd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnadd.Dock = CType(resources.GetObject("btnadd.Dock"), System.Windows.Forms.DockStyle)
        Me.btnadd.Enabled = CType(resources.GetObject("btnadd.Enabled"), Boolean)
        Me.btnadd.FlatStyle = CType(resources.GetObject("btnadd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnadd.Font = CType(resources.GetObject("btnadd.Font"), System.Drawing.Font)
        Me.btnadd.Image = CType(resources.GetObject("btnadd.Image"), System.Drawing.Image)
        Me.btnadd.ImageAlign = CType(resources.GetObject("btnadd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnadd.ImageIndex = CType(resources.GetObject("btnadd.ImageIndex"), Integer)
        Me.btnadd.ImeMode = CType(resources.GetObject("btnadd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnadd.Location = CType(resources.GetObject("btnadd.Location"), System.Drawing.Point)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.RightToLeft = CType(resources.GetObject("btnadd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnadd.Size = CType(resources.GetObject("btnadd.Size"), System.Drawing.Size)
        Me.btnadd.TabIndex = CType(resources.GetObject("btnadd.TabIndex"), Integer)
        Me.btnadd.Text = resources.GetString("btnadd.Text")
        Me.btnadd.TextAlign = CType(resources.GetObject("btnadd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnadd, resources.GetString("btnadd.ToolTip"))
        Me.btnadd.Visible = CType(resources.GetObject("btnadd.Visible"), Boolean)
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
        'lblFrom
        '
        Me.lblFrom.AccessibleDescription = resources.GetString("lblFrom.AccessibleDescription")
        Me.lblFrom.AccessibleName = resources.GetString("lblFrom.AccessibleName")
        Me.lblFrom.Anchor = CType(resources.GetObject("lblFrom.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFrom.AutoSize = CType(resources.GetObject("lblFrom.AutoSize"), Boolean)
        Me.lblFrom.Dock = CType(resources.GetObject("lblFrom.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFrom.Enabled = CType(resources.GetObject("lblFrom.Enabled"), Boolean)
        Me.lblFrom.Font = CType(resources.GetObject("lblFrom.Font"), System.Drawing.Font)
        Me.lblFrom.Image = CType(resources.GetObject("lblFrom.Image"), System.Drawing.Image)
        Me.lblFrom.ImageAlign = CType(resources.GetObject("lblFrom.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFrom.ImageIndex = CType(resources.GetObject("lblFrom.ImageIndex"), Integer)
        Me.lblFrom.ImeMode = CType(resources.GetObject("lblFrom.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFrom.Location = CType(resources.GetObject("lblFrom.Location"), System.Drawing.Point)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = CType(resources.GetObject("lblFrom.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFrom.Size = CType(resources.GetObject("lblFrom.Size"), System.Drawing.Size)
        Me.lblFrom.TabIndex = CType(resources.GetObject("lblFrom.TabIndex"), Integer)
        Me.lblFrom.Text = resources.GetString("lblFrom.Text")
        Me.lblFrom.TextAlign = CType(resources.GetObject("lblFrom.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblFrom, resources.GetString("lblFrom.ToolTip"))
        Me.lblFrom.Visible = CType(resources.GetObject("lblFrom.Visible"), Boolean)
        '
        'lblTo
        '
        Me.lblTo.AccessibleDescription = resources.GetString("lblTo.AccessibleDescription")
        Me.lblTo.AccessibleName = resources.GetString("lblTo.AccessibleName")
        Me.lblTo.Anchor = CType(resources.GetObject("lblTo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTo.AutoSize = CType(resources.GetObject("lblTo.AutoSize"), Boolean)
        Me.lblTo.Dock = CType(resources.GetObject("lblTo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTo.Enabled = CType(resources.GetObject("lblTo.Enabled"), Boolean)
        Me.lblTo.Font = CType(resources.GetObject("lblTo.Font"), System.Drawing.Font)
        Me.lblTo.Image = CType(resources.GetObject("lblTo.Image"), System.Drawing.Image)
        Me.lblTo.ImageAlign = CType(resources.GetObject("lblTo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTo.ImageIndex = CType(resources.GetObject("lblTo.ImageIndex"), Integer)
        Me.lblTo.ImeMode = CType(resources.GetObject("lblTo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTo.Location = CType(resources.GetObject("lblTo.Location"), System.Drawing.Point)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.RightToLeft = CType(resources.GetObject("lblTo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTo.Size = CType(resources.GetObject("lblTo.Size"), System.Drawing.Size)
        Me.lblTo.TabIndex = CType(resources.GetObject("lblTo.TabIndex"), Integer)
        Me.lblTo.Text = resources.GetString("lblTo.Text")
        Me.lblTo.TextAlign = CType(resources.GetObject("lblTo.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblTo, resources.GetString("lblTo.ToolTip"))
        Me.lblTo.Visible = CType(resources.GetObject("lblTo.Visible"), Boolean)
        '
        'lblIn
        '
        Me.lblIn.AccessibleDescription = resources.GetString("lblIn.AccessibleDescription")
        Me.lblIn.AccessibleName = resources.GetString("lblIn.AccessibleName")
        Me.lblIn.Anchor = CType(resources.GetObject("lblIn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblIn.AutoSize = CType(resources.GetObject("lblIn.AutoSize"), Boolean)
        Me.lblIn.Dock = CType(resources.GetObject("lblIn.Dock"), System.Windows.Forms.DockStyle)
        Me.lblIn.Enabled = CType(resources.GetObject("lblIn.Enabled"), Boolean)
        Me.lblIn.Font = CType(resources.GetObject("lblIn.Font"), System.Drawing.Font)
        Me.lblIn.Image = CType(resources.GetObject("lblIn.Image"), System.Drawing.Image)
        Me.lblIn.ImageAlign = CType(resources.GetObject("lblIn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblIn.ImageIndex = CType(resources.GetObject("lblIn.ImageIndex"), Integer)
        Me.lblIn.ImeMode = CType(resources.GetObject("lblIn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblIn.Location = CType(resources.GetObject("lblIn.Location"), System.Drawing.Point)
        Me.lblIn.Name = "lblIn"
        Me.lblIn.RightToLeft = CType(resources.GetObject("lblIn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblIn.Size = CType(resources.GetObject("lblIn.Size"), System.Drawing.Size)
        Me.lblIn.TabIndex = CType(resources.GetObject("lblIn.TabIndex"), Integer)
        Me.lblIn.Text = resources.GetString("lblIn.Text")
        Me.lblIn.TextAlign = CType(resources.GetObject("lblIn.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblIn, resources.GetString("lblIn.ToolTip"))
        Me.lblIn.Visible = CType(resources.GetObject("lblIn.Visible"), Boolean)
        '
        'nudFrom
        '
        Me.nudFrom.AccessibleDescription = resources.GetString("nudFrom.AccessibleDescription")
        Me.nudFrom.AccessibleName = resources.GetString("nudFrom.AccessibleName")
        Me.nudFrom.Anchor = CType(resources.GetObject("nudFrom.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudFrom.Dock = CType(resources.GetObject("nudFrom.Dock"), System.Windows.Forms.DockStyle)
        Me.nudFrom.Enabled = CType(resources.GetObject("nudFrom.Enabled"), Boolean)
        Me.nudFrom.Font = CType(resources.GetObject("nudFrom.Font"), System.Drawing.Font)
        Me.nudFrom.ImeMode = CType(resources.GetObject("nudFrom.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudFrom.Location = CType(resources.GetObject("nudFrom.Location"), System.Drawing.Point)
        Me.nudFrom.Maximum = New Decimal(New Integer() {-1, 2147483647, 0, 0})
        Me.nudFrom.Name = "nudFrom"
        Me.nudFrom.RightToLeft = CType(resources.GetObject("nudFrom.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudFrom.Size = CType(resources.GetObject("nudFrom.Size"), System.Drawing.Size)
        Me.nudFrom.TabIndex = CType(resources.GetObject("nudFrom.TabIndex"), Integer)
        Me.nudFrom.TextAlign = CType(resources.GetObject("nudFrom.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudFrom.ThousandsSeparator = CType(resources.GetObject("nudFrom.ThousandsSeparator"), Boolean)
        Me.ToolTip1.SetToolTip(Me.nudFrom, resources.GetString("nudFrom.ToolTip"))
        Me.nudFrom.UpDownAlign = CType(resources.GetObject("nudFrom.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFrom.Visible = CType(resources.GetObject("nudFrom.Visible"), Boolean)
        '
        'nudTo
        '
        Me.nudTo.AccessibleDescription = resources.GetString("nudTo.AccessibleDescription")
        Me.nudTo.AccessibleName = resources.GetString("nudTo.AccessibleName")
        Me.nudTo.Anchor = CType(resources.GetObject("nudTo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudTo.Dock = CType(resources.GetObject("nudTo.Dock"), System.Windows.Forms.DockStyle)
        Me.nudTo.Enabled = CType(resources.GetObject("nudTo.Enabled"), Boolean)
        Me.nudTo.Font = CType(resources.GetObject("nudTo.Font"), System.Drawing.Font)
        Me.nudTo.ImeMode = CType(resources.GetObject("nudTo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudTo.Location = CType(resources.GetObject("nudTo.Location"), System.Drawing.Point)
        Me.nudTo.Maximum = New Decimal(New Integer() {-1, 2147483647, 0, 0})
        Me.nudTo.Name = "nudTo"
        Me.nudTo.RightToLeft = CType(resources.GetObject("nudTo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudTo.Size = CType(resources.GetObject("nudTo.Size"), System.Drawing.Size)
        Me.nudTo.TabIndex = CType(resources.GetObject("nudTo.TabIndex"), Integer)
        Me.nudTo.TextAlign = CType(resources.GetObject("nudTo.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudTo.ThousandsSeparator = CType(resources.GetObject("nudTo.ThousandsSeparator"), Boolean)
        Me.ToolTip1.SetToolTip(Me.nudTo, resources.GetString("nudTo.ToolTip"))
        Me.nudTo.UpDownAlign = CType(resources.GetObject("nudTo.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudTo.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudTo.Visible = CType(resources.GetObject("nudTo.Visible"), Boolean)
        '
        'cboType
        '
        Me.cboType.AccessibleDescription = resources.GetString("cboType.AccessibleDescription")
        Me.cboType.AccessibleName = resources.GetString("cboType.AccessibleName")
        Me.cboType.Anchor = CType(resources.GetObject("cboType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboType.BackgroundImage = CType(resources.GetObject("cboType.BackgroundImage"), System.Drawing.Image)
        Me.cboType.Dock = CType(resources.GetObject("cboType.Dock"), System.Windows.Forms.DockStyle)
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Enabled = CType(resources.GetObject("cboType.Enabled"), Boolean)
        Me.cboType.Font = CType(resources.GetObject("cboType.Font"), System.Drawing.Font)
        Me.cboType.ImeMode = CType(resources.GetObject("cboType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboType.IntegralHeight = CType(resources.GetObject("cboType.IntegralHeight"), Boolean)
        Me.cboType.ItemHeight = CType(resources.GetObject("cboType.ItemHeight"), Integer)
        Me.cboType.Items.AddRange(New Object() {resources.GetString("cboType.Items"), resources.GetString("cboType.Items1"), resources.GetString("cboType.Items2"), resources.GetString("cboType.Items3"), resources.GetString("cboType.Items4")})
        Me.cboType.Location = CType(resources.GetObject("cboType.Location"), System.Drawing.Point)
        Me.cboType.MaxDropDownItems = CType(resources.GetObject("cboType.MaxDropDownItems"), Integer)
        Me.cboType.MaxLength = CType(resources.GetObject("cboType.MaxLength"), Integer)
        Me.cboType.Name = "cboType"
        Me.cboType.RightToLeft = CType(resources.GetObject("cboType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboType.Size = CType(resources.GetObject("cboType.Size"), System.Drawing.Size)
        Me.cboType.TabIndex = CType(resources.GetObject("cboType.TabIndex"), Integer)
        Me.cboType.Text = resources.GetString("cboType.Text")
        Me.ToolTip1.SetToolTip(Me.cboType, resources.GetString("cboType.ToolTip"))
        Me.cboType.Visible = CType(resources.GetObject("cboType.Visible"), Boolean)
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
        'frmSelectBySize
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
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.llMore)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.nudTo)
        Me.Controls.Add(Me.nudFrom)
        Me.Controls.Add(Me.lblIn)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnClose)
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
        Me.Name = "frmSelectBySize"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
