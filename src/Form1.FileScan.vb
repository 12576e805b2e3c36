' Lists files that match a name pattern under the folder shown in lblSpath, one ListView row per
' file, and adds a few string and time helpers. WaitCallBProc runs on the thread pool and picks
' either the single-pattern entry GetFiles(Pattern, IncludeSubfold) or, when mUserPatternsCount is
' above zero, GetFiles_MultiPattern, which tries each pattern in mUserPatterns. Each entry lists
' the start folder itself. When subfolders are included, it then hands off to GetDirs or
' GetDirs_MultiPattern, which recurse and call the per-folder GetFiles overloads. Every path keeps
' a file only when it passes the creation-date test on FileDate and HasBeenUsed returns False,
' then builds the row and passes it to AddFoundItem. The form-level stopSrch flag is polled
' throughout to end the walk, and NumOfFiles, CBS and lblSpath are shared by all of these calls.
Imports System.Threading
Imports System.Text
Imports System.Globalization
Imports System.IO
Imports System.Collections.Specialized

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region " Search "

    ''' <summary>
    ''' Entry for a single-pattern search started from WaitCallBProc. Pattern is copied into both
    ''' Extention and FullFindWhat. Extention drives the listing of the start folder here, while
    ''' FullFindWhat is the pattern that GetFiles(Dirpath) uses in every subfolder, so both must be
    ''' set before GetDirs runs.
    ''' </summary>
    Private Sub GetFiles(ByVal Pattern As String, ByVal IncludeSubfold As Boolean)

        SEARCH = True

        Extention = Pattern

        FullFindWhat = Pattern

        ' An empty path returns at once, before the Try and without setting the ready text at the
        ' end; SEARCH has already been set to True by then.
        If lblSpath.Text = "" Then
            MessageBox.Show("And with this search path what would you find? Select correct search path.", "Empty search path", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            ' The DirectoryInfo is built from the label text, so the label must hold the start
            ' folder when this runs; GetDirs later overwrites lblSpath with each folder it visits.
            Dim dir As New DirectoryInfo(lblSpath.Text)
            'Put in a temp variable the path
            TempPath = lblSpath.Text

            ' Focus moves to the stop button through OnUI, and DoEvents lets pending window
            ' messages run so a stop click can be seen while the loops below work.
            OnUI(AddressOf btnStop.Focus)
            OnUI(AddressOf btnStop.Select)
            Application.DoEvents()

            ' String.Intern swaps the pattern for the runtime's pooled instance of the same text;
            ' an empty pattern is left as it is.
            If FullFindWhat <> "" Then FullFindWhat = String.Intern(FullFindWhat)

            Application.DoEvents()

            ' Both branches list the start folder the same way; only this one then walks the
            ' subfolders through GetDirs.
            If IncludeSubfold = True Then

                ' fileList is a form-level field, so each call of this entry overwrites it.
                fileList = dir.GetFiles(Extention)
                For Each File As FileInfo In fileList
                    ' The "created" filter, as the per-folder overloads apply it.
                    If Not ((FileDate > Date.Today) OrElse File.CreationTime > FileDate) Then Continue For
                    ' Files for which HasBeenUsed returns True get no row and are not counted in
                    ' NumOfFiles.
                    If HasBeenUsed(File.FullName) Then Continue For

                    Dim item As ListViewItem
                    With File
                        ' Stopping mid-folder resets the progress bar and returns without reaching
                        ' the ready text at the end.
                        If Me.stopSrch = True Then
                            OnUI(Sub() pb.Value = 0)
                            Exit Sub
                        End If

                        item = New ListViewItem(.Name)
                        ' A name equal to FindWhat is shown in CornflowerBlue and clears
                        ' ExactWord; UseItemStyleForSubItems set to False lets the subitem cells
                        ' keep their own style. The hidden and system colours are set further
                        ' down, so they replace the blue for such files.
                        If .Name = FindWhat Then
                            item.UseItemStyleForSubItems = False
                            item.ForeColor = Color.CornflowerBlue
                            ExactWord = False
                        End If
                        ' This keeps the trailing separator, as the per-folder overloads do, since
                        ' the readers join the folder column and the name. Example:
                        ' "C:\Docs\a.txt" gives "C:\Docs\", and "C:\a.txt" gives "Drive C:\".
                        Dim ccp As String = .FullName.Substring(0, .FullName.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
                        If ccp.Length <= 3 Then ccp = "Drive " & ccp

                        ' The attributes are read from disk twice; when a file is both hidden and
                        ' system, the second test wins and GP.SFC is the colour it keeps.
                        If (System.IO.File.GetAttributes(.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                            item.ForeColor = GP.HFC
                        End If
                        If (System.IO.File.GetAttributes(.FullName) And FileAttributes.System) = FileAttributes.System Then
                            item.ForeColor = GP.SFC
                        End If

                        ' With GP.CBS on, CBS counts the rows shown and even counts get GP.CBC,
                        ' which stripes the list: the 1st, 3rd and 5th rows (CBS 0, 2, 4) are
                        ' tinted. CBS is shared by all the loops, so the striping carries on
                        ' across folders.
                        If GP.CBS = True Then
                            If CBS Mod 2 = 0 Then item.BackColor = GP.CBC
                            CBS += 1
                        End If

                        ' The columns after the name are the folder, the size from FormatSize, and
                        ' the last-write date as a long date in the current culture.
                        item.SubItems.Add(ccp)
                        item.SubItems.Add(FormatSize(.Length))
                        item.SubItems.Add(.LastWriteTime.ToLongDateString)
                        ' AddFoundItem takes the finished row; the DoEvents after it keeps the
                        ' window responsive to the stop button.
                        AddFoundItem(item)
                        Application.DoEvents()

                    End With
                    ' NumOfFiles counts only files that got a row, since filtered files leave the
                    ' loop body earlier through Continue For.
                    NumOfFiles += 1
                    Application.DoEvents()
                Next

                ' A stop during the top folder's listing skips the subfolder walk; this Exit Sub
                ' also leaves the ready text unset.
                If Me.stopSrch = True Then Exit Sub

                ' The subfolder walk starts from the label text, the same start folder listed
                ' above, before GetDirs begins overwriting the label.
                GetDirs(lblSpath.Text)

            Else
                ' Same listing as the branch above, limited to the start folder alone.
                fileList = dir.GetFiles(Extention)
                For Each File As FileInfo In fileList
                    If Not ((FileDate > Date.Today) OrElse File.CreationTime > FileDate) Then Continue For
                    If HasBeenUsed(File.FullName) Then Continue For

                    Dim item As ListViewItem
                    With File
                        If Me.stopSrch = True Then
                            OnUI(Sub() pb.Value = 0)
                            Exit Sub
                        End If

                        item = New ListViewItem(.Name)
                        If .Name = FindWhat Then
                            item.UseItemStyleForSubItems = False
                            item.ForeColor = Color.CornflowerBlue
                            ExactWord = False
                        End If
                        Dim ccp As String = .FullName.Substring(0, .FullName.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
                        If ccp.Length <= 3 Then ccp = "Drive " & ccp

                        If (System.IO.File.GetAttributes(.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                            item.ForeColor = GP.HFC
                        End If
                        If (System.IO.File.GetAttributes(.FullName) And FileAttributes.System) = FileAttributes.System Then
                            item.ForeColor = GP.SFC
                        End If

                        If GP.CBS = True Then
                            If CBS Mod 2 = 0 Then item.BackColor = GP.CBC
                            CBS += 1
                        End If

                        item.SubItems.Add(ccp)
                        item.SubItems.Add(FormatSize(.Length))
                        item.SubItems.Add(.LastWriteTime.ToLongDateString)
                        AddFoundItem(item)
                        Application.DoEvents()

                    End With
                    NumOfFiles += 1
                    Application.DoEvents()
                Next

            End If

        Catch ex As Exception
            ' Any exception in the listing, such as an unreadable start folder, is shown with the
            ' unexpected-error text. Exceptions in deeper folders are caught inside GetDirs and
            ' the per-folder GetFiles instead.
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try

        ' Reached after a normal end or a reported error, but not after the early exits above.
        OnUI(Sub() lblsize.Text = GetResourceString("msgReady"))

    End Sub

    ''' <summary>
    ''' Multi-pattern twin of GetFiles(Pattern, IncludeSubfold). Each pattern in mUserPatterns is
    ''' listed in turn, so a file that matches two patterns goes through the HasBeenUsed check
    ''' twice. It does not set Extention or FullFindWhat, and its subfolders go through
    ''' GetDirs_MultiPattern.
    ''' </summary>
    Private Sub GetFiles_MultiPattern(ByVal IncludeSubfold As Boolean)
        SEARCH = True

        If lblSpath.Text = "" Then
            MessageBox.Show("And with this search path what would you find? Select correct search path.", "Empty search path", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try

            Dim dir As New DirectoryInfo(lblSpath.Text)
            'Put in a temp variable the path
            TempPath = lblSpath.Text

            OnUI(AddressOf btnStop.Focus)
            OnUI(AddressOf btnStop.Select)
            Application.DoEvents()

            If IncludeSubfold = True Then
                ' Here the loop variable item names the pattern, so the row variable is item_.
                For Each item As String In mUserPatterns
                    fileList = dir.GetFiles(item)
                    For Each File As FileInfo In fileList
                        If Not ((FileDate > Date.Today) OrElse File.CreationTime > FileDate) Then Continue For
                        If HasBeenUsed(File.FullName) Then Continue For

                        Dim item_ As ListViewItem
                        With File
                            If Me.stopSrch = True Then
                                OnUI(Sub() pb.Value = 0)
                                Exit Sub
                            End If

                            item_ = New ListViewItem(.Name)
                            If .Name = FindWhat Then
                                item_.UseItemStyleForSubItems = False
                                item_.ForeColor = Color.CornflowerBlue
                                ExactWord = False
                            End If
                            Dim ccp As String = .FullName.Substring(0, .FullName.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
                            If ccp.Length <= 3 Then ccp = "Drive " & ccp

                            If (System.IO.File.GetAttributes(.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                item_.ForeColor = GP.HFC
                            End If
                            If (System.IO.File.GetAttributes(.FullName) And FileAttributes.System) = FileAttributes.System Then
                                item_.ForeColor = GP.SFC
                            End If

                            If GP.CBS = True Then
                                If CBS Mod 2 = 0 Then item_.BackColor = GP.CBC
                                CBS += 1
                            End If

                            item_.SubItems.Add(ccp)
                            item_.SubItems.Add(FormatSize(.Length))
                            item_.SubItems.Add(.LastWriteTime.ToLongDateString)
                            AddFoundItem(item_)
                            Application.DoEvents()

                        End With
                        NumOfFiles += 1
                        Application.DoEvents()
                    Next
                Next

                ' Checked once, after all patterns are done; a stop inside the loops has already
                ' returned.
                If Me.stopSrch = True Then Exit Sub

                GetDirs_MultiPattern(lblSpath.Text)

            Else
                For Each item As String In mUserPatterns
                    fileList = dir.GetFiles(item)
                    For Each File As FileInfo In fileList
                        If Not ((FileDate > Date.Today) OrElse File.CreationTime > FileDate) Then Continue For
                        If HasBeenUsed(File.FullName) Then Continue For

                        Dim item_ As ListViewItem
                        With File
                            If Me.stopSrch = True Then
                                OnUI(Sub() pb.Value = 0)
                                Exit Sub
                            End If

                            item_ = New ListViewItem(.Name)
                            If .Name = FindWhat Then
                                item_.UseItemStyleForSubItems = False
                                item_.ForeColor = Color.CornflowerBlue
                                ExactWord = False
                            End If
                            Dim ccp As String = .FullName.Substring(0, .FullName.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
                            If ccp.Length <= 3 Then ccp = "Drive " & ccp

                            If (System.IO.File.GetAttributes(.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                item_.ForeColor = GP.HFC
                            End If
                            If (System.IO.File.GetAttributes(.FullName) And FileAttributes.System) = FileAttributes.System Then
                                item_.ForeColor = GP.SFC
                            End If

                            If GP.CBS = True Then
                                If CBS Mod 2 = 0 Then item_.BackColor = GP.CBC
                                CBS += 1
                            End If

                            item_.SubItems.Add(ccp)
                            item_.SubItems.Add(FormatSize(.Length))
                            item_.SubItems.Add(.LastWriteTime.ToLongDateString)
                            AddFoundItem(item_)
                            Application.DoEvents()

                        End With
                        NumOfFiles += 1
                        Application.DoEvents()
                    Next
                Next


            End If

        Catch ex As Exception
            ' As in the single-pattern entry, errors from the start folder are reported, while
            ' errors in deeper folders are swallowed further down.
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try

        OnUI(Sub() lblsize.Text = GetResourceString("msgReady"))

    End Sub

    ''' <summary>
    ''' Depth-first walk below path. Each child folder is recursed into first and then has its own
    ''' files listed, so deeper folders appear before their parents. For A\B\C, C's files come
    ''' before B's, and A's own files were listed by the caller before this call.
    ''' </summary>
    Private Sub GetDirs(ByVal path As String)

        Dim ImageIndex As Integer = -1

        Dim ChildDirs() As DirectoryInfo

        Try
            If Me.stopSrch = True Then Exit Sub
            Dim dir As New DirectoryInfo(path)
            ' lblSpath shows the folder being walked, so once the walk ends it holds the last
            ' folder visited rather than the start folder.
            OnUI(Sub() lblSpath.Text = path)

            ' If the folder cannot be read, for example for lack of access, its whole subtree is
            ' skipped without a message.
            ChildDirs = dir.GetDirectories

        Catch ex As Exception
            Exit Sub
        End Try

        Try
            ' An exception that reaches this loop ends it, and the remaining sibling folders at
            ' this level are skipped without a message.
            For Each dir As DirectoryInfo In ChildDirs
                If Me.stopSrch = True Then
                    OnUI(Sub() pb.Value = 0)
                    Exit Sub
                End If

                With dir

                    If Me.stopSrch = True Then Exit Sub
                    GetDirs(.FullName)
                    ' A single String argument resolves to the one-argument overload, which lists
                    ' the folder with FullFindWhat.
                    GetFiles(.FullName)
                End With
            Next

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same walk as GetDirs, but each folder is listed with every pattern through
    ''' GetFiles_MultiPattern(Dirpath).
    ''' </summary>
    Private Sub GetDirs_MultiPattern(ByVal path As String)

        Dim ImageIndex As Integer = -1

        Dim ChildDirs() As DirectoryInfo

        Try
            If Me.stopSrch = True Then Exit Sub
            Dim dir As New DirectoryInfo(path)
            OnUI(Sub() lblSpath.Text = path)

            ChildDirs = dir.GetDirectories

        Catch ex As Exception
            Exit Sub
        End Try

        Try
            For Each dir As DirectoryInfo In ChildDirs
                If Me.stopSrch = True Then
                    OnUI(Sub() pb.Value = 0)
                    Exit Sub
                End If

                With dir

                    If Me.stopSrch = True Then Exit Sub
                    GetDirs_MultiPattern(.FullName)
                    ' Passing a String selects the per-folder overload, not the Boolean entry of
                    ' the same name.
                    GetFiles_MultiPattern(.FullName)
                End With
            Next

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Lists one folder with the pattern in FullFindWhat. Unlike the top-folder loops, it builds
    ''' each row under SyncLock lvFiles and polls stopSrch only after a file has been added.
    ''' </summary>
    Private Sub GetFiles(ByVal Dirpath As String)
        If Me.stopSrch = True Then
            OnUI(Sub() pb.Value = 0)
            Exit Sub
        End If

        Dim File As FileInfo
        ' Several search tasks run this at once, so the folder's list is local to each call.
        Dim sFileList As String()

        Try
            Try
                sFileList = Directory.GetFiles(Dirpath, FullFindWhat)
            Catch ex As Exception
                ' A folder that cannot be listed calls EndUpdate on the list view through OnUI and
                ' returns with no rows.
                OnUI(AddressOf lvFiles.EndUpdate)
                Exit Sub
            End Try

            ' The rows go to the window in batches (AddFoundItem), each listed inside BeginUpdate and
            ' EndUpdate.

            For Each fname As String In sFileList
                Dim path As String = fname
                ' Interning gives the path the runtime's pooled string instance before it is
                ' passed to HasBeenUsed and FileInfo.
                path = String.Intern(path)
                ' A file is kept when FileDate lies after today, which turns the filter off, or
                ' when the file was created after FileDate. For example, with FileDate seven days
                ' back, a file created ten days back is dropped and one created two days back is
                ' kept.
                If (FileDate > Date.Today) OrElse IO.File.GetCreationTime(path) > FileDate Then

                    If Not HasBeenUsed(path) Then
                        File = New FileInfo(path)

                        Dim item As ListViewItem
                        With File
                            item = New ListViewItem(.Name)

                            ' The lock on lvFiles covers the colours, the shared CBS stripe
                            ' counter, the row's columns, AddFoundItem and NumOfFiles, so callers
                            ' that take the same lock update these one at a time.
                            SyncLock lvFiles

                                Dim strNoExtension As String = IO.Path.GetFileNameWithoutExtension(.Name)

                                If (System.IO.File.GetAttributes(.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                    item.ForeColor = GP.HFC
                                End If
                                If (System.IO.File.GetAttributes(.FullName) And FileAttributes.System) = FileAttributes.System Then
                                    item.ForeColor = GP.SFC
                                End If

                                If GP.CBS = True Then
                                    If CBS Mod 2 = 0 Then item.BackColor = GP.CBC
                                    CBS += 1
                                End If

                                Dim Dirp As New StringBuilder(100)

                                ' The folder text runs up to and including the last separator:
                                ' "D:\Work\a.txt" gives "D:\Work\".
                                Dirp.Append(.FullName.Substring(0, .FullName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
                                'For the root directories like D:\ the reulst should be 0 because caractere '\' is the caracter 
                                'number 2 .you must insert the word Drive before this caracter
                                If Dirp.Length <= 3 Then Dirp.Insert(0, "Drive ")

                                item.SubItems.Add(Dirp.ToString)
                                item.SubItems.Add(FormatSize(.Length))
                                ' Top-folder rows use the long date, but these use the fixed
                                ' pattern dd/MMMM/yyyy: a two-digit day, the full month name in
                                ' currentCulture and a four-digit year, with "/" replaced by that
                                ' culture's date separator.
                                item.SubItems.Add(.LastWriteTime.ToString("dd/MMMM/yyyy", currentCulture))
                                AddFoundItem(item)

                                NumOfFiles += 1

                            End SyncLock

                        End With
                        ' DoEvents and the stop test run outside the lock and only for files that
                        ' got a row, so a folder whose files are all filtered out is read to the
                        ' end.
                        Application.DoEvents()

                        If Me.stopSrch = True Then
                            OnUI(Sub() pb.Value = 0)
                            Exit Sub
                        End If
                    End If

                End If

            Next

            Application.DoEvents()


        Catch ex As Exception
            ' Any other error ends this folder and sends EndUpdate through OnUI, with no message.
            OnUI(AddressOf lvFiles.EndUpdate)
        End Try
    End Sub

    ''' <summary>
    ''' Same as GetFiles(Dirpath), but with the pattern passed in, so GetFiles_MultiPattern can list
    ''' one folder once per pattern.
    ''' </summary>
    Private Sub GetFiles(ByVal Dirpath As String, ByVal FilePattern As String)
        If Me.stopSrch = True Then
            OnUI(Sub() pb.Value = 0)
            Exit Sub
        End If

        Dim File As FileInfo
        Dim sFileList As String()

        Try
            Try
                sFileList = Directory.GetFiles(Dirpath, FilePattern)
            Catch ex As Exception
                OnUI(AddressOf lvFiles.EndUpdate)
                Exit Sub
            End Try

            For Each fname As String In sFileList
                Dim path As String = fname
                path = String.Intern(path)
                If (FileDate > Date.Today) OrElse IO.File.GetCreationTime(path) > FileDate Then

                    If Not HasBeenUsed(path) Then
                        File = New FileInfo(path)

                        Dim item As ListViewItem
                        With File
                            item = New ListViewItem(.Name)

                            SyncLock lvFiles

                                Dim strNoExtension As String = IO.Path.GetFileNameWithoutExtension(.Name)

                                If (System.IO.File.GetAttributes(.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                    item.ForeColor = GP.HFC
                                End If
                                If (System.IO.File.GetAttributes(.FullName) And FileAttributes.System) = FileAttributes.System Then
                                    item.ForeColor = GP.SFC
                                End If

                                If GP.CBS = True Then
                                    If CBS Mod 2 = 0 Then item.BackColor = GP.CBC
                                    CBS += 1
                                End If

                                Dim Dirp As New StringBuilder(100)

                                Dirp.Append(.FullName.Substring(0, .FullName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
                                'For the root directories like D:\ the reulst should be 0 because caractere '\' is the caracter 
                                'number 2 .you must insert the word Drive before this caracter
                                If Dirp.Length <= 3 Then Dirp.Insert(0, "Drive ")

                                item.SubItems.Add(Dirp.ToString)
                                item.SubItems.Add(FormatSize(.Length))
                                item.SubItems.Add(.LastWriteTime.ToString("dd/MMMM/yyyy", currentCulture))
                                AddFoundItem(item)

                                NumOfFiles += 1

                            End SyncLock

                        End With
                        Application.DoEvents()

                        If Me.stopSrch = True Then
                            OnUI(Sub() pb.Value = 0)
                            Exit Sub
                        End If
                    End If

                End If

            Next

            Application.DoEvents()


        Catch ex As Exception
            OnUI(AddressOf lvFiles.EndUpdate)
        End Try
    End Sub

    ''' <summary>
    ''' Per-folder listing for multi-pattern searches. It calls GetFiles(Dirpath, pattern) for each
    ''' entry of mUserPatterns in order, and each call reads the folder from disk again. After a
    ''' stop, each remaining pattern's call returns at its own first test.
    ''' </summary>
    Private Sub GetFiles_MultiPattern(ByVal Dirpath As String)

        If stopSrch = True Then
            OnUI(Sub() pb.Value = 0)
            Exit Sub
        End If

        Try

            For Each item As String In mUserPatterns
                GetFiles(Dirpath, item)
            Next

        Catch ex As Exception
            OnUI(AddressOf lvFiles.EndUpdate)
        End Try


    End Sub

    ''' <summary>
    ''' Wait callback run on the thread pool. state is cast to the RegisteredWaitHandle of this
    ''' wait, so the wait can be unregistered once the search is done.
    ''' </summary>
    Private Sub WaitCallBProc(ByVal state As Object, ByVal Timedout As Boolean)
        ' A stopped search that ends after the next one has begun must not end that one.
        Dim searchNo As Integer = mSearchNo

        'Search for files here

        If mUserPatternsCount > 0 Then
            ' A positive mUserPatternsCount picks the multi-pattern search. Otherwise the single
            ' pattern in FullFindWhat is passed on, and GetFiles copies it back into FullFindWhat
            ' and Extention.
            GetFiles_MultiPattern(Me.ckbInclude.Checked)
        Else
            GetFiles(FullFindWhat, Me.ckbInclude.Checked)
        End If

        ' This point is reached only after the whole search, including the subfolder walk, has
        ' returned.
        Dim r As RegisteredWaitHandle = CType(state, RegisteredWaitHandle)
        ' The handle is unregistered only when the wait was signalled rather than timed out, and
        ' only when a handle was passed in.
        If Not Timedout AndAlso r IsNot Nothing Then
            r.Unregister(Nothing)
        End If

        ' The GUI is re-enabled only while mSearchNo still equals the number captured on entry.
        If searchNo = mSearchNo Then EnableGUI_OneThread()

    End Sub

#End Region

    ''' <summary>
    ''' Removes every space. The For Each walks the string as it was passed in, while each hit
    ''' removes the first space left in Text, so the number of removals equals the number of spaces:
    ''' "a b c" gives "abc". An empty string comes back unchanged.
    ''' </summary>
    Private Function RemoveWSpaces(ByVal Text As String) As String

        For Each Character As Char In Text
            If Character = " "c Then
                Text = Text.Remove(Text.IndexOf(Character), 1)
            End If
        Next

        Return Text
    End Function

    ''' <summary>
    ''' Removes every '*' the same way RemoveWSpaces removes spaces: "*.txt" gives ".txt" and "*a*"
    ''' gives "a".
    ''' </summary>
    Private Function RemoveSpecial(ByVal Text As String) As String

        For Each Character As Char In Text
            If Character = "*"c Then
                Text = Text.Remove(Text.IndexOf(Character), 1)
            End If
        Next

        Return Text
    End Function

    ''' <summary>
    ''' Formats a count as clock text. With RetrieveInHHMM False, time is read as seconds and split
    ''' into hours, minutes and seconds; with True, it is read as minutes and split into hours and
    ''' minutes. A part below 10 gets a leading "0", and a zero or negative time returns an empty
    ''' string.
    ''' </summary>
    Public Function IntToFormattedStr(ByVal time As Integer, ByVal RetrieveInHHMM As Boolean) As String

        Dim tHH As String = ""
        Dim tMM As String = ""
        Dim tSS As String = ""
        Dim localHour As Integer
        Dim localMinute As Integer
        Dim localSecond As Integer

        If RetrieveInHHMM = False Then

            If time >= 3600 Then

                ' Repeated subtraction works as integer division: 3725 leaves 125, with localHour
                ' at 1.
                While time >= 3600
                    time -= 3600
                    localHour += 1
                End While

                If localHour < 10 Then
                    tHH = "0" + localHour.ToString()
                Else
                    tHH = localHour.ToString
                End If

            End If

            ' Continuing the example, 125 leaves 5, with localMinute at 2.
            If time >= 60 Then
                While time >= 60
                    time -= 60
                    localMinute += 1
                End While

                If localMinute < 10 Then
                    tMM = "0" + localMinute.ToString()
                Else
                    tMM = localMinute.ToString
                End If

            End If

            ' When there is no minutes part, the seconds carry a "00:" prefix, so 45 gives "00:45"
            ' and 5 gives "00:05".
            If time >= 1 Then
                While time >= 1
                    time -= 1
                    localSecond += 1
                End While

                If localSecond < 10 Then
                    If tMM = "" Then
                        tSS = "00:0" + localSecond.ToString
                    Else
                        tSS = "0" + localSecond.ToString
                    End If
                Else
                    If tMM = "" Then
                        tSS = "00:" + localSecond.ToString
                    Else
                        tSS = localSecond.ToString
                    End If
                End If
            End If

            ' Assembly of the parts: 3725 gives "01:02:05", 120 gives "02:00" through the branch
            ' that fills in missing seconds, and under a minute the prefixed seconds are returned
            ' alone.
            If tHH.Equals("") Then
                If tMM.Equals("") Then
                    Return tSS.Trim
                ElseIf tMM <> "" And tSS = "" Then
                    Return (tMM + ":00").Trim
                Else
                    Return (tMM + ":" + tSS).Trim
                End If
            Else
                Return (tHH + ":" + tMM + ":" + tSS).Trim
            End If

        Else

            ' In this mode time is minutes: 125 gives localHour 2 and leaves 5.
            If time >= 60 Then
                While time >= 60
                    time -= 60
                    localHour += 1
                End While

                If localHour < 10 Then
                    tHH = "0" + localHour.ToString()
                Else
                    tHH = localHour.ToString
                End If

            End If

            ' The remaining minutes, 5 in the example, become "05".
            If time >= 1 Then
                While time >= 1
                    time -= 1
                    localMinute += 1
                End While

                If localMinute < 10 Then
                    tMM = "0" + localMinute.ToString()
                Else
                    tMM = localMinute.ToString
                End If

            End If

            ' Under an hour only the minutes are returned, without a colon: 45 gives "45". With
            ' hours and no leftover minutes, "00" is filled in, so 120 gives "02:00" and 125 gives
            ' "02:05".
            If tHH = "" Then
                Return tMM.Trim()
            Else
                If tMM = "" Then tMM = "00"
                Return (tHH + ":" + tMM).Trim()
            End If

        End If

    End Function

#Region " GUI Declaration "

#End Region

End Class
