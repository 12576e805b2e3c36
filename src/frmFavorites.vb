' Runs a dialog for keeping a list of named favorite folders in the ListView lvFav, where each
' row's text is the name and its second subitem is the folder path. Add, edit, remove and move
' handlers change the rows and set ChangedFlag, which the caller reads through HasChanges after
' the dialog closes. The Selected field is shared state: lvFav_SelectedIndexChanged sets it, and
' the up and down handlers and MoveUp/MoveDown read it. Captions and message texts come from
' culture resources in TranslateUI, which the constructor calls after InitializeComponent.
Imports System.Globalization
Imports System.Resources

Public Class frmFavorites

    Public Sub New(ByVal culture As CultureInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Setting DialogResult on both buttons makes ShowDialog return OK or Cancel to the caller
        ' when either button closes the form.
        btnOK.DialogResult = DialogResult.OK
        btnCancel.DialogResult = DialogResult.Cancel
        ' Edit and Remove stay disabled until lvFav_SelectedIndexChanged sees exactly one selected
        ' row.
        btnEdit.Enabled = False
        btnRemove.Enabled = False

        'Add any initialization after the InitializeComponent() call

        TranslateUI(culture)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            ' With nothing selected, SelectedItems(0) throws, and the Catch shows the exception
            ' message instead.
            lvFav.SelectedItems(0).Remove()
            ChangedFlag = True
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If fd.ShowDialog = DialogResult.OK Then
            ' The row starts with an empty name, so the label edit opened below is where the user
            ' names it.
            Dim li As New ListViewItem("")
            Dim s As String = fd.SelectedPath
            Try
                s = String.Intern(s)
            Catch ex As Exception
            End Try
            Try
                li.SubItems.Add(s)
                ' Duplicates are checked by folder path in subitem 1, not by name; the warning
                ' puts the existing row's name in place of "%1".
                For Each l As ListViewItem In lvFav.Items
                    If l.SubItems(1).Text = s Then
                        MessageBox.Show(lblDirExists.Text.Replace("%1", l.Text), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Next
                lvFav.Items.Add(li).BeginEdit()
                ChangedFlag = True
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub lvFav_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lvFav.AfterLabelEdit
        ' Label is Nothing when the edit ends without a new value. The loop also compares the
        ' edited row itself, whose Text still holds its old value at this point.
        If Not e.Label Is Nothing Then
            For Each i As ListViewItem In lvFav.Items
                If i.Text.Trim.Equals(e.Label.Trim) Then
                    System.Windows.Forms.MessageBox.Show(Me, lblExists.Text, chName.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    ' The row is blanked and editing reopened, so the user must enter a different
                    ' name.
                    lvFav.Items(e.Item).Text = ""
                    lvFav.Items(e.Item).BeginEdit()
                    e.CancelEdit = True
                    Exit Sub
                End If
            Next
        End If
        ' This keeps a row with a blank name, such as one just added by btnAdd_Click, from leaving
        ' edit mode until it gets a name.
        If e.Label Is Nothing AndAlso lvFav.Items(e.Item).Text.Trim.Length = 0 Then
            lvFav.Items(e.Item).BeginEdit()
            e.CancelEdit = True
            Exit Sub
        End If
        ChangedFlag = True
        btnAdd.Select()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            lvFav.SelectedItems(0).BeginEdit()
        Catch ex As Exception

        End Try
    End Sub

#Region " declarations "
    ''' <summary>
    ''' Index of the single selected row, or -1 when zero or several rows are selected.
    ''' </summary>
    Private Selected As Integer
    Private ChangedFlag As Boolean = False
#End Region

#Region " Properties "
    Public ReadOnly Property HasChanges() As Boolean
        Get
            Return ChangedFlag
        End Get
    End Property
#End Region
    Private Sub lvFav_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFav.SelectedIndexChanged
        If lvFav.SelectedItems.Count = 1 Then
            btnEdit.Enabled = True
            btnRemove.Enabled = True
            If lvFav.Items.Count > 1 Then
                btnUp.Enabled = True
                btnDown.Enabled = True
            End If
            Selected = lvFav.SelectedIndices(0)
        Else
            btnEdit.Enabled = False
            btnRemove.Enabled = False
            btnUp.Enabled = False
            btnDown.Enabled = False
            Selected = -1
        End If
        ' Example with 3 rows: index 0 enables Down only, index 2 matches Count - 1 and enables Up
        ' only, and index 1 falls to Case Else and enables both. Case 0 is tested first, so with
        ' one row index 0 never reaches the Count - 1 case.
        Select Case Selected
            Case 0
                If lvFav.Items.Count > 1 Then
                    btnUp.Enabled = False
                    btnDown.Enabled = True
                End If
            Case lvFav.Items.Count - 1
                If lvFav.Items.Count > 1 Then
                    btnUp.Enabled = True
                    btnDown.Enabled = False
                End If
            Case -1
                btnUp.Enabled = False
                btnDown.Enabled = False
            Case Else
                btnUp.Enabled = True
                btnDown.Enabled = True
        End Select
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub lvFav_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles lvFav.Invalidated
    End Sub

    Private Sub lvFav_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lvFav.BeforeLabelEdit
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Select Case Selected
            ' Moving the second row up makes it the first, so Up is disabled at once.
            Case 1
                MoveUp()
                btnUp.Enabled = False
                ChangedFlag = True
            Case Is > 1
                MoveUp()
                ChangedFlag = True
        End Select
    End Sub
    Private Sub MoveUp()
        ' The rows are not moved. Their name and path texts are swapped, and then the row above is
        ' selected, which raises SelectedIndexChanged and updates Selected.
        Dim name As String = lvFav.Items(Selected - 1).Text
        Dim dir As String = lvFav.Items(Selected - 1).SubItems(1).Text
        Dim cname As String = lvFav.Items(Selected).Text
        Dim cdir As String = lvFav.Items(Selected).SubItems(1).Text
        lvFav.Items(Selected - 1).Text = cname
        lvFav.Items(Selected - 1).SubItems(1).Text = cdir
        lvFav.Items(Selected).Text = name
        lvFav.Items(Selected).SubItems(1).Text = dir
        lvFav.Items(Selected - 1).Selected = True
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Select Case Selected
            Case Is > -1
                MoveDown()
                ChangedFlag = True
            Case Is < lvFav.Items.Count - 2
                MoveDown()
                btnDown.Enabled = False
                ChangedFlag = True
        End Select
    End Sub
    Private Sub MoveDown()
        ' Mirrors MoveUp: it swaps name and path with the row below and selects that row. The row
        ' below must exist.
        Dim name As String = lvFav.Items(Selected + 1).Text
        Dim dir As String = lvFav.Items(Selected + 1).SubItems(1).Text
        Dim cname As String = lvFav.Items(Selected).Text
        Dim cdir As String = lvFav.Items(Selected).SubItems(1).Text
        lvFav.Items(Selected + 1).Text = cname
        lvFav.Items(Selected + 1).SubItems(1).Text = cdir
        lvFav.Items(Selected).Text = name
        lvFav.Items(Selected).SubItems(1).Text = dir
        lvFav.Items(Selected + 1).Selected = True
    End Sub

    Private Sub TranslateUI(ByVal culture As CultureInfo)
        ' The ResourceManager is keyed by this form's type. GetResourceSet creates the set if
        ' needed and falls back to parent cultures, so a missing culture uses neutral resources.
        ' The keys follow the designer's control-name convention.
        Dim res As ResourceManager = New ResourceManager(Me.GetType)
        Dim resset As ResourceSet = res.GetResourceSet(culture, True, True)
        With resset
            Me.Text = .GetString("$this.Text")
            btnAdd.Text = .GetString("btnAdd.Text")
            btnCancel.Text = .GetString("btnCancel.Text")
            btnEdit.Text = .GetString("btnEdit.Text")
            btnOK.Text = .GetString("btnOK.Text")
            btnRemove.Text = .GetString("btnRemove.Text")
            btnUp.Text = .GetString("btnUp.Text")
            btnDown.Text = .GetString("btnDown.Text")
            chName.Text = .GetString("chName.Text")
            chFolder.Text = .GetString("chFolder.Text")
            ' These hidden labels only carry translated message texts that the edit and add
            ' handlers use.
            lblExists.Text = .GetString("lblExists.Text")
            lblDirExists.Text = .GetString("lblDirExists.Text")
            fd.Description = .GetString("fd.Description")
        End With
    End Sub

End Class
