Partial Class frmSplitFile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents ckbDel As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotSize As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chbBatch As System.Windows.Forms.CheckBox
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents lblParts As System.Windows.Forms.Label
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents gbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents nudPsize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents nudParts As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents btnSplit As System.Windows.Forms.Button
    Friend WithEvents lblPartSize As System.Windows.Forms.Label
    Friend WithEvents llCompare As System.Windows.Forms.LinkLabel
    Friend WithEvents gbOutput As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSplitFile))
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.nudPsize = New System.Windows.Forms.NumericUpDown
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblPartSize = New System.Windows.Forms.Label
        Me.btnSplit = New System.Windows.Forms.Button
        Me.gbOptions = New System.Windows.Forms.GroupBox
        Me.chbBatch = New System.Windows.Forms.CheckBox
        Me.lblTotSize = New System.Windows.Forms.Label
        Me.llCompare = New System.Windows.Forms.LinkLabel
        Me.lblParts = New System.Windows.Forms.Label
        Me.nudParts = New System.Windows.Forms.NumericUpDown
        Me.ckbDel = New System.Windows.Forms.CheckBox
        Me.lblSize = New System.Windows.Forms.Label
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog
        Me.pb = New System.Windows.Forms.ProgressBar
        Me.gbOutput = New System.Windows.Forms.GroupBox
        CType(Me.nudPsize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOptions.SuspendLayout()
        CType(Me.nudParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOutput.SuspendLayout()
        Me.SuspendLayout()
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
        Me.btnBrowse.BackColor = System.Drawing.SystemColors.Control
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
        'nudPsize
        '
        Me.nudPsize.AccessibleDescription = resources.GetString("nudPsize.AccessibleDescription")
        Me.nudPsize.AccessibleName = resources.GetString("nudPsize.AccessibleName")
        Me.nudPsize.Anchor = CType(resources.GetObject("nudPsize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudPsize.Dock = CType(resources.GetObject("nudPsize.Dock"), System.Windows.Forms.DockStyle)
        Me.nudPsize.Enabled = CType(resources.GetObject("nudPsize.Enabled"), Boolean)
        Me.nudPsize.Font = CType(resources.GetObject("nudPsize.Font"), System.Drawing.Font)
        Me.nudPsize.ImeMode = CType(resources.GetObject("nudPsize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudPsize.Location = CType(resources.GetObject("nudPsize.Location"), System.Drawing.Point)
        Me.nudPsize.Maximum = New Decimal(New Integer() {2000000, 0, 0, 0})
        Me.nudPsize.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPsize.Name = "nudPsize"
        Me.nudPsize.RightToLeft = CType(resources.GetObject("nudPsize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudPsize.Size = CType(resources.GetObject("nudPsize.Size"), System.Drawing.Size)
        Me.nudPsize.TabIndex = CType(resources.GetObject("nudPsize.TabIndex"), Integer)
        Me.nudPsize.TextAlign = CType(resources.GetObject("nudPsize.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudPsize.ThousandsSeparator = CType(resources.GetObject("nudPsize.ThousandsSeparator"), Boolean)
        Me.nudPsize.UpDownAlign = CType(resources.GetObject("nudPsize.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudPsize.Value = New Decimal(New Integer() {1400000, 0, 0, 0})
        Me.nudPsize.Visible = CType(resources.GetObject("nudPsize.Visible"), Boolean)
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
        'lblPartSize
        '
        Me.lblPartSize.AccessibleDescription = resources.GetString("lblPartSize.AccessibleDescription")
        Me.lblPartSize.AccessibleName = resources.GetString("lblPartSize.AccessibleName")
        Me.lblPartSize.Anchor = CType(resources.GetObject("lblPartSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblPartSize.AutoSize = CType(resources.GetObject("lblPartSize.AutoSize"), Boolean)
        Me.lblPartSize.Dock = CType(resources.GetObject("lblPartSize.Dock"), System.Windows.Forms.DockStyle)
        Me.lblPartSize.Enabled = CType(resources.GetObject("lblPartSize.Enabled"), Boolean)
        Me.lblPartSize.Font = CType(resources.GetObject("lblPartSize.Font"), System.Drawing.Font)
        Me.lblPartSize.Image = CType(resources.GetObject("lblPartSize.Image"), System.Drawing.Image)
        Me.lblPartSize.ImageAlign = CType(resources.GetObject("lblPartSize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblPartSize.ImageIndex = CType(resources.GetObject("lblPartSize.ImageIndex"), Integer)
        Me.lblPartSize.ImeMode = CType(resources.GetObject("lblPartSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblPartSize.Location = CType(resources.GetObject("lblPartSize.Location"), System.Drawing.Point)
        Me.lblPartSize.Name = "lblPartSize"
        Me.lblPartSize.RightToLeft = CType(resources.GetObject("lblPartSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblPartSize.Size = CType(resources.GetObject("lblPartSize.Size"), System.Drawing.Size)
        Me.lblPartSize.TabIndex = CType(resources.GetObject("lblPartSize.TabIndex"), Integer)
        Me.lblPartSize.Text = resources.GetString("lblPartSize.Text")
        Me.lblPartSize.TextAlign = CType(resources.GetObject("lblPartSize.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblPartSize.Visible = CType(resources.GetObject("lblPartSize.Visible"), Boolean)
        '
        'btnSplit
        '
        Me.btnSplit.AccessibleDescription = resources.GetString("btnSplit.AccessibleDescription")
        Me.btnSplit.AccessibleName = resources.GetString("btnSplit.AccessibleName")
        Me.btnSplit.Anchor = CType(resources.GetObject("btnSplit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSplit.BackgroundImage = CType(resources.GetObject("btnSplit.BackgroundImage"), System.Drawing.Image)
        Me.btnSplit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSplit.Dock = CType(resources.GetObject("btnSplit.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSplit.Enabled = CType(resources.GetObject("btnSplit.Enabled"), Boolean)
        Me.btnSplit.FlatStyle = CType(resources.GetObject("btnSplit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSplit.Font = CType(resources.GetObject("btnSplit.Font"), System.Drawing.Font)
        Me.btnSplit.Image = CType(resources.GetObject("btnSplit.Image"), System.Drawing.Image)
        Me.btnSplit.ImageAlign = CType(resources.GetObject("btnSplit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSplit.ImageIndex = CType(resources.GetObject("btnSplit.ImageIndex"), Integer)
        Me.btnSplit.ImeMode = CType(resources.GetObject("btnSplit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSplit.Location = CType(resources.GetObject("btnSplit.Location"), System.Drawing.Point)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.RightToLeft = CType(resources.GetObject("btnSplit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSplit.Size = CType(resources.GetObject("btnSplit.Size"), System.Drawing.Size)
        Me.btnSplit.TabIndex = CType(resources.GetObject("btnSplit.TabIndex"), Integer)
        Me.btnSplit.Text = resources.GetString("btnSplit.Text")
        Me.btnSplit.TextAlign = CType(resources.GetObject("btnSplit.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnSplit.Visible = CType(resources.GetObject("btnSplit.Visible"), Boolean)
        '
        'gbOptions
        '
        Me.gbOptions.AccessibleDescription = resources.GetString("gbOptions.AccessibleDescription")
        Me.gbOptions.AccessibleName = resources.GetString("gbOptions.AccessibleName")
        Me.gbOptions.Anchor = CType(resources.GetObject("gbOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbOptions.BackColor = System.Drawing.SystemColors.Control
        Me.gbOptions.BackgroundImage = CType(resources.GetObject("gbOptions.BackgroundImage"), System.Drawing.Image)
        Me.gbOptions.Controls.Add(Me.chbBatch)
        Me.gbOptions.Controls.Add(Me.lblTotSize)
        Me.gbOptions.Controls.Add(Me.llCompare)
        Me.gbOptions.Controls.Add(Me.lblPartSize)
        Me.gbOptions.Controls.Add(Me.nudPsize)
        Me.gbOptions.Controls.Add(Me.lblParts)
        Me.gbOptions.Controls.Add(Me.nudParts)
        Me.gbOptions.Controls.Add(Me.ckbDel)
        Me.gbOptions.Controls.Add(Me.lblSize)
        Me.gbOptions.Dock = CType(resources.GetObject("gbOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.gbOptions.Enabled = CType(resources.GetObject("gbOptions.Enabled"), Boolean)
        Me.gbOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbOptions.Font = CType(resources.GetObject("gbOptions.Font"), System.Drawing.Font)
        Me.gbOptions.ImeMode = CType(resources.GetObject("gbOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbOptions.Location = CType(resources.GetObject("gbOptions.Location"), System.Drawing.Point)
        Me.gbOptions.Name = "gbOptions"
        Me.gbOptions.RightToLeft = CType(resources.GetObject("gbOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbOptions.Size = CType(resources.GetObject("gbOptions.Size"), System.Drawing.Size)
        Me.gbOptions.TabIndex = CType(resources.GetObject("gbOptions.TabIndex"), Integer)
        Me.gbOptions.TabStop = False
        Me.gbOptions.Text = resources.GetString("gbOptions.Text")
        Me.gbOptions.Visible = CType(resources.GetObject("gbOptions.Visible"), Boolean)
        '
        'chbBatch
        '
        Me.chbBatch.AccessibleDescription = resources.GetString("chbBatch.AccessibleDescription")
        Me.chbBatch.AccessibleName = resources.GetString("chbBatch.AccessibleName")
        Me.chbBatch.Anchor = CType(resources.GetObject("chbBatch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbBatch.Appearance = CType(resources.GetObject("chbBatch.Appearance"), System.Windows.Forms.Appearance)
        Me.chbBatch.BackgroundImage = CType(resources.GetObject("chbBatch.BackgroundImage"), System.Drawing.Image)
        Me.chbBatch.CheckAlign = CType(resources.GetObject("chbBatch.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbBatch.Checked = True
        Me.chbBatch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbBatch.Dock = CType(resources.GetObject("chbBatch.Dock"), System.Windows.Forms.DockStyle)
        Me.chbBatch.Enabled = CType(resources.GetObject("chbBatch.Enabled"), Boolean)
        Me.chbBatch.FlatStyle = CType(resources.GetObject("chbBatch.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbBatch.Font = CType(resources.GetObject("chbBatch.Font"), System.Drawing.Font)
        Me.chbBatch.Image = CType(resources.GetObject("chbBatch.Image"), System.Drawing.Image)
        Me.chbBatch.ImageAlign = CType(resources.GetObject("chbBatch.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbBatch.ImageIndex = CType(resources.GetObject("chbBatch.ImageIndex"), Integer)
        Me.chbBatch.ImeMode = CType(resources.GetObject("chbBatch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbBatch.Location = CType(resources.GetObject("chbBatch.Location"), System.Drawing.Point)
        Me.chbBatch.Name = "chbBatch"
        Me.chbBatch.RightToLeft = CType(resources.GetObject("chbBatch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chbBatch.Size = CType(resources.GetObject("chbBatch.Size"), System.Drawing.Size)
        Me.chbBatch.TabIndex = CType(resources.GetObject("chbBatch.TabIndex"), Integer)
        Me.chbBatch.Text = resources.GetString("chbBatch.Text")
        Me.chbBatch.TextAlign = CType(resources.GetObject("chbBatch.TextAlign"), System.Drawing.ContentAlignment)
        Me.chbBatch.Visible = CType(resources.GetObject("chbBatch.Visible"), Boolean)
        '
        'lblTotSize
        '
        Me.lblTotSize.AccessibleDescription = resources.GetString("lblTotSize.AccessibleDescription")
        Me.lblTotSize.AccessibleName = resources.GetString("lblTotSize.AccessibleName")
        Me.lblTotSize.Anchor = CType(resources.GetObject("lblTotSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTotSize.AutoSize = CType(resources.GetObject("lblTotSize.AutoSize"), Boolean)
        Me.lblTotSize.Dock = CType(resources.GetObject("lblTotSize.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTotSize.Enabled = CType(resources.GetObject("lblTotSize.Enabled"), Boolean)
        Me.lblTotSize.Font = CType(resources.GetObject("lblTotSize.Font"), System.Drawing.Font)
        Me.lblTotSize.Image = CType(resources.GetObject("lblTotSize.Image"), System.Drawing.Image)
        Me.lblTotSize.ImageAlign = CType(resources.GetObject("lblTotSize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTotSize.ImageIndex = CType(resources.GetObject("lblTotSize.ImageIndex"), Integer)
        Me.lblTotSize.ImeMode = CType(resources.GetObject("lblTotSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTotSize.Location = CType(resources.GetObject("lblTotSize.Location"), System.Drawing.Point)
        Me.lblTotSize.Name = "lblTotSize"
        Me.lblTotSize.RightToLeft = CType(resources.GetObject("lblTotSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTotSize.Size = CType(resources.GetObject("lblTotSize.Size"), System.Drawing.Size)
        Me.lblTotSize.TabIndex = CType(resources.GetObject("lblTotSize.TabIndex"), Integer)
        Me.lblTotSize.Text = resources.GetString("lblTotSize.Text")
        Me.lblTotSize.TextAlign = CType(resources.GetObject("lblTotSize.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTotSize.Visible = CType(resources.GetObject("lblTotSize.Visible"), Boolean)
        '
        'llCompare
        '
        Me.llCompare.AccessibleDescription = resources.GetString("llCompare.AccessibleDescription")
        Me.llCompare.AccessibleName = resources.GetString("llCompare.AccessibleName")
        Me.llCompare.Anchor = CType(resources.GetObject("llCompare.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.llCompare.AutoSize = CType(resources.GetObject("llCompare.AutoSize"), Boolean)
        Me.llCompare.Dock = CType(resources.GetObject("llCompare.Dock"), System.Windows.Forms.DockStyle)
        Me.llCompare.Enabled = CType(resources.GetObject("llCompare.Enabled"), Boolean)
        Me.llCompare.Font = CType(resources.GetObject("llCompare.Font"), System.Drawing.Font)
        Me.llCompare.Image = CType(resources.GetObject("llCompare.Image"), System.Drawing.Image)
        Me.llCompare.ImageAlign = CType(resources.GetObject("llCompare.ImageAlign"), System.Drawing.ContentAlignment)
        Me.llCompare.ImageIndex = CType(resources.GetObject("llCompare.ImageIndex"), Integer)
        Me.llCompare.ImeMode = CType(resources.GetObject("llCompare.ImeMode"), System.Windows.Forms.ImeMode)
        Me.llCompare.LinkArea = CType(resources.GetObject("llCompare.LinkArea"), System.Windows.Forms.LinkArea)
        Me.llCompare.Location = CType(resources.GetObject("llCompare.Location"), System.Drawing.Point)
        Me.llCompare.Name = "llCompare"
        Me.llCompare.RightToLeft = CType(resources.GetObject("llCompare.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.llCompare.Size = CType(resources.GetObject("llCompare.Size"), System.Drawing.Size)
        Me.llCompare.TabIndex = CType(resources.GetObject("llCompare.TabIndex"), Integer)
        Me.llCompare.TabStop = True
        Me.llCompare.Text = resources.GetString("llCompare.Text")
        Me.llCompare.TextAlign = CType(resources.GetObject("llCompare.TextAlign"), System.Drawing.ContentAlignment)
        Me.llCompare.Visible = CType(resources.GetObject("llCompare.Visible"), Boolean)
        '
        'lblParts
        '
        Me.lblParts.AccessibleDescription = resources.GetString("lblParts.AccessibleDescription")
        Me.lblParts.AccessibleName = resources.GetString("lblParts.AccessibleName")
        Me.lblParts.Anchor = CType(resources.GetObject("lblParts.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblParts.AutoSize = CType(resources.GetObject("lblParts.AutoSize"), Boolean)
        Me.lblParts.Dock = CType(resources.GetObject("lblParts.Dock"), System.Windows.Forms.DockStyle)
        Me.lblParts.Enabled = CType(resources.GetObject("lblParts.Enabled"), Boolean)
        Me.lblParts.Font = CType(resources.GetObject("lblParts.Font"), System.Drawing.Font)
        Me.lblParts.Image = CType(resources.GetObject("lblParts.Image"), System.Drawing.Image)
        Me.lblParts.ImageAlign = CType(resources.GetObject("lblParts.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblParts.ImageIndex = CType(resources.GetObject("lblParts.ImageIndex"), Integer)
        Me.lblParts.ImeMode = CType(resources.GetObject("lblParts.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblParts.Location = CType(resources.GetObject("lblParts.Location"), System.Drawing.Point)
        Me.lblParts.Name = "lblParts"
        Me.lblParts.RightToLeft = CType(resources.GetObject("lblParts.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblParts.Size = CType(resources.GetObject("lblParts.Size"), System.Drawing.Size)
        Me.lblParts.TabIndex = CType(resources.GetObject("lblParts.TabIndex"), Integer)
        Me.lblParts.Text = resources.GetString("lblParts.Text")
        Me.lblParts.TextAlign = CType(resources.GetObject("lblParts.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblParts.Visible = CType(resources.GetObject("lblParts.Visible"), Boolean)
        '
        'nudParts
        '
        Me.nudParts.AccessibleDescription = resources.GetString("nudParts.AccessibleDescription")
        Me.nudParts.AccessibleName = resources.GetString("nudParts.AccessibleName")
        Me.nudParts.Anchor = CType(resources.GetObject("nudParts.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudParts.Dock = CType(resources.GetObject("nudParts.Dock"), System.Windows.Forms.DockStyle)
        Me.nudParts.Enabled = CType(resources.GetObject("nudParts.Enabled"), Boolean)
        Me.nudParts.Font = CType(resources.GetObject("nudParts.Font"), System.Drawing.Font)
        Me.nudParts.ImeMode = CType(resources.GetObject("nudParts.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudParts.Location = CType(resources.GetObject("nudParts.Location"), System.Drawing.Point)
        Me.nudParts.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudParts.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudParts.Name = "nudParts"
        Me.nudParts.RightToLeft = CType(resources.GetObject("nudParts.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudParts.Size = CType(resources.GetObject("nudParts.Size"), System.Drawing.Size)
        Me.nudParts.TabIndex = CType(resources.GetObject("nudParts.TabIndex"), Integer)
        Me.nudParts.TextAlign = CType(resources.GetObject("nudParts.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudParts.ThousandsSeparator = CType(resources.GetObject("nudParts.ThousandsSeparator"), Boolean)
        Me.nudParts.UpDownAlign = CType(resources.GetObject("nudParts.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudParts.Value = New Decimal(New Integer() {14, 0, 0, 0})
        Me.nudParts.Visible = CType(resources.GetObject("nudParts.Visible"), Boolean)
        '
        'ckbDel
        '
        Me.ckbDel.AccessibleDescription = resources.GetString("ckbDel.AccessibleDescription")
        Me.ckbDel.AccessibleName = resources.GetString("ckbDel.AccessibleName")
        Me.ckbDel.Anchor = CType(resources.GetObject("ckbDel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ckbDel.Appearance = CType(resources.GetObject("ckbDel.Appearance"), System.Windows.Forms.Appearance)
        Me.ckbDel.BackgroundImage = CType(resources.GetObject("ckbDel.BackgroundImage"), System.Drawing.Image)
        Me.ckbDel.CheckAlign = CType(resources.GetObject("ckbDel.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ckbDel.Checked = True
        Me.ckbDel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbDel.Dock = CType(resources.GetObject("ckbDel.Dock"), System.Windows.Forms.DockStyle)
        Me.ckbDel.Enabled = CType(resources.GetObject("ckbDel.Enabled"), Boolean)
        Me.ckbDel.FlatStyle = CType(resources.GetObject("ckbDel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ckbDel.Font = CType(resources.GetObject("ckbDel.Font"), System.Drawing.Font)
        Me.ckbDel.Image = CType(resources.GetObject("ckbDel.Image"), System.Drawing.Image)
        Me.ckbDel.ImageAlign = CType(resources.GetObject("ckbDel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ckbDel.ImageIndex = CType(resources.GetObject("ckbDel.ImageIndex"), Integer)
        Me.ckbDel.ImeMode = CType(resources.GetObject("ckbDel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ckbDel.Location = CType(resources.GetObject("ckbDel.Location"), System.Drawing.Point)
        Me.ckbDel.Name = "ckbDel"
        Me.ckbDel.RightToLeft = CType(resources.GetObject("ckbDel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ckbDel.Size = CType(resources.GetObject("ckbDel.Size"), System.Drawing.Size)
        Me.ckbDel.TabIndex = CType(resources.GetObject("ckbDel.TabIndex"), Integer)
        Me.ckbDel.Text = resources.GetString("ckbDel.Text")
        Me.ckbDel.TextAlign = CType(resources.GetObject("ckbDel.TextAlign"), System.Drawing.ContentAlignment)
        Me.ckbDel.Visible = CType(resources.GetObject("ckbDel.Visible"), Boolean)
        '
        'lblSize
        '
        Me.lblSize.AccessibleDescription = resources.GetString("lblSize.AccessibleDescription")
        Me.lblSize.AccessibleName = resources.GetString("lblSize.AccessibleName")
        Me.lblSize.Anchor = CType(resources.GetObject("lblSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize.AutoSize = CType(resources.GetObject("lblSize.AutoSize"), Boolean)
        Me.lblSize.BackColor = System.Drawing.SystemColors.Window
        Me.lblSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSize.Dock = CType(resources.GetObject("lblSize.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize.Enabled = CType(resources.GetObject("lblSize.Enabled"), Boolean)
        Me.lblSize.Font = CType(resources.GetObject("lblSize.Font"), System.Drawing.Font)
        Me.lblSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSize.Image = CType(resources.GetObject("lblSize.Image"), System.Drawing.Image)
        Me.lblSize.ImageAlign = CType(resources.GetObject("lblSize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize.ImageIndex = CType(resources.GetObject("lblSize.ImageIndex"), Integer)
        Me.lblSize.ImeMode = CType(resources.GetObject("lblSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize.Location = CType(resources.GetObject("lblSize.Location"), System.Drawing.Point)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.RightToLeft = CType(resources.GetObject("lblSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize.Size = CType(resources.GetObject("lblSize.Size"), System.Drawing.Size)
        Me.lblSize.TabIndex = CType(resources.GetObject("lblSize.TabIndex"), Integer)
        Me.lblSize.Text = resources.GetString("lblSize.Text")
        Me.lblSize.TextAlign = CType(resources.GetObject("lblSize.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSize.Visible = CType(resources.GetObject("lblSize.Visible"), Boolean)
        '
        'fbd
        '
        Me.fbd.Description = resources.GetString("fbd.Description")
        Me.fbd.SelectedPath = resources.GetString("fbd.SelectedPath")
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
        'gbOutput
        '
        Me.gbOutput.AccessibleDescription = resources.GetString("gbOutput.AccessibleDescription")
        Me.gbOutput.AccessibleName = resources.GetString("gbOutput.AccessibleName")
        Me.gbOutput.Anchor = CType(resources.GetObject("gbOutput.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbOutput.BackgroundImage = CType(resources.GetObject("gbOutput.BackgroundImage"), System.Drawing.Image)
        Me.gbOutput.Controls.Add(Me.txtOut)
        Me.gbOutput.Controls.Add(Me.btnBrowse)
        Me.gbOutput.Dock = CType(resources.GetObject("gbOutput.Dock"), System.Windows.Forms.DockStyle)
        Me.gbOutput.Enabled = CType(resources.GetObject("gbOutput.Enabled"), Boolean)
        Me.gbOutput.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbOutput.Font = CType(resources.GetObject("gbOutput.Font"), System.Drawing.Font)
        Me.gbOutput.ImeMode = CType(resources.GetObject("gbOutput.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbOutput.Location = CType(resources.GetObject("gbOutput.Location"), System.Drawing.Point)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.RightToLeft = CType(resources.GetObject("gbOutput.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbOutput.Size = CType(resources.GetObject("gbOutput.Size"), System.Drawing.Size)
        Me.gbOutput.TabIndex = CType(resources.GetObject("gbOutput.TabIndex"), Integer)
        Me.gbOutput.TabStop = False
        Me.gbOutput.Text = resources.GetString("gbOutput.Text")
        Me.gbOutput.Visible = CType(resources.GetObject("gbOutput.Visible"), Boolean)
        '
        'frmSplitFile
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.gbOutput)
        Me.Controls.Add(Me.gbOptions)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSplit)
        Me.Controls.Add(Me.pb)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmSplitFile"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.nudPsize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOptions.ResumeLayout(False)
        CType(Me.nudParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOutput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
