Partial Class frmResize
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmResize))
        Me.pbImage = New System.Windows.Forms.PictureBox
        Me.lvInfo = New System.Windows.Forms.ListView
        Me.chProperty = New System.Windows.Forms.ColumnHeader
        Me.chValue = New System.Windows.Forms.ColumnHeader
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'pbImage
        '
        Me.pbImage.Anchor = CType(resources.GetObject("pbImage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbImage.BackColor = System.Drawing.SystemColors.Window
        Me.pbImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbImage.Location = CType(resources.GetObject("pbImage.Location"), System.Drawing.Point)
        Me.pbImage.Name = "pbImage"
        Me.pbImage.Size = CType(resources.GetObject("pbImage.Size"), System.Drawing.Size)
        Me.pbImage.SizeMode = CType(resources.GetObject("pbImage.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbImage.TabIndex = 0
        Me.pbImage.TabStop = False
        '
        'lvInfo
        '
        Me.lvInfo.Anchor = CType(resources.GetObject("lvInfo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lvInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chProperty, Me.chValue})
        Me.lvInfo.FullRowSelect = True
        Me.lvInfo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvInfo.Location = CType(resources.GetObject("lvInfo.Location"), System.Drawing.Point)
        Me.lvInfo.MultiSelect = False
        Me.lvInfo.Name = "lvInfo"
        Me.lvInfo.Size = CType(resources.GetObject("lvInfo.Size"), System.Drawing.Size)
        Me.lvInfo.TabIndex = 1
        Me.lvInfo.View = System.Windows.Forms.View.Details
        '
        'chProperty
        '
        Me.chProperty.Text = resources.GetString("chProperty.Text")
        Me.chProperty.Width = CType(resources.GetObject("chProperty.Width"), Integer)
        '
        'chValue
        '
        Me.chValue.Text = resources.GetString("chValue.Text")
        Me.chValue.Width = CType(resources.GetObject("chValue.Width"), Integer)
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType(resources.GetObject("btnClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = CType(resources.GetObject("btnClose.Location"), System.Drawing.Point)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = CType(resources.GetObject("btnClose.Size"), System.Drawing.Size)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = resources.GetString("btnClose.Text")
        Me.btnClose.TextAlign = CType(resources.GetObject("btnClose.TextAlign"), System.Drawing.ContentAlignment)
        '
        'frmResize
        '
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lvInfo)
        Me.Controls.Add(Me.pbImage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmResize"
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbImage As System.Windows.Forms.PictureBox
    Friend WithEvents lvInfo As System.Windows.Forms.ListView
    Friend WithEvents chProperty As System.Windows.Forms.ColumnHeader
    Friend WithEvents chValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
