Partial Class frmOpenPick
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

    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lbProgs As System.Windows.Forms.ListBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenPick))
        Me.lblText = New System.Windows.Forms.Label
        Me.lblFile = New System.Windows.Forms.Label
        Me.lbProgs = New System.Windows.Forms.ListBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'lblText
        '
        Me.lblText.Anchor = CType(resources.GetObject("lblText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblText.Location = CType(resources.GetObject("lblText.Location"), System.Drawing.Point)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = CType(resources.GetObject("lblText.Size"), System.Drawing.Size)
        Me.lblText.TabIndex = CType(resources.GetObject("lblText.TabIndex"), Integer)
        Me.lblText.Text = resources.GetString("lblText.Text")
        Me.lblText.TextAlign = CType(resources.GetObject("lblText.TextAlign"), System.Drawing.ContentAlignment)
        '
        'lblFile
        '
        Me.lblFile.Anchor = CType(resources.GetObject("lblFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFile.Font = CType(resources.GetObject("lblFile.Font"), System.Drawing.Font)
        Me.lblFile.Location = CType(resources.GetObject("lblFile.Location"), System.Drawing.Point)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = CType(resources.GetObject("lblFile.Size"), System.Drawing.Size)
        Me.lblFile.TabIndex = CType(resources.GetObject("lblFile.TabIndex"), Integer)
        Me.lblFile.Text = resources.GetString("lblFile.Text")
        Me.lblFile.TextAlign = CType(resources.GetObject("lblFile.TextAlign"), System.Drawing.ContentAlignment)
        '
        'lbProgs
        '
        Me.lbProgs.Anchor = CType(resources.GetObject("lbProgs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbProgs.IntegralHeight = False
        Me.lbProgs.ItemHeight = CType(resources.GetObject("lbProgs.ItemHeight"), Integer)
        Me.lbProgs.Location = CType(resources.GetObject("lbProgs.Location"), System.Drawing.Point)
        Me.lbProgs.Name = "lbProgs"
        Me.lbProgs.Size = CType(resources.GetObject("lbProgs.Size"), System.Drawing.Size)
        Me.lbProgs.TabIndex = CType(resources.GetObject("lbProgs.TabIndex"), Integer)
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType(resources.GetObject("btnBrowse.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.Location = CType(resources.GetObject("btnBrowse.Location"), System.Drawing.Point)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = CType(resources.GetObject("btnBrowse.Size"), System.Drawing.Size)
        Me.btnBrowse.TabIndex = CType(resources.GetObject("btnBrowse.TabIndex"), Integer)
        Me.btnBrowse.Text = resources.GetString("btnBrowse.Text")
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        '
        'ofd
        '
        Me.ofd.DefaultExt = "exe"
        Me.ofd.Filter = resources.GetString("ofd.Filter")
        Me.ofd.RestoreDirectory = True
        Me.ofd.Title = resources.GetString("ofd.Title")
        '
        'frmOpenPick
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.lbProgs)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.lblText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOpenPick"
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
