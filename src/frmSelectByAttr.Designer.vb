Partial Class frmSelectByAttr
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub
    Friend WithEvents gbAttr As System.Windows.Forms.GroupBox
    Friend WithEvents chbHidden As System.Windows.Forms.CheckBox
    Friend WithEvents chbROnly As System.Windows.Forms.CheckBox
    Friend WithEvents chbArc As System.Windows.Forms.CheckBox
    Friend WithEvents chbSys As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents llMore As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmActions As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeselect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInvert As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExclude As System.Windows.Forms.MenuItem
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSelectByAttr))
        Me.gbAttr = New System.Windows.Forms.GroupBox
        Me.chbHidden = New System.Windows.Forms.CheckBox
        Me.chbROnly = New System.Windows.Forms.CheckBox
        Me.chbArc = New System.Windows.Forms.CheckBox
        Me.chbSys = New System.Windows.Forms.CheckBox
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.llMore = New System.Windows.Forms.LinkLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmActions = New System.Windows.Forms.ContextMenu
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuDeselect = New System.Windows.Forms.MenuItem
        Me.mnuInvert = New System.Windows.Forms.MenuItem
        Me.mnuExclude = New System.Windows.Forms.MenuItem
        Me.gbAttr.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbAttr
        '
        Me.gbAttr.Controls.Add(Me.chbHidden)
        Me.gbAttr.Controls.Add(Me.chbROnly)
        Me.gbAttr.Controls.Add(Me.chbArc)
        Me.gbAttr.Controls.Add(Me.chbSys)
        Me.gbAttr.Location = CType(resources.GetObject("gbAttr.Location"), System.Drawing.Point)
        Me.gbAttr.Name = "gbAttr"
        Me.gbAttr.Size = CType(resources.GetObject("gbAttr.Size"), System.Drawing.Size)
        Me.gbAttr.TabIndex = CType(resources.GetObject("gbAttr.TabIndex"), Integer)
        Me.gbAttr.TabStop = False
        Me.gbAttr.Text = resources.GetString("gbAttr.Text")
        Me.ToolTip1.SetToolTip(Me.gbAttr, resources.GetString("gbAttr.ToolTip"))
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
        'chbSys
        '
        Me.chbSys.Location = CType(resources.GetObject("chbSys.Location"), System.Drawing.Point)
        Me.chbSys.Name = "chbSys"
        Me.chbSys.Size = CType(resources.GetObject("chbSys.Size"), System.Drawing.Size)
        Me.chbSys.TabIndex = CType(resources.GetObject("chbSys.TabIndex"), Integer)
        Me.chbSys.Text = resources.GetString("chbSys.Text")
        '
        'btnSelect
        '
        Me.btnSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelect.Location = CType(resources.GetObject("btnSelect.Location"), System.Drawing.Point)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = CType(resources.GetObject("btnSelect.Size"), System.Drawing.Size)
        Me.btnSelect.TabIndex = CType(resources.GetObject("btnSelect.TabIndex"), Integer)
        Me.btnSelect.Text = resources.GetString("btnSelect.Text")
        Me.ToolTip1.SetToolTip(Me.btnSelect, resources.GetString("btnSelect.ToolTip"))
        '
        'btnAdd
        '
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Location = CType(resources.GetObject("btnAdd.Location"), System.Drawing.Point)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = CType(resources.GetObject("btnAdd.Size"), System.Drawing.Size)
        Me.btnAdd.TabIndex = CType(resources.GetObject("btnAdd.TabIndex"), Integer)
        Me.btnAdd.Text = resources.GetString("btnAdd.Text")
        Me.ToolTip1.SetToolTip(Me.btnAdd, resources.GetString("btnAdd.ToolTip"))
        '
        'btnRemove
        '
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemove.Location = CType(resources.GetObject("btnRemove.Location"), System.Drawing.Point)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = CType(resources.GetObject("btnRemove.Size"), System.Drawing.Size)
        Me.btnRemove.TabIndex = CType(resources.GetObject("btnRemove.TabIndex"), Integer)
        Me.btnRemove.Text = resources.GetString("btnRemove.Text")
        Me.ToolTip1.SetToolTip(Me.btnRemove, resources.GetString("btnRemove.ToolTip"))
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = CType(resources.GetObject("btnClose.Location"), System.Drawing.Point)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = CType(resources.GetObject("btnClose.Size"), System.Drawing.Size)
        Me.btnClose.TabIndex = CType(resources.GetObject("btnClose.TabIndex"), Integer)
        Me.btnClose.Text = resources.GetString("btnClose.Text")
        Me.ToolTip1.SetToolTip(Me.btnClose, resources.GetString("btnClose.ToolTip"))
        '
        'llMore
        '
        Me.llMore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.llMore.LinkArea = CType(resources.GetObject("llMore.LinkArea"), System.Windows.Forms.LinkArea)
        Me.llMore.Location = CType(resources.GetObject("llMore.Location"), System.Drawing.Point)
        Me.llMore.Name = "llMore"
        Me.llMore.Size = CType(resources.GetObject("llMore.Size"), System.Drawing.Size)
        Me.llMore.TabIndex = CType(resources.GetObject("llMore.TabIndex"), Integer)
        Me.llMore.TabStop = True
        Me.llMore.Text = resources.GetString("llMore.Text")
        '
        'cmActions
        '
        Me.cmActions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSelectAll, Me.mnuDeselect, Me.mnuInvert, Me.mnuExclude})
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Index = 0
        Me.mnuSelectAll.Text = resources.GetString("mnuSelectAll.Text")
        '
        'mnuDeselect
        '
        Me.mnuDeselect.Index = 1
        Me.mnuDeselect.Text = resources.GetString("mnuDeselect.Text")
        '
        'mnuInvert
        '
        Me.mnuInvert.Index = 2
        Me.mnuInvert.Text = resources.GetString("mnuInvert.Text")
        '
        'mnuExclude
        '
        Me.mnuExclude.Index = 3
        Me.mnuExclude.Text = resources.GetString("mnuExclude.Text")
        '
        'frmSelectByAttr
        '
        Me.AcceptButton = Me.btnSelect
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.llMore)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.gbAttr)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectByAttr"
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.gbAttr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
