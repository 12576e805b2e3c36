' Collects a search text and match options for selecting items by name, and forwards each request
' to whatever handles the Slect event; the form itself never selects anything. Every action button
' and context-menu item raises Slect with the same text, ignore-case and exact flags and the
' current Checkstate, differing only in the Action value passed as the last argument. Checkstate
' is kept in step with the three radio buttons by their CheckedChanged handlers. After each action
' the caret is put back at the end of the text box so the user can keep typing.
Partial Public Class frmSelectByName
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' ChState carries a Checks value and AddButton carries an Action value, both narrowed to Byte,
    ''' so a handler must compare them against those numbers (e.g. Remove arrives as 2).
    ''' </summary>
    Public Event Slect(ByVal eventSrc As frmSelectByName, ByVal Text As String, ByVal IgnoreCase As Boolean, ByVal ExactW As Boolean, ByVal ChState As Byte, ByVal AddButton As Byte)
    Private Enum Checks As Integer
        FileName = 0
        Extension = 1
        Directory = 2
    End Enum
    Private Enum Action As Integer
        SelectItems = 0
        Add = 1
        Remove = 2
        Exclude = 3
        SelectAll = 4
        Deselect = 5
        Invert = 6
    End Enum
    ''' <summary>
    ''' Starts at 0, which is Checks.FileName, so a request made before any radio button changes is
    ''' treated as a file-name match.
    ''' </summary>
    Dim Checkstate As Byte

    Sub New(ByVal culture As System.Globalization.CultureInfo)
        MyBase.New()
        'Required by the Windows Form Designer
        InitializeComponent()
        ' Repaints the whole form on every resize instead of only the newly exposed area.
        Me.ResizeRedraw = True
        'UI Translate
        TranslateUI(culture)
    End Sub

    ''' <summary>
    ''' Typing non-blank text re-enables btnAdd, btnRemove and btnSelect through
    ''' txtSelText_TextChanged, but llMore stays disabled because nothing else turns it back on.
    ''' </summary>
    Public Sub DisableActions()
        'Disable Actions
        btnAdd.Enabled = False
        btnRemove.Enabled = False
        btnSelect.Enabled = False
        llMore.Enabled = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'Close the form 
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        'Raise the event Slect()
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.SelectItems)
    End Sub

    Private Sub txtSelText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSelText.TextChanged
        'Enable or disable the buttons if there is no text
        If Me.txtSelText.Text.Trim = "" Then
            Me.btnRemove.Enabled = False
            Me.btnAdd.Enabled = False
            Me.btnSelect.Enabled = False
        Else
            Me.btnRemove.Enabled = True
            Me.btnAdd.Enabled = True
            Me.btnSelect.Enabled = True
        End If
    End Sub

    Private Sub rbFileName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFileName.CheckedChanged
        'get the checks state
        If Me.rbFileName.Checked = True Then
            Checkstate = Checks.FileName
        ElseIf Me.rbExt.Checked = True Then
            Checkstate = Checks.Extension
        Else
            Checkstate = Checks.Directory
        End If
        '-
        'Enable the choice and select the text
        Me.chbE.Enabled = True
        ' Select() moves focus to the text box; the next call puts the caret at the end, since a
        ' start equal to the text length leaves nothing to highlight.
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        'Add text to the List
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.Add)
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        'Delete text from the List
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.Remove)
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)
    End Sub

    Private Sub rbExt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbExt.CheckedChanged
        'Disable the exact weights
        Me.chbE.Enabled = False
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 0)
    End Sub

    Private Sub btnExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Exclude the written text
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.Exclude)
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)
    End Sub

    Private Sub rbDir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDir.CheckedChanged
        'Get the checks state and enable action
        If Me.rbFileName.Checked = True Then
            Checkstate = Checks.FileName
        ElseIf Me.rbExt.Checked = True Then
            Checkstate = Checks.Extension
        Else
            Checkstate = Checks.Directory
        End If
        Me.chbE.Enabled = True
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 0)
    End Sub

    Private Sub llMore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llMore.LinkClicked
        'Show contextmenu
        Dim p As New System.Drawing.Point(1, 15)
        cmActions.Show(Me.llMore, p)
    End Sub

    Private Sub mnuExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExclude.Click
        'Raise the evnet w/ action 3 (exclude)
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.Exclude)
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)
    End Sub

    Private Sub mnuInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInvert.Click
        'Raise the evnet w/ action 6 (invert)
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.Invert)
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)

    End Sub

    Private Sub mnuDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeselect.Click
        'Raise the evnet w/ action 5 (Deselect)
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.Deselect)
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)
    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        'Raise the evnet w/ action 4 (Select All)
        RaiseEvent Slect(Me, Me.txtSelText.Text, chbIC.Checked, chbE.Checked, Checkstate, Action.SelectAll)
        Me.txtSelText.Select()
        Me.txtSelText.Select(Me.txtSelText.Text.Length, 1)
    End Sub

    ' Translates a dialog
    Private Sub TranslateUI(ByVal culture As System.Globalization.CultureInfo)
        Dim resources As System.Resources.ResourceManager
        Dim resourceSet As System.Resources.ResourceSet

        ' Create a new ResourceManager
        resources = New System.Resources.ResourceManager(Me.GetType)
        ' The first True creates the set if it is not loaded yet, and the second falls back to
        ' parent cultures, so a request for "fr-CA" can use "fr" or neutral resources when no
        ' "fr-CA" strings exist.
        resourceSet = resources.GetResourceSet(culture, True, True)

        ' Translate text in the form
        Me.Text = resourceSet.GetString("$this.Text")

        'Translate other objects
        Me.lblTitle.Text = resourceSet.GetString("lblTitle.Text")
        Me.gbGroup.Text = resourceSet.GetString("gbGroup.Text")
        Me.rbExt.Text = resourceSet.GetString("rbExt.Text")
        Me.rbDir.Text = resourceSet.GetString("rbDir.Text")
        Me.rbFileName.Text = resourceSet.GetString("rbFileName.Text")
        Me.chbE.Text = resourceSet.GetString("chbE.Text")
        Me.chbIC.Text = resourceSet.GetString("chbIC.Text")
        Me.btnSelect.Text = resourceSet.GetString("btnSelect.Text")
        Me.btnAdd.Text = resourceSet.GetString("btnAdd.Text")
        Me.btnRemove.Text = resourceSet.GetString("btnRemove.Text")
        Me.btnClose.Text = resourceSet.GetString("btnClose.Text")
        Me.llMore.Text = resourceSet.GetString("llMore.Text")

        'Translate menu items
        Me.mnuDeselect.Text = resourceSet.GetString("mnuDeselect.Text")
        Me.mnuExclude.Text = resourceSet.GetString("mnuExclude.Text")
        Me.mnuInvert.Text = resourceSet.GetString("mnuInvert.Text")
        Me.mnuSelectAll.Text = resourceSet.GetString("mnuSelectAll.Text")

        'Translate tooltips
        Me.ToolTip1.SetToolTip(Me.btnSelect, resourceSet.GetString("btnSelect.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnAdd, resourceSet.GetString("btnAdd.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnRemove, resourceSet.GetString("btnRemove.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnClose, resourceSet.GetString("btnClose.ToolTip"))
    End Sub
End Class
