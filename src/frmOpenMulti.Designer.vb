Option Explicit On

Partial Class frmOpenMulti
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

#Region " Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtApp As System.Windows.Forms.TextBox
    Friend WithEvents txtArgs As System.Windows.Forms.TextBox
    Friend WithEvents lblArgs As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblApp As System.Windows.Forms.Label
    Friend WithEvents lblExtra As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenMulti))
        Me.lblApp = New System.Windows.Forms.Label()
        Me.txtApp = New System.Windows.Forms.TextBox()
        Me.txtArgs = New System.Windows.Forms.TextBox()
        Me.lblArgs = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.lblExtra = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblApp
        '
        Me.lblApp.AccessibleDescription = resources.GetString("lblApp.AccessibleDescription")
        Me.lblApp.AccessibleName = resources.GetString("lblApp.AccessibleName")
        Me.lblApp.Anchor = CType(resources.GetObject("lblApp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblApp.AutoSize = CType(resources.GetObject("lblApp.AutoSize"), Boolean)
        Me.lblApp.Dock = CType(resources.GetObject("lblApp.Dock"), System.Windows.Forms.DockStyle)
        Me.lblApp.Enabled = CType(resources.GetObject("lblApp.Enabled"), Boolean)
        Me.lblApp.Font = CType(resources.GetObject("lblApp.Font"), System.Drawing.Font)
        Me.lblApp.Image = CType(resources.GetObject("lblApp.Image"), System.Drawing.Image)
        Me.lblApp.ImageAlign = CType(resources.GetObject("lblApp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblApp.ImageIndex = CType(resources.GetObject("lblApp.ImageIndex"), Integer)
        Me.lblApp.ImeMode = CType(resources.GetObject("lblApp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblApp.Location = CType(resources.GetObject("lblApp.Location"), System.Drawing.Point)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.RightToLeft = CType(resources.GetObject("lblApp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblApp.Size = CType(resources.GetObject("lblApp.Size"), System.Drawing.Size)
        Me.lblApp.TabIndex = CType(resources.GetObject("lblApp.TabIndex"), Integer)
        Me.lblApp.Text = resources.GetString("lblApp.Text")
        Me.lblApp.TextAlign = CType(resources.GetObject("lblApp.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblApp.Visible = CType(resources.GetObject("lblApp.Visible"), Boolean)
        '
        'txtApp
        '
        Me.txtApp.AccessibleDescription = resources.GetString("txtApp.AccessibleDescription")
        Me.txtApp.AccessibleName = resources.GetString("txtApp.AccessibleName")
        Me.txtApp.Anchor = CType(resources.GetObject("txtApp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtApp.AutoSize = CType(resources.GetObject("txtApp.AutoSize"), Boolean)
        Me.txtApp.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtApp.BackgroundImage = CType(resources.GetObject("txtApp.BackgroundImage"), System.Drawing.Image)
        Me.txtApp.Dock = CType(resources.GetObject("txtApp.Dock"), System.Windows.Forms.DockStyle)
        Me.txtApp.Enabled = CType(resources.GetObject("txtApp.Enabled"), Boolean)
        Me.txtApp.Font = CType(resources.GetObject("txtApp.Font"), System.Drawing.Font)
        Me.txtApp.ImeMode = CType(resources.GetObject("txtApp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtApp.Location = CType(resources.GetObject("txtApp.Location"), System.Drawing.Point)
        Me.txtApp.MaxLength = CType(resources.GetObject("txtApp.MaxLength"), Integer)
        Me.txtApp.Multiline = CType(resources.GetObject("txtApp.Multiline"), Boolean)
        Me.txtApp.Name = "txtApp"
        Me.txtApp.PasswordChar = CType(resources.GetObject("txtApp.PasswordChar"), Char)
        Me.txtApp.ReadOnly = True
        Me.txtApp.RightToLeft = CType(resources.GetObject("txtApp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtApp.ScrollBars = CType(resources.GetObject("txtApp.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtApp.Size = CType(resources.GetObject("txtApp.Size"), System.Drawing.Size)
        Me.txtApp.TabIndex = CType(resources.GetObject("txtApp.TabIndex"), Integer)
        Me.txtApp.Text = resources.GetString("txtApp.Text")
        Me.txtApp.TextAlign = CType(resources.GetObject("txtApp.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtApp.Visible = CType(resources.GetObject("txtApp.Visible"), Boolean)
        Me.txtApp.WordWrap = CType(resources.GetObject("txtApp.WordWrap"), Boolean)
        '
        'txtArgs
        '
        Me.txtArgs.AccessibleDescription = resources.GetString("txtArgs.AccessibleDescription")
        Me.txtArgs.AccessibleName = resources.GetString("txtArgs.AccessibleName")
        Me.txtArgs.Anchor = CType(resources.GetObject("txtArgs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtArgs.AutoSize = CType(resources.GetObject("txtArgs.AutoSize"), Boolean)
        Me.txtArgs.BackgroundImage = CType(resources.GetObject("txtArgs.BackgroundImage"), System.Drawing.Image)
        Me.txtArgs.Dock = CType(resources.GetObject("txtArgs.Dock"), System.Windows.Forms.DockStyle)
        Me.txtArgs.Enabled = CType(resources.GetObject("txtArgs.Enabled"), Boolean)
        Me.txtArgs.Font = CType(resources.GetObject("txtArgs.Font"), System.Drawing.Font)
        Me.txtArgs.ImeMode = CType(resources.GetObject("txtArgs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtArgs.Location = CType(resources.GetObject("txtArgs.Location"), System.Drawing.Point)
        Me.txtArgs.MaxLength = CType(resources.GetObject("txtArgs.MaxLength"), Integer)
        Me.txtArgs.Multiline = CType(resources.GetObject("txtArgs.Multiline"), Boolean)
        Me.txtArgs.Name = "txtArgs"
        Me.txtArgs.PasswordChar = CType(resources.GetObject("txtArgs.PasswordChar"), Char)
        Me.txtArgs.RightToLeft = CType(resources.GetObject("txtArgs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtArgs.ScrollBars = CType(resources.GetObject("txtArgs.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtArgs.Size = CType(resources.GetObject("txtArgs.Size"), System.Drawing.Size)
        Me.txtArgs.TabIndex = CType(resources.GetObject("txtArgs.TabIndex"), Integer)
        Me.txtArgs.Text = resources.GetString("txtArgs.Text")
        Me.txtArgs.TextAlign = CType(resources.GetObject("txtArgs.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtArgs.Visible = CType(resources.GetObject("txtArgs.Visible"), Boolean)
        Me.txtArgs.WordWrap = CType(resources.GetObject("txtArgs.WordWrap"), Boolean)
        '
        'lblArgs
        '
        Me.lblArgs.AccessibleDescription = resources.GetString("lblArgs.AccessibleDescription")
        Me.lblArgs.AccessibleName = resources.GetString("lblArgs.AccessibleName")
        Me.lblArgs.Anchor = CType(resources.GetObject("lblArgs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblArgs.AutoSize = CType(resources.GetObject("lblArgs.AutoSize"), Boolean)
        Me.lblArgs.Dock = CType(resources.GetObject("lblArgs.Dock"), System.Windows.Forms.DockStyle)
        Me.lblArgs.Enabled = CType(resources.GetObject("lblArgs.Enabled"), Boolean)
        Me.lblArgs.Font = CType(resources.GetObject("lblArgs.Font"), System.Drawing.Font)
        Me.lblArgs.Image = CType(resources.GetObject("lblArgs.Image"), System.Drawing.Image)
        Me.lblArgs.ImageAlign = CType(resources.GetObject("lblArgs.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblArgs.ImageIndex = CType(resources.GetObject("lblArgs.ImageIndex"), Integer)
        Me.lblArgs.ImeMode = CType(resources.GetObject("lblArgs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblArgs.Location = CType(resources.GetObject("lblArgs.Location"), System.Drawing.Point)
        Me.lblArgs.Name = "lblArgs"
        Me.lblArgs.RightToLeft = CType(resources.GetObject("lblArgs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblArgs.Size = CType(resources.GetObject("lblArgs.Size"), System.Drawing.Size)
        Me.lblArgs.TabIndex = CType(resources.GetObject("lblArgs.TabIndex"), Integer)
        Me.lblArgs.Text = resources.GetString("lblArgs.Text")
        Me.lblArgs.TextAlign = CType(resources.GetObject("lblArgs.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblArgs.Visible = CType(resources.GetObject("lblArgs.Visible"), Boolean)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Yes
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
        'btnBrowse
        '
        Me.btnBrowse.AccessibleDescription = resources.GetString("btnBrowse.AccessibleDescription")
        Me.btnBrowse.AccessibleName = resources.GetString("btnBrowse.AccessibleName")
        Me.btnBrowse.Anchor = CType(resources.GetObject("btnBrowse.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.BackgroundImage = CType(resources.GetObject("btnBrowse.BackgroundImage"), System.Drawing.Image)
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.DialogResult = System.Windows.Forms.DialogResult.None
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
        'ofd
        '
        Me.ofd.DefaultExt = "exe"
        Me.ofd.Filter = resources.GetString("ofd.Filter")
        Me.ofd.RestoreDirectory = True
        Me.ofd.Title = resources.GetString("ofd.Title")
        '
        'lblExtra
        '
        Me.lblExtra.AccessibleDescription = resources.GetString("lblExtra.AccessibleDescription")
        Me.lblExtra.AccessibleName = resources.GetString("lblExtra.AccessibleName")
        Me.lblExtra.Anchor = CType(resources.GetObject("lblExtra.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblExtra.AutoSize = CType(resources.GetObject("lblExtra.AutoSize"), Boolean)
        Me.lblExtra.Dock = CType(resources.GetObject("lblExtra.Dock"), System.Windows.Forms.DockStyle)
        Me.lblExtra.Enabled = CType(resources.GetObject("lblExtra.Enabled"), Boolean)
        Me.lblExtra.Font = CType(resources.GetObject("lblExtra.Font"), System.Drawing.Font)
        Me.lblExtra.Image = CType(resources.GetObject("lblExtra.Image"), System.Drawing.Image)
        Me.lblExtra.ImageAlign = CType(resources.GetObject("lblExtra.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblExtra.ImageIndex = CType(resources.GetObject("lblExtra.ImageIndex"), Integer)
        Me.lblExtra.ImeMode = CType(resources.GetObject("lblExtra.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblExtra.Location = CType(resources.GetObject("lblExtra.Location"), System.Drawing.Point)
        Me.lblExtra.Name = "lblExtra"
        Me.lblExtra.RightToLeft = CType(resources.GetObject("lblExtra.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblExtra.Size = CType(resources.GetObject("lblExtra.Size"), System.Drawing.Size)
        Me.lblExtra.TabIndex = CType(resources.GetObject("lblExtra.TabIndex"), Integer)
        Me.lblExtra.Text = resources.GetString("lblExtra.Text")
        Me.lblExtra.TextAlign = CType(resources.GetObject("lblExtra.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblExtra.Visible = CType(resources.GetObject("lblExtra.Visible"), Boolean)
        '
        'frmOpenMulti
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblExtra)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtApp)
        Me.Controls.Add(Me.lblApp)
        Me.Controls.Add(Me.txtArgs)
        Me.Controls.Add(Me.lblArgs)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBrowse)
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
        Me.Name = "frmOpenMulti"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
