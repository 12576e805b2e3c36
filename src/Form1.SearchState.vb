#Region "Imports"
Imports System
Imports Microsoft.Win32
Imports System.Threading
Imports System.Management
Imports System.IO
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Switch "
    ''' <summary>
    ''' Starts the optimized search (Find_Optimized registers it on the thread pool with a one-shot
    ''' event). It splits TempPath into tasks with one of the SplitSrchPath methods: with automatic
    ''' thread control SplitSrchPath35, which picks 3 to 35 threads from the folder counts; otherwise
    ''' the largest one that does not exceed MaxThreads. There is no SplitSrchPath25, so 25 uses
    ''' SplitSrchPath20, the largest that stays within 25 threads. state is not used.
    ''' </summary>
    Private Sub Switch(ByVal state As Object, ByVal timedOut As Boolean)
        ' The split, the queues and the pools change the progress bar and the path label, so they
        ' run on the window's thread (see FillThreadPool35); the tasks they start run on the pool.
        If Me.InvokeRequired Then
            Dim searchNo As Integer = mSearchNo
            OnUI(Sub() If searchNo = mSearchNo Then Switch(state, timedOut))
            Exit Sub
        End If
        Try
            If GP.AutoThreadControl Then
                SplitSrchPath35(TempPath)
            Else
                Select Case MaxThreads
                    Case Is >= ThreadNum_35
                        SplitSrchPath35(TempPath)
                    Case Is >= ThreadNum_30
                        SplitSrchPath30(TempPath)
                    Case Is >= ThreadNum_20
                        SplitSrchPath20(TempPath)
                    Case Is >= ThreadNum_15
                        SplitSrchPath15(TempPath)
                    Case Is >= ThreadNum_10
                        SplitSrchPath10(TempPath)
                    Case Else
                        SplitSrchPath5(TempPath)
                End Select
            End If
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
            stopSrch = True
            EnableGUI()
        End Try
    End Sub
#End Region

#Region " Enable GUI "
    ''' <summary>
    ''' The number of the search that runs or ran last (Find and Find_Optimized count it).
    ''' </summary>
    Private mSearchNo As Integer

    ''' <summary>
    ''' Runs a change to the window's controls on the window's thread. The search tasks run on pool
    ''' threads, and under Mono two threads that change controls at once corrupt libgdiplus.
    ''' Changes from a pool thread are queued in order; after the window is gone they are dropped.
    ''' </summary>
    Private Sub OnUI(ByVal change As MethodInvoker)
        If Me.InvokeRequired Then
            Try
                If Not Me.IsDisposed Then Me.BeginInvoke(change)
            Catch ex As InvalidOperationException
            End Try
        Else
            change()
        End If
    End Sub

    ''' <summary>
    ''' Restores the window after an optimized search. The pool threads call it when the last task
    ''' ends or a stop is seen, Stop and Reset call it on the window's thread, so it may run several
    ''' times for one search: it always runs on the window's thread, a call queued by the tasks of
    ''' an earlier search is dropped, and only the first call after a search that ran to its end
    ''' stores that search in the index (GP.IndexSearches).
    ''' </summary>
    Friend Sub EnableGUI()
        If Me.InvokeRequired Then
            Dim searchNo As Integer = mSearchNo
            OnUI(Sub() If searchNo = mSearchNo Then EnableGUI())
            Exit Sub
        End If
        If SEARCH AndAlso Not stopSrch AndAlso GP.IndexSearches Then StoreSearch()
        RestoreGUI()
    End Sub

    ''' <summary>
    ''' Restores the window after a one-thread search (end of WaitCallBProc, or Stop). It runs on the
    ''' window's thread and may run more than once.
    ''' </summary>
    Friend Sub EnableGUI_OneThread()
        If Me.InvokeRequired Then
            Dim searchNo As Integer = mSearchNo
            OnUI(Sub() If searchNo = mSearchNo Then EnableGUI_OneThread())
            Exit Sub
        End If
        RestoreGUI()
    End Sub

    ''' <summary>
    ''' Undoes what Find and Find_Optimized change while a search runs.
    ''' </summary>
    Private Sub RestoreGUI()
        AddPendingItems()
        SEARCH = False
        btnFind.Visible = True
        btnStop.Visible = False
        Me.AcceptButton = btnFind
        ' The workers show the folder they scan in the path label.
        If TempPath <> "" Then lblSpath.Text = TempPath
        lblSpath.ContextMenu = cmPaths
        mnuPreferences.Enabled = True
        Button1.Enabled = True
        cboFindStr.Enabled = True
        cboCreated.Enabled = True
        ckbOptimize.Enabled = True
        ' Optimized mode keeps Include subfolders on and locked.
        ckbInclude.Enabled = Not ckbOptimize.Checked
        mnuOptions.Enabled = True
        mnuReset.Enabled = True
        mnuPath.Enabled = True
        mnuEdit_Fetch.Enabled = File.Exists(HoldPath)
        mnuEdit_ClearHold.Enabled = mnuEdit_Fetch.Enabled
        mnuSaveResults.Enabled = lvFiles.Items.Count > 0
        mnuEdit_Hold.Enabled = mnuSaveResults.Enabled
        ' As at the end of Fetch: with rows listed and none selected, the selection commands open.
        mnuEdit_SelByName.Enabled = mnuSaveResults.Enabled
        mnuEdit_SelBySize.Enabled = mnuSaveResults.Enabled
        mnuEdit_SelByAtrr.Enabled = mnuSaveResults.Enabled
        mnuEdit_SelAll.Enabled = mnuSaveResults.Enabled
        mnuEdit_SelInvert.Enabled = mnuSaveResults.Enabled
        lvFiles.EndUpdate()
        pb.Value = 0
        lblNum.Text = lvFiles.Items.Count.ToString(FoundPattern)
        lblsize.Text = GetResourceString("msgReady")
        mJustFinished = True
    End Sub

    ''' <summary>
    ''' Stores the files of the finished search under GetKey() and saves the index. UsedPaths holds
    ''' every listed file (and the folders the split looked at, which are left out here).
    ''' </summary>
    Private Sub StoreSearch()
        Dim files As New ArrayList
        For Each p As String In UsedPaths
            If File.Exists(p) Then files.Add(p)
        Next
        If IXS Is Nothing Then LoadIndex()
        IXS.Add(GetKey(), CType(files.ToArray(GetType(String)), String()))
        SaveIndex()
    End Sub

    ''' <summary>Found rows, each with its search's number, not yet handed to the window.</summary>
    Private mPendingItems As New List(Of KeyValuePair(Of Integer, ListViewItem))
    ''' <summary>Whether a call to AddPendingItems is queued, and when rows were last listed.</summary>
    Private mListingQueued As Boolean, mListedAt As Date

    ''' <summary>
    ''' Adds a found file's row on the window's thread, in the order the tasks found the files;
    ''' EnableGUI, queued the same way after the last task, runs after every row is in. Under Mono
    ''' each call to the window costs more than a row, and a key press waits behind the queued
    ''' calls, so the rows that gather while the window is busy go in at once, with the count.
    ''' Rows that the window's thread finds itself (FillPathsCollection, or the index in AddFile)
    ''' go in every 200 ms, and the last of them when the search ends (RestoreGUI).
    ''' </summary>
    Private Sub AddFoundItem(ByVal item As ListViewItem)
        SyncLock mPendingItems
            mPendingItems.Add(New KeyValuePair(Of Integer, ListViewItem)(mSearchNo, item))
            If mListingQueued OrElse (Not Me.InvokeRequired AndAlso Date.UtcNow < mListedAt.AddMilliseconds(200)) Then Exit Sub
            mListingQueued = True
        End SyncLock
        OnUI(AddressOf AddPendingItems)
    End Sub

    ''' <summary>Lists the gathered rows of the running search; those of a stopped or older one are dropped.</summary>
    Private Sub AddPendingItems()
        Dim items() As ListViewItem
        SyncLock mPendingItems
            items = mPendingItems.Where(Function(p) p.Key = mSearchNo).Select(Function(p) p.Value).ToArray()
            mPendingItems.Clear()
            mListingQueued = False
            mListedAt = Date.UtcNow
        End SyncLock
        If stopSrch Then Exit Sub
        ' One by one: Mono's AddRange lays the whole list out again after its own EndUpdate.
        lvFiles.BeginUpdate()
        For Each item As ListViewItem In items
            lvFiles.Items.Add(item)
        Next
        lvFiles.EndUpdate()
        lblNum.Text = lvFiles.Items.Count.ToString(FoundPattern)
    End Sub
#End Region

#Region " Thread Pools 10-25 "
    ''' <summary>
    ''' Same steps as FillThreadPool30, with 10 waits on TaskInfos_10. Each order below sets every
    ''' event exactly once; an unmatched GP.Algoritm sets none.
    ''' </summary>
    Private Sub FillThreadPool10()
        EnableNum = 0
        Dim Wh1 As New AutoResetEvent(False)
        Dim Wh2 As New AutoResetEvent(False)
        Dim Wh3 As New AutoResetEvent(False)
        Dim Wh4 As New AutoResetEvent(False)
        Dim Wh5 As New AutoResetEvent(False)
        Dim Wh6 As New AutoResetEvent(False)
        Dim Wh7 As New AutoResetEvent(False)
        Dim Wh8 As New AutoResetEvent(False)
        Dim Wh9 As New AutoResetEvent(False)
        Dim Wh10 As New AutoResetEvent(False)

        TaskInfos_10(0).Handle = ThreadPool.RegisterWaitForSingleObject(Wh1, AddressOf WaitProc, TaskInfos_10(0), -1, True)
        TaskInfos_10(1).Handle = ThreadPool.RegisterWaitForSingleObject(Wh2, AddressOf WaitProc, TaskInfos_10(1), -1, True)
        TaskInfos_10(2).Handle = ThreadPool.RegisterWaitForSingleObject(Wh3, AddressOf WaitProc, TaskInfos_10(2), -1, True)
        TaskInfos_10(3).Handle = ThreadPool.RegisterWaitForSingleObject(Wh4, AddressOf WaitProc, TaskInfos_10(3), -1, True)
        TaskInfos_10(4).Handle = ThreadPool.RegisterWaitForSingleObject(Wh5, AddressOf WaitProc, TaskInfos_10(4), -1, True)

        TaskInfos_10(5).Handle = ThreadPool.RegisterWaitForSingleObject(Wh6, AddressOf WaitProc, TaskInfos_10(5), -1, True)
        TaskInfos_10(6).Handle = ThreadPool.RegisterWaitForSingleObject(Wh7, AddressOf WaitProc, TaskInfos_10(6), -1, True)
        TaskInfos_10(7).Handle = ThreadPool.RegisterWaitForSingleObject(Wh8, AddressOf WaitProc, TaskInfos_10(7), -1, True)
        TaskInfos_10(8).Handle = ThreadPool.RegisterWaitForSingleObject(Wh9, AddressOf WaitProc, TaskInfos_10(8), -1, True)
        TaskInfos_10(9).Handle = ThreadPool.RegisterWaitForSingleObject(Wh10, AddressOf WaitProc, TaskInfos_10(9), -1, True)
        System.Threading.Thread.Sleep(100)
        lblSpath.Text = TempPath
        Select Case GP.Algoritm
            Case TM.v_Norm
                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()

                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()
            Case TM.v_Reverced
                Wh10.Set()
                Wh9.Set()
                Wh8.Set()
                Wh7.Set()
                Wh6.Set()

                Wh5.Set()
                Wh4.Set()
                Wh3.Set()
                Wh2.Set()
                Wh1.Set()
            ' In blocks: 6 to 10, 1 to 5.
            Case TM.v_Mixed_A
                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()

                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()
            ' A fixed scattered order: 1, 4, 7, 10, 3, 6, 9, 2, 5, 8.
            Case TM.v_Mixed_B
                Wh1.Set()
                Wh4.Set()
                Wh7.Set()
                Wh10.Set()
                Wh3.Set()

                Wh6.Set()
                Wh9.Set()
                Wh2.Set()
                Wh5.Set()
                Wh8.Set()
        End Select
    End Sub

    ''' <summary>
    ''' Same steps as FillThreadPool30, with 15 waits on TaskInfos_15. Each order below sets every
    ''' event exactly once; an unmatched GP.Algoritm sets none.
    ''' </summary>
    Private Sub FillThreadPool15()
        EnableNum = 0
        Dim Wh1 As New AutoResetEvent(False)
        Dim Wh2 As New AutoResetEvent(False)
        Dim Wh3 As New AutoResetEvent(False)
        Dim Wh4 As New AutoResetEvent(False)
        Dim Wh5 As New AutoResetEvent(False)
        Dim Wh6 As New AutoResetEvent(False)
        Dim Wh7 As New AutoResetEvent(False)
        Dim Wh8 As New AutoResetEvent(False)
        Dim Wh9 As New AutoResetEvent(False)
        Dim Wh10 As New AutoResetEvent(False)
        Dim Wh11 As New AutoResetEvent(False)
        Dim Wh12 As New AutoResetEvent(False)
        Dim Wh13 As New AutoResetEvent(False)
        Dim Wh14 As New AutoResetEvent(False)
        Dim Wh15 As New AutoResetEvent(False)

        TaskInfos_15(0).Handle = ThreadPool.RegisterWaitForSingleObject(Wh1, AddressOf WaitProc, TaskInfos_15(0), -1, True)
        TaskInfos_15(1).Handle = ThreadPool.RegisterWaitForSingleObject(Wh2, AddressOf WaitProc, TaskInfos_15(1), -1, True)
        TaskInfos_15(2).Handle = ThreadPool.RegisterWaitForSingleObject(Wh3, AddressOf WaitProc, TaskInfos_15(2), -1, True)
        TaskInfos_15(3).Handle = ThreadPool.RegisterWaitForSingleObject(Wh4, AddressOf WaitProc, TaskInfos_15(3), -1, True)
        TaskInfos_15(4).Handle = ThreadPool.RegisterWaitForSingleObject(Wh5, AddressOf WaitProc, TaskInfos_15(4), -1, True)

        TaskInfos_15(5).Handle = ThreadPool.RegisterWaitForSingleObject(Wh6, AddressOf WaitProc, TaskInfos_15(5), -1, True)
        TaskInfos_15(6).Handle = ThreadPool.RegisterWaitForSingleObject(Wh7, AddressOf WaitProc, TaskInfos_15(6), -1, True)
        TaskInfos_15(7).Handle = ThreadPool.RegisterWaitForSingleObject(Wh8, AddressOf WaitProc, TaskInfos_15(7), -1, True)
        TaskInfos_15(8).Handle = ThreadPool.RegisterWaitForSingleObject(Wh9, AddressOf WaitProc, TaskInfos_15(8), -1, True)
        TaskInfos_15(9).Handle = ThreadPool.RegisterWaitForSingleObject(Wh10, AddressOf WaitProc, TaskInfos_15(9), -1, True)

        TaskInfos_15(10).Handle = ThreadPool.RegisterWaitForSingleObject(Wh11, AddressOf WaitProc, TaskInfos_15(10), -1, True)
        TaskInfos_15(11).Handle = ThreadPool.RegisterWaitForSingleObject(Wh12, AddressOf WaitProc, TaskInfos_15(11), -1, True)
        TaskInfos_15(12).Handle = ThreadPool.RegisterWaitForSingleObject(Wh13, AddressOf WaitProc, TaskInfos_15(12), -1, True)
        TaskInfos_15(13).Handle = ThreadPool.RegisterWaitForSingleObject(Wh14, AddressOf WaitProc, TaskInfos_15(13), -1, True)
        TaskInfos_15(14).Handle = ThreadPool.RegisterWaitForSingleObject(Wh15, AddressOf WaitProc, TaskInfos_15(14), -1, True)
        System.Threading.Thread.Sleep(100)
        lblSpath.Text = TempPath
        Select Case GP.Algoritm
            Case TM.v_Norm
                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()

                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()

                Wh11.Set()
                Wh12.Set()
                Wh13.Set()
                Wh14.Set()
                Wh15.Set()
            Case TM.v_Reverced
                Wh15.Set()
                Wh14.Set()
                Wh13.Set()
                Wh12.Set()
                Wh11.Set()

                Wh10.Set()
                Wh9.Set()
                Wh8.Set()
                Wh7.Set()
                Wh6.Set()

                Wh5.Set()
                Wh4.Set()
                Wh3.Set()
                Wh2.Set()
                Wh1.Set()
            ' In blocks: 11 to 15, 1 to 10.
            Case TM.v_Mixed_A
                Wh11.Set()
                Wh12.Set()
                Wh13.Set()
                Wh14.Set()
                Wh15.Set()

                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()

                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()
            ' A fixed scattered order: 1, 5, 9, 13, 2, 6, 10, 14, 3, 7, 11, 15, 4, 8, 12.
            Case TM.v_Mixed_B
                Wh1.Set()
                Wh5.Set()
                Wh9.Set()
                Wh13.Set()
                Wh2.Set()

                Wh6.Set()
                Wh10.Set()
                Wh14.Set()
                Wh3.Set()
                Wh7.Set()

                Wh11.Set()
                Wh15.Set()
                Wh4.Set()
                Wh8.Set()
                Wh12.Set()
        End Select
    End Sub

    ''' <summary>
    ''' Same steps as FillThreadPool30, with 20 waits on TaskInfos_20. Each order below sets every
    ''' event exactly once; an unmatched GP.Algoritm sets none.
    ''' </summary>
    Private Sub FillThreadPool20()
        EnableNum = 0
        Dim Wh1 As New AutoResetEvent(False)
        Dim Wh2 As New AutoResetEvent(False)
        Dim Wh3 As New AutoResetEvent(False)
        Dim Wh4 As New AutoResetEvent(False)
        Dim Wh5 As New AutoResetEvent(False)
        Dim Wh6 As New AutoResetEvent(False)
        Dim Wh7 As New AutoResetEvent(False)
        Dim Wh8 As New AutoResetEvent(False)
        Dim Wh9 As New AutoResetEvent(False)
        Dim Wh10 As New AutoResetEvent(False)
        Dim Wh11 As New AutoResetEvent(False)
        Dim Wh12 As New AutoResetEvent(False)
        Dim Wh13 As New AutoResetEvent(False)
        Dim Wh14 As New AutoResetEvent(False)
        Dim Wh15 As New AutoResetEvent(False)
        Dim Wh16 As New AutoResetEvent(False)
        Dim Wh17 As New AutoResetEvent(False)
        Dim Wh18 As New AutoResetEvent(False)
        Dim Wh19 As New AutoResetEvent(False)
        Dim Wh20 As New AutoResetEvent(False)

        TaskInfos_20(0).Handle = ThreadPool.RegisterWaitForSingleObject(Wh1, AddressOf WaitProc, TaskInfos_20(0), -1, True)
        TaskInfos_20(1).Handle = ThreadPool.RegisterWaitForSingleObject(Wh2, AddressOf WaitProc, TaskInfos_20(1), -1, True)
        TaskInfos_20(2).Handle = ThreadPool.RegisterWaitForSingleObject(Wh3, AddressOf WaitProc, TaskInfos_20(2), -1, True)
        TaskInfos_20(3).Handle = ThreadPool.RegisterWaitForSingleObject(Wh4, AddressOf WaitProc, TaskInfos_20(3), -1, True)
        TaskInfos_20(4).Handle = ThreadPool.RegisterWaitForSingleObject(Wh5, AddressOf WaitProc, TaskInfos_20(4), -1, True)

        TaskInfos_20(5).Handle = ThreadPool.RegisterWaitForSingleObject(Wh6, AddressOf WaitProc, TaskInfos_20(5), -1, True)
        TaskInfos_20(6).Handle = ThreadPool.RegisterWaitForSingleObject(Wh7, AddressOf WaitProc, TaskInfos_20(6), -1, True)
        TaskInfos_20(7).Handle = ThreadPool.RegisterWaitForSingleObject(Wh8, AddressOf WaitProc, TaskInfos_20(7), -1, True)
        TaskInfos_20(8).Handle = ThreadPool.RegisterWaitForSingleObject(Wh9, AddressOf WaitProc, TaskInfos_20(8), -1, True)
        TaskInfos_20(9).Handle = ThreadPool.RegisterWaitForSingleObject(Wh10, AddressOf WaitProc, TaskInfos_20(9), -1, True)

        TaskInfos_20(10).Handle = ThreadPool.RegisterWaitForSingleObject(Wh11, AddressOf WaitProc, TaskInfos_20(10), -1, True)
        TaskInfos_20(11).Handle = ThreadPool.RegisterWaitForSingleObject(Wh12, AddressOf WaitProc, TaskInfos_20(11), -1, True)
        TaskInfos_20(12).Handle = ThreadPool.RegisterWaitForSingleObject(Wh13, AddressOf WaitProc, TaskInfos_20(12), -1, True)
        TaskInfos_20(13).Handle = ThreadPool.RegisterWaitForSingleObject(Wh14, AddressOf WaitProc, TaskInfos_20(13), -1, True)
        TaskInfos_20(14).Handle = ThreadPool.RegisterWaitForSingleObject(Wh15, AddressOf WaitProc, TaskInfos_20(14), -1, True)

        TaskInfos_20(15).Handle = ThreadPool.RegisterWaitForSingleObject(Wh16, AddressOf WaitProc, TaskInfos_20(15), -1, True)
        TaskInfos_20(16).Handle = ThreadPool.RegisterWaitForSingleObject(Wh17, AddressOf WaitProc, TaskInfos_20(16), -1, True)
        TaskInfos_20(17).Handle = ThreadPool.RegisterWaitForSingleObject(Wh18, AddressOf WaitProc, TaskInfos_20(17), -1, True)
        TaskInfos_20(18).Handle = ThreadPool.RegisterWaitForSingleObject(Wh19, AddressOf WaitProc, TaskInfos_20(18), -1, True)
        TaskInfos_20(19).Handle = ThreadPool.RegisterWaitForSingleObject(Wh20, AddressOf WaitProc, TaskInfos_20(19), -1, True)
        System.Threading.Thread.Sleep(100)
        lblSpath.Text = TempPath
        Select Case GP.Algoritm
            Case TM.v_Norm
                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()

                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()

                Wh11.Set()
                Wh12.Set()
                Wh13.Set()
                Wh14.Set()
                Wh15.Set()

                Wh16.Set()
                Wh17.Set()
                Wh18.Set()
                Wh19.Set()
                Wh20.Set()
            Case TM.v_Reverced
                Wh20.Set()
                Wh19.Set()
                Wh18.Set()
                Wh17.Set()
                Wh16.Set()

                Wh15.Set()
                Wh14.Set()
                Wh13.Set()
                Wh12.Set()
                Wh11.Set()

                Wh10.Set()
                Wh9.Set()
                Wh8.Set()
                Wh7.Set()
                Wh6.Set()

                Wh5.Set()
                Wh4.Set()
                Wh3.Set()
                Wh2.Set()
                Wh1.Set()
            ' In blocks: 11 to 15, 1 to 5, 16 to 20, 6 to 10.
            Case TM.v_Mixed_A
                Wh11.Set()
                Wh12.Set()
                Wh13.Set()
                Wh14.Set()
                Wh15.Set()

                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()

                Wh16.Set()
                Wh17.Set()
                Wh18.Set()
                Wh19.Set()
                Wh20.Set()

                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()
            ' A fixed scattered order: 1, 8, 15, 2, 9, 16, 3, 10, 17, 4, 11, 18, 5, 12, 19, 6, 13,
            ' 20, 7, 14.
            Case TM.v_Mixed_B
                Wh1.Set()
                Wh8.Set()
                Wh15.Set()
                Wh2.Set()
                Wh9.Set()

                Wh16.Set()
                Wh3.Set()
                Wh10.Set()
                Wh17.Set()
                Wh4.Set()

                Wh11.Set()
                Wh18.Set()
                Wh5.Set()
                Wh12.Set()
                Wh19.Set()

                Wh6.Set()
                Wh13.Set()
                Wh20.Set()
                Wh7.Set()
                Wh14.Set()
        End Select
    End Sub

    ''' <summary>
    ''' Same steps as FillThreadPool30, with 25 waits on TaskInfos_25. Each order below sets every
    ''' event exactly once; an unmatched GP.Algoritm sets none.
    ''' </summary>
    Private Sub FillThreadPool25()
        EnableNum = 0
        Dim Wh1 As New AutoResetEvent(False)
        Dim Wh2 As New AutoResetEvent(False)
        Dim Wh3 As New AutoResetEvent(False)
        Dim Wh4 As New AutoResetEvent(False)
        Dim Wh5 As New AutoResetEvent(False)
        Dim Wh6 As New AutoResetEvent(False)
        Dim Wh7 As New AutoResetEvent(False)
        Dim Wh8 As New AutoResetEvent(False)
        Dim Wh9 As New AutoResetEvent(False)
        Dim Wh10 As New AutoResetEvent(False)
        Dim Wh11 As New AutoResetEvent(False)
        Dim Wh12 As New AutoResetEvent(False)
        Dim Wh13 As New AutoResetEvent(False)
        Dim Wh14 As New AutoResetEvent(False)
        Dim Wh15 As New AutoResetEvent(False)
        Dim Wh16 As New AutoResetEvent(False)
        Dim Wh17 As New AutoResetEvent(False)
        Dim Wh18 As New AutoResetEvent(False)
        Dim Wh19 As New AutoResetEvent(False)
        Dim Wh20 As New AutoResetEvent(False)
        Dim Wh21 As New AutoResetEvent(False)
        Dim Wh22 As New AutoResetEvent(False)
        Dim Wh23 As New AutoResetEvent(False)
        Dim Wh24 As New AutoResetEvent(False)
        Dim Wh25 As New AutoResetEvent(False)

        TaskInfos_25(0).Handle = ThreadPool.RegisterWaitForSingleObject(Wh1, AddressOf WaitProc, TaskInfos_25(0), -1, True)
        TaskInfos_25(1).Handle = ThreadPool.RegisterWaitForSingleObject(Wh2, AddressOf WaitProc, TaskInfos_25(1), -1, True)
        TaskInfos_25(2).Handle = ThreadPool.RegisterWaitForSingleObject(Wh3, AddressOf WaitProc, TaskInfos_25(2), -1, True)
        TaskInfos_25(3).Handle = ThreadPool.RegisterWaitForSingleObject(Wh4, AddressOf WaitProc, TaskInfos_25(3), -1, True)
        TaskInfos_25(4).Handle = ThreadPool.RegisterWaitForSingleObject(Wh5, AddressOf WaitProc, TaskInfos_25(4), -1, True)

        TaskInfos_25(5).Handle = ThreadPool.RegisterWaitForSingleObject(Wh6, AddressOf WaitProc, TaskInfos_25(5), -1, True)
        TaskInfos_25(6).Handle = ThreadPool.RegisterWaitForSingleObject(Wh7, AddressOf WaitProc, TaskInfos_25(6), -1, True)
        TaskInfos_25(7).Handle = ThreadPool.RegisterWaitForSingleObject(Wh8, AddressOf WaitProc, TaskInfos_25(7), -1, True)
        TaskInfos_25(8).Handle = ThreadPool.RegisterWaitForSingleObject(Wh9, AddressOf WaitProc, TaskInfos_25(8), -1, True)
        TaskInfos_25(9).Handle = ThreadPool.RegisterWaitForSingleObject(Wh10, AddressOf WaitProc, TaskInfos_25(9), -1, True)

        TaskInfos_25(10).Handle = ThreadPool.RegisterWaitForSingleObject(Wh11, AddressOf WaitProc, TaskInfos_25(10), -1, True)
        TaskInfos_25(11).Handle = ThreadPool.RegisterWaitForSingleObject(Wh12, AddressOf WaitProc, TaskInfos_25(11), -1, True)
        TaskInfos_25(12).Handle = ThreadPool.RegisterWaitForSingleObject(Wh13, AddressOf WaitProc, TaskInfos_25(12), -1, True)
        TaskInfos_25(13).Handle = ThreadPool.RegisterWaitForSingleObject(Wh14, AddressOf WaitProc, TaskInfos_25(13), -1, True)
        TaskInfos_25(14).Handle = ThreadPool.RegisterWaitForSingleObject(Wh15, AddressOf WaitProc, TaskInfos_25(14), -1, True)

        TaskInfos_25(15).Handle = ThreadPool.RegisterWaitForSingleObject(Wh16, AddressOf WaitProc, TaskInfos_25(15), -1, True)
        TaskInfos_25(16).Handle = ThreadPool.RegisterWaitForSingleObject(Wh17, AddressOf WaitProc, TaskInfos_25(16), -1, True)
        TaskInfos_25(17).Handle = ThreadPool.RegisterWaitForSingleObject(Wh18, AddressOf WaitProc, TaskInfos_25(17), -1, True)
        TaskInfos_25(18).Handle = ThreadPool.RegisterWaitForSingleObject(Wh19, AddressOf WaitProc, TaskInfos_25(18), -1, True)
        TaskInfos_25(19).Handle = ThreadPool.RegisterWaitForSingleObject(Wh20, AddressOf WaitProc, TaskInfos_25(19), -1, True)

        TaskInfos_25(20).Handle = ThreadPool.RegisterWaitForSingleObject(Wh21, AddressOf WaitProc, TaskInfos_25(20), -1, True)
        TaskInfos_25(21).Handle = ThreadPool.RegisterWaitForSingleObject(Wh22, AddressOf WaitProc, TaskInfos_25(21), -1, True)
        TaskInfos_25(22).Handle = ThreadPool.RegisterWaitForSingleObject(Wh23, AddressOf WaitProc, TaskInfos_25(22), -1, True)
        TaskInfos_25(23).Handle = ThreadPool.RegisterWaitForSingleObject(Wh24, AddressOf WaitProc, TaskInfos_25(23), -1, True)
        TaskInfos_25(24).Handle = ThreadPool.RegisterWaitForSingleObject(Wh25, AddressOf WaitProc, TaskInfos_25(24), -1, True)
        System.Threading.Thread.Sleep(100)
        lblSpath.Text = TempPath
        Select Case GP.Algoritm
            Case TM.v_Norm
                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()

                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()

                Wh11.Set()
                Wh12.Set()
                Wh13.Set()
                Wh14.Set()
                Wh15.Set()

                Wh16.Set()
                Wh17.Set()
                Wh18.Set()
                Wh19.Set()
                Wh20.Set()

                Wh21.Set()
                Wh22.Set()
                Wh23.Set()
                Wh24.Set()
                Wh25.Set()
            Case TM.v_Reverced
                Wh25.Set()
                Wh24.Set()
                Wh23.Set()
                Wh22.Set()
                Wh21.Set()

                Wh20.Set()
                Wh19.Set()
                Wh18.Set()
                Wh17.Set()
                Wh16.Set()

                Wh15.Set()
                Wh14.Set()
                Wh13.Set()
                Wh12.Set()
                Wh11.Set()

                Wh10.Set()
                Wh9.Set()
                Wh8.Set()
                Wh7.Set()
                Wh6.Set()

                Wh5.Set()
                Wh4.Set()
                Wh3.Set()
                Wh2.Set()
                Wh1.Set()
            ' In blocks: 21 to 25, 1 to 10, 16 to 20, 11 to 15.
            Case TM.v_Mixed_A
                Wh21.Set()
                Wh22.Set()
                Wh23.Set()
                Wh24.Set()
                Wh25.Set()

                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()
                Wh5.Set()

                Wh6.Set()
                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()

                Wh16.Set()
                Wh17.Set()
                Wh18.Set()
                Wh19.Set()
                Wh20.Set()

                Wh11.Set()
                Wh12.Set()
                Wh13.Set()
                Wh14.Set()
                Wh15.Set()
            ' A fixed scattered order: 1, 8, 15, 22, 4, 11, 18, 25, 7, 14, 21, 3, 10, 17, 24, 6, 13,
            ' 20, 2, 9, 16, 23, 5, 12, 19.
            Case TM.v_Mixed_B
                Wh1.Set()
                Wh8.Set()
                Wh15.Set()
                Wh22.Set()
                Wh4.Set()

                Wh11.Set()
                Wh18.Set()
                Wh25.Set()
                Wh7.Set()
                Wh14.Set()

                Wh21.Set()
                Wh3.Set()
                Wh10.Set()
                Wh17.Set()
                Wh24.Set()

                Wh6.Set()
                Wh13.Set()
                Wh20.Set()
                Wh2.Set()
                Wh9.Set()

                Wh16.Set()
                Wh23.Set()
                Wh5.Set()
                Wh12.Set()
                Wh19.Set()
        End Select
    End Sub
#End Region

#Region " Optimize "
    ''' <summary>
    ''' Called by ckbOptimize_CheckedChanged when Optimize is turned on (also while the form is
    ''' built, since the box starts checked), which then sets the ready text again. Like the other
    ''' status-only handlers (mnuFile_OpenWith_Click) it only shows the ready text.
    ''' </summary>
    Private Sub ShowReady(ByVal sender As Object, ByVal e As EventArgs)
        lblsize.Text = GetResourceString("msgReady")
    End Sub
#End Region

#Region " Search path "
    ''' <summary>
    ''' Shows a new search path and turns the one-level-up items on when it has a parent folder.
    ''' </summary>
    Private Sub SetSearchPath(ByVal newPath As String)
        lblSpath.Text = newPath
        Dim up As Boolean = False
        Try
            up = Not New DirectoryInfo(newPath).Parent Is Nothing
        Catch ex As Exception
        End Try
        mnuOneLev.Enabled = up
        mnuPath_UPOLV.Enabled = up
        lblsize.Text = GetResourceString("msgReady") : RESET = False
    End Sub

    Private Sub mnuCD_C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCD_C.Click
        SetSearchPath("C:\")
        ' A drive root has no parent.
        mnuOneLev.Enabled = False
        mnuPath_UPOLV.Enabled = False
    End Sub

    Private Sub mnuCD_D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCD_D.Click
        SetSearchPath("D:\")
        mnuOneLev.Enabled = False
        mnuPath_UPOLV.Enabled = False
    End Sub

    ''' <summary>
    ''' The hidden shortcut items (Ctrl+Shift+C / Ctrl+Shift+D). Their shortcuts work while the Path
    ''' menu is disabled, so they do nothing during a search.
    ''' </summary>
    Private Sub cdc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cdc.Click
        If Not SEARCH Then mnuCD_C.PerformClick()
    End Sub

    Private Sub cdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cdd.Click
        If Not SEARCH Then mnuCD_D.PerformClick()
    End Sub

    ''' <summary>
    ''' A folder from the clipboard text; for a file, its folder.
    ''' </summary>
    Private Sub mnuCD_ClipB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCD_ClipB.Click
        Try
            Dim s As String = Clipboard.GetText().Trim()
            If Directory.Exists(s) Then
                SetSearchPath(s)
            ElseIf File.Exists(s) Then
                SetSearchPath(Path.GetDirectoryName(s))
            Else
                lblsize.Text = GetResourceString("msgClipNoPath")
            End If
        Catch ex As Exception
            lblsize.Text = ex.Message
        End Try
    End Sub

    Private Sub mnuOneLev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOneLev.Click
        Try
            Dim parent As DirectoryInfo = New DirectoryInfo(lblSpath.Text).Parent
            If Not parent Is Nothing Then SetSearchPath(parent.FullName)
        Catch ex As Exception
            lblsize.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' A click on the path label opens its menu after tClearSpath's interval, unless a double-click
    ''' (browse for a folder) follows. During a search the label has no menu.
    ''' </summary>
    Private Sub lblSpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSpath.Click
        If Not lblSpath.ContextMenu Is Nothing Then tClearSpath.Start()
    End Sub

    Private Sub lblSpath_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSpath.DoubleClick
        tClearSpath.Stop()
        If Not SEARCH Then Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' No second click came: show the path menu below the label, unless it is already open (a
    ''' right-click opened it).
    ''' </summary>
    Private Sub tClearSpath_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tClearSpath.Tick
        tClearSpath.Stop()
        If Not cmPathIsPopped AndAlso Not SEARCH Then
            cmPaths.Show(lblSpath, New Point(0, lblSpath.Height))
        End If
        cmPathIsPopped = False
    End Sub

    Private Sub cmPaths_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmPaths.Popup
        cmPathIsPopped = True
        Try
            mnuOneLev.Enabled = Not New DirectoryInfo(lblSpath.Text).Parent Is Nothing
        Catch ex As Exception
            mnuOneLev.Enabled = False
        End Try
    End Sub

    Private Sub cmPaths_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmPaths.Disposed
        cmPathIsPopped = False
    End Sub

    ''' <summary>
    ''' Entering the search box group makes Enter start a search again (a click in the list clears
    ''' the AcceptButton).
    ''' </summary>
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
        ListClicked = False
        If Not SEARCH Then Me.AcceptButton = btnFind
    End Sub

    ''' <summary>
    ''' The progress bar only shows progress; a click on it does nothing.
    ''' </summary>
    Private Sub pb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb.Click
    End Sub
#End Region

#Region " Search history "
    ''' <summary>
    ''' The typed text is what AddItem stores in the history at the next search.
    ''' </summary>
    Private Sub cboFindStr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFindStr.TextChanged
        NewText = cboFindStr.Text
    End Sub

    Private Sub mnuAutoMem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutoMem.Click
        lblsize.Text = GetResourceString("msgReady")
    End Sub

    ''' <summary>
    ''' Keeps the newest 500 entries. AddItem inserts new entries at the top, so the oldest are last.
    ''' </summary>
    Private Sub mnuAM_RemOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAM_RemOld.Click
        For i As Integer = cboFindStr.Items.Count - 1 To 500 Step -1
            cboFindStr.Items.RemoveAt(i)
        Next
        lblsize.Text = GetResourceString("msgReady")
    End Sub

    Private Sub mnuAM_RemAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAM_RemAll.Click
        cboFindStr.Items.Clear()
        lblsize.Text = GetResourceString("msgReady")
    End Sub
#End Region

End Class
