Imports PrtLib

Partial Public Class Form1
    Inherits Form

#Region "内部方法"

#Region "Thread"

    ' 定义线程个数

#Region "15个线程"

    ''' <summary>
    ''' Picks the largest pool of 15, 10, 5 or 3 threads that the counts can fill. Below 15 it first
    ''' tries SubPNum against each larger pool, then falls back to iDirsCount with the next smaller
    ''' pool. Each branch fills the queue that matches the count it divided: FillPathsCollection
    ''' goes with iDirsCount and FillSubPathsCollection with SubPNum. Mixing them would give ranges
    ''' that do not fit the queue.
    ''' </summary>
    Private Sub SplitSrchPath15(ByVal path As String)

        ' GetDirsCount's result goes into the shared PathNum field as well as into the local copy.
        ' Each dividing branch below splits either this count or SubPNum, never a mix of the two.
        ' The result goes into DirsPerThread and RemainingTh, which the chosen fill routine reads.
        PathNum = GetDirsCount(path)
        Dim iDirsCount As Integer = PathNum

        ' pb是ProgressBar控件
        pb.Maximum = 200
        ' Value 2 is set while Maximum is 200, and every later Maximum is at least 40, so the
        ' value stays in range.
        pb.Value = 2

        ' 获取子目录的数量
        Dim SubPNum As Integer = GetSubDirsCount(path)

        ' At 15 or more, SubPNum is not consulted and the full count is split.
        If iDirsCount >= ThreadNum_15 Then
            ' Integer division and Mod together keep DirsPerThread * ThreadNum_15 + RemainingTh
            ' equal to iDirsCount. The fill routine relies on that identity so that its last range
            ' ends at index iDirsCount - 1. Example: 40 directories give DirsPerThread 2 and
            ' RemainingTh 10.
            DirsPerThread = iDirsCount \ ThreadNum_15
            RemainingTh = iDirsCount Mod ThreadNum_15
            ' Every branch sets Maximum to 10 per thread plus 10: 15 threads give 160, 10 give
            ' 110, 5 give 60 and 3 give 40.
            pb.Maximum = 160

            ' 生成全部目录的目录队列(存放各个线程要操作的目录)
            FillPathsCollection(path)

            ' temThredNum records the size of the pool being filled. It is set after the queue is
            ' built and before FillTaskInfos_15, which may start the pool at once.
            temThredNum = ThreadNum_15
            '  分配任务
            FillTaskInfos_15(path)
        ElseIf iDirsCount >= ThreadNum_10 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= ThreadNum_15 Then
                ' This branch is reached when iDirsCount is from ThreadNum_10 up to ThreadNum_15 -
                ' 1 but SubPNum alone can fill 15 threads. Example: iDirsCount 12 and SubPNum 20
                ' give DirsPerThread 1 and RemainingTh 5. Threads 0–9 then take 0–9 singly, and
                ' threads 10–14 take the pairs 10–11 through 18–19.
                DirsPerThread = SubPNum \ ThreadNum_15
                RemainingTh = SubPNum Mod ThreadNum_15
                pb.Maximum = 160

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                ' This matches the FillTaskInfos_15 call that follows, even though the divided
                ' count here is SubPNum rather than iDirsCount.
                temThredNum = ThreadNum_15
                '  分配任务
                FillTaskInfos_15(path)
            Else
                ' SubPNum is below ThreadNum_15 here, so the full count is split ten ways.
                ' Example: iDirsCount 12 gives DirsPerThread 1 and RemainingTh 2. Threads 0–7 take
                ' 0–7, and threads 8 and 9 take 8–9 and 10–11.
                DirsPerThread = iDirsCount \ ThreadNum_10
                RemainingTh = iDirsCount Mod ThreadNum_10
                pb.Maximum = 110

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                ' temThredNum follows the pool size, not the divided count, so it is ThreadNum_10
                ' here.
                temThredNum = ThreadNum_10
                '  分配任务
                FillTaskInfos_10(path)
            End If
        ElseIf iDirsCount >= 5 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= ThreadNum_15 Then
                ' For 5 up to ThreadNum_10 - 1 directories, SubPNum is tested against ThreadNum_15
                ' and then against ThreadNum_10. The subdirectory queue is used whenever it can
                ' fill a larger pool than the full count can.
                DirsPerThread = SubPNum \ ThreadNum_15
                RemainingTh = SubPNum Mod ThreadNum_15
                pb.Maximum = 160

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_15
                '  分配任务
                FillTaskInfos_15(path)
            ElseIf SubPNum >= ThreadNum_10 Then  ' 如果子目录可以占满所有线程
                ' SubPNum is from ThreadNum_10 to ThreadNum_15 - 1 here, so DirsPerThread is 1 and
                ' RemainingTh lies between 0 and 4.
                DirsPerThread = SubPNum \ ThreadNum_10
                RemainingTh = SubPNum Mod ThreadNum_10
                pb.Maximum = 110

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_10
                '  分配任务
                FillTaskInfos_10(path)
            Else
                ' This line is reached only when SubPNum is below ThreadNum_10, so the full count
                ' is split five ways. Example: 8 directories give DirsPerThread 1 and RemainingTh
                ' 3. Threads 0 and 1 take 0 and 1, and threads 2–4 take 2–3, 4–5 and 6–7.
                DirsPerThread = iDirsCount \ 5
                RemainingTh = iDirsCount Mod 5
                pb.Maximum = 60

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            End If
        ElseIf iDirsCount >= 3 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= ThreadNum_15 Then
                ' For 3 or 4 directories the chain tests SubPNum against ThreadNum_15,
                ' ThreadNum_10 and 5 in turn. It settles for three threads on the full count only
                ' if all three tests fail.
                DirsPerThread = SubPNum \ ThreadNum_15
                RemainingTh = SubPNum Mod ThreadNum_15
                pb.Maximum = 160

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_15
                '  分配任务
                FillTaskInfos_15(path)
            ElseIf SubPNum >= ThreadNum_10 Then  ' 如果子目录可以占满所有线程
                ' Example: SubPNum 13 gives DirsPerThread 1 and RemainingTh 3, so the threshold is
                ' 7. Threads 0–6 take 0–6 singly, and threads 7–9 take 7–8, 9–10 and 11–12.
                DirsPerThread = SubPNum \ ThreadNum_10
                RemainingTh = SubPNum Mod ThreadNum_10
                pb.Maximum = 110

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_10
                '  分配任务
                FillTaskInfos_10(path)
            ElseIf SubPNum >= 5 Then  ' 如果子目录可以占满所有线程
                ' Example: SubPNum 6 gives DirsPerThread 1 and RemainingTh 1. Threads 0–3 take
                ' 0–3, and thread 4 takes 4–5.
                DirsPerThread = SubPNum \ 5
                RemainingTh = SubPNum Mod 5
                pb.Maximum = 60

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            Else
                ' With 3 or 4 directories, DirsPerThread is always 1. Example: 4 directories give
                ' RemainingTh 1. Threads 0 and 1 take 0 and 1, and thread 2 takes 2–3.
                DirsPerThread = iDirsCount \ 3
                RemainingTh = iDirsCount Mod 3
                pb.Maximum = 40

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 3
                '  分配任务
                FillTaskInfos_3(path)
            End If
        ElseIf iDirsCount >= 1 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= ThreadNum_15 Then
                ' The same SubPNum cascade runs when iDirsCount is only 1 or 2. A small iDirsCount
                ' with a large SubPNum therefore still gets a pool of 15, 10 or 5 threads.
                DirsPerThread = SubPNum \ ThreadNum_15
                RemainingTh = SubPNum Mod ThreadNum_15
                pb.Maximum = 160

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_15
                '  分配任务
                FillTaskInfos_15(path)
            ElseIf SubPNum >= ThreadNum_10 Then  ' 如果子目录可以占满所有线程
                DirsPerThread = SubPNum \ ThreadNum_10
                RemainingTh = SubPNum Mod ThreadNum_10
                pb.Maximum = 110

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_10
                '  分配任务
                FillTaskInfos_10(path)
            ElseIf SubPNum >= 5 Then  ' 如果子目录可以占满所有线程
                DirsPerThread = SubPNum \ 5
                RemainingTh = SubPNum Mod 5
                pb.Maximum = 60

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            Else
                ' iDirsCount is 1 or 2 here, so DirsPerThread becomes 0 and FillTaskInfos_3
                ' searches the folder directly instead of starting three threads.
                DirsPerThread = iDirsCount \ 3
                ' RemainingTh becomes 1 or 2 here. It is never read, because FillTaskInfos_3
                ' leaves at its DirsPerThread 0 test.
                RemainingTh = iDirsCount Mod 3
                pb.Maximum = 40

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 3
                '  分配任务
                FillTaskInfos_3(path)
            End If
        Else
            ' 如果目录的个数小于1就不分配线程了
            DirsPerThread = 0
            ' RemainingTh keeps its previous value; it is not read when DirsPerThread is 0.
            temThredNum = 0
            ' SubPNum is not consulted on this path, and no queue is built. A count below 1
            ' therefore always ends in the direct search inside FillTaskInfos_3, whatever SubPNum
            ' holds.
            FillTaskInfos_3(path)
        End If

    End Sub

    ''' <summary>
    ''' Splits the queue into 15 inclusive ranges and starts the 15-thread pool. It reads
    ''' DirsPerThread and RemainingTh, so the caller must set both first.
    ''' </summary>
    Private Sub FillTaskInfos_15(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos_15, 0, ThreadNum_15)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' Test_Buffer acts as a one-shot flag. Whichever check sees it True clears it and
            ' returns, so the next call goes ahead normally. On this path the return also skips
            ' the direct search and EnableGUI.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' No pool is started on this path. The folder is searched on the calling thread and
            ' EnableGUI runs straight after.
            If mUserPatternsCount > 0 Then
                ' mUserPatternsCount chooses between the multi-pattern pair and the plain pair. In
                ' both pairs, files are gathered before directories.
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' In this method EnableGUI is called only after the direct search. When a pool is
            ' started instead, nothing here calls it.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        ' A New TaskInfo is created on every pass, so each slot of TaskInfos_15 gets its own
        ' instance. No slot is left holding a value that a later pass overwrites.
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1

            ' Exactly one directory per thread, so thread i gets index i as both start and end.
            If RemainingTh <= 0 Then  ' 如果数量正好
                ' j is the next unassigned queue index and i is the slot. Here they advance
                ' together, so slot i covers index i alone. Example: exactly 15 directories fill
                ' slots 0–14 with one index each.
                i = 0
                j = 0
                Do While i <= ThreadNum_15 - 1
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos_15(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                ' RemainingTh is the remainder of a division by ThreadNum_15, so here it lies
                ' between 1 and ThreadNum_15 - 1. At least one thread therefore takes a single
                ' index, and at least one takes two.
                i = 0
                j = 0
                Do While i <= ThreadNum_15 - 1
                    t_Array = New TaskInfo
                    ' With DirsPerThread 1 the threshold is ThreadNum_15 - RemainingTh. Example:
                    ' 17 directories give RemainingTh 2. Threads 0–12 take 0 to 12 singly, thread
                    ' 13 takes 13–14 and thread 14 takes 15–16.
                    If j >= (ThreadNum_15 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        ' The end is inclusive, so this slot covers j and j + 1.
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos_15(i) = t_Array
                        ' j jumps by 2, past both indices just assigned, so the next slot starts
                        ' with no gap or overlap.
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos_15(i) = t_Array
                        ' DirsPerThread is 1 here, so j moves on by exactly one index.
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            ' Checked after the ranges are built, so a skipped run still leaves TaskInfos_15
            ' filled.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool is started only after the loop has written all ThreadNum_15 slots, so every
            ' thread has a range when FillThreadPool15 runs.
            FillThreadPool15()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            ' DirsPerThread is at least 2 here, and RemainingTh may be 0. In that case the
            ' threshold is ThreadNum_15 * DirsPerThread, which j only reaches after the last slot,
            ' so every thread takes exactly DirsPerThread. Example: 30 directories give the pairs
            ' 0–1 through 28–29.
            i = 0
            j = 0
            Do While i <= ThreadNum_15 - 1
                t_Array = New TaskInfo
                ' Once the first (ThreadNum_15 - RemainingTh) threads have taken DirsPerThread
                ' directories each, j reaches this threshold. Every later thread then takes one
                ' extra, so the last RemainingTh threads carry the remainder. Example: 37
                ' directories give DirsPerThread 2 and RemainingTh 7. Threads 0–7 get 0–1 … 14–15,
                ' and threads 8–14 get 16–18 … 34–36, ending at the last index 36.
                If j >= (ThreadNum_15 - RemainingTh) * DirsPerThread Then
                    ' The loop only sets the start on c = 0 and the end on c = DirsPerThread - 1.
                    ' Both are reached only when DirsPerThread is above 1, which is why the
                    ' one-per-thread case has its own branch.
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            ' The end is inclusive, so this thread covers DirsPerThread + 1
                            ' directories.
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos_15(i) = t_Array
                    ' j moves one past the inclusive end just set, so the next slot begins
                    ' directly after this one.
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            ' The end is inclusive, so this thread covers exactly DirsPerThread
                            ' directories.
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos_15(i) = t_Array
                    ' j lands one past the end j + DirsPerThread - 1. At the threshold it lands
                    ' exactly on (ThreadNum_15 - RemainingTh) * DirsPerThread, which switches the
                    ' remaining slots to the larger ranges.
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' This runs after all slots hold ranges, as in the one-per-thread branch above.
            FillThreadPool15()

        End If

    End Sub

#End Region

#Region "10个线程"

    ''' <summary>
    ''' Same selection as SplitSrchPath15, capped at 10 threads. The queue that is filled must match
    ''' the count that was divided.
    ''' </summary>
    Private Sub SplitSrchPath10(ByVal path As String)

        ' As in SplitSrchPath15, the count is stored in the shared PathNum field. Each dividing
        ' branch below splits either this count or SubPNum, never both.
        PathNum = GetDirsCount(path)
        Dim iDirsCount As Integer = PathNum

        ' pb是ProgressBar控件
        pb.Maximum = 200
        pb.Value = 2

        ' 获取子目录的数量
        Dim SubPNum As Integer = GetSubDirsCount(path)

        ' At 10 or more, SubPNum is not consulted.
        If iDirsCount >= ThreadNum_10 Then
            ' Example: 27 directories give DirsPerThread 2 and RemainingTh 7, so the threshold is
            ' 6. Threads 0–2 take 0–1, 2–3 and 4–5, and threads 3–9 take the triples 6–8 through
            ' 24–26.
            DirsPerThread = iDirsCount \ ThreadNum_10
            RemainingTh = iDirsCount Mod ThreadNum_10
            pb.Maximum = 110

            ' 生成全部目录的目录队列(存放各个线程要操作的目录)
            FillPathsCollection(path)

            temThredNum = ThreadNum_10
            '  分配任务
            FillTaskInfos_10(path)
        ElseIf iDirsCount >= 5 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= ThreadNum_10 Then
                ' For 5 up to ThreadNum_10 - 1 directories, SubPNum is tested only against
                ' ThreadNum_10. This method has no 15-thread option at any count.
                DirsPerThread = SubPNum \ ThreadNum_10
                RemainingTh = SubPNum Mod ThreadNum_10
                pb.Maximum = 110

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_10
                '  分配任务
                FillTaskInfos_10(path)
            Else
                ' Example: 5 directories give DirsPerThread 1 and RemainingTh 0, so the exact
                ' branch gives each of the five threads one index.
                DirsPerThread = iDirsCount \ 5
                RemainingTh = iDirsCount Mod 5
                pb.Maximum = 60

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            End If
        ElseIf iDirsCount >= 3 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= ThreadNum_10 Then
                ' For 3 or 4 directories, SubPNum is tested against ThreadNum_10 and then 5,
                ' before falling back to three threads on the full count.
                DirsPerThread = SubPNum \ ThreadNum_10
                RemainingTh = SubPNum Mod ThreadNum_10
                pb.Maximum = 110

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_10
                '  分配任务
                FillTaskInfos_10(path)
            ElseIf SubPNum >= 5 Then  ' 如果子目录可以占满所有线程
                ' SubPNum is from 5 to 9 here, so DirsPerThread is 1. Example: SubPNum 5 gives
                ' each of the five threads one subdirectory index.
                DirsPerThread = SubPNum \ 5
                RemainingTh = SubPNum Mod 5
                pb.Maximum = 60

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            Else
                ' Example: 3 directories give DirsPerThread 1 and RemainingTh 0, so threads 0–2
                ' take 0, 1 and 2.
                DirsPerThread = iDirsCount \ 3
                RemainingTh = iDirsCount Mod 3
                pb.Maximum = 40

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 3
                '  分配任务
                FillTaskInfos_3(path)
            End If
        ElseIf iDirsCount >= 1 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= ThreadNum_10 Then
                ' A small iDirsCount still gets a pool of 10 or 5 threads here if SubPNum is large
                ' enough.
                DirsPerThread = SubPNum \ ThreadNum_10
                RemainingTh = SubPNum Mod ThreadNum_10
                pb.Maximum = 110

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = ThreadNum_10
                '  分配任务
                FillTaskInfos_10(path)
            ElseIf SubPNum >= 5 Then  ' 如果子目录可以占满所有线程
                DirsPerThread = SubPNum \ 5
                RemainingTh = SubPNum Mod 5
                pb.Maximum = 60

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            Else
                ' iDirsCount is 1 or 2 here, so DirsPerThread becomes 0 and the folder is searched
                ' directly.
                DirsPerThread = iDirsCount \ 3
                ' RemainingTh is set to 1 or 2 but is never read, because FillTaskInfos_3 returns
                ' at its DirsPerThread 0 test.
                RemainingTh = iDirsCount Mod 3
                pb.Maximum = 40

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 3
                '  分配任务
                FillTaskInfos_3(path)
            End If
        Else
            ' 如果目录的个数小于1就不分配线程了
            DirsPerThread = 0
            ' RemainingTh is left as it was; it is not read when DirsPerThread is 0.
            temThredNum = 0
            ' SubPNum is not consulted and no queue is built, so this always ends in the direct
            ' search.
            FillTaskInfos_3(path)
        End If

    End Sub

    ''' <summary>
    ''' Splits the queue into 10 ranges and starts the 10-thread pool, with the same rules as
    ''' FillTaskInfos_15. Example: 23 directories give DirsPerThread 2 and RemainingTh 3. Threads
    ''' 0–6 take pairs from 0 to 13, and threads 7–9 take 14–16, 17–19 and 20–22.
    ''' </summary>
    Private Sub FillTaskInfos_10(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos_10, 0, ThreadNum_10)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' This is the same one-shot Test_Buffer rule. When it fires, neither the direct search
            ' nor EnableGUI runs.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' mUserPatternsCount above 0 selects the multi-pattern search. In both cases files are
            ' searched before directories.
            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' EnableGUI runs here only because no pool was started on this path.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1

            ' Example: exactly 10 directories give slots 0–9 one index each.
            If RemainingTh <= 0 Then  ' 如果数量正好
                i = 0
                j = 0
                Do While i <= ThreadNum_10 - 1
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos_10(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                i = 0
                j = 0
                Do While i <= ThreadNum_10 - 1
                    t_Array = New TaskInfo
                    ' DirsPerThread is 1, so the threshold is ThreadNum_10 - RemainingTh. Example:
                    ' 13 directories give RemainingTh 3 and a threshold of 7. Threads 0–6 take 0–6
                    ' singly, and threads 7–9 take 7–8, 9–10 and 11–12.
                    If j >= (ThreadNum_10 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos_10(i) = t_Array
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos_10(i) = t_Array
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            ' When this returns, TaskInfos_10 keeps the ranges just built, but no thread is
            ' started.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' FillThreadPool10 runs only after all ThreadNum_10 slots are filled.
            FillThreadPool10()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            i = 0
            j = 0
            Do While i <= ThreadNum_10 - 1
                t_Array = New TaskInfo
                ' When RemainingTh is 0 the threshold is never reached, so every slot gets exactly
                ' DirsPerThread. Example: 20 directories give the pairs 0–1 through 18–19.
                If j >= (ThreadNum_10 - RemainingTh) * DirsPerThread Then
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            ' The end is inclusive, so this slot covers DirsPerThread + 1 indices.
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos_10(i) = t_Array
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos_10(i) = t_Array
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool starts after the last slot is written.
            FillThreadPool10()

        End If

    End Sub

#End Region

#Region "35个线程"

    ''' <summary>
    ''' 35-thread task fill, with the literals 35 and 34 in place of a constant. Example: 80
    ''' directories give DirsPerThread 2 and RemainingTh 10. Threads 0–24 take pairs from 0 to 49,
    ''' and threads 25–34 take triples from 50 to 79.
    ''' </summary>
    Private Sub FillTaskInfos_35(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos_35, 0, 35)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' The one-shot Test_Buffer check also covers this 35-slot path.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' EnableGUI follows the direct search and is not reached when a pool is started.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1

            If RemainingTh <= 0 Then  ' 如果数量正好
                i = 0
                j = 0
                ' The last slot index 34 here, 35 in the threshold and 35 in Array.Clear must all
                ' change together if the pool size changes.
                Do While i <= 34
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos_35(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                i = 0
                j = 0
                Do While i <= 34
                    t_Array = New TaskInfo
                    ' Example: 40 directories give RemainingTh 5 and a threshold of 30. Threads
                    ' 0–29 take 0–29 singly, and threads 30–34 take the pairs 30–31 through 38–39.
                    If j >= (35 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos_35(i) = t_Array
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos_35(i) = t_Array
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' This is reached only after all 35 slots hold ranges.
            FillThreadPool35()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            i = 0
            j = 0
            Do While i <= 34
                t_Array = New TaskInfo
                ' Example: 70 directories give DirsPerThread 2 and RemainingTh 0. The threshold of
                ' 70 is never reached, so the threads take the pairs 0–1 through 68–69.
                If j >= (35 - RemainingTh) * DirsPerThread Then
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos_35(i) = t_Array
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos_35(i) = t_Array
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool starts with all 35 ranges in place.
            FillThreadPool35()

        End If

    End Sub

#End Region

#Region "30个线程"

    ''' <summary>
    ''' 30-thread task fill. Example: 31 directories give DirsPerThread 1 and RemainingTh 1. Threads
    ''' 0–28 take 0–28 singly, and thread 29 takes 29–30.
    ''' </summary>
    Private Sub FillTaskInfos_30(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos_30, 0, ThreadNum_30)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' Test_Buffer is cleared as it is read, so only one run is skipped.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' EnableGUI is called only on this direct-search path.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1

            If RemainingTh <= 0 Then  ' 如果数量正好
                i = 0
                j = 0
                ' Example: exactly 30 directories give slots 0–29 one index each.
                Do While i <= ThreadNum_30 - 1
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos_30(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                i = 0
                j = 0
                Do While i <= ThreadNum_30 - 1
                    t_Array = New TaskInfo
                    ' Example: 38 directories give RemainingTh 8 and a threshold of 22. Threads
                    ' 0–21 take 0–21 singly, and threads 22–29 take the pairs 22–23 through 36–37.
                    If j >= (ThreadNum_30 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos_30(i) = t_Array
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos_30(i) = t_Array
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' This runs once every slot of TaskInfos_30 holds a range.
            FillThreadPool30()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            i = 0
            j = 0
            Do While i <= ThreadNum_30 - 1
                t_Array = New TaskInfo
                ' Example: 65 directories give DirsPerThread 2 and RemainingTh 5, so the threshold
                ' is 50. Threads 0–24 take pairs from 0 to 49, and threads 25–29 take the triples
                ' 50–52 through 62–64.
                If j >= (ThreadNum_30 - RemainingTh) * DirsPerThread Then
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos_30(i) = t_Array
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos_30(i) = t_Array
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool starts after the loop covers all ThreadNum_30 slots.
            FillThreadPool30()

        End If

    End Sub

#End Region

#Region "25个线程"

    ''' <summary>
    ''' 25-thread task fill. Example: 52 directories give DirsPerThread 2 and RemainingTh 2, so the
    ''' threshold is 46. Threads 0–22 take pairs from 0 to 45, and threads 23–24 take 46–48 and
    ''' 49–51.
    ''' </summary>
    Private Sub FillTaskInfos_25(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos_25, 0, ThreadNum_25)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' This is the same one-shot check as in the other fill routines.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' EnableGUI follows the direct search only.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1

            If RemainingTh <= 0 Then  ' 如果数量正好
                i = 0
                j = 0
                ' Example: exactly 25 directories give slots 0–24 one index each.
                Do While i <= ThreadNum_25 - 1
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos_25(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                i = 0
                j = 0
                Do While i <= ThreadNum_25 - 1
                    t_Array = New TaskInfo
                    ' Example: 27 directories give RemainingTh 2 and a threshold of 23. Threads
                    ' 0–22 take 0–22, and threads 23 and 24 take 23–24 and 25–26.
                    If j >= (ThreadNum_25 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos_25(i) = t_Array
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos_25(i) = t_Array
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' FillThreadPool25 is reached only with all slots filled.
            FillThreadPool25()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            i = 0
            j = 0
            Do While i <= ThreadNum_25 - 1
                t_Array = New TaskInfo
                ' Example: 75 directories give DirsPerThread 3 and RemainingTh 0, so the threads
                ' take the triples 0–2 through 72–74. In the For loop, c = 1 sets nothing; only c
                ' = 0 and c = 2 write the start and end.
                If j >= (ThreadNum_25 - RemainingTh) * DirsPerThread Then
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos_25(i) = t_Array
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos_25(i) = t_Array
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool starts with every range in place.
            FillThreadPool25()

        End If

    End Sub

#End Region

#Region "20个线程"

    ''' <summary>
    ''' 20-thread task fill. Example: 45 directories give DirsPerThread 2 and RemainingTh 5, so the
    ''' threshold is 30. Threads 0–14 take pairs from 0 to 29, and threads 15–19 take triples from
    ''' 30 to 44.
    ''' </summary>
    Private Sub FillTaskInfos_20(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos_20, 0, ThreadNum_20)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' The one-shot Test_Buffer check also applies to the 20-slot fill.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' EnableGUI is reached only through the direct search.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1

            If RemainingTh <= 0 Then  ' 如果数量正好
                i = 0
                j = 0
                ' Example: exactly 20 directories give slots 0–19 one index each.
                Do While i <= ThreadNum_20 - 1
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos_20(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                i = 0
                j = 0
                Do While i <= ThreadNum_20 - 1
                    t_Array = New TaskInfo
                    ' Example: 33 directories give RemainingTh 13 and a threshold of 7. Threads
                    ' 0–6 take 0–6 singly, and the 13 threads 7–19 take the pairs 7–8 through
                    ' 31–32.
                    If j >= (ThreadNum_20 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos_20(i) = t_Array
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos_20(i) = t_Array
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' This runs after all ThreadNum_20 slots are written.
            FillThreadPool20()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            i = 0
            j = 0
            Do While i <= ThreadNum_20 - 1
                t_Array = New TaskInfo
                ' Example: 41 directories give DirsPerThread 2 and RemainingTh 1, so the threshold
                ' is 38. Threads 0–18 take pairs from 0 to 37, and thread 19 takes 38–40.
                If j >= (ThreadNum_20 - RemainingTh) * DirsPerThread Then
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos_20(i) = t_Array
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos_20(i) = t_Array
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool starts once every slot holds its range.
            FillThreadPool20()

        End If

    End Sub

#End Region

#Region "5个线程"

    ''' <summary>
    ''' Picks 5 threads when the full count reaches 5. For 1 to 4 directories it tries SubPNum
    ''' against 5 first, then falls back to 3 threads on the full count.
    ''' </summary>
    Private Sub SplitSrchPath5(ByVal path As String)

        ' The count is kept in the shared PathNum field, as in the other split routines.
        PathNum = GetDirsCount(path)
        Dim iDirsCount As Integer = PathNum

        ' pb是ProgressBar控件
        pb.Maximum = 200
        pb.Value = 2

        ' 获取子目录的数量
        Dim SubPNum As Integer = GetSubDirsCount(path)

        ' At 5 or more directories, SubPNum is not consulted. Example: 13 directories give
        ' DirsPerThread 2 and RemainingTh 3, so the threshold is 4. Threads 0 and 1 take 0–1 and
        ' 2–3, and threads 2–4 take 4–6, 7–9 and 10–12.
        If iDirsCount >= 5 Then
            DirsPerThread = iDirsCount \ 5
            RemainingTh = iDirsCount Mod 5
            pb.Maximum = 60

            ' 生成全部目录的目录队列(存放各个线程要操作的目录)
            FillPathsCollection(path)

            temThredNum = 5
            '  分配任务
            FillTaskInfos(path)
        ElseIf iDirsCount >= 3 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= 5 Then
                ' For 3 or 4 directories, five threads split the subdirectory queue when SubPNum
                ' reaches 5. Otherwise three threads split the full count.
                DirsPerThread = SubPNum \ 5
                RemainingTh = SubPNum Mod 5
                pb.Maximum = 60

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            Else
                ' Example: 3 directories give one index per thread, and 4 directories give thread
                ' 2 the range 2–3.
                DirsPerThread = iDirsCount \ 3
                RemainingTh = iDirsCount Mod 3
                pb.Maximum = 40

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 3
                '  分配任务
                FillTaskInfos_3(path)
            End If
        ElseIf iDirsCount >= 1 Then
            ' 如果子目录可以占满所有线程
            If SubPNum >= 5 Then
                ' A count of 1 or 2 still gets five threads when SubPNum is at least 5.
                DirsPerThread = SubPNum \ 5
                RemainingTh = SubPNum Mod 5
                pb.Maximum = 60

                ' 生成指定目录下子目录的目录队列(存放各个线程要操作的目录)
                FillSubPathsCollection(path)

                temThredNum = 5
                '  分配任务
                FillTaskInfos(path)
            Else
                ' iDirsCount is 1 or 2 here, so DirsPerThread becomes 0 and the folder is searched
                ' directly.
                DirsPerThread = iDirsCount \ 3
                ' RemainingTh is left unread, because FillTaskInfos_3 returns at its DirsPerThread
                ' 0 test.
                RemainingTh = iDirsCount Mod 3
                pb.Maximum = 40

                ' 生成全部目录的目录队列(存放各个线程要操作的目录)
                FillPathsCollection(path)

                temThredNum = 3
                '  分配任务
                FillTaskInfos_3(path)
            End If
        Else
            ' 如果目录的个数小于1就不分配线程了
            DirsPerThread = 0
            ' RemainingTh is left as it was; it is not read when DirsPerThread is 0.
            temThredNum = 0
            ' No queue is built and SubPNum is ignored, so FillTaskInfos_3 goes straight to the
            ' direct search.
            FillTaskInfos_3(path)
        End If

    End Sub

    ''' <summary>
    ''' 5-thread task fill. Example: 7 directories give DirsPerThread 1 and RemainingTh 2. Threads
    ''' 0–2 take 0, 1 and 2, thread 3 takes 3–4 and thread 4 takes 5–6.
    ''' </summary>
    Private Sub FillTaskInfos(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos, 0, 5)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' This is the one-shot Test_Buffer check for the 5-slot fill.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' EnableGUI runs only after the direct search.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1


            If RemainingTh <= 0 Then  ' 如果数量正好
                i = 0
                j = 0
                ' The last slot index 4 here, 5 in the threshold and 5 in Array.Clear must change
                ' together if the pool size changes.
                Do While i <= 4
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                i = 0
                j = 0
                Do While i <= 4
                    t_Array = New TaskInfo
                    ' DirsPerThread is 1, so the threshold is 5 - RemainingTh. Example: 9
                    ' directories give RemainingTh 4 and a threshold of 1. Thread 0 takes 0, and
                    ' threads 1–4 take 1–2, 3–4, 5–6 and 7–8.
                    If j >= (5 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos(i) = t_Array
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos(i) = t_Array
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' FillThreadPool5 is reached only after all five slots hold ranges.
            FillThreadPool5()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            i = 0
            j = 0
            Do While i <= 4
                t_Array = New TaskInfo
                ' Example: 11 directories give DirsPerThread 2 and RemainingTh 1, so the threshold
                ' is 8. Threads 0–3 take the pairs 0–1 through 6–7, and thread 4 takes 8–10.
                If j >= (5 - RemainingTh) * DirsPerThread Then
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos(i) = t_Array
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos(i) = t_Array
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool starts with all five ranges in place.
            FillThreadPool5()

        End If

    End Sub

#End Region

#Region "3个线程"

    ''' <summary>
    ''' 3-thread task fill. It is also where every split routine sends a folder with nothing to
    ''' divide, for the direct search. Example: 8 directories give DirsPerThread 2 and RemainingTh
    ''' 2, so the threshold is 2. Thread 0 takes 0–1, thread 1 takes 2–4 and thread 2 takes 5–7.
    ''' </summary>
    Private Sub FillTaskInfos_3(ByVal path As String)

        ' 清除任务
        Array.Clear(TaskInfos_3, 0, 3)

        '如果每个线程可以操作的目录数为0
        If DirsPerThread = 0 Then
            ' On this path the one-shot check also skips the direct search, which every split
            ' routine relies on for folders with nothing to divide.
            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            If mUserPatternsCount > 0 Then
                GetFiles_MultiPattern(path)
                GetDirs_MultiPattern(path)
            Else
                GetFiles(path)
                GetDirs(path)
            End If

            ' EnableGUI follows the direct search, and this is where the zero-count paths of every
            ' split routine end.
            EnableGUI()

            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim t_Array As TaskInfo

        If DirsPerThread = 1 Then   ' 如果每个线程可以操作的目录数为1


            If RemainingTh <= 0 Then  ' 如果数量正好
                i = 0
                j = 0
                ' The last slot index 2 here and the 3 in the threshold and in Array.Clear must
                ' change together.
                Do While i <= 2
                    t_Array = New TaskInfo
                    t_Array.iStartPIndex = j
                    t_Array.iEndPIndex = j
                    TaskInfos_3(i) = t_Array
                    i = i + 1
                    j = j + 1
                Loop
            Else  ' 如果数量不是正好
                i = 0
                j = 0
                Do While i <= 2
                    t_Array = New TaskInfo
                    ' Example: 5 directories give RemainingTh 2 and a threshold of 1. Thread 0
                    ' takes 0, and threads 1 and 2 take 1–2 and 3–4.
                    If j >= (3 - RemainingTh) * DirsPerThread Then
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j + DirsPerThread
                        TaskInfos_3(i) = t_Array
                        j = j + DirsPerThread + 1
                    Else
                        t_Array.iStartPIndex = j
                        t_Array.iEndPIndex = j
                        TaskInfos_3(i) = t_Array
                        j = j + DirsPerThread
                    End If
                    i = i + 1
                Loop
            End If

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' FillThreadPool3 runs after all three slots are filled.
            FillThreadPool3()

        ElseIf DirsPerThread > 1 Then ' 如果每个线程可以操作的目录数大于1

            i = 0
            j = 0
            Do While i <= 2
                t_Array = New TaskInfo
                ' Example: 10 directories give DirsPerThread 3 and RemainingTh 1, so the threshold
                ' is 6. Threads 0 and 1 take 0–2 and 3–5, and thread 2 takes 6–9.
                If j >= (3 - RemainingTh) * DirsPerThread Then
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread
                        End If
                    Next
                    TaskInfos_3(i) = t_Array
                    j = j + DirsPerThread + 1
                Else
                    For c As Integer = 0 To DirsPerThread - 1
                        If c = 0 Then
                            t_Array.iStartPIndex = j
                        ElseIf c = DirsPerThread - 1 Then
                            t_Array.iEndPIndex = j + DirsPerThread - 1
                        End If
                    Next
                    TaskInfos_3(i) = t_Array
                    j = j + DirsPerThread
                End If
                i = i + 1
            Loop

            If Test_Buffer = True Then
                Test_Buffer = False
                Exit Sub
            End If

            ' The pool starts once the three ranges cover every queue index.
            FillThreadPool3()

        End If

    End Sub

#End Region

#End Region

#End Region

End Class
