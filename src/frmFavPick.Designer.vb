<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFavPick
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lbFItems As System.Windows.Forms.ListBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFavPick))
Me.lbFItems = New System.Windows.Forms.ListBox
Me.lblPath = New System.Windows.Forms.Label
Me.btnOk = New System.Windows.Forms.Button
Me.btnCancel = New System.Windows.Forms.Button
Me.SuspendLayout()
'
'lbFItems
'
Me.lbFItems.AccessibleDescription = resources.GetString("lbFItems.AccessibleDescription")
Me.lbFItems.AccessibleName = resources.GetString("lbFItems.AccessibleName")
Me.lbFItems.Anchor = CType(resources.GetObject("lbFItems.Anchor"), System.Windows.Forms.AnchorStyles)
Me.lbFItems.BackgroundImage = CType(resources.GetObject("lbFItems.BackgroundImage"), System.Drawing.Image)
Me.lbFItems.ColumnWidth = CType(resources.GetObject("lbFItems.ColumnWidth"), Integer)
Me.lbFItems.Dock = CType(resources.GetObject("lbFItems.Dock"), System.Windows.Forms.DockStyle)
Me.lbFItems.Enabled = CType(resources.GetObject("lbFItems.Enabled"), Boolean)
Me.lbFItems.Font = CType(resources.GetObject("lbFItems.Font"), System.Drawing.Font)
Me.lbFItems.HorizontalExtent = CType(resources.GetObject("lbFItems.HorizontalExtent"), Integer)
Me.lbFItems.HorizontalScrollbar = CType(resources.GetObject("lbFItems.HorizontalScrollbar"), Boolean)
Me.lbFItems.ImeMode = CType(resources.GetObject("lbFItems.ImeMode"), System.Windows.Forms.ImeMode)
Me.lbFItems.IntegralHeight = CType(resources.GetObject("lbFItems.IntegralHeight"), Boolean)
Me.lbFItems.ItemHeight = CType(resources.GetObject("lbFItems.ItemHeight"), Integer)
Me.lbFItems.Location = CType(resources.GetObject("lbFItems.Location"), System.Drawing.Point)
Me.lbFItems.Name = "lbFItems"
Me.lbFItems.RightToLeft = CType(resources.GetObject("lbFItems.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.lbFItems.ScrollAlwaysVisible = CType(resources.GetObject("lbFItems.ScrollAlwaysVisible"), Boolean)
Me.lbFItems.Size = CType(resources.GetObject("lbFItems.Size"), System.Drawing.Size)
Me.lbFItems.TabIndex = CType(resources.GetObject("lbFItems.TabIndex"), Integer)
Me.lbFItems.Visible = CType(resources.GetObject("lbFItems.Visible"), Boolean)
'
'lblPath
'
Me.lblPath.AccessibleDescription = resources.GetString("lblPath.AccessibleDescription")
Me.lblPath.AccessibleName = resources.GetString("lblPath.AccessibleName")
Me.lblPath.Anchor = CType(resources.GetObject("lblPath.Anchor"), System.Windows.Forms.AnchorStyles)
Me.lblPath.AutoSize = CType(resources.GetObject("lblPath.AutoSize"), Boolean)
Me.lblPath.Dock = CType(resources.GetObject("lblPath.Dock"), System.Windows.Forms.DockStyle)
Me.lblPath.Enabled = CType(resources.GetObject("lblPath.Enabled"), Boolean)
Me.lblPath.Font = CType(resources.GetObject("lblPath.Font"), System.Drawing.Font)
Me.lblPath.ForeColor = System.Drawing.SystemColors.GrayText
Me.lblPath.Image = CType(resources.GetObject("lblPath.Image"), System.Drawing.Image)
Me.lblPath.ImageAlign = CType(resources.GetObject("lblPath.ImageAlign"), System.Drawing.ContentAlignment)
Me.lblPath.ImageIndex = CType(resources.GetObject("lblPath.ImageIndex"), Integer)
Me.lblPath.ImeMode = CType(resources.GetObject("lblPath.ImeMode"), System.Windows.Forms.ImeMode)
Me.lblPath.Location = CType(resources.GetObject("lblPath.Location"), System.Drawing.Point)
Me.lblPath.Name = "lblPath"
Me.lblPath.RightToLeft = CType(resources.GetObject("lblPath.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.lblPath.Size = CType(resources.GetObject("lblPath.Size"), System.Drawing.Size)
Me.lblPath.TabIndex = CType(resources.GetObject("lblPath.TabIndex"), Integer)
Me.lblPath.Text = resources.GetString("lblPath.Text")
Me.lblPath.TextAlign = CType(resources.GetObject("lblPath.TextAlign"), System.Drawing.ContentAlignment)
Me.lblPath.Visible = CType(resources.GetObject("lblPath.Visible"), Boolean)
'
'btnOk
'
Me.btnOk.AccessibleDescription = resources.GetString("btnOk.AccessibleDescription")
Me.btnOk.AccessibleName = resources.GetString("btnOk.AccessibleName")
Me.btnOk.Anchor = CType(resources.GetObject("btnOk.Anchor"), System.Windows.Forms.AnchorStyles)
Me.btnOk.BackgroundImage = CType(resources.GetObject("btnOk.BackgroundImage"), System.Drawing.Image)
Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
Me.btnOk.Dock = CType(resources.GetObject("btnOk.Dock"), System.Windows.Forms.DockStyle)
Me.btnOk.Enabled = CType(resources.GetObject("btnOk.Enabled"), Boolean)
Me.btnOk.FlatStyle = CType(resources.GetObject("btnOk.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.btnOk.Font = CType(resources.GetObject("btnOk.Font"), System.Drawing.Font)
Me.btnOk.Image = CType(resources.GetObject("btnOk.Image"), System.Drawing.Image)
Me.btnOk.ImageAlign = CType(resources.GetObject("btnOk.ImageAlign"), System.Drawing.ContentAlignment)
Me.btnOk.ImageIndex = CType(resources.GetObject("btnOk.ImageIndex"), Integer)
Me.btnOk.ImeMode = CType(resources.GetObject("btnOk.ImeMode"), System.Windows.Forms.ImeMode)
Me.btnOk.Location = CType(resources.GetObject("btnOk.Location"), System.Drawing.Point)
Me.btnOk.Name = "btnOk"
Me.btnOk.RightToLeft = CType(resources.GetObject("btnOk.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.btnOk.Size = CType(resources.GetObject("btnOk.Size"), System.Drawing.Size)
Me.btnOk.TabIndex = CType(resources.GetObject("btnOk.TabIndex"), Integer)
Me.btnOk.Text = resources.GetString("btnOk.Text")
Me.btnOk.TextAlign = CType(resources.GetObject("btnOk.TextAlign"), System.Drawing.ContentAlignment)
Me.btnOk.Visible = CType(resources.GetObject("btnOk.Visible"), Boolean)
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
'frmFavPick
'
Me.AcceptButton = Me.btnOk
Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
Me.AccessibleName = resources.GetString("$this.AccessibleName")
Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
Me.Controls.Add(Me.btnOk)
Me.Controls.Add(Me.lblPath)
Me.Controls.Add(Me.lbFItems)
Me.Controls.Add(Me.btnCancel)
Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
Me.KeyPreview = True
Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
Me.MaximizeBox = False
Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
Me.MinimizeBox = False
Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
Me.Name = "frmFavPick"
Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShowInTaskbar = False
Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
Me.Text = resources.GetString("$this.Text")
Me.TopMost = True
Me.ResumeLayout(False)

End Sub
End Class
