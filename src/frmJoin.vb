' Lets the user order a set of numbered .prt part files and join them into one output file on a
' thread-pool thread, with progress shown on a bar. The constructor stores the paths and culture,
' and RefreshList sorts them by their part number, fills the list view and proposes an output
' name. The join button copies the list's current order into a ThreadData and signals an
' AutoResetEvent registered with the ThreadPool, which runs SplitPROC to call JoinFile.Join. The
' join field keeps the form open while that runs, and pCount switches progress events from setting
' the bar's range to adding to it.
Imports PrtLib
Imports System.Globalization
Imports System.Threading
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Public Class frmJoin

    Private Class CompareFiles
        Implements IComparer
        ''' <summary>
        ''' Orders part paths by the number between the underscore and ".prt", so "a_2.prt" sorts
        ''' before "a_10.prt", although plain string order puts "10" first.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim s1 As String = CType(x, String)
            Dim s2 As String = CType(y, String)
            Dim first, second As Integer
            Dim asd As String = "_([0-9]+).prt"

            ' A name without the pattern makes Integer.Parse throw on the empty group. The error
            ' is swallowed, and any value not yet parsed stays 0, so such names compare as part 0.
            Try
                first = Integer.Parse(Regex.Match(s1, asd).Groups(1).Value)
                second = Integer.Parse(Regex.Match(s2, asd).Groups(1).Value)
            Catch ex As Exception
            End Try

            Return first.CompareTo(second)
        End Function
    End Class

    ''' <summary>
    ''' State handed to SplitPROC through RegisterWaitForSingleObject. Handle is stored before the
    ''' event is set, so the callback can unregister its own wait.
    ''' </summary>
    Private Class ThreadData
        Public Files() As String
        Public Output As String
        Public DeleteSources As Boolean
        Public Handle As RegisteredWaitHandle = Nothing
    End Class

    Public Event JoinCompleted(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event DeleteFilesFromList(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Only sets culture, captions and the stored paths; the list stays empty until RefreshList is
    ''' called.
    ''' </summary>
    Public Sub New(ByVal Files() As String, ByVal aCulture As CultureInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        cc = aCulture
        TranslateUI(cc)
        strs = Files
    End Sub

    Public Sub RefreshList()
        RefreshList(strs)
    End Sub

    ''' <summary>
    ''' Sorts the paths, which reorders the passed array in place, and refills the list with the
    ''' file name shown and the full path in sub-item 1. It then derives an output name from the
    ''' first part.
    ''' </summary>
    Private Sub RefreshList(ByVal Files() As String)
        Try

            Dim ofn As String = ""
            Files = SortFiles(Files)

            If (lvFiles.Items.Count > 0) Then
                lvFiles.Items.Clear()
            End If

            For Each f As String In Files
                If Not (f = Nothing) AndAlso Not (f = "") Then
                    Dim lv As New ListViewItem(System.IO.Path.GetFileName(f))
                    lv.SubItems.Add(f)
                    lvFiles.Items.Add(lv)
                End If
            Next
            ' The selection handler ignores events until the list has been filled once.
            notFF = True

            With lvFiles
                Try
                    ofn = .Items(0).SubItems(1).Text

                    If System.IO.Path.GetExtension(ofn) = ".prt" Then
                        txtOut.Text = ""
                        ' Keeps everything before the last underscore, so "C:\d\movie.avi_3.prt"
                        ' gives "C:\d\movie.avi". Without an underscore, only the bare file name
                        ' is used.
                        If (ofn.IndexOf("_") > -1) Then
                            Dim add As String = ofn.Substring(0, ofn.LastIndexOf("_"))
                            txtOut.Text = add
                            .Refresh()
                        Else
                            txtOut.Text = System.IO.Path.GetFileNameWithoutExtension(ofn)
                        End If
                    Else
                        ' For non-.prt input, No ends the dialog. Yes continues but turns off
                        ' deleting the sources.
                        Dim d As DialogResult = MessageBox.Show( _
                        GetResourceString("dlgJoinFormatWarning", cc), Text, _
                        MessageBoxButtons.YesNo)

                        If (d = DialogResult.No) Then
                            RaiseEvent JoinCompleted(Me, EventArgs.Empty)
                            Me.Dispose()
                        End If
                        chbDel.Enabled = False
                        chbDel.Checked = False
                    End If

                Catch exc As Exception
                    ' An empty list lands here, because Items(0) throws.
                    Dim rp As New ErrorReprt(Me, exc, GetResourceString("errUnexpected", cc), cc)
                    RaiseEvent JoinCompleted(Me, EventArgs.Empty)
                    Me.Dispose()
                    chbDel.Enabled = False
                    chbDel.Checked = False
                End Try
            End With

        Catch ex As Exception
            RaiseEvent JoinCompleted(Me, EventArgs.Empty)
            lvFiles.Refresh()
            lvFiles.EndUpdate()

        End Try


    End Sub

    Private Function SortFiles(ByVal aFiles() As String) As String()
        Dim comp As New CompareFiles
        Try
            Array.Sort(aFiles, comp)
        Catch ex As Exception
            Return aFiles
        End Try

        Return aFiles
    End Function

    Private cc As CultureInfo = CultureInfo.InvariantCulture
    Private notFF As Boolean = False
    Private strs() As String
    Private Sub btnJoin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJoin.Click
        ' Needs at least two parts. The paths are taken in the list's current order, so manual
        ' moves decide the join order.
        If (Me.lvFiles.Items.Count > 1) Then
            Dim are As AutoResetEvent = New AutoResetEvent(False)
            Dim td As New ThreadData
            ' VB sizes this array at Count + 1, so the last slot stays Nothing, and the next loop
            ' turns it into an empty string.
            Dim s(lvFiles.Items.Count) As String
            Dim i As Integer = 0
            Dim j As Integer
            For Each lvi As ListViewItem In lvFiles.Items
                s(i) = lvi.SubItems(1).Text
                i += 1
            Next
            For j = 0 To s.Length - 1
                If s(j) = Nothing Then s(j) = ""
            Next


            td.Files = s
            td.Output = txtOut.Text
            td.DeleteSources = chbDel.Checked
            ' A second join in the same dialog starts its progress from the total again.
            pCount = 0
            ' The timeout of -1 means an infinite wait, and the wait is not one-shot. SplitPROC
            ' unregisters it so it runs only once.
            td.Handle = ThreadPool.RegisterWaitForSingleObject(CType(are, WaitHandle), AddressOf Me.SplitPROC, td, -1, False)
            are.Set()
        Else
            MessageBox.Show(Me, GetResourceString("dlgJoinNoFiles", cc), Text)
        End If

    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        sfd.FileName = txtOut.Text
        If sfd.ShowDialog = DialogResult.OK Then
            txtOut.Text = sfd.FileName
        End If
    End Sub
    ''' <summary>
    ''' Setting join first makes frmJoin_Closing minimize the dialog instead of closing it while
    ''' parts are being written.
    ''' </summary>
    Private Sub SplitPROC(ByVal sender As Object, ByVal timedout As Boolean)
        Dim td As ThreadData = CType(sender, ThreadData)
        join = True
        ' This runs on a pool thread, so the dialog is changed only through Invoke, on its own
        ' thread (JoinStarted, ShowJoinError, JoinDone, Join_Progress).
        Invoke(New MethodInvoker(AddressOf JoinStarted))

        ' JoinFile's Progress event is subscribed only for this join and removed afterwards.
        AddHandler JoinFile.Progress, AddressOf Join_Progress
        Dim joined As Boolean = False
        Try
            JoinFile.BufferSize = 2048
            JoinFile.Join(td.Output, td.Files)
            joined = True

        Catch exc As Exception
            Invoke(New JoinErrorHandler(AddressOf ShowJoinError), exc)

        End Try

        Try
            ' The parts are kept when the join failed.
            If td.DeleteSources AndAlso joined Then
                ' The first delete that fails ends the loop, the remaining parts are left and the
                ' error is swallowed.
                For Each f As String In td.Files
                    IO.File.Delete(f)
                Next
            End If
        Catch exc As Exception

        End Try

        RemoveHandler JoinFile.Progress, AddressOf Join_Progress
        ' With the infinite timeout, timedout is False here. Unregistering stops any further
        ' callback before the dialog is told the join is over.
        If Not timedout Then
            If Not (td.Handle Is Nothing) Then
                td.Handle.Unregister(Nothing)
                Invoke(New JoinDoneHandler(AddressOf JoinDone), joined)
            End If
        End If
    End Sub

    Private Delegate Sub JoinErrorHandler(ByVal exc As Exception)
    Private Delegate Sub JoinDoneHandler(ByVal joined As Boolean)

    ''' <summary>
    ''' Locks the delete checkbox, so the Checked value that JoinDone reads again matches
    ''' td.DeleteSources.
    ''' </summary>
    Private Sub JoinStarted()
        Text = GetResourceString("dlgJoinTitle#02", cc)
        chbDel.Enabled = False
    End Sub

    Private Sub ShowJoinError(ByVal exc As Exception)
        MessageBox.Show(Me, exc.Message)
    End Sub

    ''' <summary>
    ''' The end of a join, on the dialog's thread. joined is False when the join failed.
    ''' </summary>
    Private Sub JoinDone(ByVal joined As Boolean)
        If joined Then
            pb.Value = pb.Maximum
            MessageBox.Show(Me, GetResourceString("dlgJoinSuccess", cc), _
                GetResourceString("dlgJoinTitle#01", cc), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' This is cleared before Close below, or frmJoin_Closing would cancel the close.
        join = False


        ' After a successful join with deletion, the owner is told to drop the parts. A file named
        ' like the output but ending in .bat is removed too, e.g. "D:\movie.avi" gives
        ' "D:\movie.bat".
        If chbDel.Checked = True AndAlso joined Then
            RaiseEvent DeleteFilesFromList(Me, EventArgs.Empty)
            txtOut.Text = IO.Path.ChangeExtension(txtOut.Text, ".bat")
            If (IO.File.Exists(txtOut.Text)) Then
                IO.File.Delete(txtOut.Text)
            End If
            Me.Close()
        Else
            ' Join and Cancel were disabled by the first progress event, so they are turned back
            ' on here for another attempt.
            btnCancel.Enabled = True
            btnJoin.Enabled = True
            chbDel.Enabled = True
            pb.Value = 0
            Text = GetResourceString("dlgJoinTitle#01", cc)

        End If
    End Sub
    ''' <summary>
    ''' Events arrive on the join thread, so the handler re-invokes itself on the dialog's thread
    ''' before touching the bar.
    ''' </summary>
    Private Sub Join_Progress(ByVal sender As Object, ByVal p As Long)
        If InvokeRequired Then
            Invoke(New JoinFile.ProgressEventHandler(AddressOf Join_Progress), sender, p)
            Return
        End If
        ' The first event carries the total size and sets the bar's range. Every later event is an
        ' increment added to it. Both are counted in whole KB, rounded up, so a total over 2 GB
        ' fits the bar and the increments fill it.
        If pCount = 0 Then
            ' Example: a total of 5,000,000 bytes gives (5,000,000 + 1023) \ 1024 = 4883.
            pb.Maximum = (p + 1023) \ 1024
            pCount = 1
            btnJoin.Enabled = False
            btnCancel.Enabled = False
        Else
            ' An increment of 1500 bytes adds (1500 + 1023) \ 1024 = 2. ProgressBar.Increment
            ' stops at Maximum.
            pb.Increment((p + 1023) \ 1024)
        End If
    End Sub
    ''' <summary>
    ''' Used only as a flag: 0 until the first progress event of a join, then 1.
    ''' </summary>
    Private pCount As Int16
    Private join As Boolean = False
    ''' <summary>
    ''' Closing during a join is refused and the window is minimized, because the join keeps
    ''' invoking on this form. Otherwise the owner gets JoinCompleted.
    ''' </summary>
    Private Sub frmJoin_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If join Then
            e.Cancel = True
            Me.WindowState = FormWindowState.Minimized
        Else
            RaiseEvent JoinCompleted(Me, EventArgs.Empty)
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close also runs frmJoin_Closing, which raises JoinCompleted again when no join is
        ' running.
        RaiseEvent JoinCompleted(Me, EventArgs.Empty)
        Me.Close()
    End Sub

    Private Sub mnuRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveItem.Click
        If lvFiles.SelectedItems.Count > 0 Then
            ' Removes from the highest selected index down, so the lower indices still to be
            ' removed do not shift.
            For i As Integer = lvFiles.SelectedIndices.Count - 1 To 0 Step -1
                lvFiles.Items.RemoveAt(lvFiles.SelectedIndices(i))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Appends the chosen files, then rebuilds the full path list and passes it to RefreshList.
    ''' That re-sorts by part number, replacing any manual order, and re-derives the output name.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If (ofd.ShowDialog = DialogResult.OK) Then
            For Each s As String In ofd.FileNames
                Dim lv As New ListViewItem(System.IO.Path.GetFileName(s))
                lv.SubItems.Add(s)
                lvFiles.Items.Add(lv)
            Next

            ' The extra slot stays Nothing, and RefreshList skips it.
            Dim ss(lvFiles.Items.Count) As String
            Dim j As Integer
            For Each lvi As ListViewItem In lvFiles.Items
                ss(j) = lvi.SubItems(1).Text
                j += 1
            Next

            RefreshList(ss)
        End If
    End Sub

    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim rm As New Resources.ResourceManager(Me.GetType)
        ' Loads the form's own resources for the culture, falling back to parent cultures.
        ' Captions, some sizes and the save dialog's filter come from there.
        Dim rs As Resources.ResourceSet = rm.GetResourceSet(culture, True, True)

        Me.Text = rs.GetString("$this.Text")
        lblOutCaption.Text = rs.GetString("lblOutCaption.Text")
        btnBrowse.Text = rs.GetString("btnBrowse.Text")
        btnBrowse.Size = CType(rs.GetObject("btnBrowse.Size"), System.Drawing.Size)
        btnBrowse.Location = CType(rs.GetObject("btnBrowse.Location"), System.Drawing.Point)
        txtOut.Size = CType(rs.GetObject("txtOut.Size"), System.Drawing.Size)

        chbDel.Text = rs.GetString("chbDel.Text")
        btnCancel.Text = rs.GetString("btnCancel.Text")
        btnJoin.Text = rs.GetString("btnJoin.Text")
        gbParts.Text = rs.GetString("gbParts.Text")


        ColumnHeader1.Text = rs.GetString("ColumnHeader1.Text")
        ColumnHeader2.Text = rs.GetString("ColumnHeader2.Text")

        mnuRemoveItem.Text = rs.GetString("mnuRemoveItem.Text")
        sfd.Title = GetResourceString("dlgJoinOut", culture)

        bUp.Text = rs.GetString("bUp.Text")
        bDown.Text = rs.GetString("bDown.Text")
        bRem.Text = rs.GetString("bRem.Text")


        sfd.Filter = rs.GetString("sfd.Filter")
    End Sub

    ''' <summary>
    ''' Only "bg" and "iv" have resource streams, and "iv" is the invariant culture's language code.
    ''' Any other language returns "". The entries are scanned in order and the first matching key's
    ''' value is returned. A key that is not found falls through and returns Nothing.
    ''' </summary>
    Public Function GetResourceString(ByVal aKey As String, ByVal aCulture As System.Globalization.CultureInfo) As String
        If aCulture.Equals(Nothing) Then Return ""

        Dim l As New Object
        SyncLock l

            Dim Language As String = aCulture.TwoLetterISOLanguageName

            Try
                Dim fs As System.IO.Stream
                Select Case Language
                    Case "bg"
                        fs = Me.GetType().Assembly.GetManifestResourceStream(Me.GetType(), "bg.misc.resources")
                    Case "iv"
                        fs = Me.GetType().Assembly.GetManifestResourceStream(Me.GetType(), "iv.misc.resources")
                    Case Else
                        Return ""
                End Select


                ' A missing manifest stream comes back as Nothing, and the reader's constructor
                ' then throws, which gives "".
                Dim rr As New Resources.ResourceReader(fs)


                For Each d As DictionaryEntry In rr

                    If d.Key = aKey Then
                        Return d.Value.ToString
                    End If

                Next

                rr.Close()
            Catch exc As Exception
                Return ""
            End Try
        End SyncLock
    End Function

    Private Sub lvFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFiles.SelectedIndexChanged
        If notFF = False Then Exit Sub
        ' With one row selected, Up is off on the first row and Down is off on the last. A
        ' multiple selection or no selection turns all three buttons off.
        If lvFiles.SelectedItems.Count = 1 Then
            If lvFiles.SelectedItems(0).Index = 0 Then
                bUp.Enabled = False
                bDown.Enabled = True
                bRem.Enabled = True
            ElseIf lvFiles.SelectedItems(0).Index > 0 AndAlso _
            lvFiles.SelectedItems(0).Index < lvFiles.Items.Count - 1 Then
                bUp.Enabled = True
                bDown.Enabled = True
                bRem.Enabled = True
            ElseIf lvFiles.SelectedItems(0).Index = lvFiles.Items.Count - 1 Then
                bUp.Enabled = True
                bDown.Enabled = False
                bRem.Enabled = True
            Else
                bUp.Enabled = False
                bDown.Enabled = False
                bRem.Enabled = False
            End If
        Else
            bUp.Enabled = False
            bDown.Enabled = False
            bRem.Enabled = False
        End If
    End Sub

    Private Sub tb_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb.ButtonClick
        ' Buttons 0, 1 and 3 move up, move down and remove. Index 2 has no action.
        Select Case tb.Buttons.IndexOf(e.Button)
            Case 0
                MoveUp()
            Case 1
                MoveDown()
            Case 3
                If lvFiles.SelectedItems.Count > 0 Then
                    For i As Integer = lvFiles.SelectedIndices.Count - 1 To 0 Step -1
                        Dim itemidx As Integer = lvFiles.SelectedIndices(i)
                        lvFiles.Items.RemoveAt(itemidx)
                        ' After each removal the row above is selected, or the new first row when
                        ' row 0 was removed. Remove is disabled once the list is empty.
                        If itemidx = 0 Then
                            If lvFiles.Items.Count > 0 Then
                                lvFiles.Items(0).Selected = True
                            Else
                                bRem.Enabled = False
                            End If
                        Else
                            lvFiles.Items(itemidx - 1).Selected = True
                        End If
                    Next
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Swaps the selected row with the one above. With A,B,C and C selected: removing B and C
    ''' leaves A, inserting C at 1 gives A,C, and inserting B at 2 gives A,C,B. The lookup at idx -
    ''' 1 sits outside the Try, so this relies on Up being disabled on the first row.
    ''' </summary>
    Private Sub MoveUp()
        Dim curitem As ListViewItem = lvFiles.SelectedItems.Item(0)
        Dim idx As Integer = lvFiles.SelectedIndices.Item(0)
        Dim previous As ListViewItem = lvFiles.Items.Item(idx - 1)
        Try
            lvFiles.BeginUpdate()
            lvFiles.Items.Remove(previous)

            lvFiles.Items.Remove(curitem)
            lvFiles.Items.Insert(idx - 1, curitem)
            lvFiles.EndUpdate()

            lvFiles.Items.Insert(idx, previous)
            bDown.Enabled = True
        Catch exc As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Swaps the selected row with the one below. With A,B,C and A selected: removing A and B
    ''' leaves C, inserting B at 0 gives B,C, and inserting A at 1 gives B,A,C. This needs a
    ''' selected row that is not the last one.
    ''' </summary>
    Private Sub MoveDown()
        Dim curitem As ListViewItem = lvFiles.SelectedItems.Item(0)
        Dim idx As Integer = lvFiles.SelectedIndices.Item(0)
        Dim next_ As ListViewItem = lvFiles.Items.Item(idx + 1)
        Try
            lvFiles.BeginUpdate()
            lvFiles.Items.Remove(curitem)

            lvFiles.Items.Remove(next_)
            lvFiles.Items.Insert(idx, next_)
            lvFiles.EndUpdate()

            lvFiles.Items.Insert(idx + 1, curitem)
        Catch exc As Exception
        End Try
    End Sub
End Class
