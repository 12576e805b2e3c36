' Starts and stops file-name searches for the main form, and also handles the form's folder
' browsing, search history, a few menus, closing and the program entry point. Find and
' Find_Optimized both turn the combo text into wildcard patterns (several of them when the text
' holds colons) and compute the creation-date cutoff in FileDate. They then lock the controls, set
' SEARCH and hand the work to a thread-pool callback: WaitCallBProc for Find, Switch for
' Find_Optimized. btnFind_Click picks one of the two by the Optimize box, and btnStop_Click or Esc
' sets stopSrch and restores the controls with the routine that matches OptimizedSrch. FindWhat,
' FullFindWhat, mUserPatterns and mUserPatternsCount are form fields, all set before the callback
' is registered.
#Region "Imports"

Imports System
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports System.Diagnostics
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports PrtLib.IO
Imports WinInterop
#End Region
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    'Find What - Without Mid-chars

#Region "Find"
    ''' <summary>
    ''' Runs a search on one background callback. SEARCH guards against a second search starting
    ''' while one runs, and it is set to True only after the patterns, date cutoff and controls are
    ''' prepared.
    ''' </summary>
    Public Sub Find()
        If SEARCH = True Then
            Return
        End If
        FileDate = Date.Today
        RESET = False
        mJustFinished = False
        Me.OptimizedSrch = False
        TempPath = Me.lblSpath.Text
        ' Each search gets a new number, and the found-files counter label is reset to zero.
        mSearchNo += 1
        NumOfFiles = 0
        lblNum.Text = NumOfFiles.ToString(FoundPattern)

        AutoSelect = True
        ' AutoSelect is True only around this history update and is cleared again once the
        ' controls are locked.
        AddItem()
        mnuReset.Enabled = False
        CBS = 0
        mNewSearch = True
        mnuPath.Enabled = False
        ' A colon separates several patterns; the text is trimmed before it is split.
        FindWhat = cboFindStr.Text.Trim()
        'Multi Pattern Search
        If FindWhat.IndexOf(":") > -1 Then
            Dim vws() As String = FindWhat.Split(":")
            Dim vSB As New StringBuilder(100), mUserPatern As String
            Dim mName As String, mIndexCounter As Integer
            Dim itemColl As New StringCollection
            mIndexCounter = 0
            mUserPatterns.Clear()
            ' Only the first mMaxUserPatterns pieces are kept. Any extra colon-separated patterns
            ' are dropped without notice.
            If vws.Length > mMaxUserPatterns Then
                While mIndexCounter <= mMaxUserPatterns - 1
                    itemColl.Add(vws(mIndexCounter))
                    mIndexCounter += 1
                End While
            Else
                itemColl.AddRange(vws)
            End If

            ' Each piece is widened to a contains-match. "a.txt" becomes "*a*.txt*", ".log"
            ' becomes "*.log*", "ab" becomes "*ab*.*", "ab*" becomes "ab*.*", an empty piece
            ' becomes "*.*", and a piece with both an extension and a star stays as typed.
            For Each mUserPatern In itemColl
                mUserPatern = mUserPatern.Trim
                If Path.HasExtension(mUserPatern) Then
                    If mUserPatern.IndexOf("*") < 0 Then
                        mName = Path.GetFileNameWithoutExtension(mUserPatern)
                        If mName = "" Then
                            mUserPatern = "*" & Path.GetExtension(mUserPatern) & "*"
                        Else
                            mUserPatern = "*" & mName & "*" & Path.GetExtension(mUserPatern) & "*"
                        End If
                    End If
                Else
                    If mUserPatern.IndexOf("*") > -1 Then
                        mUserPatern &= ".*"
                    Else
                        If mUserPatern = "" Then
                            mUserPatern = "*.*"
                        Else
                            mUserPatern = "*" & mUserPatern & "*.*"
                        End If
                    End If
                End If
                Me.mUserPatterns.Add(mUserPatern)
                vSB.Append(mUserPatern)
                vSB.Append(" && ")
            Next
            ' FullFindWhat keeps the raw colon text, while FindWhat becomes the display form. For
            ' "a:b" that display form is "*a*.* && *b*.*".
            mUserPatternsCount = mUserPatterns.Count
            FullFindWhat = FindWhat
            ' Every pattern was followed by " && ", so the last four characters are that trailing
            ' separator.
            vSB.Remove(vSB.Length - 4, 4)
            FindWhat = vSB.ToString
        Else
            ' As in Find_Optimized, a count left from an earlier multi-pattern search must not send
            ' this single-pattern search down the multi-pattern path.
            mUserPatternsCount = 0
            ' A single pattern is widened by the same rules as each multi-pattern piece, and
            ' FindWhat and FullFindWhat end up equal.
            If Path.HasExtension(FindWhat) Then
                If FindWhat.IndexOf("*") > -1 Then
                    FullFindWhat = FindWhat
                Else
                    Dim mFind As String = Path.GetFileNameWithoutExtension(FindWhat)
                    If mFind = "" Then
                        FullFindWhat = "*" & Path.GetExtension(FindWhat) & "*"
                    Else
                        FullFindWhat = "*" & mFind & "*" & Path.GetExtension(FindWhat) & "*"
                    End If
                End If
            Else
                If FindWhat.IndexOf("*") > -1 Then
                    FullFindWhat = FindWhat & ".*"
                Else
                    If FindWhat = "" Then
                        FullFindWhat = "*.*"
                    Else
                        FullFindWhat = "*" & FindWhat & "*.*"
                    End If
                End If
            End If
            FindWhat = FullFindWhat
        End If

        ' The label tests the untrimmed combo text, so text of only spaces gets the file-search
        ' message rather than the all-files one.
        If cboFindStr.Text = "" Then
            lblsize.Text = GetResourceString("msgAllFiles") & " '" & TempPath & "' ..."
        Else
            lblsize.Text = GetResourceString("msgFileSearch") & " '" & FindWhat & "' -> '" & TempPath & "' ..."
        End If
        Try
            FileDate = Date.Today()
            ' FileDate becomes the creation-date cutoff for the chosen range. On day 20 of a
            ' month, ThisWeek gives day 13. In January, ThisMonth gives the same day of the
            ' previous December. DontKnow gives a date one year after today.
            Select Case FileCreated
                Case Form1.DateCreated.Today
                    FileDate = Date.Today
                Case Form1.DateCreated.ThisWeek
                    If FileDate.Day < 8 Then
                        FileDate = FileDate.AddDays(-7)
                    Else
                        FileDate = New Date(FileDate.Year, FileDate.Month, FileDate.Day - 7)
                    End If
                Case Form1.DateCreated.ThisMonth
                    If FileDate.Month = 1 Then
                        FileDate = New Date(FileDate.Year - 1, 12, FileDate.Day)
                    Else
                        FileDate = FileDate.AddMonths(-1)
                    End If
                Case Form1.DateCreated.ThisYear
                    FileDate = FileDate.AddYears(-1)
                Case Form1.DateCreated.SomeYearsAgo
                    FileDate = FileDate.AddYears(-5)
                Case Form1.DateCreated.DontKnow
                    FileDate = FileDate.AddYears(1)
            End Select
        Catch ex As Exception
            ' If building the date fails, the cutoff falls back to one year ahead, the same as
            ' DontKnow.
            FileDate = FileDate.AddYears(1)
        End Try

        ManagePath = ""
        ' Lets the label text paint before the controls are locked.
        Windows.Forms.Application.DoEvents()

        lblSpath.ContextMenu = Nothing


        Me.mnuFile_OpenWith_Editor.Enabled = True
        stopSrch = False
        SEARCH = True
        mnuPreferences.Enabled = False
        btnFind.Visible = False
        btnStop.Visible = True
        Button1.Enabled = False
        cboFindStr.Enabled = False
        cboCreated.Enabled = False
        ckbInclude.Enabled = False
        ckbOptimize.Enabled = False
        mnuSaveResults.Enabled = False
        Me.mnuEdit_Fetch.Enabled = False
        mnuEdit_ClearHold.Enabled = True
        ' Deselecting the previously chosen row may fail if the index no longer exists, so that
        ' failure is ignored.
        If NameInx > -1 Then
            Try
                Me.lvFiles.Items(NameInx).Selected = False
            Catch ex As Exception
            End Try
        End If
        ' The old results and the paths already used are cleared before the worker starts, so rows
        ' from a previous search do not mix in.
        lvFiles.Items.Clear()
        FoundFiles.Clear()
        UsedPaths.Clear()
        mnuOptions.Enabled = False
        ' With no sorter, rows stay in arrival order instead of being re-sorted on every add.
        lvFiles.ListViewItemSorter = Nothing
        popUp = False
        AutoSelect = False
        Windows.Forms.Application.DoEvents()

        ' The worker starts only now that the list, UsedPaths and stopSrch are reset.
        Dim myRWH As RegisteredWaitHandle = Nothing
        Dim myEWH As New AutoResetEvent(False)
        ' The AutoResetEvent is signalled right after registration, so WaitCallBProc runs once on
        ' a thread-pool thread. Timeout.Infinite means it never fires on a timeout, and
        ' executeOnlyOnce ends the registration after that single wait (state is still Nothing
        ' here, so WaitCallBProc cannot unregister it; under Mono a registration holds a pool
        ' thread until it ends).
        myRWH = ThreadPool.RegisterWaitForSingleObject(myEWH, _
            New WaitOrTimerCallback(AddressOf WaitCallBProc), _
            myRWH, Timeout.Infinite, True)
        myEWH.Set()
    End Sub
#End Region

#Region "Find Optimized"
    'Replaces DriveSearch(ByVal mPath As String, ByVal mName As String)
    Public Sub Find_Optimized()
        ' Same guard and pattern building as Find. This mode also consults the search index first
        ' and hands the work to Switch instead of WaitCallBProc.
        If SEARCH = True Then
            Return
        End If
        TempPath = Me.lblSpath.Text
        mJustFinished = False
        Me.OptimizedSrch = True
        mSearchNo += 1
        ' FullFindWhat is cleared here, so it is set only by the pattern code below.
        FullFindWhat = ""
        mNewSearch = True
        SEARCH = True
        RESET = False
        USeFilesOnlyPath = True
        NumOfFiles = 0
        lblNum.Text = NumOfFiles.ToString(FoundPattern)
        AutoSelect = True
        AddItem()
        CBS = 0
        mnuReset.Enabled = False
        mnuPath.Enabled = False
        ' Clearing is wrapped in a Try block, and any failure is ignored so the search can still
        ' start.
        Try
            FoundFiles.Clear()
            UsedPaths.Clear()
            lvFiles.Items.Clear()
        Catch ex As Exception
        End Try
        ManagePath = ""
        'Multi Pattern Search
        FindWhat = cboFindStr.Text.Trim : Dim Find As String
        If FindWhat.IndexOf(":") > -1 Then
            Dim vws() As String = FindWhat.Split(":")
            Dim vSB As New StringBuilder(500), mUserPaterns As String
            Dim mIndexCounter As Integer
            Dim itemColl As New StringCollection
            mIndexCounter = 0
            mUserPatterns.Clear()
            ' Same cap and widening rules as in Find.
            If vws.Length > mMaxUserPatterns Then
                While mIndexCounter <= mMaxUserPatterns - 1
                    itemColl.Add(vws(mIndexCounter))
                    mIndexCounter += 1
                End While
            Else
                itemColl.AddRange(vws)
            End If

            For Each mUserPaterns In itemColl
                mUserPaterns = mUserPaterns.Trim
                If Path.HasExtension(mUserPaterns) Then
                    If mUserPaterns.IndexOf("*") < 0 Then
                        Find = Path.GetFileNameWithoutExtension(mUserPaterns)
                        If Find = "" Then
                            mUserPaterns = "*" & Path.GetExtension(mUserPaterns) & "*"
                        Else
                            mUserPaterns = "*" & Find & "*" & Path.GetExtension(mUserPaterns) & "*"
                        End If
                    End If
                Else
                    If mUserPaterns.IndexOf("*") > -1 Then
                        mUserPaterns &= ".*"
                    Else
                        If mUserPaterns = "" Then
                            mUserPaterns = "*.*"
                        Else
                            mUserPaterns = "*" & mUserPaterns & "*.*"
                        End If
                    End If
                End If
                Me.mUserPatterns.Add(mUserPaterns)
                vSB.Append(mUserPaterns)
                vSB.Append(" && ")
            Next
            mUserPatternsCount = mUserPatterns.Count
            FullFindWhat = FindWhat
            vSB.Remove(vSB.Length - 4, 4)
            FindWhat = vSB.ToString
        Else
            mUserPatternsCount = 0
            If Path.HasExtension(FindWhat) Then
                If FindWhat.IndexOf("*") > -1 Then
                    FullFindWhat = FindWhat
                Else
                    Dim mFind As String = Path.GetFileNameWithoutExtension(FindWhat)
                    If mFind = "" Then
                        FullFindWhat = "*" & Path.GetExtension(FindWhat) & "*"
                    Else
                        FullFindWhat = "*" & mFind & "*" & Path.GetExtension(FindWhat) & "*"
                    End If
                End If
            Else
                If FindWhat.IndexOf("*") > -1 Then
                    FullFindWhat = FindWhat & ".*"
                Else
                    If FindWhat = "" Then
                        FullFindWhat = "*.*"
                    Else
                        FullFindWhat = "*" & FindWhat & "*.*"
                    End If
                End If
            End If
            FindWhat = FullFindWhat
        End If
        ' Same date-cutoff rules as in Find, including the one-year-ahead fallback on failure.
        Try
            FileDate = Date.Today()
            Select Case FileCreated
                Case Form1.DateCreated.Today
                    FileDate = Date.Today
                Case Form1.DateCreated.ThisWeek
                    If FileDate.Day < 8 Then
                        FileDate = FileDate.AddDays(-7)
                    Else
                        FileDate = New Date(FileDate.Year, FileDate.Month, FileDate.Day - 7)
                    End If
                Case Form1.DateCreated.ThisMonth
                    If FileDate.Month = 1 Then
                        FileDate = New Date(FileDate.Year - 1, 12, FileDate.Day)
                    Else
                        FileDate = FileDate.AddMonths(-1)
                    End If
                Case Form1.DateCreated.ThisYear
                    FileDate = FileDate.AddYears(-1)
                Case Form1.DateCreated.SomeYearsAgo
                    FileDate = FileDate.AddYears(-5)
                Case Form1.DateCreated.DontKnow
                    FileDate = FileDate.AddYears(1)
            End Select
        Catch ex As Exception
            FileDate = FileDate.AddYears(1)
        End Try
        Try
            ' Interning makes equal pattern text share one string instance. The empty value is
            ' skipped.
            If FullFindWhat <> "" Then FullFindWhat = [String].Intern(FullFindWhat)
        Catch ex As Exception
        End Try


        Me.lblSpath.Text = GetResourceString("msgInitCom")
        btnFind.Visible = False
        btnStop.Visible = True

        ' While the search runs, Enter stops it because the accept button is now Stop.
        Me.AcceptButton = btnStop
        btnStop.Select()

        mnuPreferences.Enabled = False
        Button1.Enabled = False
        cboFindStr.Enabled = False
        cboCreated.Enabled = False
        ckbInclude.Enabled = False
        ckbOptimize.Enabled = False
        lvFiles.ListViewItemSorter = Nothing
        lblSpath.ContextMenu = Nothing
        Me.mnuFile_OpenWith_Editor.Enabled = True


        Windows.Forms.Application.DoEvents() : popUp = False
        AutoSelect = False : Windows.Forms.Application.DoEvents()
        stopSrch = False

        ' On a single-line If both statements belong to it, so MaximumCount is set only when the
        ' index is first loaded. A previous result stored under the same key is listed at once,
        ' before the live search starts.
        If GP.IndexSearches Then
            If IXS Is Nothing Then LoadIndex() : IXS.MaximumCount = GP.MaxIndexed
            If IXS.ContainsSearch(GetKey()) Then
                Dim s() As String = IXS.Find(GetKey())
                If s IsNot Nothing AndAlso s.Length > 0 Then
                    AddFilesToLV(s)
                End If
            End If
        End If

        If cboFindStr.Text = "" Then
            lblsize.Text = GetResourceString("msgAllFiles") & " '" & TempPath & "' ..."
        Else
            lblsize.Text = 
                GetResourceString("msgFileSearch") & " '" & FindWhat & "' -> '" & TempPath & "' ..."
        End If
        Dim myRWH As RegisteredWaitHandle = Nothing
        Dim myEWH As New AutoResetEvent(False)
        ' Registered the same way as in Find: a timeout of -1 means infinite, and the wait runs
        ' once, so Switch is called a single time right after Set.
        myRWH = ThreadPool.RegisterWaitForSingleObject( _
            myEWH, _
            New WaitOrTimerCallback(AddressOf Switch), _
            myRWH, -1, True)
        myEWH.Set()

        ' The controls are locked a second time after the worker starts, and this mode also
        ' disables the hold menus.
        mnuEdit_Hold.Enabled = False

        mnuPreferences.Enabled = False
        Button1.Enabled = False
        cboFindStr.Enabled = False
        cboCreated.Enabled = False
        ckbInclude.Enabled = False
        ckbOptimize.Enabled = False
        mnuOptions.Enabled = False
        Me.mnuSaveResults.Enabled = False
        Me.mnuEdit_Fetch.Enabled = False
        Me.mnuEdit_ClearHold.Enabled = False
        Windows.Forms.Application.DoEvents()

    End Sub
#End Region

#Region "Add Item"
    ''' <summary>
    ''' Keeps the search history in the combo. A failure is shown in the status label instead of
    ''' being raised.
    ''' </summary>
    Private Sub AddItem()
        Try
            Dim i As Integer
            ' Once the list passes 3000 entries, it is cut back to its first 500, indices 0 to
            ' 499. For example, 3001 entries lose 2501.
            If cboFindStr.Items.Count > 3000 Then For i = cboFindStr.Items.Count - 1 To 500 Step -1 : cboFindStr.Items.RemoveAt(i) : Next : cboFindStr.Refresh()
            If Not NewText = "" Then
                ' New text goes to the top of the list only if its trimmed form is not already
                ' there. When GP.SLet is True, text of one character or less is not stored, and
                ' the stored form is trimmed.
                If Not cboFindStr.Items.Contains(NewText.Trim) Then
                    If GP.SLet = True Then
                        If cboFindStr.Text.Length > 1 Then
                            cboFindStr.Items.Insert(0, NewText.Trim)
                            cboFindStr.Text = cboFindStr.Text.Trim
                        End If
                    Else
                        cboFindStr.Items.Insert(0, NewText)
                        cboFindStr.Text = cboFindStr.Text.Trim
                    End If
                End If
            End If
        Catch ex As Exception
            lblsize.Text = ex.Message
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Button1 Click"
    ''' <summary>
    ''' Lets the user pick the search root, starting the dialog at C:\ and showing no new-folder
    ''' button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            BrowseF.ShowNewFolderButton = False
            BrowseF.Description = GetResourceString("dlgSPathInfo")
            lblsize.Text = GetResourceString("msgBrowsing") : AddItem()
            BrowseF.SelectedPath = "C:\"
            If BrowseF.ShowDialog = DialogResult.OK Then
                lblSpath.Text = BrowseF.SelectedPath
                ' The up-one-level menus are enabled only when the last separator is past index 1.
                ' On a system using "/" as separator, "/home" gives 0 and disables them, while
                ' "/home/user" gives 5 and enables them.
                If Me.lblSpath.Text.LastIndexOf(Path.DirectorySeparatorChar) > 1 Then
                    mnuOneLev.Enabled = True
                    mnuPath_UPOLV.Enabled = True
                Else
                    mnuOneLev.Enabled = False
                    mnuPath_UPOLV.Enabled = False
                End If
                lblsize.Text = GetResourceString("msgReady") : RESET = False
            Else
                lblsize.Text = GetResourceString("msgReady")
            End If
        Catch ex As Exception
            lblsize.Text = ex.Message
        End Try
        ' The new-folder button is restored for other uses of the same dialog.
        BrowseF.ShowNewFolderButton = True
        btnFind.Focus()
    End Sub
#End Region

#Region "Basic MenuItems - Quit, Exit"
    Private Sub mnuFile_Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_Quit.Click
        ' Signals any running search to stop and ends a pending list update before closing.
        Me.stopSrch = True
        Me.lvFiles.EndUpdate()
        Close()
    End Sub

#End Region

#Region "About"
    Private Sub mnuHelp_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_About.Click
        ' MoverActivate is off while the modal About box is open and is set again after it closes.
        Me.MoverActivate = False
        Dim about As New frmAbout(Me.currentCulture)
        about.ShowDialog()
        MoverActivate = True
    End Sub
#End Region

#Region "Gobal UnHanded Error Event"
    ''' <summary>
    ''' Runs the main form. Any exception that escapes the message loop is reported through
    ''' ErrorReprt, and the user is told the program will close.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Dim mMain As New Form1
        Try
            Windows.Forms.Application.Run(mMain)
        Catch ex1 As SEHException
            Dim rpt As New ErrorReprt(mMain, ex1, "External error occured.", CultureInfo.InvariantCulture)
            MessageBox.Show("The program will now shutdown!", "Critical Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex2 As Exception
            Dim rpt2 As New ErrorReprt(mMain, ex2, "Fatal error occured.", CultureInfo.InvariantCulture)
            MessageBox.Show("The program will now shutdown!", "Critical Error", _
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Form1_Closing"
    ''' <summary>
    ''' Stops the search and any data transfer first. If a split or join is running, this close is
    ''' cancelled and the user is asked about each such process in turn, and only a Yes to every
    ''' question ends the program through Application.Exit. When neither process runs, the close
    ''' goes ahead.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        stopSrch = True : ShowWarning = False
        lvFiles.EndUpdate()
        If Me.DataTransfer = True Then CancelTransfer = True
        Dim mtitle As String = GetResourceString("clsmsgExit")
        Dim opt1 As String = GetResourceString("clsOpt#01")
        Dim opt2 As String = GetResourceString("clsOpt#02")
        If Splitting Then
            e.Cancel = True
            Dim i As Integer = MessageBox.Show(GetResourceString("clsSplitProc") & vbCrLf & opt1 & vbCrLf & opt2, mtitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If i = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                If Joining Then
                    Dim ix As Integer = MessageBox.Show(GetResourceString("clsJoinProc") & vbCrLf & opt1 & vbCrLf & opt2, mtitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If ix = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                        Windows.Forms.Application.Exit()
                    End If
                Else
                    Windows.Forms.Application.Exit()
                End If
                Return
            End If
        Else
            If Joining Then
                e.Cancel = True
                Dim ix As Integer = MessageBox.Show(GetResourceString("clsJoinProc") & vbCrLf & opt1 & vbCrLf & opt2, mtitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ix = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                    If Splitting Then
                        ix = -10
                        ix = MessageBox.Show(GetResourceString("clsSplitProc") & vbCrLf & opt1 & vbCrLf & opt2, mtitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If ix = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                            Windows.Forms.Application.Exit()
                        End If
                    Else
                        Windows.Forms.Application.Exit()
                    End If
                End If
            End If
        End If

    End Sub
#End Region

#Region "Optimize"
    Private Sub ckbOptimize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbOptimize.CheckedChanged
        ' Optimized mode always includes what ckbInclude controls, so that box is checked and
        ' locked.
        If ckbOptimize.Checked = True Then
            ckbInclude.Checked = True
            ckbInclude.Enabled = False
            ShowReady(sender, e) : lblsize.Text = GetResourceString("msgReady")
        Else
            ckbInclude.Enabled = True
            lblsize.Text = GetResourceString("msgReady")
        End If

        ' Puts Enter back on Find if an earlier step cleared the accept button.
        If Me.AcceptButton Is Nothing Then Me.AcceptButton = Me.btnFind
    End Sub
#End Region

#Region "Find"
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' When only the unselected text should be searched, the text is cut at the selection
        ' start. For example, "report.txt" with a selection starting at 6 searches "report".
        If GP.OnlyNonSelected AndAlso FindSelection.Lenght > 0 Then
            Me.cboFindStr.Text = Me.cboFindStr.Text.Substring(0, FindSelection.StartIndex)
        End If
        If Me.ckbOptimize.Checked = True Then
            Find_Optimized()
        Else
            Find()
        End If
    End Sub
#End Region

#Region "Stop"
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        stopSrch = True
        If Me.AcceptButton Is Nothing Then Me.AcceptButton = Me.btnFind
        ' The controls are restored by the routine for the mode that started the search, and only
        ' if Find is still hidden, meaning the search has not already restored them.
        If Me.OptimizedSrch = True Then
            If btnFind.Visible = False Then
                EnableGUI()
            End If
        Else
            If btnFind.Visible = False Then
                EnableGUI_OneThread()
            End If
        End If

        ' Ends any list update left open by the stopped search so the list repaints.
        lvFiles.EndUpdate()
    End Sub
    ''' <summary>
    ''' Esc stops a search as the Stop button, the form's CancelButton, does. While the window's
    ''' thread lists rows, Mono's Application.DoEvents hands a key to the focused control without
    ''' the dialog-key step, so the key reaches the form only here, through KeyPreview.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The Visible check means Esc does nothing when no search is running.
        If e.KeyCode = Keys.Escape AndAlso btnStop.Visible Then btnStop.PerformClick()
    End Sub
#End Region


#Region "Show Error - usually for debug"
    ''' <summary>
    ''' Keeps the report in err and calls OnmnuSearchFile_Closed when it closes. MoverActivate is
    ''' switched off before the report opens.
    ''' </summary>
    Private Sub ShowError(ByVal ex As Exception, ByVal aTitle As String)
        Me.MoverActivate = False
        err = New ErrorReprt(Me, ex, aTitle, Me.currentCulture)
        AddHandler err.Closed, AddressOf OnmnuSearchFile_Closed
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the report also gets a separate message besides the title.
    ''' </summary>
    Private Sub ShowError(ByVal ex As Exception, ByVal aTitle As String, ByVal aMessage As String)
        Me.MoverActivate = False
        err = New ErrorReprt(Me, ex, aMessage, aTitle, Me.currentCulture)
        AddHandler err.Closed, AddressOf OnmnuSearchFile_Closed
    End Sub
#End Region

End Class
