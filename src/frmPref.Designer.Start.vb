Partial Public Class frmPref
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPref))
        Me.cmChooseColor = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnDefaultSet = New System.Windows.Forms.Button
        Me.cod = New System.Windows.Forms.ColorDialog
        Me.HelpP = New System.Windows.Forms.HelpProvider
        Me.rb35 = New System.Windows.Forms.RadioButton
        Me.rb25 = New System.Windows.Forms.RadioButton
        Me.chbCBo = New System.Windows.Forms.CheckBox
        Me.chbTakeBuf = New System.Windows.Forms.CheckBox
        Me.chbSng = New System.Windows.Forms.CheckBox
        Me.chbGrid = New System.Windows.Forms.CheckBox
        Me.chbTips = New System.Windows.Forms.CheckBox
        Me.chbWeb = New System.Windows.Forms.CheckBox
        Me.lblHidden = New System.Windows.Forms.Label
        Me.lblSysF = New System.Windows.Forms.Label
        Me.cboFon = New System.Windows.Forms.ComboBox
        Me.lblBG = New System.Windows.Forms.Label
        Me.lblText = New System.Windows.Forms.Label
        Me.cboSize = New System.Windows.Forms.ComboBox
        Me.Prev = New System.Windows.Forms.ListView
        Me.Filename = New System.Windows.Forms.ColumnHeader
        Me.FileFolder = New System.Windows.Forms.ColumnHeader
        Me.lblBG2 = New System.Windows.Forms.Label
        Me.tbThreads = New System.Windows.Forms.TrackBar
        Me.rb30 = New System.Windows.Forms.RadioButton
        Me.rb5 = New System.Windows.Forms.RadioButton
        Me.rb10 = New System.Windows.Forms.RadioButton
        Me.rb15 = New System.Windows.Forms.RadioButton
        Me.rb20 = New System.Windows.Forms.RadioButton
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gbGeneral = New System.Windows.Forms.GroupBox
        Me.gbLV = New System.Windows.Forms.GroupBox
        Me.lblD = New System.Windows.Forms.Label
        Me.lblPreview = New System.Windows.Forms.Label
        Me.lbLFont = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gbThreads = New System.Windows.Forms.GroupBox
        Me.rbAutoT = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblCount = New System.Windows.Forms.Label
        Me.pic1 = New System.Windows.Forms.PictureBox
        Me.pic2 = New System.Windows.Forms.PictureBox
        Me.pic3 = New System.Windows.Forms.PictureBox
        Me.pic4 = New System.Windows.Forms.PictureBox
        Me.pic5 = New System.Windows.Forms.PictureBox
        Me.pic6 = New System.Windows.Forms.PictureBox
        Me.pic7 = New System.Windows.Forms.PictureBox
        Me.rbCustT = New System.Windows.Forms.RadioButton
        Me.gbMisc = New System.Windows.Forms.GroupBox
        Me.nudMaxIndexed = New System.Windows.Forms.NumericUpDown
        Me.lblIndexMax = New System.Windows.Forms.Label
        Me.chbIndex = New System.Windows.Forms.CheckBox
        Me.chbUseBuffs = New System.Windows.Forms.CheckBox
        Me.cboMethod = New System.Windows.Forms.ComboBox
        Me.lblAlgorithm = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chbOnlyNStext = New System.Windows.Forms.CheckBox
        Me.chbAutoHelp = New System.Windows.Forms.CheckBox
        Me.gbDialogs = New System.Windows.Forms.GroupBox
        Me.chbActivateMain = New System.Windows.Forms.CheckBox
        Me.of = New System.Windows.Forms.OpenFileDialog
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog
        CType(Me.tbThreads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.gbGeneral.SuspendLayout()
        Me.gbLV.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbThreads.SuspendLayout()
        Me.gbMisc.SuspendLayout()
        CType(Me.nudMaxIndexed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbDialogs.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmChooseColor
        '
        Me.cmChooseColor.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3})
        Me.cmChooseColor.RightToLeft = CType(resources.GetObject("cmChooseColor.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
        Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.btnCancel, resources.GetString("btnCancel.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.btnCancel, CType(resources.GetObject("btnCancel.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.btnCancel, resources.GetString("btnCancel.HelpString"))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
        Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.btnCancel, CType(resources.GetObject("btnCancel.ShowHelp"), Boolean))
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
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
        Me.HelpP.SetHelpKeyword(Me.btnOK, resources.GetString("btnOK.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.btnOK, CType(resources.GetObject("btnOK.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.btnOK, resources.GetString("btnOK.HelpString"))
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.btnOK, CType(resources.GetObject("btnOK.ShowHelp"), Boolean))
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'btnDefaultSet
        '
        Me.btnDefaultSet.AccessibleDescription = resources.GetString("btnDefaultSet.AccessibleDescription")
        Me.btnDefaultSet.AccessibleName = resources.GetString("btnDefaultSet.AccessibleName")
        Me.btnDefaultSet.Anchor = CType(resources.GetObject("btnDefaultSet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnDefaultSet.BackgroundImage = CType(resources.GetObject("btnDefaultSet.BackgroundImage"), System.Drawing.Image)
        Me.btnDefaultSet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDefaultSet.Dock = CType(resources.GetObject("btnDefaultSet.Dock"), System.Windows.Forms.DockStyle)
        Me.btnDefaultSet.Enabled = CType(resources.GetObject("btnDefaultSet.Enabled"), Boolean)
        Me.btnDefaultSet.FlatStyle = CType(resources.GetObject("btnDefaultSet.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnDefaultSet.Font = CType(resources.GetObject("btnDefaultSet.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.btnDefaultSet, resources.GetString("btnDefaultSet.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.btnDefaultSet, CType(resources.GetObject("btnDefaultSet.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.btnDefaultSet, resources.GetString("btnDefaultSet.HelpString"))
        Me.btnDefaultSet.Image = CType(resources.GetObject("btnDefaultSet.Image"), System.Drawing.Image)
        Me.btnDefaultSet.ImageAlign = CType(resources.GetObject("btnDefaultSet.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnDefaultSet.ImageIndex = CType(resources.GetObject("btnDefaultSet.ImageIndex"), Integer)
        Me.btnDefaultSet.ImeMode = CType(resources.GetObject("btnDefaultSet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnDefaultSet.Location = CType(resources.GetObject("btnDefaultSet.Location"), System.Drawing.Point)
        Me.btnDefaultSet.Name = "btnDefaultSet"
        Me.btnDefaultSet.RightToLeft = CType(resources.GetObject("btnDefaultSet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.btnDefaultSet, CType(resources.GetObject("btnDefaultSet.ShowHelp"), Boolean))
        Me.btnDefaultSet.Size = CType(resources.GetObject("btnDefaultSet.Size"), System.Drawing.Size)
        Me.btnDefaultSet.TabIndex = CType(resources.GetObject("btnDefaultSet.TabIndex"), Integer)
        Me.btnDefaultSet.Text = resources.GetString("btnDefaultSet.Text")
        Me.btnDefaultSet.TextAlign = CType(resources.GetObject("btnDefaultSet.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnDefaultSet.Visible = CType(resources.GetObject("btnDefaultSet.Visible"), Boolean)
        '
        'HelpP
        '
        Me.HelpP.HelpNamespace = resources.GetString("HelpP.HelpNamespace")
        '
        'rb35
        '
        Me.rb35.AccessibleDescription = resources.GetString("rb35.AccessibleDescription")
        Me.rb35.AccessibleName = resources.GetString("rb35.AccessibleName")
        Me.rb35.Anchor = CType(resources.GetObject("rb35.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rb35.Appearance = CType(resources.GetObject("rb35.Appearance"), System.Windows.Forms.Appearance)
        Me.rb35.BackgroundImage = CType(resources.GetObject("rb35.BackgroundImage"), System.Drawing.Image)
        Me.rb35.CheckAlign = CType(resources.GetObject("rb35.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rb35.Dock = CType(resources.GetObject("rb35.Dock"), System.Windows.Forms.DockStyle)
        Me.rb35.Enabled = CType(resources.GetObject("rb35.Enabled"), Boolean)
        Me.rb35.FlatStyle = CType(resources.GetObject("rb35.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rb35.Font = CType(resources.GetObject("rb35.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.rb35, resources.GetString("rb35.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.rb35, CType(resources.GetObject("rb35.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.rb35, resources.GetString("rb35.HelpString"))
        Me.rb35.Image = CType(resources.GetObject("rb35.Image"), System.Drawing.Image)
        Me.rb35.ImageAlign = CType(resources.GetObject("rb35.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rb35.ImageIndex = CType(resources.GetObject("rb35.ImageIndex"), Integer)
        Me.rb35.ImeMode = CType(resources.GetObject("rb35.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rb35.Location = CType(resources.GetObject("rb35.Location"), System.Drawing.Point)
        Me.rb35.Name = "rb35"
        Me.rb35.RightToLeft = CType(resources.GetObject("rb35.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.rb35, CType(resources.GetObject("rb35.ShowHelp"), Boolean))
        Me.rb35.Size = CType(resources.GetObject("rb35.Size"), System.Drawing.Size)
        Me.rb35.TabIndex = CType(resources.GetObject("rb35.TabIndex"), Integer)
        Me.rb35.Text = resources.GetString("rb35.Text")
        Me.rb35.TextAlign = CType(resources.GetObject("rb35.TextAlign"), System.Drawing.ContentAlignment)
        Me.rb35.Visible = CType(resources.GetObject("rb35.Visible"), Boolean)
        '
        'rb25
        '
        Me.rb25.AccessibleDescription = resources.GetString("rb25.AccessibleDescription")
        Me.rb25.AccessibleName = resources.GetString("rb25.AccessibleName")
        Me.rb25.Anchor = CType(resources.GetObject("rb25.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rb25.Appearance = CType(resources.GetObject("rb25.Appearance"), System.Windows.Forms.Appearance)
        Me.rb25.BackgroundImage = CType(resources.GetObject("rb25.BackgroundImage"), System.Drawing.Image)
        Me.rb25.CheckAlign = CType(resources.GetObject("rb25.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rb25.Checked = True
        Me.rb25.Dock = CType(resources.GetObject("rb25.Dock"), System.Windows.Forms.DockStyle)
        Me.rb25.Enabled = CType(resources.GetObject("rb25.Enabled"), Boolean)
        Me.rb25.FlatStyle = CType(resources.GetObject("rb25.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rb25.Font = CType(resources.GetObject("rb25.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.rb25, resources.GetString("rb25.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.rb25, CType(resources.GetObject("rb25.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.rb25, resources.GetString("rb25.HelpString"))
        Me.rb25.Image = CType(resources.GetObject("rb25.Image"), System.Drawing.Image)
        Me.rb25.ImageAlign = CType(resources.GetObject("rb25.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rb25.ImageIndex = CType(resources.GetObject("rb25.ImageIndex"), Integer)
        Me.rb25.ImeMode = CType(resources.GetObject("rb25.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rb25.Location = CType(resources.GetObject("rb25.Location"), System.Drawing.Point)
        Me.rb25.Name = "rb25"
        Me.rb25.RightToLeft = CType(resources.GetObject("rb25.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.rb25, CType(resources.GetObject("rb25.ShowHelp"), Boolean))
        Me.rb25.Size = CType(resources.GetObject("rb25.Size"), System.Drawing.Size)
        Me.rb25.TabIndex = CType(resources.GetObject("rb25.TabIndex"), Integer)
        Me.rb25.TabStop = True
        Me.rb25.Text = resources.GetString("rb25.Text")
        Me.rb25.TextAlign = CType(resources.GetObject("rb25.TextAlign"), System.Drawing.ContentAlignment)
        Me.rb25.Visible = CType(resources.GetObject("rb25.Visible"), Boolean)
        '
        'chbCBo
        '
        Me.chbCBo.AccessibleDescription = resources.GetString("chbCBo.AccessibleDescription")
        Me.chbCBo.AccessibleName = resources.GetString("chbCBo.AccessibleName")
        Me.chbCBo.Anchor = CType(resources.GetObject("chbCBo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbCBo.Appearance = CType(resources.GetObject("chbCBo.Appearance"), System.Windows.Forms.Appearance)
        Me.chbCBo.BackgroundImage = CType(resources.GetObject("chbCBo.BackgroundImage"), System.Drawing.Image)
        Me.chbCBo.CheckAlign = CType(resources.GetObject("chbCBo.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbCBo.Dock = CType(resources.GetObject("chbCBo.Dock"), System.Windows.Forms.DockStyle)
        Me.chbCBo.Enabled = CType(resources.GetObject("chbCBo.Enabled"), Boolean)
        Me.chbCBo.FlatStyle = CType(resources.GetObject("chbCBo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbCBo.Font = CType(resources.GetObject("chbCBo.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.chbCBo, resources.GetString("chbCBo.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.chbCBo, CType(resources.GetObject("chbCBo.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.chbCBo, resources.GetString("chbCBo.HelpString"))
        Me.chbCBo.Image = CType(resources.GetObject("chbCBo.Image"), System.Drawing.Image)
        Me.chbCBo.ImageAlign = CType(resources.GetObject("chbCBo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbCBo.ImageIndex = CType(resources.GetObject("chbCBo.ImageIndex"), Integer)
        Me.chbCBo.ImeMode = CType(resources.GetObject("chbCBo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbCBo.Location = CType(resources.GetObject("chbCBo.Location"), System.Drawing.Point)
        Me.chbCBo.Name = "chbCBo"
        Me.chbCBo.RightToLeft = CType(resources.GetObject("chbCBo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.chbCBo, CType(resources.GetObject("chbCBo.ShowHelp"), Boolean))
        Me.chbCBo.Size = CType(resources.GetObject("chbCBo.Size"), System.Drawing.Size)
        Me.chbCBo.TabIndex = CType(resources.GetObject("chbCBo.TabIndex"), Integer)
        Me.chbCBo.Text = resources.GetString("chbCBo.Text")
        Me.chbCBo.TextAlign = CType(resources.GetObject("chbCBo.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbCBo.Visible = CType(resources.GetObject("chbCBo.Visible"), Boolean)
        '
        'chbTakeBuf
        '
        Me.chbTakeBuf.AccessibleDescription = resources.GetString("chbTakeBuf.AccessibleDescription")
        Me.chbTakeBuf.AccessibleName = resources.GetString("chbTakeBuf.AccessibleName")
        Me.chbTakeBuf.Anchor = CType(resources.GetObject("chbTakeBuf.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbTakeBuf.Appearance = CType(resources.GetObject("chbTakeBuf.Appearance"), System.Windows.Forms.Appearance)
        Me.chbTakeBuf.BackgroundImage = CType(resources.GetObject("chbTakeBuf.BackgroundImage"), System.Drawing.Image)
        Me.chbTakeBuf.CheckAlign = CType(resources.GetObject("chbTakeBuf.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbTakeBuf.Dock = CType(resources.GetObject("chbTakeBuf.Dock"), System.Windows.Forms.DockStyle)
        Me.chbTakeBuf.Enabled = CType(resources.GetObject("chbTakeBuf.Enabled"), Boolean)
        Me.chbTakeBuf.FlatStyle = CType(resources.GetObject("chbTakeBuf.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbTakeBuf.Font = CType(resources.GetObject("chbTakeBuf.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.chbTakeBuf, resources.GetString("chbTakeBuf.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.chbTakeBuf, CType(resources.GetObject("chbTakeBuf.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.chbTakeBuf, resources.GetString("chbTakeBuf.HelpString"))
        Me.chbTakeBuf.Image = CType(resources.GetObject("chbTakeBuf.Image"), System.Drawing.Image)
        Me.chbTakeBuf.ImageAlign = CType(resources.GetObject("chbTakeBuf.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbTakeBuf.ImageIndex = CType(resources.GetObject("chbTakeBuf.ImageIndex"), Integer)
        Me.chbTakeBuf.ImeMode = CType(resources.GetObject("chbTakeBuf.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbTakeBuf.Location = CType(resources.GetObject("chbTakeBuf.Location"), System.Drawing.Point)
        Me.chbTakeBuf.Name = "chbTakeBuf"
        Me.chbTakeBuf.RightToLeft = CType(resources.GetObject("chbTakeBuf.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.chbTakeBuf, CType(resources.GetObject("chbTakeBuf.ShowHelp"), Boolean))
        Me.chbTakeBuf.Size = CType(resources.GetObject("chbTakeBuf.Size"), System.Drawing.Size)
        Me.chbTakeBuf.TabIndex = CType(resources.GetObject("chbTakeBuf.TabIndex"), Integer)
        Me.chbTakeBuf.Text = resources.GetString("chbTakeBuf.Text")
        Me.chbTakeBuf.TextAlign = CType(resources.GetObject("chbTakeBuf.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbTakeBuf.Visible = CType(resources.GetObject("chbTakeBuf.Visible"), Boolean)
        '
        'chbSng
        '
        Me.chbSng.AccessibleDescription = resources.GetString("chbSng.AccessibleDescription")
        Me.chbSng.AccessibleName = resources.GetString("chbSng.AccessibleName")
        Me.chbSng.Anchor = CType(resources.GetObject("chbSng.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbSng.Appearance = CType(resources.GetObject("chbSng.Appearance"), System.Windows.Forms.Appearance)
        Me.chbSng.BackgroundImage = CType(resources.GetObject("chbSng.BackgroundImage"), System.Drawing.Image)
        Me.chbSng.CheckAlign = CType(resources.GetObject("chbSng.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbSng.Dock = CType(resources.GetObject("chbSng.Dock"), System.Windows.Forms.DockStyle)
        Me.chbSng.Enabled = CType(resources.GetObject("chbSng.Enabled"), Boolean)
        Me.chbSng.FlatStyle = CType(resources.GetObject("chbSng.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbSng.Font = CType(resources.GetObject("chbSng.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.chbSng, resources.GetString("chbSng.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.chbSng, CType(resources.GetObject("chbSng.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.chbSng, resources.GetString("chbSng.HelpString"))
        Me.chbSng.Image = CType(resources.GetObject("chbSng.Image"), System.Drawing.Image)
        Me.chbSng.ImageAlign = CType(resources.GetObject("chbSng.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbSng.ImageIndex = CType(resources.GetObject("chbSng.ImageIndex"), Integer)
        Me.chbSng.ImeMode = CType(resources.GetObject("chbSng.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbSng.Location = CType(resources.GetObject("chbSng.Location"), System.Drawing.Point)
        Me.chbSng.Name = "chbSng"
        Me.chbSng.RightToLeft = CType(resources.GetObject("chbSng.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.chbSng, CType(resources.GetObject("chbSng.ShowHelp"), Boolean))
        Me.chbSng.Size = CType(resources.GetObject("chbSng.Size"), System.Drawing.Size)
        Me.chbSng.TabIndex = CType(resources.GetObject("chbSng.TabIndex"), Integer)
        Me.chbSng.Text = resources.GetString("chbSng.Text")
        Me.chbSng.TextAlign = CType(resources.GetObject("chbSng.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbSng.Visible = CType(resources.GetObject("chbSng.Visible"), Boolean)
        '
        'chbGrid
        '
        Me.chbGrid.AccessibleDescription = resources.GetString("chbGrid.AccessibleDescription")
        Me.chbGrid.AccessibleName = resources.GetString("chbGrid.AccessibleName")
        Me.chbGrid.Anchor = CType(resources.GetObject("chbGrid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbGrid.Appearance = CType(resources.GetObject("chbGrid.Appearance"), System.Windows.Forms.Appearance)
        Me.chbGrid.BackgroundImage = CType(resources.GetObject("chbGrid.BackgroundImage"), System.Drawing.Image)
        Me.chbGrid.CheckAlign = CType(resources.GetObject("chbGrid.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbGrid.Dock = CType(resources.GetObject("chbGrid.Dock"), System.Windows.Forms.DockStyle)
        Me.chbGrid.Enabled = CType(resources.GetObject("chbGrid.Enabled"), Boolean)
        Me.chbGrid.FlatStyle = CType(resources.GetObject("chbGrid.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbGrid.Font = CType(resources.GetObject("chbGrid.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.chbGrid, resources.GetString("chbGrid.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.chbGrid, CType(resources.GetObject("chbGrid.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.chbGrid, resources.GetString("chbGrid.HelpString"))
        Me.chbGrid.Image = CType(resources.GetObject("chbGrid.Image"), System.Drawing.Image)
        Me.chbGrid.ImageAlign = CType(resources.GetObject("chbGrid.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbGrid.ImageIndex = CType(resources.GetObject("chbGrid.ImageIndex"), Integer)
        Me.chbGrid.ImeMode = CType(resources.GetObject("chbGrid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbGrid.Location = CType(resources.GetObject("chbGrid.Location"), System.Drawing.Point)
        Me.chbGrid.Name = "chbGrid"
        Me.chbGrid.RightToLeft = CType(resources.GetObject("chbGrid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.chbGrid, CType(resources.GetObject("chbGrid.ShowHelp"), Boolean))
        Me.chbGrid.Size = CType(resources.GetObject("chbGrid.Size"), System.Drawing.Size)
        Me.chbGrid.TabIndex = CType(resources.GetObject("chbGrid.TabIndex"), Integer)
        Me.chbGrid.Text = resources.GetString("chbGrid.Text")
        Me.chbGrid.TextAlign = CType(resources.GetObject("chbGrid.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbGrid.Visible = CType(resources.GetObject("chbGrid.Visible"), Boolean)
        '
        'chbTips
        '
        Me.chbTips.AccessibleDescription = resources.GetString("chbTips.AccessibleDescription")
        Me.chbTips.AccessibleName = resources.GetString("chbTips.AccessibleName")
        Me.chbTips.Anchor = CType(resources.GetObject("chbTips.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbTips.Appearance = CType(resources.GetObject("chbTips.Appearance"), System.Windows.Forms.Appearance)
        Me.chbTips.BackgroundImage = CType(resources.GetObject("chbTips.BackgroundImage"), System.Drawing.Image)
        Me.chbTips.CheckAlign = CType(resources.GetObject("chbTips.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbTips.Dock = CType(resources.GetObject("chbTips.Dock"), System.Windows.Forms.DockStyle)
        Me.chbTips.Enabled = CType(resources.GetObject("chbTips.Enabled"), Boolean)
        Me.chbTips.FlatStyle = CType(resources.GetObject("chbTips.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbTips.Font = CType(resources.GetObject("chbTips.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.chbTips, resources.GetString("chbTips.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.chbTips, CType(resources.GetObject("chbTips.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.chbTips, resources.GetString("chbTips.HelpString"))
        Me.chbTips.Image = CType(resources.GetObject("chbTips.Image"), System.Drawing.Image)
        Me.chbTips.ImageAlign = CType(resources.GetObject("chbTips.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbTips.ImageIndex = CType(resources.GetObject("chbTips.ImageIndex"), Integer)
        Me.chbTips.ImeMode = CType(resources.GetObject("chbTips.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbTips.Location = CType(resources.GetObject("chbTips.Location"), System.Drawing.Point)
        Me.chbTips.Name = "chbTips"
        Me.chbTips.RightToLeft = CType(resources.GetObject("chbTips.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.chbTips, CType(resources.GetObject("chbTips.ShowHelp"), Boolean))
        Me.chbTips.Size = CType(resources.GetObject("chbTips.Size"), System.Drawing.Size)
        Me.chbTips.TabIndex = CType(resources.GetObject("chbTips.TabIndex"), Integer)
        Me.chbTips.Text = resources.GetString("chbTips.Text")
        Me.chbTips.TextAlign = CType(resources.GetObject("chbTips.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbTips.Visible = CType(resources.GetObject("chbTips.Visible"), Boolean)
        '
        'chbWeb
        '
        Me.chbWeb.AccessibleDescription = resources.GetString("chbWeb.AccessibleDescription")
        Me.chbWeb.AccessibleName = resources.GetString("chbWeb.AccessibleName")
        Me.chbWeb.Anchor = CType(resources.GetObject("chbWeb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbWeb.Appearance = CType(resources.GetObject("chbWeb.Appearance"), System.Windows.Forms.Appearance)
        Me.chbWeb.BackgroundImage = CType(resources.GetObject("chbWeb.BackgroundImage"), System.Drawing.Image)
        Me.chbWeb.CheckAlign = CType(resources.GetObject("chbWeb.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbWeb.Dock = CType(resources.GetObject("chbWeb.Dock"), System.Windows.Forms.DockStyle)
        Me.chbWeb.Enabled = CType(resources.GetObject("chbWeb.Enabled"), Boolean)
        Me.chbWeb.FlatStyle = CType(resources.GetObject("chbWeb.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbWeb.Font = CType(resources.GetObject("chbWeb.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.chbWeb, resources.GetString("chbWeb.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.chbWeb, CType(resources.GetObject("chbWeb.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.chbWeb, resources.GetString("chbWeb.HelpString"))
        Me.chbWeb.Image = CType(resources.GetObject("chbWeb.Image"), System.Drawing.Image)
        Me.chbWeb.ImageAlign = CType(resources.GetObject("chbWeb.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbWeb.ImageIndex = CType(resources.GetObject("chbWeb.ImageIndex"), Integer)
        Me.chbWeb.ImeMode = CType(resources.GetObject("chbWeb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbWeb.Location = CType(resources.GetObject("chbWeb.Location"), System.Drawing.Point)
        Me.chbWeb.Name = "chbWeb"
        Me.chbWeb.RightToLeft = CType(resources.GetObject("chbWeb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.chbWeb, CType(resources.GetObject("chbWeb.ShowHelp"), Boolean))
        Me.chbWeb.Size = CType(resources.GetObject("chbWeb.Size"), System.Drawing.Size)
        Me.chbWeb.TabIndex = CType(resources.GetObject("chbWeb.TabIndex"), Integer)
        Me.chbWeb.Text = resources.GetString("chbWeb.Text")
        Me.chbWeb.TextAlign = CType(resources.GetObject("chbWeb.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbWeb.Visible = CType(resources.GetObject("chbWeb.Visible"), Boolean)
        '
        'lblHidden
        '
        Me.lblHidden.AccessibleDescription = resources.GetString("lblHidden.AccessibleDescription")
        Me.lblHidden.AccessibleName = resources.GetString("lblHidden.AccessibleName")
        Me.lblHidden.Anchor = CType(resources.GetObject("lblHidden.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblHidden.AutoSize = CType(resources.GetObject("lblHidden.AutoSize"), Boolean)
        Me.lblHidden.BackColor = System.Drawing.Color.Gray
        Me.lblHidden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHidden.ContextMenu = Me.cmChooseColor
        Me.lblHidden.Dock = CType(resources.GetObject("lblHidden.Dock"), System.Windows.Forms.DockStyle)
        Me.lblHidden.Enabled = CType(resources.GetObject("lblHidden.Enabled"), Boolean)
        Me.lblHidden.Font = CType(resources.GetObject("lblHidden.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.lblHidden, resources.GetString("lblHidden.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.lblHidden, CType(resources.GetObject("lblHidden.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.lblHidden, resources.GetString("lblHidden.HelpString"))
        Me.lblHidden.Image = CType(resources.GetObject("lblHidden.Image"), System.Drawing.Image)
        Me.lblHidden.ImageAlign = CType(resources.GetObject("lblHidden.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblHidden.ImageIndex = CType(resources.GetObject("lblHidden.ImageIndex"), Integer)
        Me.lblHidden.ImeMode = CType(resources.GetObject("lblHidden.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblHidden.Location = CType(resources.GetObject("lblHidden.Location"), System.Drawing.Point)
        Me.lblHidden.Name = "lblHidden"
        Me.lblHidden.RightToLeft = CType(resources.GetObject("lblHidden.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.lblHidden, CType(resources.GetObject("lblHidden.ShowHelp"), Boolean))
        Me.lblHidden.Size = CType(resources.GetObject("lblHidden.Size"), System.Drawing.Size)
        Me.lblHidden.TabIndex = CType(resources.GetObject("lblHidden.TabIndex"), Integer)
        Me.lblHidden.Text = resources.GetString("lblHidden.Text")
        Me.lblHidden.TextAlign = CType(resources.GetObject("lblHidden.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblHidden.Visible = CType(resources.GetObject("lblHidden.Visible"), Boolean)
        '
        'lblSysF
        '
        Me.lblSysF.AccessibleDescription = resources.GetString("lblSysF.AccessibleDescription")
        Me.lblSysF.AccessibleName = resources.GetString("lblSysF.AccessibleName")
        Me.lblSysF.Anchor = CType(resources.GetObject("lblSysF.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSysF.AutoSize = CType(resources.GetObject("lblSysF.AutoSize"), Boolean)
        Me.lblSysF.BackColor = System.Drawing.Color.Red
        Me.lblSysF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSysF.ContextMenu = Me.cmChooseColor
        Me.lblSysF.Dock = CType(resources.GetObject("lblSysF.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSysF.Enabled = CType(resources.GetObject("lblSysF.Enabled"), Boolean)
        Me.lblSysF.Font = CType(resources.GetObject("lblSysF.Font"), System.Drawing.Font)
        Me.HelpP.SetHelpKeyword(Me.lblSysF, resources.GetString("lblSysF.HelpKeyword"))
        Me.HelpP.SetHelpNavigator(Me.lblSysF, CType(resources.GetObject("lblSysF.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpP.SetHelpString(Me.lblSysF, resources.GetString("lblSysF.HelpString"))
        Me.lblSysF.Image = CType(resources.GetObject("lblSysF.Image"), System.Drawing.Image)
        Me.lblSysF.ImageAlign = CType(resources.GetObject("lblSysF.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSysF.ImageIndex = CType(resources.GetObject("lblSysF.ImageIndex"), Integer)
        Me.lblSysF.ImeMode = CType(resources.GetObject("lblSysF.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSysF.Location = CType(resources.GetObject("lblSysF.Location"), System.Drawing.Point)
        Me.lblSysF.Name = "lblSysF"
        Me.lblSysF.RightToLeft = CType(resources.GetObject("lblSysF.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpP.SetShowHelp(Me.lblSysF, CType(resources.GetObject("lblSysF.ShowHelp"), Boolean))
        Me.lblSysF.Size = CType(resources.GetObject("lblSysF.Size"), System.Drawing.Size)
        Me.lblSysF.TabIndex = CType(resources.GetObject("lblSysF.TabIndex"), Integer)
        Me.lblSysF.Text = resources.GetString("lblSysF.Text")
        Me.lblSysF.TextAlign = CType(resources.GetObject("lblSysF.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSysF.Visible = CType(resources.GetObject("lblSysF.Visible"), Boolean)
        '
        'cboFon
        '
        Me.cboFon.AccessibleDescription = resources.GetString("cboFon.AccessibleDescription")
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

#End Region

End Class
