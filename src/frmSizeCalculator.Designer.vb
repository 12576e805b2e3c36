Partial Class frmSizeCalculator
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSizeCalculator))
        Me.nudSize = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.lKB = New System.Windows.Forms.Label
        Me.lMB = New System.Windows.Forms.Label
        Me.lGB = New System.Windows.Forms.Label
        Me.lTB = New System.Windows.Forms.Label
        Me.lblKB = New System.Windows.Forms.TextBox
        Me.lblMB = New System.Windows.Forms.TextBox
        Me.lblGB = New System.Windows.Forms.TextBox
        Me.lblTB = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.lBytes = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nudSize
        '
        Me.nudSize.AccessibleDescription = resources.GetString("nudSize.AccessibleDescription")
        Me.nudSize.AccessibleName = resources.GetString("nudSize.AccessibleName")
        Me.nudSize.Anchor = CType(resources.GetObject("nudSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudSize.Dock = CType(resources.GetObject("nudSize.Dock"), System.Windows.Forms.DockStyle)
        Me.nudSize.Enabled = CType(resources.GetObject("nudSize.Enabled"), Boolean)
        Me.nudSize.Font = CType(resources.GetObject("nudSize.Font"), System.Drawing.Font)
        Me.nudSize.ImeMode = CType(resources.GetObject("nudSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudSize.Location = CType(resources.GetObject("nudSize.Location"), System.Drawing.Point)
        Me.nudSize.Maximum = New Decimal(New Integer() {268435456, 1042612833, 542101086, 0})
        Me.nudSize.Name = "nudSize"
        Me.nudSize.RightToLeft = CType(resources.GetObject("nudSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudSize.Size = CType(resources.GetObject("nudSize.Size"), System.Drawing.Size)
        Me.nudSize.TabIndex = CType(resources.GetObject("nudSize.TabIndex"), Integer)
        Me.nudSize.TextAlign = CType(resources.GetObject("nudSize.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudSize.ThousandsSeparator = CType(resources.GetObject("nudSize.ThousandsSeparator"), Boolean)
        Me.nudSize.UpDownAlign = CType(resources.GetObject("nudSize.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudSize.Visible = CType(resources.GetObject("nudSize.Visible"), Boolean)
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = resources.GetString("Button1.AccessibleDescription")
        Me.Button1.AccessibleName = resources.GetString("Button1.AccessibleName")
        Me.Button1.Anchor = CType(resources.GetObject("Button1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Dock = CType(resources.GetObject("Button1.Dock"), System.Windows.Forms.DockStyle)
        Me.Button1.Enabled = CType(resources.GetObject("Button1.Enabled"), Boolean)
        Me.Button1.FlatStyle = CType(resources.GetObject("Button1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button1.Font = CType(resources.GetObject("Button1.Font"), System.Drawing.Font)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = CType(resources.GetObject("Button1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button1.ImageIndex = CType(resources.GetObject("Button1.ImageIndex"), Integer)
        Me.Button1.ImeMode = CType(resources.GetObject("Button1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button1.Location = CType(resources.GetObject("Button1.Location"), System.Drawing.Point)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = CType(resources.GetObject("Button1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button1.Size = CType(resources.GetObject("Button1.Size"), System.Drawing.Size)
        Me.Button1.TabIndex = CType(resources.GetObject("Button1.TabIndex"), Integer)
        Me.Button1.Text = resources.GetString("Button1.Text")
        Me.Button1.TextAlign = CType(resources.GetObject("Button1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button1.Visible = CType(resources.GetObject("Button1.Visible"), Boolean)
        '
        'lKB
        '
        Me.lKB.AccessibleDescription = resources.GetString("lKB.AccessibleDescription")
        Me.lKB.AccessibleName = resources.GetString("lKB.AccessibleName")
        Me.lKB.Anchor = CType(resources.GetObject("lKB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lKB.AutoSize = CType(resources.GetObject("lKB.AutoSize"), Boolean)
        Me.lKB.Dock = CType(resources.GetObject("lKB.Dock"), System.Windows.Forms.DockStyle)
        Me.lKB.Enabled = CType(resources.GetObject("lKB.Enabled"), Boolean)
        Me.lKB.Font = CType(resources.GetObject("lKB.Font"), System.Drawing.Font)
        Me.lKB.Image = CType(resources.GetObject("lKB.Image"), System.Drawing.Image)
        Me.lKB.ImageAlign = CType(resources.GetObject("lKB.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lKB.ImageIndex = CType(resources.GetObject("lKB.ImageIndex"), Integer)
        Me.lKB.ImeMode = CType(resources.GetObject("lKB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lKB.Location = CType(resources.GetObject("lKB.Location"), System.Drawing.Point)
        Me.lKB.Name = "lKB"
        Me.lKB.RightToLeft = CType(resources.GetObject("lKB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lKB.Size = CType(resources.GetObject("lKB.Size"), System.Drawing.Size)
        Me.lKB.TabIndex = CType(resources.GetObject("lKB.TabIndex"), Integer)
        Me.lKB.Text = resources.GetString("lKB.Text")
        Me.lKB.TextAlign = CType(resources.GetObject("lKB.TextAlign"), System.Drawing.ContentAlignment)
        Me.lKB.Visible = CType(resources.GetObject("lKB.Visible"), Boolean)
        '
        'lMB
        '
        Me.lMB.AccessibleDescription = resources.GetString("lMB.AccessibleDescription")
        Me.lMB.AccessibleName = resources.GetString("lMB.AccessibleName")
        Me.lMB.Anchor = CType(resources.GetObject("lMB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lMB.AutoSize = CType(resources.GetObject("lMB.AutoSize"), Boolean)
        Me.lMB.Dock = CType(resources.GetObject("lMB.Dock"), System.Windows.Forms.DockStyle)
        Me.lMB.Enabled = CType(resources.GetObject("lMB.Enabled"), Boolean)
        Me.lMB.Font = CType(resources.GetObject("lMB.Font"), System.Drawing.Font)
        Me.lMB.Image = CType(resources.GetObject("lMB.Image"), System.Drawing.Image)
        Me.lMB.ImageAlign = CType(resources.GetObject("lMB.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lMB.ImageIndex = CType(resources.GetObject("lMB.ImageIndex"), Integer)
        Me.lMB.ImeMode = CType(resources.GetObject("lMB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lMB.Location = CType(resources.GetObject("lMB.Location"), System.Drawing.Point)
        Me.lMB.Name = "lMB"
        Me.lMB.RightToLeft = CType(resources.GetObject("lMB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lMB.Size = CType(resources.GetObject("lMB.Size"), System.Drawing.Size)
        Me.lMB.TabIndex = CType(resources.GetObject("lMB.TabIndex"), Integer)
        Me.lMB.Text = resources.GetString("lMB.Text")
        Me.lMB.TextAlign = CType(resources.GetObject("lMB.TextAlign"), System.Drawing.ContentAlignment)
        Me.lMB.Visible = CType(resources.GetObject("lMB.Visible"), Boolean)
        '
        'lGB
        '
        Me.lGB.AccessibleDescription = resources.GetString("lGB.AccessibleDescription")
        Me.lGB.AccessibleName = resources.GetString("lGB.AccessibleName")
        Me.lGB.Anchor = CType(resources.GetObject("lGB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lGB.AutoSize = CType(resources.GetObject("lGB.AutoSize"), Boolean)
        Me.lGB.Dock = CType(resources.GetObject("lGB.Dock"), System.Windows.Forms.DockStyle)
        Me.lGB.Enabled = CType(resources.GetObject("lGB.Enabled"), Boolean)
        Me.lGB.Font = CType(resources.GetObject("lGB.Font"), System.Drawing.Font)
        Me.lGB.Image = CType(resources.GetObject("lGB.Image"), System.Drawing.Image)
        Me.lGB.ImageAlign = CType(resources.GetObject("lGB.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lGB.ImageIndex = CType(resources.GetObject("lGB.ImageIndex"), Integer)
        Me.lGB.ImeMode = CType(resources.GetObject("lGB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lGB.Location = CType(resources.GetObject("lGB.Location"), System.Drawing.Point)
        Me.lGB.Name = "lGB"
        Me.lGB.RightToLeft = CType(resources.GetObject("lGB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lGB.Size = CType(resources.GetObject("lGB.Size"), System.Drawing.Size)
        Me.lGB.TabIndex = CType(resources.GetObject("lGB.TabIndex"), Integer)
        Me.lGB.Text = resources.GetString("lGB.Text")
        Me.lGB.TextAlign = CType(resources.GetObject("lGB.TextAlign"), System.Drawing.ContentAlignment)
        Me.lGB.Visible = CType(resources.GetObject("lGB.Visible"), Boolean)
        '
        'lTB
        '
        Me.lTB.AccessibleDescription = resources.GetString("lTB.AccessibleDescription")
        Me.lTB.AccessibleName = resources.GetString("lTB.AccessibleName")
        Me.lTB.Anchor = CType(resources.GetObject("lTB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lTB.AutoSize = CType(resources.GetObject("lTB.AutoSize"), Boolean)
        Me.lTB.Dock = CType(resources.GetObject("lTB.Dock"), System.Windows.Forms.DockStyle)
        Me.lTB.Enabled = CType(resources.GetObject("lTB.Enabled"), Boolean)
        Me.lTB.Font = CType(resources.GetObject("lTB.Font"), System.Drawing.Font)
        Me.lTB.Image = CType(resources.GetObject("lTB.Image"), System.Drawing.Image)
        Me.lTB.ImageAlign = CType(resources.GetObject("lTB.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lTB.ImageIndex = CType(resources.GetObject("lTB.ImageIndex"), Integer)
        Me.lTB.ImeMode = CType(resources.GetObject("lTB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lTB.Location = CType(resources.GetObject("lTB.Location"), System.Drawing.Point)
        Me.lTB.Name = "lTB"
        Me.lTB.RightToLeft = CType(resources.GetObject("lTB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lTB.Size = CType(resources.GetObject("lTB.Size"), System.Drawing.Size)
        Me.lTB.TabIndex = CType(resources.GetObject("lTB.TabIndex"), Integer)
        Me.lTB.Text = resources.GetString("lTB.Text")
        Me.lTB.TextAlign = CType(resources.GetObject("lTB.TextAlign"), System.Drawing.ContentAlignment)
        Me.lTB.Visible = CType(resources.GetObject("lTB.Visible"), Boolean)
        '
        'lblKB
        '
        Me.lblKB.AccessibleDescription = resources.GetString("lblKB.AccessibleDescription")
        Me.lblKB.AccessibleName = resources.GetString("lblKB.AccessibleName")
        Me.lblKB.Anchor = CType(resources.GetObject("lblKB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblKB.AutoSize = CType(resources.GetObject("lblKB.AutoSize"), Boolean)
        Me.lblKB.BackgroundImage = CType(resources.GetObject("lblKB.BackgroundImage"), System.Drawing.Image)
        Me.lblKB.Dock = CType(resources.GetObject("lblKB.Dock"), System.Windows.Forms.DockStyle)
        Me.lblKB.Enabled = CType(resources.GetObject("lblKB.Enabled"), Boolean)
        Me.lblKB.Font = CType(resources.GetObject("lblKB.Font"), System.Drawing.Font)
        Me.lblKB.ImeMode = CType(resources.GetObject("lblKB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblKB.Location = CType(resources.GetObject("lblKB.Location"), System.Drawing.Point)
        Me.lblKB.MaxLength = CType(resources.GetObject("lblKB.MaxLength"), Integer)
        Me.lblKB.Multiline = CType(resources.GetObject("lblKB.Multiline"), Boolean)
        Me.lblKB.Name = "lblKB"
        Me.lblKB.PasswordChar = CType(resources.GetObject("lblKB.PasswordChar"), Char)
        Me.lblKB.ReadOnly = True
        Me.lblKB.RightToLeft = CType(resources.GetObject("lblKB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblKB.ScrollBars = CType(resources.GetObject("lblKB.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lblKB.Size = CType(resources.GetObject("lblKB.Size"), System.Drawing.Size)
        Me.lblKB.TabIndex = CType(resources.GetObject("lblKB.TabIndex"), Integer)
        Me.lblKB.Text = resources.GetString("lblKB.Text")
        Me.lblKB.TextAlign = CType(resources.GetObject("lblKB.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lblKB.Visible = CType(resources.GetObject("lblKB.Visible"), Boolean)
        Me.lblKB.WordWrap = CType(resources.GetObject("lblKB.WordWrap"), Boolean)
        '
        'lblMB
        '
        Me.lblMB.AccessibleDescription = resources.GetString("lblMB.AccessibleDescription")
        Me.lblMB.AccessibleName = resources.GetString("lblMB.AccessibleName")
        Me.lblMB.Anchor = CType(resources.GetObject("lblMB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMB.AutoSize = CType(resources.GetObject("lblMB.AutoSize"), Boolean)
        Me.lblMB.BackgroundImage = CType(resources.GetObject("lblMB.BackgroundImage"), System.Drawing.Image)
        Me.lblMB.Dock = CType(resources.GetObject("lblMB.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMB.Enabled = CType(resources.GetObject("lblMB.Enabled"), Boolean)
        Me.lblMB.Font = CType(resources.GetObject("lblMB.Font"), System.Drawing.Font)
        Me.lblMB.ImeMode = CType(resources.GetObject("lblMB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMB.Location = CType(resources.GetObject("lblMB.Location"), System.Drawing.Point)
        Me.lblMB.MaxLength = CType(resources.GetObject("lblMB.MaxLength"), Integer)
        Me.lblMB.Multiline = CType(resources.GetObject("lblMB.Multiline"), Boolean)
        Me.lblMB.Name = "lblMB"
        Me.lblMB.PasswordChar = CType(resources.GetObject("lblMB.PasswordChar"), Char)
        Me.lblMB.ReadOnly = True
        Me.lblMB.RightToLeft = CType(resources.GetObject("lblMB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMB.ScrollBars = CType(resources.GetObject("lblMB.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lblMB.Size = CType(resources.GetObject("lblMB.Size"), System.Drawing.Size)
        Me.lblMB.TabIndex = CType(resources.GetObject("lblMB.TabIndex"), Integer)
        Me.lblMB.Text = resources.GetString("lblMB.Text")
        Me.lblMB.TextAlign = CType(resources.GetObject("lblMB.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lblMB.Visible = CType(resources.GetObject("lblMB.Visible"), Boolean)
        Me.lblMB.WordWrap = CType(resources.GetObject("lblMB.WordWrap"), Boolean)
        '
        'lblGB
        '
        Me.lblGB.AccessibleDescription = resources.GetString("lblGB.AccessibleDescription")
        Me.lblGB.AccessibleName = resources.GetString("lblGB.AccessibleName")
        Me.lblGB.Anchor = CType(resources.GetObject("lblGB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblGB.AutoSize = CType(resources.GetObject("lblGB.AutoSize"), Boolean)
        Me.lblGB.BackgroundImage = CType(resources.GetObject("lblGB.BackgroundImage"), System.Drawing.Image)
        Me.lblGB.Dock = CType(resources.GetObject("lblGB.Dock"), System.Windows.Forms.DockStyle)
        Me.lblGB.Enabled = CType(resources.GetObject("lblGB.Enabled"), Boolean)
        Me.lblGB.Font = CType(resources.GetObject("lblGB.Font"), System.Drawing.Font)
        Me.lblGB.ImeMode = CType(resources.GetObject("lblGB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblGB.Location = CType(resources.GetObject("lblGB.Location"), System.Drawing.Point)
        Me.lblGB.MaxLength = CType(resources.GetObject("lblGB.MaxLength"), Integer)
        Me.lblGB.Multiline = CType(resources.GetObject("lblGB.Multiline"), Boolean)
        Me.lblGB.Name = "lblGB"
        Me.lblGB.PasswordChar = CType(resources.GetObject("lblGB.PasswordChar"), Char)
        Me.lblGB.ReadOnly = True
        Me.lblGB.RightToLeft = CType(resources.GetObject("lblGB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblGB.ScrollBars = CType(resources.GetObject("lblGB.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lblGB.Size = CType(resources.GetObject("lblGB.Size"), System.Drawing.Size)
        Me.lblGB.TabIndex = CType(resources.GetObject("lblGB.TabIndex"), Integer)
        Me.lblGB.Text = resources.GetString("lblGB.Text")
        Me.lblGB.TextAlign = CType(resources.GetObject("lblGB.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lblGB.Visible = CType(resources.GetObject("lblGB.Visible"), Boolean)
        Me.lblGB.WordWrap = CType(resources.GetObject("lblGB.WordWrap"), Boolean)
        '
        'lblTB
        '
        Me.lblTB.AccessibleDescription = resources.GetString("lblTB.AccessibleDescription")
        Me.lblTB.AccessibleName = resources.GetString("lblTB.AccessibleName")
        Me.lblTB.Anchor = CType(resources.GetObject("lblTB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTB.AutoSize = CType(resources.GetObject("lblTB.AutoSize"), Boolean)
        Me.lblTB.BackgroundImage = CType(resources.GetObject("lblTB.BackgroundImage"), System.Drawing.Image)
        Me.lblTB.Dock = CType(resources.GetObject("lblTB.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTB.Enabled = CType(resources.GetObject("lblTB.Enabled"), Boolean)
        Me.lblTB.Font = CType(resources.GetObject("lblTB.Font"), System.Drawing.Font)
        Me.lblTB.ImeMode = CType(resources.GetObject("lblTB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTB.Location = CType(resources.GetObject("lblTB.Location"), System.Drawing.Point)
        Me.lblTB.MaxLength = CType(resources.GetObject("lblTB.MaxLength"), Integer)
        Me.lblTB.Multiline = CType(resources.GetObject("lblTB.Multiline"), Boolean)
        Me.lblTB.Name = "lblTB"
        Me.lblTB.PasswordChar = CType(resources.GetObject("lblTB.PasswordChar"), Char)
        Me.lblTB.ReadOnly = True
        Me.lblTB.RightToLeft = CType(resources.GetObject("lblTB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTB.ScrollBars = CType(resources.GetObject("lblTB.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lblTB.Size = CType(resources.GetObject("lblTB.Size"), System.Drawing.Size)
        Me.lblTB.TabIndex = CType(resources.GetObject("lblTB.TabIndex"), Integer)
        Me.lblTB.Text = resources.GetString("lblTB.Text")
        Me.lblTB.TextAlign = CType(resources.GetObject("lblTB.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lblTB.Visible = CType(resources.GetObject("lblTB.Visible"), Boolean)
        Me.lblTB.WordWrap = CType(resources.GetObject("lblTB.WordWrap"), Boolean)
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = resources.GetString("Button2.AccessibleDescription")
        Me.Button2.AccessibleName = resources.GetString("Button2.AccessibleName")
        Me.Button2.Anchor = CType(resources.GetObject("Button2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Dock = CType(resources.GetObject("Button2.Dock"), System.Windows.Forms.DockStyle)
        Me.Button2.Enabled = CType(resources.GetObject("Button2.Enabled"), Boolean)
        Me.Button2.FlatStyle = CType(resources.GetObject("Button2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button2.Font = CType(resources.GetObject("Button2.Font"), System.Drawing.Font)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = CType(resources.GetObject("Button2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button2.ImageIndex = CType(resources.GetObject("Button2.ImageIndex"), Integer)
        Me.Button2.ImeMode = CType(resources.GetObject("Button2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button2.Location = CType(resources.GetObject("Button2.Location"), System.Drawing.Point)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = CType(resources.GetObject("Button2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button2.Size = CType(resources.GetObject("Button2.Size"), System.Drawing.Size)
        Me.Button2.TabIndex = CType(resources.GetObject("Button2.TabIndex"), Integer)
        Me.Button2.Text = resources.GetString("Button2.Text")
        Me.Button2.TextAlign = CType(resources.GetObject("Button2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button2.Visible = CType(resources.GetObject("Button2.Visible"), Boolean)
        '
        'lBytes
        '
        Me.lBytes.AccessibleDescription = resources.GetString("lBytes.AccessibleDescription")
        Me.lBytes.AccessibleName = resources.GetString("lBytes.AccessibleName")
        Me.lBytes.Anchor = CType(resources.GetObject("lBytes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lBytes.AutoSize = CType(resources.GetObject("lBytes.AutoSize"), Boolean)
        Me.lBytes.Dock = CType(resources.GetObject("lBytes.Dock"), System.Windows.Forms.DockStyle)
        Me.lBytes.Enabled = CType(resources.GetObject("lBytes.Enabled"), Boolean)
        Me.lBytes.Font = CType(resources.GetObject("lBytes.Font"), System.Drawing.Font)
        Me.lBytes.Image = CType(resources.GetObject("lBytes.Image"), System.Drawing.Image)
        Me.lBytes.ImageAlign = CType(resources.GetObject("lBytes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lBytes.ImageIndex = CType(resources.GetObject("lBytes.ImageIndex"), Integer)
        Me.lBytes.ImeMode = CType(resources.GetObject("lBytes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lBytes.Location = CType(resources.GetObject("lBytes.Location"), System.Drawing.Point)
        Me.lBytes.Name = "lBytes"
        Me.lBytes.RightToLeft = CType(resources.GetObject("lBytes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lBytes.Size = CType(resources.GetObject("lBytes.Size"), System.Drawing.Size)
        Me.lBytes.TabIndex = CType(resources.GetObject("lBytes.TabIndex"), Integer)
        Me.lBytes.Text = resources.GetString("lBytes.Text")
        Me.lBytes.TextAlign = CType(resources.GetObject("lBytes.TextAlign"), System.Drawing.ContentAlignment)
        Me.lBytes.Visible = CType(resources.GetObject("lBytes.Visible"), Boolean)
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = resources.GetString("btnClose.AccessibleDescription")
        Me.btnClose.AccessibleName = resources.GetString("btnClose.AccessibleName")
        Me.btnClose.Anchor = CType(resources.GetObject("btnClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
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
        Me.btnClose.Visible = CType(resources.GetObject("btnClose.Visible"), Boolean)
        '
        'frmSizeCalculator
        '
        Me.AcceptButton = Me.Button1
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lBytes)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lblKB)
        Me.Controls.Add(Me.lKB)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.nudSize)
        Me.Controls.Add(Me.lMB)
        Me.Controls.Add(Me.lGB)
        Me.Controls.Add(Me.lTB)
        Me.Controls.Add(Me.lblMB)
        Me.Controls.Add(Me.lblGB)
        Me.Controls.Add(Me.lblTB)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmSizeCalculator"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nudSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblKB As System.Windows.Forms.TextBox
    Friend WithEvents lblMB As System.Windows.Forms.TextBox
    Friend WithEvents lblGB As System.Windows.Forms.TextBox
    Friend WithEvents lblTB As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lKB As System.Windows.Forms.Label
    Friend WithEvents lMB As System.Windows.Forms.Label
    Friend WithEvents lGB As System.Windows.Forms.Label
    Friend WithEvents lTB As System.Windows.Forms.Label
    Friend WithEvents lBytes As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
