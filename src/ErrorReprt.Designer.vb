Partial Class ErrorReprt
#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblDetails As System.Windows.Forms.Label
    Friend WithEvents txtDetails As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ErrorReprt))
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lblDetails = New System.Windows.Forms.Label
        Me.txtDetails = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType(resources.GetObject("lblMessage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.Location = CType(resources.GetObject("lblMessage.Location"), System.Drawing.Point)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = CType(resources.GetObject("lblMessage.Size"), System.Drawing.Size)
        Me.lblMessage.TabIndex = CType(resources.GetObject("lblMessage.TabIndex"), Integer)
        Me.lblMessage.TextAlign = CType(resources.GetObject("lblMessage.TextAlign"), System.Drawing.ContentAlignment)
        '
        'lblDetails
        '
        Me.lblDetails.Location = CType(resources.GetObject("lblDetails.Location"), System.Drawing.Point)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = CType(resources.GetObject("lblDetails.Size"), System.Drawing.Size)
        Me.lblDetails.TabIndex = CType(resources.GetObject("lblDetails.TabIndex"), Integer)
        Me.lblDetails.Text = resources.GetString("lblDetails.Text")
        Me.lblDetails.TextAlign = CType(resources.GetObject("lblDetails.TextAlign"), System.Drawing.ContentAlignment)
        '
        'txtDetails
        '
        Me.txtDetails.Anchor = CType(resources.GetObject("txtDetails.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDetails.Location = CType(resources.GetObject("txtDetails.Location"), System.Drawing.Point)
        Me.txtDetails.Multiline = CType(resources.GetObject("txtDetails.Multiline"), Boolean)
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.ReadOnly = True
        Me.txtDetails.ScrollBars = CType(resources.GetObject("txtDetails.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtDetails.Size = CType(resources.GetObject("txtDetails.Size"), System.Drawing.Size)
        Me.txtDetails.TabIndex = CType(resources.GetObject("txtDetails.TabIndex"), Integer)
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType(resources.GetObject("btnClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = CType(resources.GetObject("btnClose.Location"), System.Drawing.Point)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = CType(resources.GetObject("btnClose.Size"), System.Drawing.Size)
        Me.btnClose.TabIndex = CType(resources.GetObject("btnClose.TabIndex"), Integer)
        Me.btnClose.Text = resources.GetString("btnClose.Text")
        '
        'ErrorReprt
        '
        Me.AcceptButton = Me.btnClose
        Me.CancelButton = Me.btnClose
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtDetails)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.lblMessage)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ErrorReprt"
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
