' Runs a directory search across thread-pool tasks and carries out the file actions offered from
' the results list. A fill routine first collects the root's files and builds the shared Paths
' collection of folders to scan. FillThreadPool5 or FillThreadPool3 then ties each TaskInfo, which
' holds a start and end index into Paths, to a one-shot wait on its own event, and releases the
' events in the order GP.Algoritm names. Each WaitProc run scans its slice, moves the progress bar
' through OnUI and counts itself in EnableNum; a task that finds the count equal to temThredNum
' restores the GUI. HasBeenUsed keeps a shared record of visited paths so a folder's files are
' listed once, while the remaining methods open, rename or delete the selected file and keep its
' lvFiles row (index NameInx) and ManagePath in step.
Imports Microsoft.Win32
Imports WinInterop
Imports System
Imports System.Collections.Specialized
Imports System.Threading
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Globalization


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Thread Pool Methods "

    ''' <summary>
    ''' Starts a search split over five tasks from TaskInfos. EnableNum is reset before any event is
    ''' set, because a callback may run as soon as its event is signalled and would otherwise count
    ''' on top of an earlier search's total. Each registration has an infinite timeout (-1) and
    ''' executeOnlyOnce True, so WaitProc runs once per task, and only after that task's event is
    ''' set.
    ''' </summary>
    Private Sub FillThreadPool5()

        EnableNum = 0

        Dim autoEvents1 As New AutoResetEvent(False)
        Dim autoEvents2 As New AutoResetEvent(False)
        Dim autoEvents3 As New AutoResetEvent(False)
        Dim autoEvents4 As New AutoResetEvent(False)
        Dim autoEvents5 As New AutoResetEvent(False)

        Dim Task As TaskInfo
        Task = TaskInfos.GetValue(0)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents1, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)
        Task = TaskInfos(1)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents2, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)
        Task = TaskInfos(2)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents3, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)
        Task = TaskInfos(3)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents4, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)
        Task = TaskInfos(4)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents5, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)

        lblSpath.Text = TempPath

        ' The order in which events are set is the order the tasks are handed to the pool; pool
        ' threads may still run them side by side and finish in any order. With v_Reverced the
        ' last slice of Paths is released first. Any other value sets no event, so no task starts.
        Select Case GP.Algoritm
            Case TM.v_Norm
                autoEvents1.Set()
                autoEvents2.Set()
                autoEvents3.Set()
                autoEvents4.Set()
                autoEvents5.Set()
            Case TM.v_Reverced
                autoEvents5.Set()
                autoEvents4.Set()
                autoEvents3.Set()
                autoEvents2.Set()
                autoEvents1.Set()
            Case TM.v_Mixed_A
                autoEvents3.Set()
                autoEvents1.Set()
                autoEvents5.Set()
                autoEvents2.Set()
                autoEvents4.Set()
            Case TM.v_Mixed_B
                autoEvents1.Set()
                autoEvents4.Set()
                autoEvents5.Set()
                autoEvents2.Set()
                autoEvents3.Set()
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Same scheme as FillThreadPool5 with three tasks taken from TaskInfos_3; each GP.Algoritm
    ''' value releases the three events in its own order.
    ''' </summary>
    Private Sub FillThreadPool3()

        EnableNum = 0

        Dim autoEvents1 As New AutoResetEvent(False)
        Dim autoEvents2 As New AutoResetEvent(False)
        Dim autoEvents3 As New AutoResetEvent(False)

        Dim Task As TaskInfo
        Task = TaskInfos_3(0)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents1, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)
        Task = TaskInfos_3(1)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents2, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)
        Task = TaskInfos_3(2)
        Task.Handle = ThreadPool.RegisterWaitForSingleObject(autoEvents3, _
           New WaitOrTimerCallback(AddressOf WaitProc), Task, -1, True)

        lblSpath.Text = TempPath

        Select Case GP.Algoritm
            Case TM.v_Norm
                autoEvents1.Set()
                autoEvents2.Set()
                autoEvents3.Set()
            Case TM.v_Reverced
                autoEvents3.Set()
                autoEvents2.Set()
                autoEvents1.Set()
            Case TM.v_Mixed_A
                autoEvents2.Set()
                autoEvents1.Set()
                autoEvents3.Set()
            Case TM.v_Mixed_B
                autoEvents1.Set()
                autoEvents3.Set()
                autoEvents2.Set()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Runs on a pool thread for the TaskInfo passed as state. UI work goes through OnUI, and a
    ''' stop request at any checkpoint re-enables the GUI and leaves at once.
    ''' </summary>
    Public Sub WaitProc(ByVal state As Object, ByVal timedOut As Boolean)
        If stopSrch Then OnUI(Sub() pb.Value = 0) : EnableGUI() : Exit Sub
        ' A task that reaches the end after the next search has begun must not end that one.
        Dim searchNo As Integer = mSearchNo
        Dim Task As TaskInfo
        Task = state
        Dim rIndex As Integer
        rIndex = 0
        Try
            Dim i As Integer
            With Task
                ' Equal start and end indexes mean a single-folder slice. An index at or past the
                ' end of Paths is skipped, so such a task scans nothing and does not count itself
                ' in EnableNum.
                If .iStartPIndex = .iEndPIndex Then
                    If Paths.Count > .iStartPIndex Then
                        ' The bar grows by 5 only when that stays within Maximum; with Maximum 100
                        ' and Value 97 it stays at 97, since a ProgressBar throws when Value
                        ' exceeds Maximum.
                        OnUI(Sub() If pb.Maximum >= pb.Value + 5 Then pb.Value += 5)
                        If stopSrch Then EnableGUI() : Exit Sub
                        If mUserPatternsCount > 0 Then
                            GetDirs_MultiPattern(Paths.Item(.iStartPIndex))
                            GetFiles_MultiPattern(Paths.Item(.iStartPIndex))
                        Else
                            GetDirs(Paths.Item(.iStartPIndex))
                            GetFiles(Paths.Item(.iStartPIndex))
                        End If
                        ' The count is taken once the task's work is done, as in the range case
                        ' below, so EnableGUI cannot run while a task still adds rows. Up to 35
                        ' tasks count at once, hence Interlocked.
                        Interlocked.Increment(EnableNum)
                        OnUI(Sub() If pb.Maximum >= pb.Value + 5 Then pb.Value += 5)
                    End If
                Else
                    OnUI(Sub() If pb.Maximum >= pb.Value + 5 Then pb.Value += 5)
                    ' The range is inclusive and skips indexes at or past Paths.Count; start 4 and
                    ' end 7 with 6 paths scans indexes 4 and 5 only. The stop flag is checked
                    ' after each folder.
                    For i = .iStartPIndex To .iEndPIndex
                        If Paths.Count > i Then

                            If mUserPatternsCount > 0 Then
                                GetDirs_MultiPattern(Paths.Item(i))
                                GetFiles_MultiPattern(Paths.Item(i))
                            Else
                                GetDirs(Paths.Item(i))
                                GetFiles(Paths.Item(i))
                            End If
                        End If
                        If stopSrch Then EnableGUI() : Exit Sub
                    Next
                    Interlocked.Increment(EnableNum)
                    OnUI(Sub() If pb.Maximum >= pb.Value + 5 Then pb.Value += 5)
                End If
                If stopSrch Then EnableGUI() : Exit Sub
                ' With an infinite timeout timedOut is False here, so once the slice is done the
                ' list view's EndUpdate is posted to the UI thread and the wait handle is
                ' unregistered.
                If Not timedOut And Not .Handle Is Nothing Then
                    OnUI(AddressOf lvFiles.EndUpdate)
                    .Handle.Unregister(Nothing)
                End If
            End With
            ' EnableGUI runs only when the search that started this task is still current and
            ' either every task has counted itself (EnableNum equals temThredNum) or a stop was
            ' requested.
            If searchNo = mSearchNo AndAlso ((EnableNum = temThredNum) Or stopSrch) Then EnableGUI()
        Catch eX As Exception
            ' Any failure stops the whole search: stopSrch makes the other tasks leave at their
            ' next check.
            ShowError(eX, GetResourceString("errUnexpected"))
            stopSrch = True
            EnableGUI()
        End Try
    End Sub

    ''' <summary>
    ''' Scans the directories of the one path given as state; inWaitProc2 is True while the scan
    ''' runs so other code can tell it is in progress.
    ''' </summary>
    Public Sub Wait2(ByVal state As Object)
        inWaitProc2 = True
        Dim sPath As String = state
        GetDirs(sPath)
        lvFiles.EndUpdate()
        inWaitProc2 = False
    End Sub
#End Region

#Region " Old Methods "

    ''' <summary>
    ''' Counts the immediate subfolders of path; if listing fails the exception is swallowed and the
    ''' function returns 0, the default Integer value.
    ''' </summary>
    Private Function GetDirsCount(ByVal path As String) As Integer
        Try
            Dim directoryInfo As New DirectoryInfo(path)
            Return directoryInfo.GetDirectories.GetLength(0)
        Catch IOex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sums the subfolder counts of each child of path, i.e. the number of grandchild folders;
    ''' children holding 2 and 3 subfolders give 5. If the root cannot be listed, CurrentDir stays
    ''' Nothing, the loop's exception is swallowed and 0 is returned.
    ''' </summary>
    Private Function GetSubDirsCount(ByVal path As String) As Integer
        Dim CurrentDir As DirectoryInfo()
        Dim reCounter, count As Integer
        Dim oFile1 As DirectoryInfo
        Try
            Dim directoryInfo1 As New DirectoryInfo(path)
            CurrentDir = directoryInfo1.GetDirectories
        Catch IOex As Exception
        End Try
        ' A stop request returns 0 without counting.
        If stopSrch Then Exit Function
        Try
            For Each oFile1 In CurrentDir
                reCounter = GetDirsCount(oFile1.FullName)
                If reCounter > -1 Then
                    count += reCounter
                End If
            Next oFile1
        Catch ex As Exception
        End Try
        Return count
    End Function

#Region " File to Paths Collection "

    ''' <summary>
    ''' Prepares a search rooted at path: clears Paths, then fills it with the root's immediate
    ''' subfolders while collecting the files of the root and of each subfolder directly.
    ''' HasBeenUsed records the root, so its files are collected only while UsedPaths does not yet
    ''' hold it. If the root cannot be listed, CurrentDir stays Nothing and the loop's exception is
    ''' swallowed, leaving Paths empty.
    ''' </summary>
    Private Sub FillPathsCollection(ByVal path As String)
        Dim oFile1 As DirectoryInfo
        Dim CurrentDir As DirectoryInfo()

        Paths.Clear()
        If HasBeenUsed(path) = False Then
            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
            Else
                GetFiles(path)
            End If
        End If

        ' Progress moves 3 here and 2 at the end, so a full run adds 5.
        pb.Value += 3
        Try
            Dim directoryInfo1 As New DirectoryInfo(path)
            CurrentDir = directoryInfo1.GetDirectories
        Catch IOex As Exception
        End Try

        Try
            ' With Test_Buffer set the method stops after the root's files, before Paths gets any
            ' folder.
            If Test_Buffer Then Exit Sub
            lblSpath.Text = GetResourceString("msgListFiles")

            For Each oFile1 In CurrentDir
                If stopSrch Then
                    pb.Value = 0 : Exit Sub
                Else
                    With oFile1
                        Paths.Add(.FullName)
                        If mUserPatternsCount > 0 Then
                            GetFiles_MultiPattern(.FullName)
                        Else
                            GetFiles(.FullName)
                        End If
                    End With
                End If
            Next

            ' The prefix is 26 characters long, so with the length under 27 this matches only when
            ' TempPath is exactly that folder; the current user's desktop files are then collected
            ' as well.
            If TempPath.StartsWith("C:\Documents and Settings\") _
                And TempPath.Length < 27 Then
                If mUserPatternsCount > 0 Then
                    GetFiles_MultiPattern(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                Else
                    GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                End If
            End If
            pb.Value += 2

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like FillPathsCollection but does not clear Paths or touch the progress bar and label,
    ''' so repeated calls add to the same list; FillSubPathsCollection calls it once per child
    ''' folder. The stop flag is checked once before the loop, not per folder.
    ''' </summary>
    Private Sub B_FillPathsCollection(ByVal path As String)
        Dim oFile1 As DirectoryInfo
        Dim CurrentDir As DirectoryInfo()

        If HasBeenUsed(path) = False Then
            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
            Else
                GetFiles(path)
            End If
        End If

        Try
            Dim directoryInfo1 As New DirectoryInfo(path)
            CurrentDir = directoryInfo1.GetDirectories
        Catch IOex As Exception
        End Try

        Try
            If Test_Buffer Then Exit Sub
            If stopSrch Then
                pb.Value = 0 : Exit Sub
            Else
                For Each oFile1 In CurrentDir
                    With oFile1
                        Paths.Add(.FullName)
                        If mUserPatternsCount > 0 Then
                            GetFiles_MultiPattern(.FullName)
                        Else
                            GetFiles(.FullName)
                        End If
                    End With
                Next
            End If
            If TempPath.StartsWith("C:\Documents and Settings\") _
                And TempPath.Length < 27 Then
                If mUserPatternsCount > 0 Then
                    GetFiles_MultiPattern(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                Else
                    GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-level search: clears Paths, collects the root's files, then calls
    ''' B_FillPathsCollection for each immediate subfolder. Paths ends up holding the root's
    ''' grandchildren, and the files of the children and grandchildren are collected on the way. A
    ''' root R with child A holding A1 and A2 gives Paths = {R\A\A1, R\A\A2}, with the files of R,
    ''' A, A1 and A2 collected. Progress adds 3, then 1, then 1.
    ''' </summary>
    Private Sub FillSubPathsCollection(ByVal path As String)
        Dim oFile1 As DirectoryInfo
        Dim CurrentDir As DirectoryInfo()

        pb.Value += 3
        Paths.Clear()
        If HasBeenUsed(path) = False Then
            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
            Else
                GetFiles(path)
            End If
        End If
        Try
            Dim directoryInfo1 As New DirectoryInfo(path)
            CurrentDir = directoryInfo1.GetDirectories
        Catch IOex As Exception
        End Try


        ' Test_Buffer ends the method after the root's files, with Paths left empty.
        If Test_Buffer Then Exit Sub
        pb.Value += 1
        lblSpath.Text = GetResourceString("msgListFiles")
        Try
            For Each oFile1 In CurrentDir
                If stopSrch Then pb.Value = 0 : Exit Sub
                B_FillPathsCollection(oFile1.FullName)
            Next
            pb.Value += 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' True when path has at least one subfolder, since an empty array's upper bound is -1. Listing
    ''' errors are not caught here and reach the caller.
    ''' </summary>
    Private Function HasSubFolds(ByVal path As String) As Boolean
        Dim di As DirectoryInfo
        Dim flag As Boolean = False
        di = New DirectoryInfo(path)
        If (di.GetDirectories.GetUpperBound(0) > -1) Then
            flag = True
        End If
        Return flag
    End Function

    ''' <summary>
    ''' Check-and-record: the first call for a path returns False and adds it, and later calls
    ''' return True. StringCollection.Contains is case-sensitive, so "C:\A" and "c:\a" count as
    ''' different paths. Up to 35 search tasks call it at once, hence the lock.
    ''' </summary>
    Private Function HasBeenUsed(ByVal pathToCheck As String) As Boolean
        SyncLock UsedPaths
            If UsedPaths.Contains(pathToCheck) Then
                Return True
            Else
                UsedPaths.Add(pathToCheck)
                Return False
            End If
        End SyncLock
    End Function

    ''' <summary>
    ''' Unlike HasBeenUsed, only existing files are recorded. A directory or a missing path returns
    ''' True, as if already used, so callers skip it.
    ''' </summary>
    Private Function IXS_HasBeenUsed(ByVal pathToCheck As String) As Boolean
        If UsedPaths.Contains(pathToCheck) Then
            Return True
        Else
            ' Do not scan directories (Reparse points)
            If File.Exists(pathToCheck) Then
                UsedPaths.Add(pathToCheck)
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the pool's maximum worker-thread count as reported by ThreadPool.GetMaxThreads; the
    ''' completion-port maximum written to t is ignored.
    ''' </summary>
    Private Function GetFreeThreads() As Integer
        Dim t As Integer = 0
        Dim maxt As Integer = 0
        ThreadPool.GetMaxThreads(maxt, t)
        Return maxt
    End Function

    ''' <summary>
    ''' Resets the progress bar and, unless ListClicked is set, puts focus back in the search box.
    ''' With OnlyNonSelected the caret goes to the end of the text with nothing selected. btnFind
    ''' becomes the AcceptButton only if none is set, so Enter starts a search.
    ''' </summary>
    Private Sub SelectFindCombo()
        pb.Value = 0 : pb.Invalidate()
        If ListClicked = True Then
            Exit Sub
        End If

        cboFindStr.Select()
        If GP.OnlyNonSelected Then cboFindStr.Select(cboFindStr.Text.Length, 0)
        If Me.AcceptButton Is Nothing Then Me.AcceptButton = btnFind
    End Sub

#End Region
#End Region

#Region " Subs & Functions "

    ''' <summary>
    ''' Open a file with its default application
    ''' </summary>
    ''' <param name="filename">The full path of the file to be opened</param>
    ''' <remarks>Handles errors and lets the user 
    ''' pick an application if none is associated
    ''' </remarks>

    <BugFix("Q.Z", "Now showing the name of the opened file in the status bar")> _
    Public Sub ViewFile(ByVal filename As String)
        ' An empty name means no row is selected; the user is told and nothing is opened.
        If filename = "" Then
            MessageBox.Show(GetResourceString("msgNoSelFile"), _
                GetResourceString("msgNoSelFileTitle"), _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ShellOpen(filename)
            lblsize.Text = GetResourceString("msgOpened") & " " & Path.GetFileName(filename)
        Catch ex As Exception
            ' The picker dialog is shown only for the shell's no-associated-application failure,
            ' which is recognised by the start of the message text; every other failure is
            ' reported as unexpected.
            If ex.Message.StartsWith("No application is") Then
                Dim f As New frmOpenPick(Me, , , currentCulture)
                f.ShowDialog(Me)
                Exit Sub
            End If
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
    End Sub


    ''' <summary>
    ''' Opens a document, a page or a mail address the way the shell does: on Unix through
    ''' xdg-open, which Process.Start does not reach there.
    ''' </summary>
    Public Shared Sub ShellOpen(ByVal target As String)
        ' On Unix the target is quoted so a path with spaces reaches xdg-open as one argument, and
        ' UseShellExecute False starts xdg-open as a plain program. Elsewhere the target goes to
        ' Process.Start as given.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Dim psi As New ProcessStartInfo("xdg-open", """" & target & """")
            psi.UseShellExecute = False
            Process.Start(psi)
        Else
            Process.Start(target)
        End If
    End Sub

    Public Sub OpenWithFile(ByVal ProgramPath As String, ByVal filename As String)
        If filename = "" Then
            MessageBox.Show(GetResourceString("msgNoSelFile"), _
                GetResourceString("msgNoSelFileTitle"), _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' Surrounding spaces are removed, and the path is passed to the program quoted, as one
            ' argument even when it holds spaces.
            filename = filename.Trim
            Process.Start(ProgramPath, """" & filename & """")
        Catch ex As Exception
            ShowError(ex, GetResourceString("errOpen"))
            ' A failed launch clears ManagePath.
            ManagePath = ""
        End Try
    End Sub


    ''' <summary>
    ''' Removes a file form the disk
    ''' </summary>
    ''' <param name="filename">The full path of the file to be deleted</param>
    ''' <remarks>Handles errors and asks the for confirmation</remarks>

    Public Sub DelFile(ByVal filename As String, ByVal Rename As Boolean)
        Dim result As Integer
        If filename = "" Then
            MessageBox.Show(GetResourceString("msgNoSelFile"), _
                GetResourceString("msgNoSelFileTitle"), _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Rename True skips the confirmation prompt and treats the delete as already agreed to;
        ' the read-only and system prompts below still apply.
        If Rename = False Then
            Dim msg As String = GetResourceString("msgDeleteText").Replace("%1", filename)
            result = MessageBox.Show(msg, _
            GetResourceString("msgDelete"), _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button2)
        Else
            result = DialogResult.Yes
        End If

        If result = DialogResult.Yes Then
            Try
                ' A read-only file needs one more Yes, and a read-only system file a further OK; a
                ' system file that is not read-only needs OK. Attributes are reset to Archive or
                ' Normal before File.Delete, which refuses read-only files. Any No or Cancel
                ' leaves the file untouched.
                If (System.IO.File.GetAttributes(filename) And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                    Dim msgRO As String = GetResourceString("msgReadOnlyText").Replace("%1", Path.GetFileName(filename))
                    result = MessageBox.Show(msgRO, _
                        GetResourceString("msgReadOnly"), _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)
                    If result = DialogResult.Yes Then
                        If (System.IO.File.GetAttributes(filename) And FileAttributes.System) = FileAttributes.System Then
                            result = MessageBox.Show(GetResourceString("msgSystemFileText"), _
                                GetResourceString("msgSystemFile"), _
                                MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Warning, _
                                MessageBoxDefaultButton.Button2)
                            If result = DialogResult.OK Then
                                ' Remove the hidden system attribute
                                System.IO.File.SetAttributes(filename, IO.FileAttributes.Archive)
                                System.IO.File.Delete(filename)
                            Else
                                Exit Sub
                            End If
                        Else
                            System.IO.File.SetAttributes(filename, IO.FileAttributes.Archive)
                            System.IO.File.Delete(filename)
                        End If
                    Else
                        Exit Sub
                    End If
                ElseIf (System.IO.File.GetAttributes(filename) And FileAttributes.System) = FileAttributes.System Then
                    result = MessageBox.Show(GetResourceString("msgSystemFileText"), _
                    GetResourceString("msgSystemFile"), _
                    MessageBoxButtons.OKCancel, _
                    MessageBoxIcon.Warning, _
                    MessageBoxDefaultButton.Button2)
                    If result = DialogResult.OK Then
                        System.IO.File.SetAttributes(filename, IO.FileAttributes.Normal)
                        System.IO.File.Delete(filename)
                    Else
                        Exit Sub
                    End If
                Else
                    System.IO.File.Delete(filename)
                End If
                ' The removed row is the one at NameInx, so NameInx must still index the deleted
                ' file's row. The count label is then refreshed with FoundPattern and ManagePath
                ' is cleared.
                lvFiles.Items.RemoveAt(NameInx)
                lvFiles.Refresh()
                lblNum.Text = lvFiles.Items.Count.ToString(FoundPattern)
                ManagePath = ""
                Application.DoEvents()
            Catch ex As Exception
                ShowError(ex, GetResourceString("errDelete"))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Renames a file on the disk
    ''' </summary>
    ''' <param name="filename">The full path of the file to be renamed</param>
    ''' <remarks>Handles errors and asks the user for the new name</remarks>

    <BugFix("Q.Z", "Now cheching for invalid chars")> _
    Public Sub RenameFile(ByVal filename As String, ByVal NewName As String)
        ' temp starts as the bare file name, the text after the last separator; it is the dialog's
        ' default text and later becomes the name the file gets.
        Dim temp As String = filename.Substring(filename.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
        Dim sLeft As String
        Dim result As Integer
        If filename = "" Then
            MessageBox.Show(GetResourceString("msgNoSelFile"), _
                GetResourceString("msgNoSelFileTitle"), _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim f As New frmDlgBoxv2() : f.ValidateFileName = True
        f.SetNewCulture(currentCulture)
        f.SetNew(GetResourceString("msgRenameText") & vbCrLf & vbCrLf & vbTab & Path.GetFileName(filename), _
            GetResourceString("msgRename"), _
            temp, _
            frmDlgBoxv2.DialogSize.AutoSize)
        Try
            ' 1 is DialogResult.OK. An unchanged or empty name ends the method without touching
            ' the disk.
            If f.ShowDialog = 1 Then
                If temp = f.DialogTextResult Then Return
                If f.DialogTextResult.Equals(String.Empty) Then Return
                Try
                    ' temp becomes the old extension from its last dot, ".txt" for "report.txt".
                    ' If the new name lacks it, the user chooses: Yes appends it ("summary"
                    ' becomes "summary.txt"), No keeps the name as typed, Cancel stops. The check
                    ' looks for the extension anywhere, so "a.txt.bak" counts as having ".txt". An
                    ' old name with no dot makes Substring(-1) throw, and the catch takes the
                    ' typed name as it is.
                    temp = temp.Substring(temp.LastIndexOf("."))
                    If f.DialogTextResult.IndexOf(temp) = -1 Then
                        Dim msg As String = GetResourceString("msgRenameRequest").Replace("%1", f.DialogTextResult)
                        msg = msg.Replace("%2", temp)
                        result = MessageBox.Show(msg, _
                            GetResourceString("msgRename"), _
                            MessageBoxButtons.YesNoCancel, _
                            MessageBoxIcon.Question)
                        If result = DialogResult.Yes Then
                            temp = f.DialogTextResult & temp
                        ElseIf result = DialogResult.No Then
                            temp = f.DialogTextResult
                        Else
                            Exit Sub
                        End If
                    Else
                        temp = f.DialogTextResult
                    End If
                Catch ex As Exception
                    temp = f.DialogTextResult
                End Try
                ' The new full path keeps the old folder and puts the new name after it.
                If filename.IndexOf(System.IO.Path.DirectorySeparatorChar) <> -1 Then
                    sLeft = filename.Substring(0, filename.LastIndexOf(System.IO.Path.DirectorySeparatorChar)) & System.IO.Path.DirectorySeparatorChar & temp
                Else
                    sLeft = filename.Substring(0, filename.LastIndexOf(System.IO.Path.DirectorySeparatorChar)) & System.IO.Path.DirectorySeparatorChar & temp
                End If
                ' File.Move throws IOException when the target already exists; the first catch
                ' reports that with the file-exists message.
                File.Move(filename, sLeft)
                Application.DoEvents()
                ' The row at NameInx takes the new name and, in column 3, the file's last write
                ' time formatted "dd/MMMM/yyyy" in currentCulture; ManagePath then points at the
                ' renamed file.
                With lvFiles.Items(NameInx)
                    .Text = temp
                    .SubItems(3).Text = System.IO.File.GetLastWriteTime(sLeft).ToString("dd/MMMM/yyyy", currentCulture)
                End With
                lvFiles.Refresh()
                Application.DoEvents()
                ManagePath = sLeft
            End If
        Catch ex As IOException
            ShowError(ex, _
               GetResourceString("errRename"), _
               GetResourceString("msgFileExistsInDir"))
            ManagePath = ""
        Catch eX As Exception
            ShowError(eX, GetResourceString("errRename"))
            ManagePath = ""
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Picks the largest power-of-1024 unit not above Size and divides as Double, keeping up to two
    ''' decimals with group separators. 1536 gives 1.5 KB and 5,368,709,120 gives 5 GB, with
    ''' separators from the current culture. Sizes of 1024^5 and more return "Infinity". A negative
    ''' Size falls in the bytes branch and prints the format's second section, a space, in place of
    ''' digits.
    ''' </summary>
    Public Shared Function FormatSize(ByVal Size As Long) As String
        If Size < 1024 Then
            Return (Size.ToString("###,###,###,##0.##; ") + " Bytes")
        ElseIf Size >= 1024 And Size < 1048576 Then
            Return ((Size / 1024).ToString("###,###,###,##0.##; ") + " KB")
        ElseIf Size >= 1048576 And Size < 1073741824 Then
            Return ((Size / 1048576).ToString("###,###,###,##0.##; ") + " MB")
        ElseIf Size >= 1073741824 And Size < 1099511627776 Then
            Return ((Size / 1073741824).ToString("###,###,###,##0.##; ") + " GB")
        ElseIf Size >= 1099511627776 And Size < 1125899906842624 Then
            Return ((Size / 1099511627776).ToString("###,###,###,##0.##; ") + " TB")
        ElseIf Size >= 1125899906842624 Then
            Return ("Infinity")
        End If
    End Function

#Region " Windows Form Designer generated code "

#End Region

End Class
