' Handles the Edit-menu work on the result list: selecting rows by file attributes, saving the
' list to a hold file and loading it back, and opening the single-file and multi-file attribute
' dialogs. OnSelByAttributes_ActionDone takes the chosen flags, an action code and the
' frmSelectByAttr form. It matches each listed file against the flags with CheckAttributes, then
' summarises the selection in lblsize, whose colour the status helpers set. The hold file is a
' BinaryWriter stream written by mnuEdit_Hold_Click and read back field by field, in the same
' order, by mnuEdit_Fetch_Click; FetchFull and the Fetch and Clear Hold menu items follow whether
' that file exists. The attribute dialogs work on the shared fields ManagePath, NameInx and
' NameInds, and report changes through ChangeData, Hidden_Change, Sys_Change and ChangeHidden,
' which update rows of lvFiles.
#Region "Imports"

Imports System.IO

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Menu - Edit "

#Region " Methods "

    ''' <summary>
    ''' Applies action code Act to lvFiles using the four attribute flags. Code 0 clears the current
    ''' selection and selects exactly the matching files, 1 adds matches to the selection, 2 removes
    ''' matches from it, 3 runs Exclude, 4 selects all, 5 deselects all and 6 inverts. Codes 3 and
    ''' 5, and code 2 when nothing is selected, return before the summary at the end. Any other
    ''' value of Act leaves the selection unchanged and goes straight to that summary.
    ''' </summary>
    Public Sub OnSelByAttributes_ActionDone(ByVal src As frmSelectByAttr, ByVal Hidden As Boolean, ByVal ROnly As Boolean, _
                    ByVal Archive As Boolean, ByVal System As Boolean, ByVal Act As Byte)

        ' The blue colour and the selecting message are set before the work starts, and DoEvents
        ' lets the label repaint before a possibly long pass over the list.
        SetActiveStatus()
        lblsize.Text = GetResourceString("msgSelecting")
        Application.DoEvents()

        ' While Selecting is True, the parameterless SetNormalStatus returns without touching the
        ' label colour.
        Selecting = True

        Dim File As ListFileInfo
        Dim fs As ListFileInfo()
        ' Each ListFileInfo carries ListIndex, the lvFiles row it describes. Entries whose
        ' FullName is Nothing are skipped in every loop below.
        fs = GetListFiles()

        Dim flw As ListViewItem

        ' Act 0 first drops every selected row, so the result is exactly the matching files. For
        ' example, with only Hidden requested, a selected read-only file is deselected and every
        ' file whose only flag of the four is Hidden is selected.
        If Act = 0 Then
            ' Toggle
            For Each flw In lvFiles.SelectedItems
                flw.Selected = False
            Next
            For Each File In fs
                If Not File.FullName Is Nothing Then
                    ' CheckAttributes reads each file from disk, so an exception for an unreadable
                    ' path leaves this handler, which has no Try.
                    If CheckAttributes(File, Hidden, ROnly, Archive, System) Then
                        lvFiles.Items(File.ListIndex).Selected = True
                    End If
                End If
            Next
        ElseIf Act = 1 Then
            ' Select
            For Each File In fs
                If Not File.FullName Is Nothing Then
                    If CheckAttributes(File, Hidden, ROnly, Archive, System) Then
                        lvFiles.Items(File.ListIndex).Selected = True
                    End If
                End If
            Next
        ElseIf Act = 2 Then
            ' Deselect
            If lvFiles.SelectedItems.Count > 0 Then
                For Each File In fs
                    If Not File.FullName Is Nothing Then
                        If CheckAttributes(File, Hidden, ROnly, Archive, System) Then
                            lvFiles.Items(File.ListIndex).Selected = False
                        End If
                    End If
                Next
            Else
                ' With nothing selected there is nothing to remove, so the pass over the files is
                ' skipped and the handler returns.
                Exit Sub
            End If
        ElseIf Act = 3 Then
            ' Exclude
            mnuExclude.PerformClick()
            ' Exclude is done by its own menu item. If that leaves lvFiles empty,
            ' src.DisableActions is called; either way the handler returns before the summary.
            If lvFiles.Items.Count > 0 Then
                Exit Sub
            Else
                src.DisableActions()
                Exit Sub
            End If
        ElseIf Act = 4 Then
            ' Select All
            mnuEdit_SelAll.PerformClick()
        ElseIf Act = 5 Then
            ' Deselect All
            DeselectAll()
            ' DeselectAll ends the handler here, so the summary and size total below are not run
            ' for this code.
            Exit Sub
        ElseIf Act = 6 Then
            ' Get Inverser
            mnuEdit_SelInvert.PerformClick()
        End If

        Selecting = False
        ' With two or more rows selected, the first selected index is scrolled into view and the
        ' count is shown, e.g. 12 rows give "12 " plus the msgMultiFileSelected text.
        If lvFiles.SelectedItems.Count > 1 Then
            lvFiles.EnsureVisible(lvFiles.SelectedIndices.Item(0))
            lblsize.Text = lvFiles.SelectedItems.Count.ToString & " " & GetResourceString("msgMultiFileSelected")
        ElseIf lvFiles.SelectedItems.Count = 1 Then
            lvFiles.EnsureVisible(lvFiles.SelectedIndices.Item(0))
            lblsize.Text = GetResourceString("msgOneFileSelected")
        Else
            ' An empty result switches lblsize to the red no-match colour and message.
            SetActiveStatusNoMatch()
            lblsize.Text = GetResourceString("msgNoSelectMatch")
        End If

        ' The size total is recomputed last, once the selection is final.
        CalculateTotalSize()
    End Sub

    ''' <summary>
    ''' Returns True only when the file's Hidden, ReadOnly, Archive and System bits equal the four
    ''' requested flags exactly: every requested bit must be set and every unrequested one clear.
    ''' Other bits, such as Compressed or Normal, are ignored. Each of the 16 flag combinations has
    ''' its own block below. The blocks are disjoint, so their order does not change the result.
    ''' </summary>
    Private Function CheckAttributes(ByVal aLFI As ListFileInfo, ByVal Hidden As Boolean, ByVal ROnly As Boolean, ByVal Archive As Boolean, ByVal System As Boolean)
        ' Attributes are read from disk on every call, not taken from the list. File.GetAttributes
        ' throws for a missing path, and that exception goes to the caller.
        Dim CheckedFileAttributes As IO.FileAttributes = IO.File.GetAttributes(aLFI.FullName)
        Dim Matching As Boolean = True

        ' All four flags off matches only files with none of the four bits, such as a file whose
        ' attributes are just Normal.
        If Not Hidden AndAlso Not ROnly AndAlso Not Archive AndAlso Not System Then
            If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

            If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

            If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

            If CheckedFileAttributes And IO.FileAttributes.System Then Return False

            Return True
        End If

        If Hidden AndAlso Not ROnly AndAlso Not Archive AndAlso Not System Then
            ' Not binds tighter than And, so "Not CheckedFileAttributes And Hidden" is nonzero
            ' exactly when the Hidden bit is absent, and the file is rejected.
            If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

            If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

            If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

            If CheckedFileAttributes And IO.FileAttributes.System Then Return False

            Return True
        End If
        If Hidden Then
            If ROnly AndAlso Not Archive AndAlso Not System Then
                If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If

        If Hidden Then
            If ROnly Then
                If Archive AndAlso Not System Then
                    If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                    If CheckedFileAttributes And IO.FileAttributes.System Then Return False

                    Return True
                End If
            End If
        End If

        If Hidden Then
            If ROnly Then
                If Archive Then
                    If System Then
                        If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                        If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                        If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                        If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                        Return True
                    End If
                End If
            End If
        End If

        ' System alone matches files that have System and none of Hidden, ReadOnly or Archive.
        If Not Hidden AndAlso Not ROnly AndAlso Not Archive Then
            If System Then
                If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If

        If Not Hidden AndAlso Not ROnly Then
            If Archive Then
                If System Then
                    If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                    If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                    Return True
                End If
            End If
        End If

        If Not Hidden Then
            If ROnly Then
                If Archive Then
                    If System Then
                        If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                        If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                        If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                        If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                        Return True
                    End If
                End If
            End If
        End If

        If Hidden AndAlso Not ROnly AndAlso Not Archive Then
            If System Then
                If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If

        If Not Hidden Then
            If ROnly Then
                If Archive AndAlso Not System Then
                    If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                    If CheckedFileAttributes And IO.FileAttributes.System Then Return False

                    Return True
                End If
            End If
        End If

        If Not Hidden Then
            If ROnly AndAlso Not Archive Then
                If System Then
                    If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                    If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                    If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                    Return True
                End If
            End If
        End If

        If Hidden AndAlso Not ROnly Then
            ' Example with Hidden and Archive requested: a file with Hidden, Archive and
            ' Compressed passes all four tests and returns True, while a file with Hidden,
            ' ReadOnly and Archive is rejected at the ReadOnly test.
            If Archive AndAlso Not System Then
                If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If

        If Not Hidden AndAlso Not ROnly Then
            If Archive AndAlso Not System Then
                If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If

        If Not Hidden Then
            If ROnly AndAlso Not Archive AndAlso Not System Then
                If CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If

        If Hidden AndAlso Not ROnly Then
            If Archive AndAlso System Then
                If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If

        If Hidden AndAlso ROnly Then
            ' This block is the last of the 16 combinations, so every call returns from one of the
            ' blocks before End Function is reached.
            If Not Archive AndAlso System Then
                If Not CheckedFileAttributes And IO.FileAttributes.Hidden Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.ReadOnly Then Return False

                If CheckedFileAttributes And IO.FileAttributes.Archive Then Return False

                If Not CheckedFileAttributes And IO.FileAttributes.System Then Return False

                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Resets the label to the normal text colour unconditionally. Unlike the overload below, it
    ''' has the sender and e signature of an event handler.
    ''' </summary>
    Private Sub SetNormalStatus(ByVal sender As Object, ByVal e As System.EventArgs)
        lblsize.ForeColor = SystemColors.WindowText
    End Sub

    ''' <summary>
    ''' Skips the reset while Selecting is True, so calls made during an attribute selection keep
    ''' the colour that SetActiveStatus set.
    ''' </summary>
    Private Sub SetNormalStatus()
        If Selecting Then
            Exit Sub
        Else
            lblsize.ForeColor = SystemColors.WindowText
        End If
    End Sub

    Private Sub SetActiveStatus()
        ' Colour shown while an attribute selection runs.
        lblsize.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub SetActiveStatusNoMatch()
        ' Colour shown when an attribute selection ends with nothing selected.
        lblsize.ForeColor = Color.IndianRed
    End Sub

#End Region

#Region " Hold "

    ''' <summary>
    ''' A list held before the last exit can be fetched at once: Fetch and Clear Hold follow the
    ''' hold file, as Reset and NoItemsSelected set them.
    ''' </summary>
    Private Sub Hold_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FetchFull = File.Exists(HoldPath)
        mnuEdit_Fetch.Enabled = FetchFull
        mnuEdit_ClearHold.Enabled = FetchFull
    End Sub

    ''' <summary>
    ''' Writes the hold file as a BinaryWriter stream in this order: the note from the dialog, the
    ''' search text, the search path, cboCreated's index as an Int32, the file count as a string,
    ''' then one full path per file. mnuEdit_Fetch_Click reads the fields back in exactly this
    ''' order, so any change here must be matched there.
    ''' </summary>
    Private Sub mnuEdit_Hold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_Hold.Click
        If lvFiles.Items.Count <= 0 Then
            MessageBox.Show(GetResourceString("msgHoldNoItems"), GetResourceString("msgHoldTitle"), 0, System.Windows.Forms.MessageBoxIcon.Information)
            ' With no rows there is nothing to hold, so the user is told and Hold is disabled.
            mnuEdit_Hold.Enabled = False
            Exit Sub
        End If
        lblsize.Text = GetResourceString("msgHoldProgress")

        Application.DoEvents()

        ' The hold file is replaced only once the note is confirmed, so Cancel keeps an earlier hold.
        Dim Str As Stream = Nothing
        Dim Wrt As BinaryWriter = Nothing

        Try
            Dim SfText As String = Me.cboFindStr.Text
            ' An empty search box is saved as the msgHoldAllFiles text, and Fetch later puts that
            ' text back into cboFindStr.
            If SfText = "" Then
                SfText = GetResourceString("msgHoldAllFiles")
            End If
            Dim dlg As New frmDlgBoxv2()
            dlg.SetNewCulture(currentCulture)
            ' The dialog shows the search text followed by msgHoldUserText. DialogTextResult, read
            ' after OK, becomes the note shown when fetching.
            dlg.SetNew(GetResourceString("msgHoldText"), GetResourceString("msgHoldTitle"), SfText & " " & _
                                        GetResourceString("msgHoldUserText"), frmDlgBoxv2.DialogSize.Small)
            dlg.ActiveButton = frmDlgBoxv2.Button.OK
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' File.Create truncates any earlier hold. If it fails, the file is deleted and
                    ' created once more, and a second failure goes to the outer Catch.
                    Str = File.Create(HoldPath, 1024)
                Catch ex As Exception
                    ' Str is still Nothing here: the create failed, so there is nothing to close.
                    File.Delete(HoldPath)
                    Str = File.Create(HoldPath, 1024)
                End Try
                Wrt = New BinaryWriter(Str)
                Wrt.Write(dlg.DialogTextResult)
                Wrt.Write(SfText)
                Wrt.Write(lblSpath.Text)
                ' SelectedIndex is written as a 32-bit integer, unlike the count below, which is
                ' written as a string.
                Wrt.Write(Me.cboCreated.SelectedIndex)

                Dim aLFI As ListFileInfo
                Dim fs As ListFileInfo()

                ' When rows are selected, only those rows are held; with no selection the whole
                ' list is held.
                If lvFiles.SelectedItems.Count = 0 Then
                    fs = GetListFiles()
                    ' The count is stored as text, e.g. 250 rows give "250", and Fetch parses it
                    ' with CInt to know how many names to read.
                    Wrt.Write(lvFiles.Items.Count.ToString)
                    pb.Maximum = lvFiles.Items.Count
                    For Each aLFI In fs
                        ' Entries with an empty FullName are neither written nor counted on the
                        ' progress bar.
                        If aLFI.FullName <> "" Then
                            Wrt.Write(aLFI.FullName)
                            pb.Increment(1)
                        End If
                    Next
                Else
                    fs = GetSelectedFiles()
                    Wrt.Write(lvFiles.SelectedItems.Count.ToString)
                    pb.Maximum = lvFiles.SelectedItems.Count
                    For Each aLFI In fs
                        If aLFI.FullName <> "" Then
                            Wrt.Write(aLFI.FullName)
                            pb.Increment(1)
                        End If
                    Next
                End If
                Wrt.Flush()
                ' Closing the BinaryWriter also closes the stream under it, which releases the
                ' hold file.
                Wrt.Close()

                pb.Value = 0
                lblsize.Text = GetResourceString("msgDone")
                ' After the first successful hold, Fetch and Clear Hold are enabled and FetchFull
                ' is set.
                If Not mnuEdit_Fetch.Enabled Then
                    mnuEdit_Fetch.Enabled = True
                    mnuEdit_ClearHold.Enabled = True
                    FetchFull = True
                End If

                Application.DoEvents()
            Else
                lblsize.Text = GetResourceString("msgReady")
            End If
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
            ' Whichever of the stream and the writer were created are closed, so a failed write
            ' releases the hold file.
            If Str IsNot Nothing Then Str.Close()
            If Wrt IsNot Nothing Then Wrt.Close()
            lblsize.Text = GetResourceString("msgHoldError")
            pb.Value = 0
        End Try

    End Sub

    ''' <summary>
    ''' Reads the hold file written by mnuEdit_Hold_Click and asks for confirmation using the stored
    ''' note. It then rebuilds lvFiles from the stored paths, and lists any paths no longer on disk
    ''' in frmMissingFiles.
    ''' </summary>
    Private Sub mnuEdit_Fetch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_Fetch.Click
        ' The file is opened before any Try, so a failure to open it propagates out of this
        ' handler.
        Dim Str As Stream = File.OpenRead(HoldPath)
        Dim Rdr As New BinaryReader(Str)
        Dim intRes As Integer
        Try
            ' The first string in the file is the note. Each Chr(13) & Chr(10) pair ends a line,
            ' so the prompt, a blank line, msgFetchNote and the note appear on separate lines.
            intRes = MessageBox.Show(GetResourceString("msgFetch") & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                GetResourceString("msgFetchNote") & Chr(13) & Chr(10) & Rdr.ReadString().Trim, GetResourceString("msgFetchTitle"), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
        Catch ex As Exception
            lblsize.Text = GetResourceString("msgFetchError")
            ' A note that cannot be read is treated as a No answer, and the reader is closed.
            intRes = System.Windows.Forms.DialogResult.No
            Rdr.Close()
        End Try
        If intRes = System.Windows.Forms.DialogResult.No Then
            Rdr.Close()
            Exit Sub
        End If

        ' mJustFinished is cleared for the load and set True again only after every stored name
        ' has been processed.
        mJustFinished = False
        ' MissedFiles starts with ThreadNum_10 as its capacity and grows if more files are
        ' missing.
        Dim MissedFiles As ArrayList = New ArrayList(ThreadNum_10)
        Dim ie As Integer

        lblsize.Text = GetResourceString("msgFetchP")
        Application.DoEvents()
        Try
            Me.cboFindStr.Text = Rdr.ReadString()
            Me.lblSpath.Text = Rdr.ReadString()

            ' The one-level-up menus are enabled when the restored path has a directory separator
            ' after index 1; for example, in C:\Docs the separator is at index 2.
            If lblSpath.Text.LastIndexOf(IO.Path.DirectorySeparatorChar) > 1 Then
                Me.mnuOneLev.Enabled = True
                mnuPath_UPOLV.Enabled = True
            End If
            ' This Int32 pairs with the one written by Hold. Reading the fields in another order
            ' would misread every field after it.
            Me.cboCreated.SelectedIndex = Rdr.ReadInt32()

            Dim Naf As Integer
            Try
                ' The count string is parsed with CInt. If it is not a number, the reader is
                ' closed and the handler exits, but the outer Finally still runs and replaces the
                ' label text with msgFinish.
                Naf = CInt(Rdr.ReadString)
                NumOfFiles = Naf
            Catch ex As Exception
                Rdr.Close()
                lblsize.Text = GetResourceString("msgFetchError")
                Exit Sub
            End Try

            Dim z As Integer = 0

            Dim FileName As String

            ' The list is cleared and redrawing is suspended with BeginUpdate until the Finally
            ' calls EndUpdate.
            Me.lvFiles.Items.Clear()
            pb.Maximum = Naf
            lvFiles.BeginUpdate()
            Do
                FileName = Rdr.ReadString()
                Dim flw As New ListViewItem
                If Not FileName Is Nothing Then
                    Dim nFI As New IO.FileInfo(FileName)
                    ' Stored paths that no longer exist are counted in ie and collected for the
                    ' missing-files dialog instead of being listed.
                    If Not nFI.Exists Then
                        ie += 1
                        MissedFiles.Add(FileName)
                    Else
                        With flw
                            .Text = nFI.Name
                            Dim nPath As String = IO.Path.GetDirectoryName(nFI.FullName)
                            ' A root folder is short: C:\a.txt gives C:\ (3 characters), shown as
                            ' "Drive C:\". A longer one, such as C:\Docs from C:\Docs\a.txt, gets
                            ' a trailing separator. The multi-file attribute handler strips the
                            ' "Drive " prefix again.
                            If nPath.Length < 4 Then
                                nPath = "Drive " & nPath
                            Else
                                nPath &= IO.Path.DirectorySeparatorChar
                            End If
                            .SubItems.Add(nPath)
                            .SubItems.Add(FormatSize(nFI.Length))
                            ' Column 3 holds the long-form last-write date, and both ChangeData
                            ' overloads update this same column.
                            .SubItems.Add(nFI.LastWriteTime.ToLongDateString())
                            lvFiles.Items.Add(flw)
                            If nFI.Attributes And IO.FileAttributes.Hidden Then
                                .ForeColor = GP.HFC
                            End If
                            ' The System colour is applied after the Hidden colour, so a file with
                            ' both bits shows GP.SFC.
                            If nFI.Attributes And IO.FileAttributes.System Then
                                .ForeColor = GP.SFC
                            End If
                            If GP.CBS Then
                                ' Stripes follow z, the position in the hold file, which also
                                ' counts missing files. For example, if the first stored file is
                                ' missing, the first listed row has z = 1 and gets no stripe.
                                If z Mod 2 = 0 Then
                                    .BackColor = GP.CBC
                                End If
                            End If
                        End With
                    End If
                End If
                ' z counts every stored name read, found or missing, and the loop ends when z
                ' reaches Naf.
                z += 1

                pb.Increment(1)
            Loop Until z = Naf

            If ie > 0 Then
                ' When files are missing, the count shown is Naf minus ie, formatted with
                ' FoundPattern; e.g. 40 stored with 3 missing shows 37.
                Me.lblNum.Text = (Naf - ie).ToString(FoundPattern)
                Dim misFiles As New frmMissingFiles(currentCulture)

                misFiles.AddFiles(MissedFiles)

                misFiles.ShowDialog(Me)
            Else
                Me.lblNum.Text = (lvFiles.Items.Count).ToString(FoundPattern)
            End If

            mJustFinished = True
        Catch ex As EndOfStreamException
            lblsize.Text = GetResourceString("msgFetchError")
            ' With GP.Language set, ShowError also receives the errEndOfStream text. The stream
            ' ends early when the file holds fewer names than its count says.
            If GP.Language Then
                ShowError(ex, GetResourceString("errUnexpected"), GetResourceString("errEndOfStream"))
            Else
                ShowError(ex, GetResourceString("errUnexpected"))
            End If
        Catch ex As Exception
            lblsize.Text = GetResourceString("msgFetchError")
            ShowError(ex, GetResourceString("errUnexpected"))
        Finally
            ' This Finally runs after success, after errors and after the early Exit Sub alike. It
            ' closes the reader, sets the label to msgFinish, resumes redrawing and clears the
            ' progress bar.
            Rdr.Close()
            lblsize.Text = GetResourceString("msgFinish")
            lvFiles.EndUpdate()
            pb.Value = 0
            RESET = False
            If lvFiles.Items.Count > 0 Then
                mnuEdit_SelByName.Enabled = True
                mnuEdit_SelBySize.Enabled = True
                mnuEdit_SelByAtrr.Enabled = True
                mnuEdit_SelAll.Enabled = True
                ' A freshly loaded list has no selection, so Deselect All and Show Selection stay
                ' off while the select commands and Save Results are enabled.
                mnuEdit_DeselectAll.Enabled = False
                mnuEdit_ShowSelection.Enabled = False
                mnuEdit_SelInvert.Enabled = True
                mnuSaveResults.Enabled = True
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the hold file if it exists, then disables Fetch and Clear Hold and clears FetchFull.
    ''' If the delete throws, the error is shown and the menus stay as they were.
    ''' </summary>
    Private Sub mnuEdit_ClearHold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_ClearHold.Click
        Try
            If File.Exists(HoldPath) Then
                File.Delete(HoldPath)
            End If
            mnuEdit_Fetch.Enabled = False
            mnuEdit_ClearHold.Enabled = False
            FetchFull = False
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
    End Sub

#End Region

#Region " Manage "

#Region " Single File Attrib "

#Region " Events "

    ''' <summary>
    ''' Fills a frmAttrib dialog from the file at ManagePath. This handler reads ManagePath and
    ''' NameInx but does not set them, so they must already point to the file and its row. Edits
    ''' made in the dialog come back through the three handlers wired here.
    ''' </summary>
    Private Sub mnuEdit_AttrSingle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_AttrSingle.Click
        Dim attrDlg As New frmAttrib(currentCulture)
        ' NewDate is wired to the one-argument ChangeData, which updates row NameInx.
        AddHandler attrDlg.NewDate, AddressOf Me.ChangeData
        AddHandler attrDlg.On_Hidden_Change, AddressOf Me.Hidden_Change
        AddHandler attrDlg.On_System_Change, AddressOf Me.Sys_Change
        ' Starting is True while the dialog's controls are filled, and is set False just before
        ' the dialog is shown.
        attrDlg.Starting = True
        Try

            attrDlg.dtCreated.Value = File.GetCreationTime(ManagePath)
            attrDlg.dtMod.Value = File.GetLastWriteTime(ManagePath)
            attrDlg.dtAcc.Value = File.GetLastAccessTime(ManagePath)
            Dim attrib As IO.FileAttributes = File.GetAttributes(ManagePath)
            If attrib And IO.FileAttributes.Hidden Then
                attrDlg.chbHidden.Checked = True
            End If
            If attrib And IO.FileAttributes.ReadOnly Then
                attrDlg.chbROnly.Checked = True
            End If

            If attrib And IO.FileAttributes.Archive Then
                attrDlg.chbArc.Checked = True
            End If

            ' The System bit chooses between the two radio buttons and is also listed among the
            ' other attributes.
            If attrib And IO.FileAttributes.System Then
                attrDlg.lbElse.Items.Add(GetResourceString("msgSystemFile"))
                attrDlg.Sys = True
                attrDlg.rbSysFile.Checked = True
            Else
                attrDlg.rbNormFile.Checked = True
            End If

            If attrib And IO.FileAttributes.Temporary Then
                attrDlg.lbElse.Items.Add(GetResourceString("msgTempFile"))
            End If

            If attrib And IO.FileAttributes.Compressed Then
                attrDlg.lbElse.Items.Add(GetResourceString("msgCompressedFile"))
            End If

            If attrib And IO.FileAttributes.Encrypted Then
                attrDlg.lbElse.Items.Add(GetResourceString("msgEncryptedFile"))
            End If

            ' CDbl of a Boolean gives -1 or 0, so this test is True only when GP.Language is
            ' False. Only then are these four extra attributes listed, with fixed English labels.
            If CDbl(GP.Language) = False Then
                If attrib And 4096 Then
                    attrDlg.lbElse.Items.Add("Offline File")
                End If

                If attrib And 64 Then
                    attrDlg.lbElse.Items.Add("Device Reserved")
                End If

                If attrib And 1024 Then
                    attrDlg.lbElse.Items.Add("Reparse Point")
                End If

                If attrib And 512 Then
                    attrDlg.lbElse.Items.Add("Sparse File")
                End If
            End If

            ' FullPath and NameInd give the dialog the file path and its row index, and the window
            ' title gets the file name.
            attrDlg.FullPath = ManagePath
            attrDlg.NameInd = NameInx
            attrDlg.Text += " - " + Path.GetFileName(ManagePath)

            ' The dialog opens 200 pixels right of and 180 pixels below the main form's top-left
            ' corner.
            attrDlg.Location = New System.Drawing.Point(Me.Location.X + 200, Me.Location.Y + 180)

            attrDlg.Starting = False

            ' Any exception in this Try, such as a failed read of ManagePath, ends the handler
            ' with no message.
            attrDlg.ShowDialog(Me)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Puts the new date text into column 3 of row NameInx, the row of the single-file dialog.
    ''' </summary>
    Public Sub ChangeData(ByVal NewData As String)
        lvFiles.Items(NameInx).SubItems(3).Text = NewData
    End Sub

    ''' <summary>
    ''' Recolours row ItemIndex: GP.HFC when the file is now hidden, GP.TXC otherwise.
    ''' </summary>
    Public Sub Hidden_Change(ByVal Hidden As Boolean, ByVal ItemIndex As Integer)
        If Hidden Then
            lvFiles.Items(ItemIndex).ForeColor = GP.HFC
        Else
            lvFiles.Items(ItemIndex).ForeColor = GP.TXC
        End If
    End Sub

    ''' <summary>
    ''' Recolours row ItemIndex: GP.SFC when the file is now a system file, GP.TXC otherwise.
    ''' </summary>
    Public Sub Sys_Change(ByVal system As Boolean, ByVal ItemIndex As Integer)
        If system Then
            lvFiles.Items(ItemIndex).ForeColor = GP.SFC
        Else
            lvFiles.Items(ItemIndex).ForeColor = GP.TXC
        End If
    End Sub

    ''' <summary>
    ''' The context-menu entry runs the same handler as the Edit menu item.
    ''' </summary>
    Private Sub cmnuAtrrSingle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuAtrrSingle.Click
        Me.mnuEdit_AttrSingle.PerformClick()
    End Sub

#End Region

#End Region

#Region " Multiple Files "

    ''' <summary>
    ''' Opens frmChAttribMulty for the selected rows. It gathers each file's path, row index, dates
    ''' and attributes, pre-fills only the values all the files share, and passes the count for each
    ''' attribute in an AttributeList.
    ''' </summary>
    Private Sub cmnuAtrrMulti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuAtrrMulti.Click
        Dim chAttribMulti As New frmChAttribMulty(currentCulture)

        AddHandler chAttribMulti.HiddenFile, AddressOf Me.ChangeHidden
        AddHandler chAttribMulti.NewData, AddressOf Me.ChangeData
        chAttribMulti.Starting = True

        Dim HidenCount, RoCount, ArcCount, SysCount, TempCount, ZipCount, EncCount As Integer
        Dim IsHid, isRo, isArc As Boolean
        Dim NamesC As New Specialized.StringCollection

        ' Any exception in this Try ends the handler without a message or dialog; this includes
        ' SelectedItems(0) on an empty selection and a file that cannot be read.
        Try
            HidenCount = 0 : RoCount = 0 : ArcCount = 0
            ' IsHid, isRo and isArc stay True only if every selected file has that bit; one file
            ' without it clears the flag for good.
            IsHid = True : isRo = True : isArc = True

            NamesC.Clear()
            ' NameInds is a form field. It is emptied here and refilled with the row index of each
            ' selected item.
            NameInds.Clear()

            lblsize.Text = GetResourceString("msgAttribMultiStart")
            Application.DoEvents()
            With Me.lvFiles.SelectedItems(0)
                ' The folder column and the name are joined with Path.Combine. For example, "Drive
                ' C:\" and a.txt give "Drive C:\a.txt", and Substring(6) removes the six-character
                ' "Drive " prefix to leave C:\a.txt.
                ManagePath = Path.Combine(.SubItems(1).Text, .Text)
                If ManagePath.StartsWith("Drive ") Then
                    ManagePath = ManagePath.Substring(6)
                End If
            End With
            ' The first selected row supplies the reference times that the loop compares against.
            Dim crDate As DateTime = File.GetCreationTime(ManagePath)
            Dim ModDate As DateTime = File.GetLastWriteTime(ManagePath)
            Dim AccDate As DateTime = File.GetLastAccessTime(ManagePath)
            Dim tci, tmi, tai As Boolean
            ' tci, tmi and tai record whether the creation, write and access times are the same on
            ' every selected file.
            tci = True : tmi = True : tai = True

            For Each flw As ListViewItem In lvFiles.SelectedItems
                With flw
                    ' ManagePath is a form field, so after the loop it holds the last selected
                    ' file's path, which the single-file handler reads.
                    ManagePath = Path.Combine(.SubItems(1).Text, .Text)
                    If ManagePath.StartsWith("Drive ") Then
                        ManagePath = ManagePath.Substring(6)
                    End If
                    ' NamesC and NameInds are filled in the same order, so path i belongs to row
                    ' index i.
                    NamesC.Add(ManagePath)
                    NameInds.Add(flw.Index)
                    Dim nCD As DateTime = File.GetCreationTime(ManagePath)
                    Dim nMD As DateTime = File.GetLastWriteTime(ManagePath)
                    Dim nAD As DateTime = File.GetLastAccessTime(ManagePath)
                    ' Each file is compared with the one before it, and the reference moves on
                    ' either way. A flag never returns to True, so this is the same as comparing
                    ' all the files; e.g. times A, A, B clear tci at the third file.
                    If nCD = crDate Then
                        crDate = nCD
                    Else
                        crDate = nCD
                        tci = False
                    End If
                    If nMD = ModDate Then
                        ModDate = nMD
                    Else
                        ModDate = nMD
                        tmi = False
                    End If
                    If nAD = AccDate Then
                        AccDate = nAD
                    Else
                        AccDate = nAD
                        tai = False
                    End If
                    Dim Attr As IO.FileAttributes = File.GetAttributes(ManagePath)

                    If Attr And IO.FileAttributes.Hidden Then
                        HidenCount += 1
                    Else
                        IsHid = False
                    End If
                    If Attr And IO.FileAttributes.ReadOnly Then
                        RoCount += 1
                    Else
                        isRo = False
                    End If


                    If Attr And IO.FileAttributes.Archive Then
                        ArcCount += 1
                    Else
                        isArc = False
                    End If


                    ' System, Temporary, Compressed and Encrypted are only counted here; no
                    ' checkbox is set for them.
                    If Attr And IO.FileAttributes.System Then
                        SysCount += 1
                    End If
                    If Attr And IO.FileAttributes.Temporary Then
                        TempCount += 1
                    End If
                    If Attr And IO.FileAttributes.Compressed Then
                        ZipCount += 1
                    End If
                    If Attr And IO.FileAttributes.Encrypted Then
                        EncCount += 1
                    End If
                End With

            Next
            If IsHid Then
                chAttribMulti.chbHidden.Checked = True
            End If
            If isRo Then
                chAttribMulti.chbROnly.Checked = True
                ' ReadOnlyAll is set only when every selected file is read-only.
                chAttribMulti.ReadOnlyAll = True
            End If
            If isArc Then
                chAttribMulti.chbArc.Checked = True
            End If

            ' Each AttributeItem pairs an attribute with the number of selected files that have
            ' it. For example, 3 hidden files out of 5 give (Hidden, 3) and leave chbHidden
            ' unchecked.
            Dim AttrList As New AttributeList()
            AttrList.Add(New AttributeItem(IO.FileAttributes.Hidden, HidenCount))
            AttrList.Add(New AttributeItem(IO.FileAttributes.ReadOnly, RoCount))
            AttrList.Add(New AttributeItem(IO.FileAttributes.Archive, ArcCount))
            AttrList.Add(New AttributeItem(IO.FileAttributes.System, SysCount))
            AttrList.Add(New AttributeItem(IO.FileAttributes.Temporary, TempCount))
            AttrList.Add(New AttributeItem(IO.FileAttributes.Compressed, ZipCount))
            AttrList.Add(New AttributeItem(IO.FileAttributes.Encrypted, EncCount))

            Dim c As String = ""
            ' FullPaths and Indeces receive the paths and row indices in the same order, so the
            ' two lists stay paired.
            For Each c In NamesC
                chAttribMulti.FullPaths.Add(c)
            Next

            For Each i As Integer In NameInds
                chAttribMulti.Indeces.Add(i)
            Next

            ' A date picker is pre-set only when that time matches across all the files; otherwise
            ' it keeps the dialog's own value.
            If tci Then
                chAttribMulti.dtCre.Value = crDate
            End If
            If tai Then
                chAttribMulti.dtAcc.Value = AccDate
            End If
            If tmi Then
                chAttribMulti.dtMod.Value = ModDate
            End If

            ' The %1 in the title is replaced by the number of selected rows.
            chAttribMulti.Text = GetResourceString("msgAttribMultiTitle").Replace("%1", Me.lvFiles.SelectedItems.Count.ToString)
            chAttribMulti.Location = New System.Drawing.Point(Me.Location.X + 200, Me.Location.Y + 180)
            chAttribMulti.AttributeList = AttrList
            chAttribMulti.Starting = False

            lblsize.Text = GetResourceString("msgDone")
            Application.DoEvents()

            chAttribMulti.ShowDialog(Me)


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Recolours row ItemIndex for a hidden change from the multi-file dialog: GP.HFC when hidden,
    ''' GP.TXC otherwise.
    ''' </summary>
    Public Sub ChangeHidden(ByVal TrueOrFalse As Boolean, ByVal ItemIndex As Integer)
        If TrueOrFalse Then
            lvFiles.Items(ItemIndex).ForeColor = GP.HFC
        Else
            lvFiles.Items(ItemIndex).ForeColor = GP.TXC
        End If
    End Sub

    ''' <summary>
    ''' Overload wired to the multi-file dialog's NewData. Index is a row index the dialog received
    ''' through Indeces, and column 3 is the date column filled by Fetch.
    ''' </summary>
    Public Sub ChangeData(ByVal NewData As String, ByVal Index As Integer)
        lvFiles.Items(Index).SubItems(3).Text = NewData
    End Sub

    Private Sub mnuEdit_MultiAttrib_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_MultiAttrib.Click
        ' The Edit menu item runs the same handler as the context-menu entry.
        cmnuAtrrMulti.PerformClick()
    End Sub

#End Region

#End Region

#End Region

End Class
