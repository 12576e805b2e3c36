Imports System.Reflection
Imports System.Globalization

''' <summary>
''' Acting on found files through Form1: open, open with, rename, delete, copy, move, the folder,
''' the console, the path, saving the results and the status that follows the selection.
''' </summary>
Public Class ActionsTests

    ''' <summary>
    ''' Each file holds "content of " and its name, so a test can later tell which file a path holds
    ''' by reading it. ToArray runs the lazy Select at once, so every file exists before the paths
    ''' are returned in the order given.
    ''' </summary>
    Private Shared Function MakeFiles(ByVal folder As String, ByVal ParamArray names() As String) As String()
        Return names.Select(Function(n)
                                File.WriteAllText(Path.Combine(folder, n), "content of " & n)
                                Return Path.Combine(folder, n)
                            End Function).ToArray()
    End Function

    ''' <summary>Lists the files as a search lists them (AddFile, and AddPendingItems at its end) and selects the rows given.</summary>
    Private Shared Sub List(ByVal f As Find_File.Form1, ByVal files() As String, ByVal ParamArray rows() As Integer)
        ' AddFile and AddPendingItems are non-public members of Form1, so only reflection with
        ' Instance and NonPublic reaches them. If either is renamed, GetMethod returns Nothing and
        ' Invoke throws.
        Dim addFile = GetType(Find_File.Form1).GetMethod("AddFile", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each p As String In files
            addFile.Invoke(f, {p})
        Next
        ' Called once, after every file has gone through AddFile, as at the end of a search; only
        ' then are rows selected by index.
        GetType(Find_File.Form1).GetMethod("AddPendingItems", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
        SelectRows(f, rows)
    End Sub

    Private Shared Sub SelectRows(ByVal f As Find_File.Form1, ByVal ParamArray rows() As Integer)
        ' Clearing first leaves exactly the given rows selected. Called with no rows, it leaves
        ' nothing selected, which the no-selection checks rely on.
        f.lvFiles.SelectedItems.Clear()
        For Each i As Integer In rows
            f.lvFiles.Items(i).Selected = True
        Next
        ' Lets the selection-change handlers run, for example the one that updates the status
        ' label, before the caller asserts.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs action while a timer hands each new modal window to answer; the result it returns is
    ''' set on the window (None: answer handled it). Returns the windows' titles.
    ''' </summary>
    Private Shared Function Answer(ByVal answerFor As Func(Of Form, DialogResult), ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        ' Windows already open before action are never answered; only windows the action opens are
        ' answered.
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        ' A Windows Forms timer ticks on the UI thread even inside a modal dialog's message loop.
        ' That is what lets it answer a dialog while action is still blocked in ShowDialog.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                ' The list is a snapshot, because answering closes forms and so
                                ' changes OpenForms during the loop.
                                For Each d As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                    ' A window is answered once, since it joins known before
                                    ' answerFor runs. Hidden and non-modal windows are skipped.
                                    If known.Contains(d) OrElse Not d.Visible OrElse Not d.Modal Then Continue For
                                    known.Add(d)
                                    seen.Add(d.Text)
                                    Dim r As DialogResult = answerFor(d)
                                    ' Setting DialogResult on a modal form closes it. None leaves
                                    ' the closing to answerFor, for example when it clicked a
                                    ' button itself.
                                    If r <> DialogResult.None Then d.DialogResult = r
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            ' Stopping in Finally means a failing action cannot leave the timer answering windows
            ' that later tests open.
            tm.Stop()
        End Try
        ' Titles come in the order the dialogs appeared, which lets the delete test check the
        ' confirmation before the read-only prompt.
        Return seen
    End Function

    ''' <summary>Answers Mono's file dialog with a full path, as a user typing it and pressing Open/Save.</summary>
    Private Shared Function FileDialog(ByVal d As Form, ByVal file As String) As DialogResult
        ' The exact ComboBox type with DropDown style picks the editable path box and skips
        ' subclasses. First throws if no such box or button exists.
        d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType Is GetType(ComboBox)).Text = file
        d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
        ' None, because the button click closes the dialog itself.
        Return DialogResult.None
    End Function

    ''' <summary>An executable script that writes its working folder and then its arguments, one a line, to name.out.</summary>
    Private Shared Function Stub(ByVal folder As String, ByVal name As String) As String
        Dim p As String = Path.Combine(folder, name)
        ' The output goes to name.tmp and is renamed to name.out only at the end. Ran waits for
        ' name.out, so it never reads a half-written file. "$0" is the script's own path.
        File.WriteAllText(p, "#!/bin/sh" & vbLf & "pwd > ""$0.tmp""" & vbLf & "for a in ""$@""; do echo ""$a"" >> ""$0.tmp""; done" & vbLf & "mv ""$0.tmp"" ""$0.out""" & vbLf)
        ' Waiting for chmod makes sure the script is executable before any test starts it.
        Process.Start("chmod", "+x """ & p & """").WaitForExit()
        Return p
    End Function

    ''' <summary>What the stub wrote (working folder, then arguments), once it ran; the output is then removed.</summary>
    Private Shared Function Ran(ByVal stubPath As String) As String()
        ' Fails with the stub's name if name.out never appears. Deleting it afterwards lets the
        ' same stub be checked again in the same test.
        Assert.True(WaitFor(Function() File.Exists(stubPath & ".out"), 10), Path.GetFileName(stubPath) & " did not run")
        Dim lines As String() = File.ReadAllLines(stubPath & ".out")
        File.Delete(stubPath & ".out")
        Return lines
    End Function

    ''' <summary>
    ''' Gives the first open ErrorReprt, or Nothing if none appears before WaitFor gives up, so
    ''' callers can assert on it.
    ''' </summary>
    Private Shared Function Report() As Find_File.ErrorReprt
        Dim r As Find_File.ErrorReprt = Nothing
        WaitFor(Function()
                    r = Application.OpenForms.OfType(Of Find_File.ErrorReprt)().FirstOrDefault()
                    Return r IsNot Nothing
                End Function, 5)
        Return r
    End Function

    Private Shared Sub CloseAll()
        ' Closes and disposes every open form, the main form included, from a snapshot, since
        ' closing removes forms from OpenForms.
        For Each d As Form In Application.OpenForms.Cast(Of Form)().ToList()
            d.Close()
            d.Dispose()
        Next
    End Sub

    Private Shared Function OkOnly(ByVal d As Form) As DialogResult
        Return DialogResult.OK
    End Function

    <Fact>
    Public Sub OpenHandsEachFileToTheDesktopOpenerOrReportsWhyItCannot()
        Dim dir = NewFolder("open")
        Dim docs = MakeFiles(dir, "a doc.txt", "b.txt")
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim log = UseStubs()
        Dim f = NewMainForm()
        Try
            List(f, docs, 0)
            f.mnuFile_View.PerformClick()
            ' The path goes to xdg-open as one argument even though it contains a space.
            Assert.Equal("xdg-open " & docs(0), StubLine(log))
            Assert.Equal(f.GetResourceString("msgOpened") & " a doc.txt", f.lblsize.Text)
            SelectRows(f, 1)
            f.cmnuViewFile.PerformClick()
            Assert.Equal("xdg-open " & docs(1), StubLine(log))

            ' No opener to start: the error is reported, not the program picker.
            Environment.SetEnvironmentVariable("PATH", NewFolder("empty"))
            f.cmnuViewFile.PerformClick()
            Dim r = Report()
            Assert.NotNull(r)
            Assert.Equal(f.GetResourceString("errUnexpected"), r.Text)
            ' When the failure is reported, no program picker window may be open.
            Assert.Empty(Application.OpenForms.OfType(Of Find_File.frmOpenPick)())

            ' With nothing selected, exactly one dialog is expected: the one titled
            ' msgNoSelFileTitle.
            SelectRows(f)
            Assert.Equal({f.GetResourceString("msgNoSelFileTitle")}, Answer(AddressOf OkOnly, Sub() f.mnuFile_View.PerformClick()))
        Finally
            ' Restored in Finally so later tests find their programs even after a failure.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub OpenWithAnotherProgramAddsItToTheRecentProgramsForGood()
        ' Both main forms get the same appData folder, so the recent programs written by the first
        ' form are read back by the second.
        Dim appData = NewFolder("appdata")
        Dim dir = NewFolder("openwith")
        Dim prog = Stub(NewFolder("bin"), "myprog")
        Dim doc = MakeFiles(dir, "a doc.txt")(0)
        Dim f = NewMainForm(appData)
        Try
            Assert.False(f.MmnuOpenW_1.Visible)
            List(f, {doc}, 0)
            Answer(Function(d) FileDialog(d, prog), Sub() f.mnuFile_OpenWith_Editor.PerformClick())
            ' Skip(1) drops the working-folder line, leaving only the arguments: here just the
            ' document.
            Assert.Equal({doc}, Ran(prog).Skip(1))
            Assert.True(f.MmnuOpenW_1.Visible AndAlso f.mnuOpenW_1.Visible AndAlso f.MmnuSep.Visible)
            Assert.Equal("myprog", f.mnuOpenW_1.Text)
            ' Only one recent entry exists after one program was used.
            Assert.False(f.MmnuOpenW_2.Visible)

            f.mnuOpenW_1.PerformClick()
            Assert.Equal({doc}, Ran(prog).Skip(1))
            f.Close()

            f = NewMainForm(appData)
            Assert.True(f.MmnuOpenW_1.Visible)
            Assert.Equal("myprog", f.MmnuOpenW_1.Text)

            ' The picker ViewFile shows when no program is associated offers the recent programs.
            List(f, {doc}, 0)
            ' The optional arguments are left out; the invariant culture is passed.
            Dim pick As New Find_File.frmOpenPick(f, , , CultureInfo.InvariantCulture)
            Assert.Equal({"myprog"}, pick.lbProgs.Items.Cast(Of String)())
            ' Answering clicks OK on the picker itself and returns None, so the picker closes
            ' through its own button.
            Answer(Function(d)
                       pick.btnOK.PerformClick()
                       Return DialogResult.None
                   End Function, Sub() pick.ShowDialog(f))
            Assert.Equal({doc}, Ran(prog).Skip(1))
            ' Calls the menu's OnPopup through reflection, as opening it would. After three runs
            ' of the same program there is still one entry, so reuse does not add duplicates.
            GetType(MenuItem).GetMethod("OnPopup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.mnuFile_OpenWith, {EventArgs.Empty})
            Assert.False(f.MmnuOpenW_2.Visible)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub OpenWithMultiGivesAllSelectedFilesToOneProgram()
        Dim dir = NewFolder("multi")
        Dim prog = Stub(NewFolder("bin"), "viewer")
        Dim docs = MakeFiles(dir, "one.txt", "two words.txt", "three.txt")
        Dim f = NewMainForm()
        Try
            List(f, docs, 0, 1, 2)
            f.mnuFile_OpenWithMulti.PerformClick()
            ' The window is found after PerformClick returns, so it is shown without blocking and
            ' can be filled in directly.
            Dim m = Application.OpenForms.OfType(Of Find_File.frmOpenMulti)().Single()
            m.FileName = prog
            m.FileArguments = "-v"
            m.btnOK.PerformClick()
            ' Expects "-v" first, then each selected file as its own argument in row order,
            ' including the name with a space.
            Assert.Equal({"-v"}.Concat(docs), Ran(prog).Skip(1))
            Assert.Equal(prog, f.GP.OpenWithMultyPath)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub RenameChangesTheFileAndItsRowOrReportsATakenName()
        Dim dir = NewFolder("rename")
        Dim files = MakeFiles(dir, "old name.txt", "taken.txt")
        ' The write and access dates differ, so the date check after the rename shows that the row
        ' uses the last write time.
        File.SetLastWriteTime(files(0), New Date(2010, 5, 5))
        File.SetLastAccessTime(files(0), New Date(2001, 1, 1))
        Dim f = NewMainForm()
        Try
            List(f, files, 0)
            ' Builds an answer that types the given name into the rename box and confirms with OK.
            Dim typeName = Function(name As String) Function(d As Form)
                                                         CType(d, Find_File.frmDlgBoxv2).txtText.Text = name
                                                         Return DialogResult.OK
                                                     End Function
            Answer(typeName("new name.txt"), Sub() f.mnuFile_Rename.PerformClick())
            Dim renamed = Path.Combine(dir, "new name.txt")
            Assert.True(File.Exists(renamed) AndAlso Not File.Exists(files(0)))
            Assert.Equal("new name.txt", f.lvFiles.Items(0).Text)
            ' The fourth column shows the date in "dd/MMMM/yyyy" for the form's culture.
            Assert.Equal(New Date(2010, 5, 5).ToString("dd/MMMM/yyyy", f.currentCulture), f.lvFiles.Items(0).SubItems(3).Text)
            Assert.Equal(renamed, f.ManagePath)

            Answer(typeName("taken.txt"), Sub() f.cmnuRenameSingle.PerformClick())
            ' Renaming onto a name that is already in the folder gives a report with
            ' msgFileExistsInDir, and neither file changes.
            Assert.Equal(f.GetResourceString("msgFileExistsInDir"), Report().lblMessage.Text)
            Assert.True(File.Exists(renamed))
            Assert.Equal("content of taken.txt", File.ReadAllText(files(1)))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub DeleteRemovesFilesAndRowsAfterTheirConfirmations()
        Dim dir = NewFolder("delete")
        Dim files = MakeFiles(dir, "one.txt", "two words.txt", "three.txt", "four.txt", "keep.txt")
        ' The read-only file makes the multiple delete ask a second, separate question.
        File.SetAttributes(files(2), FileAttributes.ReadOnly)
        Dim f = NewMainForm()
        Try
            List(f, files, 0)
            Dim title As String = f.Text
            Answer(Function(d) DialogResult.Yes, Sub() f.mnuFile_DelOne.PerformClick())
            Assert.False(File.Exists(files(0)))
            ' The row goes with the file, and lblNum follows the new count.
            Assert.Equal(4, f.lvFiles.Items.Count)
            Assert.Equal("4", f.lblNum.Text)

            ' Several: one confirmation, then the read-only file's own prompt.
            SelectRows(f, 0, 1, 2)
            ' After the first delete, rows 0 to 2 are "two words", "three" (read-only) and "four",
            ' so only "keep.txt" should remain.
            Dim seen = Answer(Function(d) DialogResult.Yes, Sub() f.mnuFile_DelTwo.PerformClick())
            Assert.Equal({f.GetResourceString("msgDeleteMultiTitle"), f.GetResourceString("msgReadOnly")}, seen)
            Assert.Equal({files(4)}, Directory.GetFiles(dir))
            Assert.Equal("keep.txt", f.lvFiles.Items.Cast(Of ListViewItem)().Single().Text)
            Assert.Equal("1", f.lblNum.Text)
            Assert.Equal(title, f.Text)

            SelectRows(f, 0)
            ' Answering No leaves the file in place.
            Answer(Function(d) DialogResult.No, Sub() f.cmnuDelSingle.PerformClick())
            Assert.True(File.Exists(files(4)))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub CopyAndMoveTakeTheSelectedFilesToAFolderAndRowsFollowMovedFiles()
        Dim dir = NewFolder("source")
        Dim copies = NewFolder("copies")
        Dim moved = NewFolder("moved")
        Dim files = MakeFiles(dir, "one.txt", "two words.txt", "three.txt")
        Dim f = NewMainForm()
        Try
            List(f, files, 0, 1, 2)
            ' Set beforehand so that answering the folder browser with OK picks this folder.
            f.BrowseF.SelectedPath = copies
            Answer(AddressOf OkOnly, Sub() f.mnuFile_CopyTo.PerformClick())
            Assert.Equal(3, Directory.GetFiles(copies).Length)
            Assert.Equal(3, Directory.GetFiles(dir).Length)
            ' After the transfer the status reads msgDone, the cancel button is hidden, and the
            ' progress bar is back at 0 with Maximum 260.
            Assert.Equal(f.GetResourceString("msgDone"), f.lblsize.Text)
            Assert.False(f.btnCancelTransf.Visible)
            Assert.Equal(0, f.pb.Value)
            Assert.Equal(260, f.pb.Maximum)

            SelectRows(f, 1)
            f.BrowseF.SelectedPath = moved
            Answer(AddressOf OkOnly, Sub() f.cmnuMoveSingle.PerformClick())
            Dim target = Path.Combine(moved, "two words.txt")
            Assert.True(File.Exists(target) AndAlso Not File.Exists(files(1)))
            ' A moved file's row shows its new folder, with a trailing separator.
            Assert.Equal(moved & Path.DirectorySeparatorChar, f.lvFiles.Items(1).SubItems(1).Text)
            Assert.Equal(target, f.ManagePath)

            SelectRows(f, 0, 2)
            ' Moving the other two rows leaves the source folder empty.
            Answer(AddressOf OkOnly, Sub() f.cmnuMoveMulti.PerformClick())
            Assert.Equal(3, Directory.GetFiles(moved).Length)
            Assert.Empty(Directory.GetFiles(dir))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub CopyAsksBeforeReplacingAndCancelStopsAfterTheCurrentFile()
        Dim dir = NewFolder("source")
        Dim target = NewFolder("target")
        Dim files = MakeFiles(dir, "a.txt", "b.txt", "c.txt")
        File.WriteAllText(Path.Combine(target, "b.txt"), "old")
        Dim f = NewMainForm()
        Try
            List(f, files, 0, 1, 2)
            f.BrowseF.SelectedPath = target
            ' The folder browser gets OK, the question about b.txt gets No.
            Dim seen = Answer(Function(d) If(d.Controls.OfType(Of TreeView).Any(), DialogResult.OK, DialogResult.No), Sub() f.mnuFile_CopyTo.PerformClick())
            ' Only two dialogs appear, so only b.txt, which already existed, was asked about. It
            ' keeps "old", while a and c are copied.
            Assert.Equal(2, seen.Count)
            Assert.Equal(3, Directory.GetFiles(target).Length)
            Assert.Equal("old", File.ReadAllText(Path.Combine(target, "b.txt")))

            Dim empty = NewFolder("cancelled")
            ' Clicks Cancel at the first status change while the cancel button is visible and
            ' enabled, so the cancel lands during the first file.
            AddHandler f.lblsize.TextChanged, Sub()
                                                  If f.btnCancelTransf.Visible AndAlso f.btnCancelTransf.Enabled Then f.btnCancelTransf.PerformClick()
                                              End Sub
            f.BrowseF.SelectedPath = empty
            Answer(AddressOf OkOnly, Sub() f.cmnuCopyMulti.PerformClick())
            ' Only a.txt arrives: the file being copied still finishes, and the rest are skipped.
            Assert.Equal({Path.Combine(empty, "a.txt")}, Directory.GetFiles(empty))
            Assert.Equal(f.GetResourceString("msgTransferCancelled"), f.lblsize.Text)
            Assert.False(f.btnCancelTransf.Visible)

            SelectRows(f)
            Assert.Equal({f.GetResourceString("msgNoSelFileTitle")}, Answer(AddressOf OkOnly, Sub() f.cmnuCopySingle.PerformClick()))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub FolderConsoleAndPathGoToTheirProgramsOrReportTheirAbsence()
        Dim dir = NewFolder("folder")
        Dim other = NewFolder("other")
        Dim files = MakeFiles(dir, "a b.txt", "c.txt").Concat(MakeFiles(other, "d.txt")).ToArray()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim log = UseStubs()
        Dim f = NewMainForm()
        Try
            List(f, files, 0)
            f.mnuFile_OpenFolder.PerformClick()
            ' Expects the opened folder to arrive as "/select," joined to the file's path.
            Assert.Equal("explorer.exe /select," & files(0), StubLine(log))
            f.cmnuCFP.PerformClick()
            Assert.Equal(files(0), Clipboard.GetText())
            f.cmnuStartConsole.PerformClick()
            Assert.Equal("cmd.exe in " & dir, StubLine(log))
            ' The console from the main menu starts in the folder shown in lblSpath, not in the
            ' selected file's folder.
            f.lblSpath.Text = other
            f.mnuStartConsole.PerformClick()
            Assert.Equal("cmd.exe in " & other, StubLine(log))

            ' ContextMenu.OnPopup is non-public, so reflection runs the popup logic that enables
            ' or disables the menu items.
            Dim popup = GetType(Menu).Assembly.GetType("System.Windows.Forms.ContextMenu").GetMethod("OnPopup", BindingFlags.NonPublic Or BindingFlags.Instance)
            SelectRows(f, 0, 2)
            popup.Invoke(f.cmMSelect, {EventArgs.Empty})
            ' Rows from two different folders disable the containing-folder item; rows from one
            ' folder enable it.
            Assert.False(f.cmnuContainingM.Enabled)
            SelectRows(f, 0, 1)
            popup.Invoke(f.cmMSelect, {EventArgs.Empty})
            Assert.True(f.cmnuContainingM.Enabled)
            f.cmnuContainingM.PerformClick()
            Assert.Equal("explorer.exe /select," & files(0), StubLine(log))

            ' After PATH is restored, opening a folder is expected to fail with a report titled
            ' errOpen.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            SelectRows(f, 2)
            f.cmnuViewFolder.PerformClick()
            Assert.Equal(f.GetResourceString("errOpen"), Report().Text)
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub SaveResultsWritesEveryRowWithItsFullPath()
        Dim dir = NewFolder("save")
        Dim files = MakeFiles(dir, "a b.txt", "c.txt")
        Dim saved = Path.Combine(NewFolder("out"), "results.txt")
        Dim f = NewMainForm()
        Try
            ' No row is selected, yet every row is saved.
            List(f, files)
            ' A folder column without its trailing separator, as top-level rows of a search may have.
            Dim it As New ListViewItem("top.txt")
            it.SubItems.AddRange({dir, "1 Bytes", "01/January/2020"})
            f.lvFiles.Items.Add(it)
            Answer(Function(d) FileDialog(d, saved), Sub() f.mnuSaveResults.PerformClick())
            Dim lines = File.ReadAllLines(saved)
            Assert.Equal(3, lines.Length)
            ' Each line holds the full path, a tab, the size column, a tab and the date column.
            Assert.Equal(files(0) & vbTab & f.lvFiles.Items(0).SubItems(2).Text & vbTab & f.lvFiles.Items(0).SubItems(3).Text, lines(0))
            ' The row whose folder lacks a separator still gets a path joined correctly.
            Assert.StartsWith(Path.Combine(dir, "top.txt") & vbTab, lines(2))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub StatusAndMenusFollowTheSelection()
        Dim dir = NewFolder("status")
        Dim files = MakeFiles(dir, "a.txt", "bb.txt", "ccc.txt")
        ' Sums the real file lengths, so the status can be checked against FormatSize of the
        ' total.
        Dim total As Long = files.Sum(Function(p) New FileInfo(p).Length)
        Dim f = NewMainForm()
        Try
            List(f, files, 1)
            Assert.Equal(f.GetResourceString("msgOneFileSelected"), f.lblsize.Text)
            Assert.True(f.MenuItem16.Visible AndAlso f.mnuFile_DelOne.Visible)
            f.mnuEdit_SelAll.PerformClick()
            ' Several rows give "count, message, (total size)" and switch the list to the
            ' multi-select context menu.
            Assert.Equal("3 " & f.GetResourceString("msgMultiFileSelected") & " (" & Find_File.Form1.FormatSize(total) & ")", f.lblsize.Text)
            Assert.Same(f.cmMSelect, f.lvFiles.ContextMenu)
            Assert.True(f.mnuFile_DelTwo.Visible AndAlso f.MenuItem16.Visible)
            Assert.False(f.mnuFile_DelOne.Visible)

            ' Highlighting the Save Results menu item resets the status to msgReady.
            GetType(MenuItem).GetMethod("OnSelect", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.mnuSaveResults, {EventArgs.Empty})
            Assert.Equal(f.GetResourceString("msgReady"), f.lblsize.Text)

            ' The hidden shortcut holder MenuItem20 adds the search folder to the favourites.
            f.lblSpath.Text = dir
            ' Only one dialog appears, titled msgAddtoFavourites. Cancel adds nothing.
            Assert.Equal({f.GetResourceString("msgAddtoFavourites")}, Answer(Function(d) DialogResult.Cancel, Sub() f.MenuItem20.PerformClick()))

            ' Dragging over the list with Ctrl (key-state bit 8) copies; without it nothing changes.
            Dim dragOver = GetType(Find_File.Form1).GetMethod("lvFiles_DragOver", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim data As New DataObject(DataFormats.FileDrop, {files(0)})
            Dim withCtrl As New DragEventArgs(data, 8, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
            dragOver.Invoke(f, {f.lvFiles, withCtrl})
            Assert.Equal(DragDropEffects.Copy, withCtrl.Effect)
            ' Key state 4 is Shift; without Ctrl the effect stays None.
            Dim withShift As New DragEventArgs(data, 4, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
            dragOver.Invoke(f, {f.lvFiles, withShift})
            Assert.Equal(DragDropEffects.None, withShift.Effect)
        Finally
            CloseAll()
        End Try
    End Sub
End Class
