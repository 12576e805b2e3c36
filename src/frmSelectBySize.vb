''' <summary>
''' Lets the user pick a size range: two numeric boxes hold the lower and upper bounds, and a combo
''' box holds the unit (Bytes, KB, MB, GB or TB). Each button or menu item raises SelectI with the
''' bounds, the unit text and an Action code. The form selects nothing itself, so whatever handles
''' the event does the work. Select, Add and Remove convert the bounds to bytes through Format,
''' while the menu items opened from the link pass the shown numbers as they are. Changing the unit
''' resets the boxes' maxima, and the constructor loads every caption from resources for the given
''' culture.
''' </summary>
Public Class frmSelectBySize

    ''' <summary>
    ''' Handlers receive the sending form, the two bounds as Long, the unit text shown in the combo
    ''' box, and one Action value narrowed to Byte.
    ''' </summary>
    Event SelectI(ByVal eventSrc As frmSelectBySize, ByVal From As Long, ByVal Tos As Long, ByVal Intype As String, ByVal ActType As Byte)


    ''' <summary>
    ''' These codes travel as ActType. Handlers see the numbers, not the names, so each value must
    ''' stay as it is.
    ''' </summary>
    Private Enum Action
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

        cboType.Text = "KB"

        ' Repaints the whole form on each resize rather than only the newly exposed strip.
        Me.ResizeRedraw = True

        ' TranslateUI runs after InitializeComponent, so it overwrites whatever text the designer
        ' gave the controls.
        TranslateUI(culture)

    End Sub

    ''' <summary>
    ''' Turns off every action that raises SelectI from a button or the link. Close stays enabled,
    ''' so the dialog can still be dismissed.
    ''' </summary>
    Sub DisableActions()
        btnadd.Enabled = False
        btnRemove.Enabled = False
        btnSelect.Enabled = False
        llMore.Enabled = False
    End Sub


    ''' <summary>
    ''' The number the box shows. Under Mono, Value can miss the first keystroke typed after an
    ''' earlier value; a text that is no number gives Value.
    ''' </summary>
    Private Shared Function Shown(ByVal box As NumericUpDown) As Decimal
        Dim d As Decimal
        ' Parsing follows the current culture's separators, so under en-US "1,536.5" reads as
        ' 1536.5. A blank box fails the parse and falls back to Value.
        If Decimal.TryParse(box.Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, d) Then Return d
        Return box.Value
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Both bounds go through Format, so 2 with KB chosen becomes 2048 bytes.
        RaiseEvent SelectI(Me, Format(Shown(nudFrom)), Format(Shown(nudTo)), cboType.Text, Action.SelectItems)
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        RaiseEvent SelectI(Me, Format(Shown(nudFrom)), Format(Shown(nudTo)), cboType.Text, Action.Add)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RaiseEvent SelectI(Me, Format(Shown(nudFrom)), Format(Shown(nudTo)), cboType.Text, Action.Remove)
    End Sub

    Private Sub llMore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llMore.LinkClicked
        Dim pt As New Point(1, 15)
        ' Opens the menu at (1, 15) in the link label's own coordinates, just below its top-left
        ' corner.
        cmActions.Show(llMore, pt)
    End Sub

    Private Sub mnuExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExclude.Click
        RaiseEvent SelectI(Me, Shown(nudFrom), Shown(nudTo), cboType.Text, Action.Exclude)
    End Sub

    Private Sub mnuInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInvert.Click
        RaiseEvent SelectI(Me, Shown(nudFrom), Shown(nudTo), cboType.Text, Action.Invert)
    End Sub

    Private Sub mnuDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeselect.Click
        RaiseEvent SelectI(Me, Shown(nudFrom), Shown(nudTo), cboType.Text, Action.Deselect)
    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        RaiseEvent SelectI(Me, Shown(nudFrom), Shown(nudTo), cboType.Text, Action.SelectAll)
    End Sub

    ''' <summary>
    ''' Turns a count in the chosen unit into bytes by multiplying by a power of 1024; for example,
    ''' 3 MB gives 3 × 1048576 = 3145728. When the unit text matches no case, or the conversion
    ''' throws, the function ends without a Return and gives 0.
    ''' </summary>
    Private Function Format(ByVal aSize As Decimal) As Long
        ' Capping first keeps the Bytes case inside Int64 range before ToInt64 runs.
        If aSize > 9223372036854775806 Then
            aSize = 9223372036854775806
        End If

        Try
            Select Case cboType.Text
                Case "Bytes"
                    Return Decimal.ToInt64(aSize)
                Case "KB"
                    Return Decimal.ToInt64(aSize * 1024)
                Case "MB"
                    Return Decimal.ToInt64(aSize * 1048576)
                Case "GB"
                    Return Decimal.ToInt64(aSize * 1073741824)
                Case "TB"
                    Return Decimal.ToInt64(aSize * 1099511627776)
            End Select
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Each maximum is about 2^63 divided by the unit size; for example, 8388608 TB × 2^40 = 2^63.
    ''' This keeps a box from holding a count far beyond what a Long byte count can express.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Select Case cboType.Text
            Case "Bytes"
                nudFrom.Maximum = 9223372036854775807
                nudTo.Maximum = 9223372036854775807
            Case "KB"
                nudFrom.Maximum = 9007199254740990
                nudTo.Maximum = 9007199254740990
            Case "MB"
                nudFrom.Maximum = 8796093022208
                nudTo.Maximum = 8796093022208
            Case "GB"
                nudFrom.Maximum = 8589934592
                nudTo.Maximum = 8589934592
            Case "TB"
                nudFrom.Maximum = 8388608
                nudTo.Maximum = 8388608

        End Select
    End Sub

    Private Sub TranslateUI(ByVal culture As System.Globalization.CultureInfo)

        Dim rs As System.Resources.ResourceSet
        Dim resources As System.Resources.ResourceManager
        ' Resources are looked up by this form's type, so the keys below must match the names in
        ' its own resource file.
        resources = New System.Resources.ResourceManager(Me.GetType)
        ' The two True arguments load the set if it is not loaded yet, and fall back to parent
        ' cultures and then the neutral resources when the culture has no resources of its own.
        rs = resources.GetResourceSet(culture, True, True)

        ' GetString gives Nothing for a missing key, which leaves that control without text.
        Me.Text = rs.GetString("$this.Text")
        Me.lblFrom.Text = rs.GetString("lblFrom.Text")
        Me.lblTo.Text = rs.GetString("lblTo.Text")
        Me.lblIn.Text = rs.GetString("lblIn.Text")
        Me.btnSelect.Text = rs.GetString("btnSelect.Text")
        Me.btnadd.Text = rs.GetString("btnadd.Text")
        Me.btnRemove.Text = rs.GetString("btnRemove.Text")
        Me.btnClose.Text = rs.GetString("btnClose.Text")
        Me.llMore.Text = rs.GetString("llMore.Text")
        Me.mnuDeselect.Text = rs.GetString("mnuDeselect.Text")
        Me.mnuExclude.Text = rs.GetString("mnuExclude.Text")
        Me.mnuInvert.Text = rs.GetString("mnuInvert.Text")
        Me.mnuSelectAll.Text = rs.GetString("mnuSelectAll.Text")
        Me.ToolTip1.SetToolTip(Me.btnSelect, rs.GetString("btnSelect.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnadd, rs.GetString("btnadd.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnRemove, rs.GetString("btnRemove.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.btnClose, rs.GetString("btnClose.ToolTip"))

    End Sub

End Class
