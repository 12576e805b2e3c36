Partial Class frmSimpleFile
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSimpleFile))
        Me.lblFile = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblConfirm = New System.Windows.Forms.Label
        Me.txtConfirm = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblFile
        '
        Me.lblFile.Location = CType(resources.GetObject("lblFile.Location"), System.Drawing.Point)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = CType(resources.GetObject("lblFile.Size"), System.Drawing.Size)
        Me.lblFile.TabIndex = 0
        Me.lblFile.Text = resources.GetString("lblFile.Text")
        Me.lblFile.TextAlign = CType(resources.GetObject("lblFile.TextAlign"), System.Drawing.ContentAlignment)
        '
        'lblPassword
        '
        Me.lblPassword.Location = CType(resources.GetObject("lblPassword.Location"), System.Drawing.Point)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = CType(resources.GetObject("lblPassword.Size"), System.Drawing.Size)
        Me.lblPassword.TabIndex = 1
        Me.lblPassword.Text = resources.GetString("lblPassword.Text")
        Me.lblPassword.TextAlign = CType(resources.GetObject("lblPassword.TextAlign"), System.Drawing.ContentAlignment)
        '
        'txtPassword
        '
        Me.txtPassword.Location = CType(resources.GetObject("txtPassword.Location"), System.Drawing.Point)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = CType(resources.GetObject("txtPassword.PasswordChar"), Char)
        Me.txtPassword.Size = CType(resources.GetObject("txtPassword.Size"), System.Drawing.Size)
        Me.txtPassword.TabIndex = 2
        Me.txtPassword.Text = resources.GetString("txtPassword.Text")
        '
        'lblConfirm
        '
        Me.lblConfirm.Location = CType(resources.GetObject("lblConfirm.Location"), System.Drawing.Point)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.Size = CType(resources.GetObject("lblConfirm.Size"), System.Drawing.Size)
        Me.lblConfirm.TabIndex = 3
        Me.lblConfirm.Text = resources.GetString("lblConfirm.Text")
        Me.lblConfirm.TextAlign = CType(resources.GetObject("lblConfirm.TextAlign"), System.Drawing.ContentAlignment)
        '
        'txtConfirm
        '
        Me.txtConfirm.Location = CType(resources.GetObject("txtConfirm.Location"), System.Drawing.Point)
        Me.txtConfirm.Name = "txtConfirm"
        Me.txtConfirm.PasswordChar = CType(resources.GetObject("txtConfirm.PasswordChar"), Char)
        Me.txtConfirm.Size = CType(resources.GetObject("txtConfirm.Size"), System.Drawing.Size)
        Me.txtConfirm.TabIndex = 4
        Me.txtConfirm.Text = resources.GetString("txtConfirm.Text")
        '
        'btnOK
        '
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        '
        'frmSimpleFile
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtConfirm)
        Me.Controls.Add(Me.lblConfirm)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblFile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSimpleFile"
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirm As System.Windows.Forms.Label
    Friend WithEvents txtConfirm As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
