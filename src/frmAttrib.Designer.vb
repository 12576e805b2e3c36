Partial Class frmAttrib
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub
    Friend WithEvents gbDates As System.Windows.Forms.GroupBox
    Friend WithEvents lblCreated As System.Windows.Forms.Label
    Friend WithEvents dtCreated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMod As System.Windows.Forms.Label
    Friend WithEvents dtMod As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAcc As System.Windows.Forms.Label
    Friend WithEvents dtAcc As System.Windows.Forms.DateTimePicker
    Friend WithEvents gbAttr As System.Windows.Forms.GroupBox
    Friend WithEvents chbHidden As System.Windows.Forms.CheckBox
    Friend WithEvents chbROnly As System.Windows.Forms.CheckBox
    Friend WithEvents chbArc As System.Windows.Forms.CheckBox
    Friend WithEvents gbType As System.Windows.Forms.GroupBox
    Friend WithEvents rbNormFile As System.Windows.Forms.RadioButton
    Friend WithEvents rbSysFile As System.Windows.Forms.RadioButton
    Friend WithEvents lblElse As System.Windows.Forms.Label
    Friend WithEvents lbElse As System.Windows.Forms.ListBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAttrib))
        Me.gbDates = New System.Windows.Forms.GroupBox
        Me.lblCreated = New System.Windows.Forms.Label
        Me.dtCreated = New System.Windows.Forms.DateTimePicker
        Me.lblMod = New System.Windows.Forms.Label
        Me.dtMod = New System.Windows.Forms.DateTimePicker
        Me.lblAcc = New System.Windows.Forms.Label
        Me.dtAcc = New System.Windows.Forms.DateTimePicker
        Me.gbAttr = New System.Windows.Forms.GroupBox
        Me.chbHidden = New System.Windows.Forms.CheckBox
        Me.chbROnly = New System.Windows.Forms.CheckBox
        Me.chbArc = New System.Windows.Forms.CheckBox
        Me.gbType = New System.Windows.Forms.GroupBox
        Me.rbNormFile = New System.Windows.Forms.RadioButton
        Me.rbSysFile = New System.Windows.Forms.RadioButton
        Me.lblElse = New System.Windows.Forms.Label
        Me.lbElse = New System.Windows.Forms.ListBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.gbDates.SuspendLayout()
        Me.gbAttr.SuspendLayout()
        Me.gbType.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbDates
        '
        Me.gbDates.Controls.Add(Me.lblCreated)
        Me.gbDates.Controls.Add(Me.dtCreated)
        Me.gbDates.Controls.Add(Me.lblMod)
        Me.gbDates.Controls.Add(Me.dtMod)
        Me.gbDates.Controls.Add(Me.lblAcc)
        Me.gbDates.Controls.Add(Me.dtAcc)
        Me.gbDates.Location = CType(resources.GetObject("gbDates.Location"), System.Drawing.Point)
        Me.gbDates.Name = "gbDates"
        Me.gbDates.Size = CType(resources.GetObject("gbDates.Size"), System.Drawing.Size)
        Me.gbDates.TabIndex = CType(resources.GetObject("gbDates.TabIndex"), Integer)
        Me.gbDates.Text = resources.GetString("gbDates.Text")
        Me.gbDates.TabStop = False
        '
        'lblCreated
        '
        Me.lblCreated.Location = CType(resources.GetObject("lblCreated.Location"), System.Drawing.Point)
        Me.lblCreated.Name = "lblCreated"
        Me.lblCreated.Size = CType(resources.GetObject("lblCreated.Size"), System.Drawing.Size)
        Me.lblCreated.TabIndex = CType(resources.GetObject("lblCreated.TabIndex"), Integer)
        Me.lblCreated.Text = resources.GetString("lblCreated.Text")
        Me.lblCreated.TextAlign = CType(resources.GetObject("lblCreated.TextAlign"), System.Drawing.ContentAlignment)
        '
        'dtCreated
        '
        Me.dtCreated.CustomFormat = "dd.MM.yyyy  HH:mm:ss"
        Me.dtCreated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtCreated.Location = CType(resources.GetObject("dtCreated.Location"), System.Drawing.Point)
        Me.dtCreated.Name = "dtCreated"
        Me.dtCreated.Size = CType(resources.GetObject("dtCreated.Size"), System.Drawing.Size)
        Me.dtCreated.TabIndex = CType(resources.GetObject("dtCreated.TabIndex"), Integer)
        '
        'lblMod
        '
        Me.lblMod.Location = CType(resources.GetObject("lblMod.Location"), System.Drawing.Point)
        Me.lblMod.Name = "lblMod"
        Me.lblMod.Size = CType(resources.GetObject("lblMod.Size"), System.Drawing.Size)
        Me.lblMod.TabIndex = CType(resources.GetObject("lblMod.TabIndex"), Integer)
        Me.lblMod.Text = resources.GetString("lblMod.Text")
        Me.lblMod.TextAlign = CType(resources.GetObject("lblMod.TextAlign"), System.Drawing.ContentAlignment)
        '
        'dtMod
        '
        Me.dtMod.CustomFormat = "dd.MM.yyyy  HH:mm:ss"
        Me.dtMod.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtMod.Location = CType(resources.GetObject("dtMod.Location"), System.Drawing.Point)
        Me.dtMod.Name = "dtMod"
        Me.dtMod.Size = CType(resources.GetObject("dtMod.Size"), System.Drawing.Size)
        Me.dtMod.TabIndex = CType(resources.GetObject("dtMod.TabIndex"), Integer)
        '
        'lblAcc
        '
        Me.lblAcc.Location = CType(resources.GetObject("lblAcc.Location"), System.Drawing.Point)
        Me.lblAcc.Name = "lblAcc"
        Me.lblAcc.Size = CType(resources.GetObject("lblAcc.Size"), System.Drawing.Size)
        Me.lblAcc.TabIndex = CType(resources.GetObject("lblAcc.TabIndex"), Integer)
        Me.lblAcc.Text = resources.GetString("lblAcc.Text")
        Me.lblAcc.TextAlign = CType(resources.GetObject("lblAcc.TextAlign"), System.Drawing.ContentAlignment)
        '
        'dtAcc
        '
        Me.dtAcc.CustomFormat = "dd.MM.yyyy  HH:mm:ss"
        Me.dtAcc.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtAcc.Location = CType(resources.GetObject("dtAcc.Location"), System.Drawing.Point)
        Me.dtAcc.Name = "dtAcc"
        Me.dtAcc.Size = CType(resources.GetObject("dtAcc.Size"), System.Drawing.Size)
        Me.dtAcc.TabIndex = CType(resources.GetObject("dtAcc.TabIndex"), Integer)
        '
        'gbAttr
        '
        Me.gbAttr.Controls.Add(Me.chbHidden)
        Me.gbAttr.Controls.Add(Me.chbROnly)
        Me.gbAttr.Controls.Add(Me.chbArc)
        Me.gbAttr.Location = CType(resources.GetObject("gbAttr.Location"), System.Drawing.Point)
        Me.gbAttr.Name = "gbAttr"
        Me.gbAttr.Size = CType(resources.GetObject("gbAttr.Size"), System.Drawing.Size)
        Me.gbAttr.TabIndex = CType(resources.GetObject("gbAttr.TabIndex"), Integer)
        Me.gbAttr.Text = resources.GetString("gbAttr.Text")
        Me.gbAttr.TabStop = False
        '
        'chbHidden
        '
        Me.chbHidden.Location = CType(resources.GetObject("chbHidden.Location"), System.Drawing.Point)
        Me.chbHidden.Name = "chbHidden"
        Me.chbHidden.Size = CType(resources.GetObject("chbHidden.Size"), System.Drawing.Size)
        Me.chbHidden.TabIndex = CType(resources.GetObject("chbHidden.TabIndex"), Integer)
        Me.chbHidden.Text = resources.GetString("chbHidden.Text")
        '
        'chbROnly
        '
        Me.chbROnly.Location = CType(resources.GetObject("chbROnly.Location"), System.Drawing.Point)
        Me.chbROnly.Name = "chbROnly"
        Me.chbROnly.Size = CType(resources.GetObject("chbROnly.Size"), System.Drawing.Size)
        Me.chbROnly.TabIndex = CType(resources.GetObject("chbROnly.TabIndex"), Integer)
        Me.chbROnly.Text = resources.GetString("chbROnly.Text")
        '
        'chbArc
        '
        Me.chbArc.Location = CType(resources.GetObject("chbArc.Location"), System.Drawing.Point)
        Me.chbArc.Name = "chbArc"
        Me.chbArc.Size = CType(resources.GetObject("chbArc.Size"), System.Drawing.Size)
        Me.chbArc.TabIndex = CType(resources.GetObject("chbArc.TabIndex"), Integer)
        Me.chbArc.Text = resources.GetString("chbArc.Text")
        '
        'gbType
        '
        Me.gbType.Controls.Add(Me.rbNormFile)
        Me.gbType.Controls.Add(Me.rbSysFile)
        Me.gbType.Location = CType(resources.GetObject("gbType.Location"), System.Drawing.Point)
        Me.gbType.Name = "gbType"
        Me.gbType.Size = CType(resources.GetObject("gbType.Size"), System.Drawing.Size)
        Me.gbType.TabIndex = CType(resources.GetObject("gbType.TabIndex"), Integer)
        Me.gbType.Text = resources.GetString("gbType.Text")
        Me.gbType.TabStop = False
        '
        'rbNormFile
        '
        Me.rbNormFile.Location = CType(resources.GetObject("rbNormFile.Location"), System.Drawing.Point)
        Me.rbNormFile.Name = "rbNormFile"
        Me.rbNormFile.Size = CType(resources.GetObject("rbNormFile.Size"), System.Drawing.Size)
        Me.rbNormFile.TabIndex = CType(resources.GetObject("rbNormFile.TabIndex"), Integer)
        Me.rbNormFile.Text = resources.GetString("rbNormFile.Text")
        '
        'rbSysFile
        '
        Me.rbSysFile.Location = CType(resources.GetObject("rbSysFile.Location"), System.Drawing.Point)
        Me.rbSysFile.Name = "rbSysFile"
        Me.rbSysFile.Size = CType(resources.GetObject("rbSysFile.Size"), System.Drawing.Size)
        Me.rbSysFile.TabIndex = CType(resources.GetObject("rbSysFile.TabIndex"), Integer)
        Me.rbSysFile.Text = resources.GetString("rbSysFile.Text")
        '
        'lblElse
        '
        Me.lblElse.Location = CType(resources.GetObject("lblElse.Location"), System.Drawing.Point)
        Me.lblElse.Name = "lblElse"
        Me.lblElse.Size = CType(resources.GetObject("lblElse.Size"), System.Drawing.Size)
        Me.lblElse.TabIndex = CType(resources.GetObject("lblElse.TabIndex"), Integer)
        Me.lblElse.Text = resources.GetString("lblElse.Text")
        '
        'lbElse
        '
        Me.lbElse.IntegralHeight = False
        Me.lbElse.Location = CType(resources.GetObject("lbElse.Location"), System.Drawing.Point)
        Me.lbElse.Name = "lbElse"
        Me.lbElse.Size = CType(resources.GetObject("lbElse.Size"), System.Drawing.Size)
        Me.lbElse.TabIndex = CType(resources.GetObject("lbElse.TabIndex"), Integer)
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = CType(resources.GetObject("btnClose.Location"), System.Drawing.Point)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = CType(resources.GetObject("btnClose.Size"), System.Drawing.Size)
        Me.btnClose.TabIndex = CType(resources.GetObject("btnClose.TabIndex"), Integer)
        Me.btnClose.Text = resources.GetString("btnClose.Text")
        '
        'frmAttrib
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lbElse)
        Me.Controls.Add(Me.lblElse)
        Me.Controls.Add(Me.gbType)
        Me.Controls.Add(Me.gbAttr)
        Me.Controls.Add(Me.gbDates)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttrib"
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbDates.ResumeLayout(False)
        Me.gbAttr.ResumeLayout(False)
        Me.gbType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
