' Queues a fixed batch of thread-pool callbacks, 35 or 30 of them, and then releases them in an
' order chosen by GP.Algoritm. Each method makes one AutoResetEvent per slot and registers a
' one-shot wait on it. That wait calls WaitProc with the matching TaskInfos record as state, and
' the returned registration is kept in that record's Handle. After a 100 ms pause and showing
' TempPath in lblSpath, the chosen case sets every event once: ascending, descending, or in one of
' two fixed mixed orders. Both methods share WaitProc, EnableNum, GP, TempPath and the ThreadNum_
' index constants, and each has its own record array.
Imports System.Threading
Imports PrtLib.PrtLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets EnableNum, arms 35 one-shot pool waits tied to TaskInfos_35(0) through (34), then
    ''' releases them in the order GP.Algoritm selects. The method returns as soon as the last Set
    ''' is made, while the WaitProc calls run on pool threads and may still be queued or running
    ''' afterwards.
    ''' </summary>
    Private Sub FillThreadPool35()
        ' Cleared before any wait is armed. Every event below starts unsignaled, so each WaitProc
        ' call of this batch can only run after this reset.
        EnableNum = 0
        ' One event per slot, created unsignaled (False) so that registering it triggers nothing.
        ' Where the index is written as a number, WhK goes with the record at K-1, for example
        ' Wh35 with TaskInfos_35(34).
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
        Dim Wh26 As New AutoResetEvent(False)
        Dim Wh27 As New AutoResetEvent(False)
        Dim Wh28 As New AutoResetEvent(False)
        Dim Wh29 As New AutoResetEvent(False)
        Dim Wh30 As New AutoResetEvent(False)
        Dim Wh31 As New AutoResetEvent(False)
        Dim Wh32 As New AutoResetEvent(False)
        Dim Wh33 As New AutoResetEvent(False)
        Dim Wh34 As New AutoResetEvent(False)
        Dim Wh35 As New AutoResetEvent(False)


        ' A timeout of -1 waits with no limit, and True ends the registration after the one signal
        ' each event gets (under Mono a registration holds a pool thread until it ends, so 35 open
        ' ones starve the pool). The record is passed as state, and the returned
        ' RegisteredWaitHandle is stored in that record's Handle.
        TaskInfos_35(0).Handle = ThreadPool.RegisterWaitForSingleObject(Wh1, AddressOf WaitProc, TaskInfos_35(0), -1, True)
        TaskInfos_35(1).Handle = ThreadPool.RegisterWaitForSingleObject(Wh2, AddressOf WaitProc, TaskInfos_35(1), -1, True)
        TaskInfos_35(2).Handle = ThreadPool.RegisterWaitForSingleObject(Wh3, AddressOf WaitProc, TaskInfos_35(2), -1, True)
        TaskInfos_35(3).Handle = ThreadPool.RegisterWaitForSingleObject(Wh4, AddressOf WaitProc, TaskInfos_35(3), -1, True)
        TaskInfos_35(4).Handle = ThreadPool.RegisterWaitForSingleObject(Wh5, AddressOf WaitProc, TaskInfos_35(4), -1, True)


        TaskInfos_35(5).Handle = ThreadPool.RegisterWaitForSingleObject(Wh6, AddressOf WaitProc, TaskInfos_35(5), -1, True)
        TaskInfos_35(6).Handle = ThreadPool.RegisterWaitForSingleObject(Wh7, AddressOf WaitProc, TaskInfos_35(6), -1, True)
        TaskInfos_35(7).Handle = ThreadPool.RegisterWaitForSingleObject(Wh8, AddressOf WaitProc, TaskInfos_35(7), -1, True)
        TaskInfos_35(8).Handle = ThreadPool.RegisterWaitForSingleObject(Wh9, AddressOf WaitProc, TaskInfos_35(8), -1, True)
        TaskInfos_35(9).Handle = ThreadPool.RegisterWaitForSingleObject(Wh10, AddressOf WaitProc, TaskInfos_35(9), -1, True)

        ' This slot, like the ones for Wh16, Wh21, Wh26 and Wh31, is indexed by a ThreadNum_
        ' constant instead of a number. The same expression picks both the record that stores the
        ' Handle and the record passed as state, so those two are always the same record.
        TaskInfos_35(ThreadNum_10).Handle = ThreadPool.RegisterWaitForSingleObject(Wh11, AddressOf WaitProc, TaskInfos_35(ThreadNum_10), -1, True)
        TaskInfos_35(11).Handle = ThreadPool.RegisterWaitForSingleObject(Wh12, AddressOf WaitProc, TaskInfos_35(11), -1, True)
        TaskInfos_35(12).Handle = ThreadPool.RegisterWaitForSingleObject(Wh13, AddressOf WaitProc, TaskInfos_35(12), -1, True)
        TaskInfos_35(13).Handle = ThreadPool.RegisterWaitForSingleObject(Wh14, AddressOf WaitProc, TaskInfos_35(13), -1, True)
        TaskInfos_35(14).Handle = ThreadPool.RegisterWaitForSingleObject(Wh15, AddressOf WaitProc, TaskInfos_35(14), -1, True)

        TaskInfos_35(ThreadNum_15).Handle = ThreadPool.RegisterWaitForSingleObject(Wh16, AddressOf WaitProc, TaskInfos_35(ThreadNum_15), -1, True)
        TaskInfos_35(16).Handle = ThreadPool.RegisterWaitForSingleObject(Wh17, AddressOf WaitProc, TaskInfos_35(16), -1, True)
        TaskInfos_35(17).Handle = ThreadPool.RegisterWaitForSingleObject(Wh18, AddressOf WaitProc, TaskInfos_35(17), -1, True)
        TaskInfos_35(18).Handle = ThreadPool.RegisterWaitForSingleObject(Wh19, AddressOf WaitProc, TaskInfos_35(18), -1, True)
        TaskInfos_35(19).Handle = ThreadPool.RegisterWaitForSingleObject(Wh20, AddressOf WaitProc, TaskInfos_35(19), -1, True)

        TaskInfos_35(ThreadNum_20).Handle = ThreadPool.RegisterWaitForSingleObject(Wh21, AddressOf WaitProc, TaskInfos_35(ThreadNum_20), -1, True)
        TaskInfos_35(21).Handle = ThreadPool.RegisterWaitForSingleObject(Wh22, AddressOf WaitProc, TaskInfos_35(21), -1, True)
        TaskInfos_35(22).Handle = ThreadPool.RegisterWaitForSingleObject(Wh23, AddressOf WaitProc, TaskInfos_35(22), -1, True)
        TaskInfos_35(23).Handle = ThreadPool.RegisterWaitForSingleObject(Wh24, AddressOf WaitProc, TaskInfos_35(23), -1, True)
        TaskInfos_35(24).Handle = ThreadPool.RegisterWaitForSingleObject(Wh25, AddressOf WaitProc, TaskInfos_35(24), -1, True)

        TaskInfos_35(ThreadNum_25).Handle = ThreadPool.RegisterWaitForSingleObject(Wh26, AddressOf WaitProc, TaskInfos_35(ThreadNum_25), -1, True)
        TaskInfos_35(26).Handle = ThreadPool.RegisterWaitForSingleObject(Wh27, AddressOf WaitProc, TaskInfos_35(26), -1, True)
        TaskInfos_35(27).Handle = ThreadPool.RegisterWaitForSingleObject(Wh28, AddressOf WaitProc, TaskInfos_35(27), -1, True)
        TaskInfos_35(28).Handle = ThreadPool.RegisterWaitForSingleObject(Wh29, AddressOf WaitProc, TaskInfos_35(28), -1, True)
        TaskInfos_35(29).Handle = ThreadPool.RegisterWaitForSingleObject(Wh30, AddressOf WaitProc, TaskInfos_35(29), -1, True)

        TaskInfos_35(ThreadNum_30).Handle = ThreadPool.RegisterWaitForSingleObject(Wh31, AddressOf WaitProc, TaskInfos_35(ThreadNum_30), -1, True)
        TaskInfos_35(31).Handle = ThreadPool.RegisterWaitForSingleObject(Wh32, AddressOf WaitProc, TaskInfos_35(31), -1, True)
        TaskInfos_35(32).Handle = ThreadPool.RegisterWaitForSingleObject(Wh33, AddressOf WaitProc, TaskInfos_35(32), -1, True)
        TaskInfos_35(33).Handle = ThreadPool.RegisterWaitForSingleObject(Wh34, AddressOf WaitProc, TaskInfos_35(33), -1, True)
        ' The highest index used is 34, so TaskInfos_35 must hold at least 35 entries for indices
        ' 0 to 34.
        TaskInfos_35(34).Handle = ThreadPool.RegisterWaitForSingleObject(Wh35, AddressOf WaitProc, TaskInfos_35(34), -1, True)
        ' Blocks the calling thread for 100 ms after all waits are armed and before any is
        ' released. An AutoResetEvent stays signaled until a wait takes it, so a Set made before
        ' the pool starts waiting would be kept, not lost; the pause delays when the callbacks can
        ' start.
        System.Threading.Thread.Sleep(100)

        ' Set before any wait is released, so the label already holds TempPath when the first
        ' WaitProc call can start.
        lblSpath.Text = TempPath
        ' Each case sets all 35 events exactly once, so each registration fires one WaitProc call,
        ' and the cases differ only in release order. A value matching none of the four cases sets
        ' no event, and all 35 waits stay pending.
        Select Case GP.Algoritm
            ' Ascending: Wh1 to Wh35, releasing records from index 0 up to 34. This is the release
            ' order only; pool threads can still start or finish the callbacks in a different
            ' order.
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

                Wh26.Set()
                Wh27.Set()
                Wh28.Set()
                Wh29.Set()
                Wh30.Set()


                Wh31.Set()
                Wh32.Set()
                Wh33.Set()
                Wh34.Set()
                Wh35.Set()

            ' The exact reverse of v_Norm: Wh35 is released first and Wh1 last.
            Case TM.v_Reverced

                Wh35.Set()
                Wh34.Set()
                Wh33.Set()
                Wh32.Set()
                Wh31.Set()

                Wh30.Set()
                Wh29.Set()
                Wh28.Set()
                Wh27.Set()
                Wh26.Set()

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

            ' Released in ascending blocks: Wh21 to Wh30, then Wh1 to Wh10, then Wh31 to Wh35,
            ' then Wh11 to Wh20.
            Case TM.v_Mixed_A

                Wh21.Set()
                Wh22.Set()
                Wh23.Set()
                Wh24.Set()
                Wh25.Set()

                Wh26.Set()
                Wh27.Set()
                Wh28.Set()
                Wh29.Set()
                Wh30.Set()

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

                Wh31.Set()
                Wh32.Set()
                Wh33.Set()
                Wh34.Set()
                Wh35.Set()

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

            ' A fixed irregular order in runs of two to four, starting 19, 20, 6, 7 and ending 10,
            ' 14, 15. Every number from 1 to 35 appears exactly once. An edit here must keep each
            ' event set once, or that record's WaitProc never runs.
            Case TM.v_Mixed_B

                Wh19.Set()
                Wh20.Set()
                Wh6.Set()
                Wh7.Set()

                Wh1.Set()
                Wh30.Set()
                Wh31.Set()
                Wh32.Set()

                Wh2.Set()
                Wh8.Set()
                Wh9.Set()

                Wh4.Set()
                Wh5.Set()

                Wh16.Set()
                Wh17.Set()

                Wh11.Set()
                Wh12.Set()
                Wh13.Set()

                Wh22.Set()
                Wh23.Set()

                Wh18.Set()
                Wh3.Set()

                Wh33.Set()
                Wh34.Set()
                Wh35.Set()

                Wh27.Set()
                Wh28.Set()
                Wh29.Set()

                Wh21.Set()
                Wh24.Set()
                Wh25.Set()
                Wh26.Set()

                Wh10.Set()
                Wh14.Set()
                Wh15.Set()

        End Select

    End Sub


    ''' <summary>
    ''' Follows the same sequence as FillThreadPool35, with 30 events and TaskInfos_30 at indices 0
    ''' to 29. Its two mixed orders differ from the 35-slot version, and only its v_Norm case
    ''' refreshes lvFiles.
    ''' </summary>
    Private Sub FillThreadPool30()
        ' Reset before arming, as in the 35-slot method. The unsignaled events keep every WaitProc
        ' call of this batch after this line.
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
        Dim Wh26 As New AutoResetEvent(False)
        Dim Wh27 As New AutoResetEvent(False)
        Dim Wh28 As New AutoResetEvent(False)
        Dim Wh29 As New AutoResetEvent(False)
        Dim Wh30 As New AutoResetEvent(False)

        ' Wait with no limit and end the registration after its one signal. The record is the
        ' callback state, and its Handle keeps the registration.
        TaskInfos_30(0).Handle = ThreadPool.RegisterWaitForSingleObject(Wh1, AddressOf WaitProc, TaskInfos_30(0), -1, True)
        TaskInfos_30(1).Handle = ThreadPool.RegisterWaitForSingleObject(Wh2, AddressOf WaitProc, TaskInfos_30(1), -1, True)
        TaskInfos_30(2).Handle = ThreadPool.RegisterWaitForSingleObject(Wh3, AddressOf WaitProc, TaskInfos_30(2), -1, True)
        TaskInfos_30(3).Handle = ThreadPool.RegisterWaitForSingleObject(Wh4, AddressOf WaitProc, TaskInfos_30(3), -1, True)
        TaskInfos_30(4).Handle = ThreadPool.RegisterWaitForSingleObject(Wh5, AddressOf WaitProc, TaskInfos_30(4), -1, True)


        TaskInfos_30(5).Handle = ThreadPool.RegisterWaitForSingleObject(Wh6, AddressOf WaitProc, TaskInfos_30(5), -1, True)
        TaskInfos_30(6).Handle = ThreadPool.RegisterWaitForSingleObject(Wh7, AddressOf WaitProc, TaskInfos_30(6), -1, True)
        TaskInfos_30(7).Handle = ThreadPool.RegisterWaitForSingleObject(Wh8, AddressOf WaitProc, TaskInfos_30(7), -1, True)
        TaskInfos_30(8).Handle = ThreadPool.RegisterWaitForSingleObject(Wh9, AddressOf WaitProc, TaskInfos_30(8), -1, True)
        TaskInfos_30(9).Handle = ThreadPool.RegisterWaitForSingleObject(Wh10, AddressOf WaitProc, TaskInfos_30(9), -1, True)

        ' Uses the same ThreadNum_ index constants as the 35-slot method, here indexing
        ' TaskInfos_30, so their values must fall within its 30 entries.
        TaskInfos_30(ThreadNum_10).Handle = ThreadPool.RegisterWaitForSingleObject(Wh11, AddressOf WaitProc, TaskInfos_30(ThreadNum_10), -1, True)
        TaskInfos_30(11).Handle = ThreadPool.RegisterWaitForSingleObject(Wh12, AddressOf WaitProc, TaskInfos_30(11), -1, True)
        TaskInfos_30(12).Handle = ThreadPool.RegisterWaitForSingleObject(Wh13, AddressOf WaitProc, TaskInfos_30(12), -1, True)
        TaskInfos_30(13).Handle = ThreadPool.RegisterWaitForSingleObject(Wh14, AddressOf WaitProc, TaskInfos_30(13), -1, True)
        TaskInfos_30(14).Handle = ThreadPool.RegisterWaitForSingleObject(Wh15, AddressOf WaitProc, TaskInfos_30(14), -1, True)

        TaskInfos_30(ThreadNum_15).Handle = ThreadPool.RegisterWaitForSingleObject(Wh16, AddressOf WaitProc, TaskInfos_30(ThreadNum_15), -1, True)
        TaskInfos_30(16).Handle = ThreadPool.RegisterWaitForSingleObject(Wh17, AddressOf WaitProc, TaskInfos_30(16), -1, True)
        TaskInfos_30(17).Handle = ThreadPool.RegisterWaitForSingleObject(Wh18, AddressOf WaitProc, TaskInfos_30(17), -1, True)
        TaskInfos_30(18).Handle = ThreadPool.RegisterWaitForSingleObject(Wh19, AddressOf WaitProc, TaskInfos_30(18), -1, True)
        TaskInfos_30(19).Handle = ThreadPool.RegisterWaitForSingleObject(Wh20, AddressOf WaitProc, TaskInfos_30(19), -1, True)

        TaskInfos_30(ThreadNum_20).Handle = ThreadPool.RegisterWaitForSingleObject(Wh21, AddressOf WaitProc, TaskInfos_30(ThreadNum_20), -1, True)
        TaskInfos_30(21).Handle = ThreadPool.RegisterWaitForSingleObject(Wh22, AddressOf WaitProc, TaskInfos_30(21), -1, True)
        TaskInfos_30(22).Handle = ThreadPool.RegisterWaitForSingleObject(Wh23, AddressOf WaitProc, TaskInfos_30(22), -1, True)
        TaskInfos_30(23).Handle = ThreadPool.RegisterWaitForSingleObject(Wh24, AddressOf WaitProc, TaskInfos_30(23), -1, True)
        TaskInfos_30(24).Handle = ThreadPool.RegisterWaitForSingleObject(Wh25, AddressOf WaitProc, TaskInfos_30(24), -1, True)

        TaskInfos_30(ThreadNum_25).Handle = ThreadPool.RegisterWaitForSingleObject(Wh26, AddressOf WaitProc, TaskInfos_30(ThreadNum_25), -1, True)
        TaskInfos_30(26).Handle = ThreadPool.RegisterWaitForSingleObject(Wh27, AddressOf WaitProc, TaskInfos_30(26), -1, True)
        TaskInfos_30(27).Handle = ThreadPool.RegisterWaitForSingleObject(Wh28, AddressOf WaitProc, TaskInfos_30(27), -1, True)
        TaskInfos_30(28).Handle = ThreadPool.RegisterWaitForSingleObject(Wh29, AddressOf WaitProc, TaskInfos_30(28), -1, True)
        ' Index 29 is the highest used, so TaskInfos_30 needs at least 30 entries.
        TaskInfos_30(29).Handle = ThreadPool.RegisterWaitForSingleObject(Wh30, AddressOf WaitProc, TaskInfos_30(29), -1, True)
        ' The same 100 ms pause as in FillThreadPool35, taken after all 30 waits are armed and
        ' before any is released.
        System.Threading.Thread.Sleep(100)
        lblSpath.Text = TempPath
        ' Each case sets all 30 events once. A value matching no case releases none of them.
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

                Wh26.Set()
                Wh27.Set()
                Wh28.Set()
                Wh29.Set()
                Wh30.Set()
                ' Refreshes lvFiles right after the last Set, when the waits have only been
                ' released, so some callbacks may not have run yet. No other case here, and no
                ' case in FillThreadPool35, refreshes the list.
                lvFiles.Refresh()
            ' Wh30 down to Wh1, the reverse of v_Norm.
            Case TM.v_Reverced

                Wh30.Set()
                Wh29.Set()
                Wh28.Set()
                Wh27.Set()
                Wh26.Set()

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

            ' Wh21 to Wh30 come first, then Wh19 and Wh20, then Wh11 to Wh18, then Wh7, then Wh1
            ' to Wh6 and Wh8 to Wh10. Unlike the 35-slot Mixed_A, the groups here are not just
            ' whole blocks moved around.
            Case TM.v_Mixed_A
                Wh21.Set()
                Wh22.Set()
                Wh23.Set()
                Wh24.Set()
                Wh25.Set()

                Wh26.Set()
                Wh27.Set()
                Wh28.Set()
                Wh29.Set()
                Wh30.Set()

                Wh19.Set()
                Wh20.Set()
                Wh11.Set()
                Wh12.Set()
                Wh13.Set()

                Wh14.Set()
                Wh15.Set()
                Wh16.Set()
                Wh17.Set()
                Wh18.Set()

                Wh7.Set()
                Wh1.Set()
                Wh2.Set()
                Wh3.Set()
                Wh4.Set()

                Wh5.Set()
                Wh6.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()


            ' Irregular runs of one to four, starting Wh12 to Wh15 and ending Wh28, Wh29. All 30
            ' events appear exactly once, so leaving one out would keep that record's wait
            ' pending.
            Case TM.v_Mixed_B

                Wh12.Set()
                Wh13.Set()
                Wh14.Set()
                Wh15.Set()

                Wh5.Set()
                Wh6.Set()

                Wh19.Set()
                Wh20.Set()

                Wh7.Set()
                Wh8.Set()
                Wh9.Set()
                Wh10.Set()

                Wh30.Set()
                Wh11.Set()

                Wh24.Set()
                Wh25.Set()
                Wh4.Set()

                Wh26.Set()
                Wh27.Set()

                Wh16.Set()
                Wh17.Set()
                Wh18.Set()

                Wh1.Set()
                Wh2.Set()
                Wh3.Set()

                Wh21.Set()
                Wh22.Set()
                Wh23.Set()

                Wh28.Set()
                Wh29.Set()

        End Select
    End Sub
End Class
