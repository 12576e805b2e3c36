''' <summary>
''' Dialog that raises SelectI with the checked states of four attribute boxes (Hidden, Read-only,
''' Archive, System) and one action code, leaving the selecting to whatever handles the event. Each
''' button and each menu item calls Send with its own Action. The context menu holding Exclude,
''' Invert, Deselect and Select All opens only from the llMore link. The constructor loads the
''' visible texts for the culture it is given, and DisableActions can later switch off the action
''' controls.
''' </summary>
Public Class frmSelectByAttr

    ''' <summary>
    ''' The four flags are the wanted Hidden, Read-only, Archive and System bits; Act carries one
    ''' Action value.
    ''' </summary>
    Public Event SelectI(ByVal src As frmSelectByAttr, ByVal Hidden As Boolean, ByVal ROnly As Boolean, ByVal Archive As Boolean, ByVal System As Boolean, ByVal Act As Byte)

    ''' <summary>
    ''' The same codes as frmSelectByName and frmSelectBySize send, so Form1 decodes all three alike.
    ''' </summary>
    Private Enum Action
        ''' <summary>
        ''' Subscribers receive these numbers as the Byte in SelectI, so changing a value changes
        ''' which action a handler sees.
        ''' </summary>
        SelectItems = 0
        Add = 1
        Remove = 2
        Exclude = 3
        SelectAll = 4
        Deselect = 5
        Invert = 6
    End Enum

    Public Sub New(ByVal culture As Globalization.CultureInfo)
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

        ' Repaints the whole client area on every resize, not just the newly exposed strip.
        Me.ResizeRedraw = True

        ' Must follow InitializeComponent, because TranslateUI writes to controls that call
        ' creates.
        TranslateUI(culture)

    End Sub

    ''' <summary>
    ''' Turns off the three action buttons and the link that opens cmActions, the only way shown to
    ''' reach the menu actions. Close and the four check boxes stay usable.
    ''' </summary>
    Public Sub DisableActions()
        btnAdd.Enabled = False
        btnRemove.Enabled = False
        btnSelect.Enabled = False
        llMore.Enabled = False
    End Sub

    ''' <summary>
    ''' The check boxes are read when Send runs, so each event carries the states at the moment of
    ''' the click. Passing Me lets one handler serve several of these windows.
    ''' </summary>
    Private Sub Send(ByVal Act As Action)
        RaiseEvent SelectI(Me, chbHidden.Checked, chbROnly.Checked, chbArc.Checked, chbSys.Checked, Act)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Send(Action.SelectItems)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Send(Action.Add)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Send(Action.Remove)
    End Sub

    ''' <summary>
    ''' The point is in llMore's own coordinates: one pixel in from its left edge and 15 down from
    ''' its top.
    ''' </summary>
    Private Sub llMore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llMore.LinkClicked
        ' Opens the menu just below the link, as the other selection windows do.
        cmActions.Show(llMore, New Point(1, 15))
    End Sub

    Private Sub mnuExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExclude.Click
        Send(Action.Exclude)
    End Sub

    Private Sub mnuInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInvert.Click
        Send(Action.Invert)
    End Sub

    Private Sub mnuDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeselect.Click
        Send(Action.Deselect)
    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        Send(Action.SelectAll)
    End Sub

    ''' <summary>
    ''' Reloads the visible texts for the given culture rather than the current UI culture.
    ''' </summary>
    Private Sub TranslateUI(ByVal culture As System.Globalization.CultureInfo)

        Dim rs As System.Resources.ResourceSet
        Dim resources As System.Resources.ResourceManager
        resources = New System.Resources.ResourceManager(Me.GetType)
        ' The two True arguments create the set if it is not yet loaded and fall back to parent
        ' cultures. A key that is absent gives Nothing from GetString.
        rs = resources.GetResourceSet(culture, True, True)

        Me.Text = rs.GetString("$this.Text")
        Me.gbAttr.Text = rs.GetString("gbAttr.Text")
        Me.chbHidden.Text = rs.GetString("chbHidden.Text")
        Me.chbROnly.Text = rs.GetString("chbROnly.Text")
        Me.chbArc.Text = rs.GetString("chbArc.Text")
        Me.chbSys.Text = rs.GetString("chbSys.Text")
        Me.btnSelect.Text = rs.GetString("btnSelect.Text")
        Me.btnAdd.Text = rs.GetString("btnAdd.Text")
        Me.btnRemove.Text = rs.GetString("btnRemove.Text")
        Me.btnClose.Text = rs.GetString("btnClose.Text")
        Me.llMore.Text = rs.GetString("llMore.Text")
        Me.mnuDeselect.Text = rs.GetString("mnuDeselect.Text")
        Me.mnuExclude.Text = rs.GetString("mnuExclude.Text")
        Me.mnuInvert.Text = rs.GetString("mnuInvert.Text")
        Me.mnuSelectAll.Text = rs.GetString("mnuSelectAll.Text")
        ' Only the group box and the four buttons get tooltips; the check boxes and the link get
        ' none.
        Me.ToolTip1.SetToolTip(Me.gbAttr, rs.GetString("gbAttr.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnSelect, rs.GetString("btnSelect.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnAdd, rs.GetString("btnAdd.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnRemove, rs.GetString("btnRemove.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnClose, rs.GetString("btnClose.ToolTip"))

    End Sub

End Class
