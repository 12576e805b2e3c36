Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Chooses up to 35 threads. The top-level count picks the highest tier it reaches. Within that
    ''' tier, the count from GetSubDirsCount is checked from 35 downward, and the first higher tier
    ''' it reaches wins. If it reaches none, the top-level folders are split at the tier's own
    ''' thread count. Example: 12 top-level folders and 33 from GetSubDirsCount give 30 threads,
    ''' DirsPerThread 1, RemainingTh 3 and Maximum 310.
    ''' </summary>
    Private Sub SplitSrchPath35(ByVal path As String)
        ' PathNum receives the top-level count and keeps it even on the branches that divide the
        ' second-level count instead. After this method, PathNum can therefore differ from the
        ' count behind DirsPerThread and RemainingTh. Example: 4 top-level folders and a
        ' second-level count of 40 leave PathNum at 4, while the split is computed from 40.
        PathNum = GetDirsCount(path)
        ' Every comparison below reads this local copy. The field PathNum is written once above
        ' and never compared.
        Dim DirsCount As Integer = PathNum
        ' Provisional range while counting. Every branch except the zero-subfolder one replaces
        ' it, and every replacement is at least 40, so the Value of 2 stays inside the range.
        pb.Maximum = 200
        ' Value is written after the provisional Maximum, and none of the branches below writes
        ' Value again. Only Maximum moves from here on.
        pb.Value = 2
        ' Fetched before branching because every tier below the top one compares it against the
        ' higher thread counts.
        Dim SubDirsCOunt As Integer = GetSubDirsCount(path)
        ' At 35 or more top-level folders, the second count is not consulted, and 35 is the
        ' ceiling here. Example: 80 folders give DirsPerThread 2 and RemainingTh 10.
        If DirsCount >= 35 Then
            ' In every branch that divides, DirsPerThread times the thread count plus RemainingTh
            ' gives back the count that was divided. Here 36 folders give 1 and 1, and exactly 35
            ' give 1 and 0. DirsPerThread is at least 1 and RemainingTh runs from 0 to 34.
            DirsPerThread = DirsCount \ 35
            RemainingTh = DirsCount Mod 35
            ' Maximum is set before FillPathsCollection runs, so pb already has its final range
            ' while the collection is filled and while the task infos are built.
            pb.Maximum = 360
            ' DirsPerThread and RemainingTh are assigned before this call, and temThredNum only
            ' after it but before FillTaskInfos_35. Moving an assignment across these calls
            ' changes what a read of that field inside them would see.
            FillPathsCollection(path)
            ' Each branch keeps four things in step: the divisor, temThredNum, the FillTaskInfos
            ' variant (no suffix for 5) and Maximum = threads * 10 + 10.
            temThredNum = 35
            ' Only path is passed as an argument. The split worked out above is not handed over
            ' directly, so this variant sees it, if at all, through the fields set before the
            ' call.
            FillTaskInfos_35(path)

        ElseIf DirsCount >= ThreadNum_30 Then
            ' Only a second-level count of 35 or more lifts this tier to 35 threads. Otherwise the
            ' top-level folders get 30.
            If SubDirsCOunt >= 35 Then
                ' Example: 31 top-level folders and a second-level count of 90 give DirsPerThread
                ' 2 and RemainingTh 20. The 90 decides the split, not the 31.
                DirsPerThread = SubDirsCOunt \ 35
                RemainingTh = SubDirsCOunt Mod 35
                pb.Maximum = 360
                ' Work is split by the second-level count here, so the second-level collection is
                ' filled in place of the top-level one.
                FillSubPathsCollection(path)
                ' temThredNum follows FillSubPathsCollection here, just as it follows
                ' FillPathsCollection in the top-level branches. The call order is the same
                ' whichever collection is filled.
                temThredNum = 35
                FillTaskInfos_35(path)
            Else
                ' DirsCount is 30 to 34 here, so DirsPerThread is always 1 and RemainingTh is 0 to
                ' 4.
                DirsPerThread = DirsCount \ ThreadNum_30
                RemainingTh = DirsCount Mod ThreadNum_30
                pb.Maximum = 310
                ' A second-level count of 30 to 34 is not a higher tier than this one, so it is
                ' ignored and the top-level folders are split. Example: 32 top-level and 33
                ' second-level give 30 threads, DirsPerThread 1, RemainingTh 2 and Maximum 310.
                FillPathsCollection(path)
                temThredNum = ThreadNum_30
                FillTaskInfos_30(path)
            End If
        ElseIf DirsCount >= ThreadNum_25 Then
            ' Example: 27 top-level folders and a second-level count of 31 skip the 35 branch and
            ' take the 30 branch below. That gives DirsPerThread 1, RemainingTh 1 and Maximum 310,
            ' split over the second-level folders.
            If SubDirsCOunt >= 35 Then
                DirsPerThread = SubDirsCOunt \ 35
                RemainingTh = SubDirsCOunt Mod 35
                pb.Maximum = 360
                FillSubPathsCollection(path)
                temThredNum = 35
                FillTaskInfos_35(path)
            ElseIf SubDirsCOunt >= ThreadNum_30 Then
                ' SubDirsCOunt is at least the divisor here, so DirsPerThread is at least 1. This
                ' holds for every second-level branch in all three methods.
                DirsPerThread = SubDirsCOunt \ ThreadNum_30
                RemainingTh = SubDirsCOunt Mod ThreadNum_30
                pb.Maximum = 310
                FillSubPathsCollection(path)
                temThredNum = ThreadNum_30
                FillTaskInfos_30(path)
            Else
                ' DirsCount is 25 to 29 here, giving DirsPerThread 1 and RemainingTh 0 to 4.
                DirsPerThread = DirsCount \ ThreadNum_25
                RemainingTh = DirsCount Mod ThreadNum_25
                pb.Maximum = 260
                ' A second-level count of 25 to 29 ties this tier rather than beating it, so the
                ' top-level folders are used. Example: 26 top-level and 28 second-level give 25
                ' threads, DirsPerThread 1 and RemainingTh 1.
                FillPathsCollection(path)
                temThredNum = ThreadNum_25
                FillTaskInfos_25(path)
            End If
        ElseIf DirsCount >= ThreadNum_20 Then
            ' From this tier down, three or more higher thread counts are tried before the
            ' fallback. Example: 22 top-level folders and a second-level count of 26 give 25
            ' threads, DirsPerThread 1, RemainingTh 1 and Maximum 260.
            If SubDirsCOunt >= 35 Then
                DirsPerThread = SubDirsCOunt \ 35
                RemainingTh = SubDirsCOunt Mod 35
                pb.Maximum = 360
                FillSubPathsCollection(path)
                temThredNum = 35
                FillTaskInfos_35(path)
            ElseIf SubDirsCOunt >= ThreadNum_30 Then
                DirsPerThread = SubDirsCOunt \ ThreadNum_30
                RemainingTh = SubDirsCOunt Mod ThreadNum_30
                pb.Maximum = 310
                FillSubPathsCollection(path)
                temThredNum = ThreadNum_30
                FillTaskInfos_30(path)
            ElseIf SubDirsCOunt >= ThreadNum_25 Then
                ' This branch is reached only when SubDirsCOunt is below the 30 threshold, so
                ' RemainingTh stays under the 25 divisor and DirsPerThread is exactly 1 for counts
                ' up to 49.
                DirsPerThread = SubDirsCOunt \ ThreadNum_25
                RemainingTh = SubDirsCOunt Mod ThreadNum_25
                pb.Maximum = 260
                FillSubPathsCollection(path)
                temThredNum = ThreadNum_25
                FillTaskInfos_25(path)
            Else
                ' DirsCount is 20 to 24 here, giving DirsPerThread 1 and RemainingTh 0 to 4.
                DirsPerThread = DirsCount \ ThreadNum_20
                RemainingTh = DirsCount Mod ThreadNum_20
                pb.Maximum = 210
                ' Example: 23 top-level folders and a second-level count of 24. Since 24 is below
                ' 25, 20 threads split the top-level folders, with DirsPerThread 1, RemainingTh 3
                ' and Maximum 210.
                FillPathsCollection(path)
                temThredNum = ThreadNum_20
                FillTaskInfos_20(path)
            End If
        Else
            ' This tier sits under Else rather than ElseIf, but the test order is unchanged: the
            ' top-level count picks the tier first, then the second-level count is tried from 35
            ' downward.
            If DirsCount >= ThreadNum_15 Then
                If SubDirsCOunt >= 35 Then
                    DirsPerThread = SubDirsCOunt \ 35
                    RemainingTh = SubDirsCOunt Mod 35
                    pb.Maximum = 360
                    FillSubPathsCollection(path)
                    temThredNum = 35
                    FillTaskInfos_35(path)
                ElseIf SubDirsCOunt >= ThreadNum_30 Then
                    DirsPerThread = SubDirsCOunt \ ThreadNum_30
                    RemainingTh = SubDirsCOunt Mod ThreadNum_30
                    pb.Maximum = 310
                    FillSubPathsCollection(path)
                    temThredNum = ThreadNum_30
                    FillTaskInfos_30(path)
                ElseIf SubDirsCOunt >= ThreadNum_25 Then
                    DirsPerThread = SubDirsCOunt \ ThreadNum_25
                    RemainingTh = SubDirsCOunt Mod ThreadNum_25
                    pb.Maximum = 260
                    FillSubPathsCollection(path)
                    temThredNum = ThreadNum_25
                    FillTaskInfos_25(path)
                Else
                    ' This nested If works as one more ElseIf. Only the 20 check is left before
                    ' falling back to the top-level folders.
                    If SubDirsCOunt >= ThreadNum_20 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_20
                        RemainingTh = SubDirsCOunt Mod ThreadNum_20
                        pb.Maximum = 210
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_20
                        FillTaskInfos_20(path)
                    Else
                        ' DirsCount is 15 to 19 here, giving DirsPerThread 1 and RemainingTh 0 to
                        ' 4.
                        DirsPerThread = DirsCount \ ThreadNum_15
                        RemainingTh = DirsCount Mod ThreadNum_15
                        pb.Maximum = 160
                        ' Example: 17 top-level folders and a second-level count of 18. Since 18
                        ' is below 20, 15 threads split the top-level folders, with DirsPerThread
                        ' 1, RemainingTh 2 and Maximum 160.
                        FillPathsCollection(path)
                        temThredNum = ThreadNum_15
                        FillTaskInfos_15(path)
                    End If
                End If
            Else
                ' Ten to 14 top-level folders. From here on, a second-level count of 15 or more is
                ' also enough to leave the top-level split.
                If DirsCount >= ThreadNum_10 Then
                    If SubDirsCOunt >= 35 Then
                        DirsPerThread = SubDirsCOunt \ 35
                        RemainingTh = SubDirsCOunt Mod 35
                        pb.Maximum = 360
                        FillSubPathsCollection(path)
                        temThredNum = 35
                        FillTaskInfos_35(path)
                    ElseIf SubDirsCOunt >= ThreadNum_30 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_30
                        RemainingTh = SubDirsCOunt Mod ThreadNum_30
                        pb.Maximum = 310
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_30
                        FillTaskInfos_30(path)
                    ElseIf SubDirsCOunt >= ThreadNum_25 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_25
                        RemainingTh = SubDirsCOunt Mod ThreadNum_25
                        pb.Maximum = 260
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_25
                        FillTaskInfos_25(path)
                    Else
                        If SubDirsCOunt >= ThreadNum_20 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_20
                            RemainingTh = SubDirsCOunt Mod ThreadNum_20
                            pb.Maximum = 210
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_20
                            FillTaskInfos_20(path)
                        ElseIf SubDirsCOunt >= ThreadNum_15 Then
                            ' Example: 11 top-level folders and a second-level count of 16 give 15
                            ' threads, DirsPerThread 1, RemainingTh 1 and Maximum 160, split over
                            ' the second-level folders.
                            DirsPerThread = SubDirsCOunt \ ThreadNum_15
                            RemainingTh = SubDirsCOunt Mod ThreadNum_15
                            pb.Maximum = 160
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_15
                            FillTaskInfos_15(path)
                        Else
                            ' DirsCount is 10 to 14 here, giving DirsPerThread 1 and RemainingTh 0
                            ' to 4.
                            DirsPerThread = DirsCount \ ThreadNum_10
                            RemainingTh = DirsCount Mod ThreadNum_10
                            pb.Maximum = 110
                            ' Example: 13 top-level folders and a second-level count of 14. Since
                            ' 14 is below 15, 10 threads split the top-level folders, with
                            ' DirsPerThread 1, RemainingTh 3 and Maximum 110.
                            FillPathsCollection(path)
                            temThredNum = ThreadNum_10
                            FillTaskInfos_10(path)
                        End If
                    End If
                Else
                    ' The 35, 5 and 3 tiers use literals, while the middle tiers use ThreadNum_
                    ' fields. Changing a ThreadNum_ field moves its thresholds, divisors and
                    ' temThredNum together. It leaves the literal tiers and every literal Maximum
                    ' as they are.
                    If DirsCount >= 5 Then
                        If SubDirsCOunt >= 35 Then
                            DirsPerThread = SubDirsCOunt \ 35
                            RemainingTh = SubDirsCOunt Mod 35
                            pb.Maximum = 360
                            FillSubPathsCollection(path)
                            temThredNum = 35
                            FillTaskInfos_35(path)
                        ElseIf SubDirsCOunt >= ThreadNum_30 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_30
                            RemainingTh = SubDirsCOunt Mod ThreadNum_30
                            pb.Maximum = 310
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_30
                            FillTaskInfos_30(path)
                        ElseIf SubDirsCOunt >= ThreadNum_25 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_25
                            RemainingTh = SubDirsCOunt Mod ThreadNum_25
                            pb.Maximum = 260
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_25
                            FillTaskInfos_25(path)
                        Else
                            If SubDirsCOunt >= ThreadNum_20 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                pb.Maximum = 210
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_20
                                FillTaskInfos_20(path)
                            ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                pb.Maximum = 160
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_15
                                FillTaskInfos_15(path)
                            ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                ' Example: 7 top-level folders and a second-level count of 12 give
                                ' 10 threads, DirsPerThread 1, RemainingTh 2 and Maximum 110.
                                DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                pb.Maximum = 110
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_10
                                FillTaskInfos_10(path)
                            Else
                                ' DirsCount is 5 to 9 here, giving DirsPerThread 1 and RemainingTh
                                ' 0 to 4.
                                DirsPerThread = DirsCount \ 5
                                RemainingTh = DirsCount Mod 5
                                pb.Maximum = 60
                                ' Example: 6 top-level folders and a second-level count of 9.
                                ' Since 9 is below 10, 5 threads split the top-level folders, with
                                ' DirsPerThread 1, RemainingTh 1 and Maximum 60.
                                FillPathsCollection(path)
                                temThredNum = 5
                                FillTaskInfos(path)
                            End If
                        End If
                    Else
                        ' Three or four top-level folders. Unlike the tiers above, even a
                        ' second-level count of 5 lifts the split here, because 5 threads is above
                        ' this tier's 3.
                        If DirsCount >= 3 Then
                            If SubDirsCOunt >= 35 Then
                                DirsPerThread = SubDirsCOunt \ 35
                                RemainingTh = SubDirsCOunt Mod 35
                                pb.Maximum = 360
                                FillSubPathsCollection(path)
                                temThredNum = 35
                                FillTaskInfos_35(path)
                            ElseIf SubDirsCOunt >= ThreadNum_30 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_30
                                RemainingTh = SubDirsCOunt Mod ThreadNum_30
                                pb.Maximum = 310
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_30
                                FillTaskInfos_30(path)
                            ElseIf SubDirsCOunt >= ThreadNum_25 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_25
                                RemainingTh = SubDirsCOunt Mod ThreadNum_25
                                pb.Maximum = 260
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_25
                                FillTaskInfos_25(path)
                            Else
                                If SubDirsCOunt >= ThreadNum_20 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                    pb.Maximum = 210
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_20
                                    FillTaskInfos_20(path)
                                ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                    pb.Maximum = 160
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_15
                                    FillTaskInfos_15(path)
                                ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                    pb.Maximum = 110
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_10
                                    FillTaskInfos_10(path)
                                ElseIf SubDirsCOunt >= 5 Then
                                    ' Example: 4 top-level folders and a second-level count of 9
                                    ' give 5 threads, DirsPerThread 1, RemainingTh 4 and Maximum
                                    ' 60, split over the second-level folders.
                                    DirsPerThread = SubDirsCOunt \ 5
                                    RemainingTh = SubDirsCOunt Mod 5
                                    pb.Maximum = 60
                                    FillSubPathsCollection(path)
                                    temThredNum = 5
                                    FillTaskInfos(path)
                                Else
                                    ' DirsCount is 3 or 4 here, giving DirsPerThread 1 and
                                    ' RemainingTh 0 or 1.
                                    DirsPerThread = DirsCount \ 3
                                    RemainingTh = DirsCount Mod 3
                                    pb.Maximum = 40
                                    FillPathsCollection(path)
                                    temThredNum = 3
                                    ' Reached only with 3 or 4 top-level folders and a
                                    ' second-level count below 5, so neither count reaches the
                                    ' 5-thread variant.
                                    FillTaskInfos_3(path)
                                End If
                            End If

                        Else
                            ' One or two top-level folders use the same ladder. The final
                            ' fallback, however, divides by 3 with fewer folders than threads.
                            If DirsCount >= 1 Then
                                ' A single top-level folder can still reach the ceiling. Example:
                                ' 1 top-level folder and a second-level count of 40 give 35
                                ' threads, DirsPerThread 1, RemainingTh 5 and Maximum 360.
                                If SubDirsCOunt >= 35 Then
                                    DirsPerThread = SubDirsCOunt \ 35
                                    RemainingTh = SubDirsCOunt Mod 35
                                    pb.Maximum = 360
                                    FillSubPathsCollection(path)
                                    temThredNum = 35
                                    FillTaskInfos_35(path)
                                ElseIf SubDirsCOunt >= ThreadNum_30 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_30
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_30
                                    pb.Maximum = 310
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_30
                                    FillTaskInfos_30(path)
                                ElseIf SubDirsCOunt >= ThreadNum_25 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_25
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_25
                                    pb.Maximum = 260
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_25
                                    FillTaskInfos_25(path)
                                Else
                                    If SubDirsCOunt >= ThreadNum_20 Then
                                        DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                        RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                        pb.Maximum = 210
                                        FillSubPathsCollection(path)
                                        temThredNum = ThreadNum_20
                                        FillTaskInfos_20(path)
                                    ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                        DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                        RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                        pb.Maximum = 160
                                        FillSubPathsCollection(path)
                                        temThredNum = ThreadNum_15
                                        FillTaskInfos_15(path)
                                    ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                        DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                        RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                        pb.Maximum = 110
                                        FillSubPathsCollection(path)
                                        temThredNum = ThreadNum_10
                                        FillTaskInfos_10(path)
                                    ElseIf SubDirsCOunt >= 5 Then
                                        ' Example: 2 top-level folders and a second-level count of
                                        ' 7 give 5 threads, DirsPerThread 1, RemainingTh 2 and
                                        ' Maximum 60.
                                        DirsPerThread = SubDirsCOunt \ 5
                                        RemainingTh = SubDirsCOunt Mod 5
                                        pb.Maximum = 60
                                        FillSubPathsCollection(path)
                                        temThredNum = 5
                                        FillTaskInfos(path)
                                    Else
                                        ' DirsCount is 1 or 2 while the divisor is 3, so
                                        ' DirsPerThread is 0 and every folder lands in RemainingTh
                                        ' (1 or 2).
                                        DirsPerThread = DirsCount \ 3
                                        ' Example: 2 top-level folders and a second-level count of
                                        ' 4. Since 4 is below 5, this gives DirsPerThread 0,
                                        ' RemainingTh 2 and Maximum 40, while temThredNum is still
                                        ' 3.
                                        RemainingTh = DirsCount Mod 3
                                        pb.Maximum = 40
                                        FillPathsCollection(path)
                                        temThredNum = 3
                                        FillTaskInfos_3(path)
                                    End If
                                End If
                            Else
                                ' No subfolders: the thread count and DirsPerThread are 0, no
                                ' paths collection is filled, and the bar keeps 200 and 2.
                                ' FillTaskInfos_3 is still called, with RemainingTh left unchanged
                                ' from the previous split.
                                DirsPerThread = 0
                                ' SubDirsCOunt is not consulted on this path. A count below 1
                                ' stays here however large the second-level count is.
                                temThredNum = 0
                                ' Neither fill call runs on this path, so FillTaskInfos_3 starts
                                ' with whatever state earlier calls set up.
                                FillTaskInfos_3(path)
                            End If
                        End If
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same scheme as SplitSrchPath35 with 30 as the ceiling. Second-level counts are checked from
    ''' 30 downward, so 35 threads is never chosen. Example: 8 top-level folders and 17 second-level
    ''' give 15 threads, DirsPerThread 1, RemainingTh 2 and Maximum 160.
    ''' </summary>
    Private Sub SplitSrchPath30(ByVal path As String)
        ' Blocks the calling thread for 100 ms before counting. On the UI thread, the form does
        ' not repaint or respond for that time. The other two split methods have no such pause.
        Thread.Sleep(100)
        ' As in SplitSrchPath35, PathNum records the top-level count even when a second-level
        ' branch does the split.
        PathNum = GetDirsCount(path)
        Dim DirsCount As Integer = PathNum
        ' Provisional range while counting. Every later Maximum is at least 40, so the Value of 2
        ' stays inside the range.
        pb.Maximum = 200
        ' Value 2 is written only here. The branches below change Maximum alone, and each new
        ' Maximum is at least 40.
        pb.Value = 2
        ' This call runs unconditionally, including for the top tier and the count-below-1 branch,
        ' where its result goes unused. Whatever GetSubDirsCount costs is paid on every call.
        Dim SubDirsCOunt As Integer = GetSubDirsCount(path)
        ' At 30 or more top-level folders, the second count is not consulted. Example: 65 folders
        ' give DirsPerThread 2 and RemainingTh 5.
        If DirsCount >= ThreadNum_30 Then
            ' Example: 30 folders give DirsPerThread 1 and RemainingTh 0. 59 give 1 and 29, the
            ' largest remainder a 30 divisor allows.
            DirsPerThread = DirsCount \ ThreadNum_30
            RemainingTh = DirsCount Mod ThreadNum_30
            pb.Maximum = 310
            FillPathsCollection(path)
            temThredNum = ThreadNum_30
            FillTaskInfos_30(path)

        ElseIf DirsCount >= ThreadNum_25 Then
            ' With no 35 tier, any second-level count of 30 or more lands in a 30 branch. Example:
            ' 27 top-level and 100 second-level give DirsPerThread 3, RemainingTh 10 and Maximum
            ' 310. SplitSrchPath35 would give 35 threads, 2 and 30 for the same counts.
            If SubDirsCOunt >= ThreadNum_30 Then
                DirsPerThread = SubDirsCOunt \ ThreadNum_30
                RemainingTh = SubDirsCOunt Mod ThreadNum_30
                pb.Maximum = 310
                FillSubPathsCollection(path)
                temThredNum = ThreadNum_30
                FillTaskInfos_30(path)
            Else
                ' DirsCount is 25 to 29 here, giving DirsPerThread 1 and RemainingTh 0 to 4.
                DirsPerThread = DirsCount \ ThreadNum_25
                RemainingTh = DirsCount Mod ThreadNum_25
                pb.Maximum = 260
                ' Example: 28 top-level folders and a second-level count of 29. Since 29 is below
                ' 30, 25 threads split the top-level folders, with DirsPerThread 1, RemainingTh 3
                ' and Maximum 260.
                FillPathsCollection(path)
                temThredNum = ThreadNum_25
                FillTaskInfos_25(path)
            End If
        ElseIf DirsCount >= ThreadNum_20 Then
            ' Twenty to 24 top-level folders, with two higher tiers to try. Example: 21 top-level
            ' and 45 second-level give 30 threads, DirsPerThread 1 and RemainingTh 15.
            If SubDirsCOunt >= ThreadNum_30 Then
                DirsPerThread = SubDirsCOunt \ ThreadNum_30
                RemainingTh = SubDirsCOunt Mod ThreadNum_30
                pb.Maximum = 310
                FillSubPathsCollection(path)
                temThredNum = ThreadNum_30
                FillTaskInfos_30(path)
            ElseIf SubDirsCOunt >= ThreadNum_25 Then
                DirsPerThread = SubDirsCOunt \ ThreadNum_25
                RemainingTh = SubDirsCOunt Mod ThreadNum_25
                pb.Maximum = 260
                FillSubPathsCollection(path)
                temThredNum = ThreadNum_25
                FillTaskInfos_25(path)
            Else
                ' DirsCount is 20 to 24 here, so DirsPerThread is 1 and RemainingTh is 0 to 4. A
                ' second-level count of 20 to 24 is ignored.
                DirsPerThread = DirsCount \ ThreadNum_20
                RemainingTh = DirsCount Mod ThreadNum_20
                pb.Maximum = 210
                FillPathsCollection(path)
                temThredNum = ThreadNum_20
                FillTaskInfos_20(path)
            End If
        Else
            ' Same layout as the matching tier in SplitSrchPath35, minus the 35 check at the head
            ' of each ladder.
            If DirsCount >= ThreadNum_15 Then
                If SubDirsCOunt >= ThreadNum_30 Then
                    DirsPerThread = SubDirsCOunt \ ThreadNum_30
                    RemainingTh = SubDirsCOunt Mod ThreadNum_30
                    pb.Maximum = 310
                    FillSubPathsCollection(path)
                    temThredNum = ThreadNum_30
                    FillTaskInfos_30(path)
                ElseIf SubDirsCOunt >= ThreadNum_25 Then
                    DirsPerThread = SubDirsCOunt \ ThreadNum_25
                    RemainingTh = SubDirsCOunt Mod ThreadNum_25
                    pb.Maximum = 260
                    FillSubPathsCollection(path)
                    temThredNum = ThreadNum_25
                    FillTaskInfos_25(path)
                Else
                    ' Only the 20 check remains before the top-level fallback. Example: 16
                    ' top-level and 22 second-level give 20 threads, DirsPerThread 1 and
                    ' RemainingTh 2.
                    If SubDirsCOunt >= ThreadNum_20 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_20
                        RemainingTh = SubDirsCOunt Mod ThreadNum_20
                        pb.Maximum = 210
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_20
                        FillTaskInfos_20(path)
                    Else
                        ' DirsCount is 15 to 19 here, so DirsPerThread is 1 and RemainingTh is 0
                        ' to 4. A second-level count of 15 to 19 does not change the outcome.
                        DirsPerThread = DirsCount \ ThreadNum_15
                        RemainingTh = DirsCount Mod ThreadNum_15
                        pb.Maximum = 160
                        FillPathsCollection(path)
                        temThredNum = ThreadNum_15
                        FillTaskInfos_15(path)
                    End If
                End If
            Else
                ' Ten to 14 top-level folders. Second-level counts from 30 down to 15 are tried
                ' before the top-level split.
                If DirsCount >= ThreadNum_10 Then
                    If SubDirsCOunt >= ThreadNum_30 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_30
                        RemainingTh = SubDirsCOunt Mod ThreadNum_30
                        pb.Maximum = 310
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_30
                        FillTaskInfos_30(path)
                    ElseIf SubDirsCOunt >= ThreadNum_25 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_25
                        RemainingTh = SubDirsCOunt Mod ThreadNum_25
                        pb.Maximum = 260
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_25
                        FillTaskInfos_25(path)
                    Else
                        If SubDirsCOunt >= ThreadNum_20 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_20
                            RemainingTh = SubDirsCOunt Mod ThreadNum_20
                            pb.Maximum = 210
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_20
                            FillTaskInfos_20(path)
                        ElseIf SubDirsCOunt >= ThreadNum_15 Then
                            ' Example: 12 top-level folders and a second-level count of 18 give 15
                            ' threads, DirsPerThread 1, RemainingTh 3 and Maximum 160.
                            DirsPerThread = SubDirsCOunt \ ThreadNum_15
                            RemainingTh = SubDirsCOunt Mod ThreadNum_15
                            pb.Maximum = 160
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_15
                            FillTaskInfos_15(path)
                        Else
                            ' DirsCount is 10 to 14 here, so DirsPerThread is 1 and RemainingTh is
                            ' 0 to 4.
                            DirsPerThread = DirsCount \ ThreadNum_10
                            RemainingTh = DirsCount Mod ThreadNum_10
                            pb.Maximum = 110
                            FillPathsCollection(path)
                            temThredNum = ThreadNum_10
                            FillTaskInfos_10(path)
                        End If
                    End If
                Else
                    ' Five to nine top-level folders. Example: 5 top-level and 64 second-level
                    ' give 30 threads, DirsPerThread 2, RemainingTh 4 and Maximum 310.
                    If DirsCount >= 5 Then
                        If SubDirsCOunt >= ThreadNum_30 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_30
                            RemainingTh = SubDirsCOunt Mod ThreadNum_30
                            pb.Maximum = 310
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_30
                            FillTaskInfos_30(path)
                        ElseIf SubDirsCOunt >= ThreadNum_25 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_25
                            RemainingTh = SubDirsCOunt Mod ThreadNum_25
                            pb.Maximum = 260
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_25
                            FillTaskInfos_25(path)
                        Else
                            If SubDirsCOunt >= ThreadNum_20 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                pb.Maximum = 210
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_20
                                FillTaskInfos_20(path)
                            ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                pb.Maximum = 160
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_15
                                FillTaskInfos_15(path)
                            ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                pb.Maximum = 110
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_10
                                FillTaskInfos_10(path)
                            Else
                                ' DirsCount is 5 to 9 here, so DirsPerThread is 1 and RemainingTh
                                ' is 0 to 4. Example: 9 top-level and 9 second-level give 5
                                ' threads with RemainingTh 4.
                                DirsPerThread = DirsCount \ 5
                                RemainingTh = DirsCount Mod 5
                                pb.Maximum = 60
                                FillPathsCollection(path)
                                temThredNum = 5
                                FillTaskInfos(path)
                            End If
                        End If
                    Else
                        ' Three or four top-level folders. A second-level count of 5 or more
                        ' already beats this tier's 3 threads.
                        If DirsCount >= 3 Then
                            If SubDirsCOunt >= ThreadNum_30 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_30
                                RemainingTh = SubDirsCOunt Mod ThreadNum_30
                                pb.Maximum = 310
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_30
                                FillTaskInfos_30(path)
                            ElseIf SubDirsCOunt >= ThreadNum_25 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_25
                                RemainingTh = SubDirsCOunt Mod ThreadNum_25
                                pb.Maximum = 260
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_25
                                FillTaskInfos_25(path)
                            Else
                                If SubDirsCOunt >= ThreadNum_20 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                    pb.Maximum = 210
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_20
                                    FillTaskInfos_20(path)
                                ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                    pb.Maximum = 160
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_15
                                    FillTaskInfos_15(path)
                                ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                    pb.Maximum = 110
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_10
                                    FillTaskInfos_10(path)
                                ElseIf SubDirsCOunt >= 5 Then
                                    ' Example: 3 top-level folders and a second-level count of 5
                                    ' give 5 threads, DirsPerThread 1, RemainingTh 0 and Maximum
                                    ' 60.
                                    DirsPerThread = SubDirsCOunt \ 5
                                    RemainingTh = SubDirsCOunt Mod 5
                                    pb.Maximum = 60
                                    FillSubPathsCollection(path)
                                    temThredNum = 5
                                    FillTaskInfos(path)
                                Else
                                    ' DirsCount is 3 or 4 here, giving DirsPerThread 1 and
                                    ' RemainingTh 0 or 1.
                                    DirsPerThread = DirsCount \ 3
                                    RemainingTh = DirsCount Mod 3
                                    pb.Maximum = 40
                                    FillPathsCollection(path)
                                    temThredNum = 3
                                    FillTaskInfos_3(path)
                                End If
                            End If

                        Else
                            ' One or two top-level folders. The ladder matches the 3 tier, so only
                            ' a second-level count below 5 reaches the 3-thread fallback.
                            If DirsCount >= 1 Then
                                If SubDirsCOunt >= ThreadNum_30 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_30
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_30
                                    pb.Maximum = 310
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_30
                                    FillTaskInfos_30(path)
                                ElseIf SubDirsCOunt >= ThreadNum_25 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_25
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_25
                                    pb.Maximum = 260
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_25
                                    FillTaskInfos_25(path)
                                Else
                                    If SubDirsCOunt >= ThreadNum_20 Then
                                        DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                        RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                        pb.Maximum = 210
                                        FillSubPathsCollection(path)
                                        temThredNum = ThreadNum_20
                                        FillTaskInfos_20(path)
                                    ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                        DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                        RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                        pb.Maximum = 160
                                        FillSubPathsCollection(path)
                                        temThredNum = ThreadNum_15
                                        FillTaskInfos_15(path)
                                    ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                        DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                        RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                        pb.Maximum = 110
                                        FillSubPathsCollection(path)
                                        temThredNum = ThreadNum_10
                                        FillTaskInfos_10(path)
                                    ElseIf SubDirsCOunt >= 5 Then
                                        ' Example: 1 top-level folder and a second-level count of
                                        ' 12 reach the 10 branch above, not this one. A count of 6
                                        ' lands here, with DirsPerThread 1 and RemainingTh 1.
                                        DirsPerThread = SubDirsCOunt \ 5
                                        RemainingTh = SubDirsCOunt Mod 5
                                        pb.Maximum = 60
                                        FillSubPathsCollection(path)
                                        temThredNum = 5
                                        FillTaskInfos(path)
                                    Else
                                        ' DirsCount is 1 or 2 while the divisor is 3, so
                                        ' DirsPerThread is 0 and every folder lands in
                                        ' RemainingTh.
                                        DirsPerThread = DirsCount \ 3
                                        ' Example: 2 top-level folders and a second-level count of
                                        ' 3 give DirsPerThread 0, RemainingTh 2 and Maximum 40,
                                        ' with three threads for two folders.
                                        RemainingTh = DirsCount Mod 3
                                        pb.Maximum = 40
                                        FillPathsCollection(path)
                                        temThredNum = 3
                                        FillTaskInfos_3(path)
                                    End If
                                End If
                            Else
                                ' No subfolders: the thread count and DirsPerThread are 0, no
                                ' paths collection is filled, and the bar keeps 200 and 2.
                                ' FillTaskInfos_3 still runs, with RemainingTh left from the
                                ' previous split.
                                DirsPerThread = 0
                                ' SubDirsCOunt is fetched but not used on this path, so
                                ' second-level folders never lift a count below 1 into a tier.
                                temThredNum = 0
                                ' No collection is filled before this call, unlike every other
                                ' branch.
                                FillTaskInfos_3(path)
                            End If
                        End If
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same scheme with 20 as the ceiling. Second-level counts are checked from 20 downward.
    ''' Example: 4 top-level folders and 12 second-level give 10 threads, DirsPerThread 1,
    ''' RemainingTh 2 and Maximum 110.
    ''' </summary>
    Private Sub SplitSrchPath20(ByVal path As String)
        ' There is no pause before counting here. PathNum again keeps the top-level count
        ' whichever branch divides.
        PathNum = GetDirsCount(path)
        Dim DirsCount As Integer = PathNum
        ' This is a provisional range. Every later Maximum in this method is 40 to 210, so the
        ' Value of 2 written next stays in range after each change.
        pb.Maximum = 200
        pb.Value = 2
        ' Here the second-level count is compared only against 20, 15, 10 and 5. Any value of 20
        ' or more gives the 20-thread split.
        Dim SubDirsCOunt As Integer = GetSubDirsCount(path)
        ' At 20 or more top-level folders, the second count is not consulted. Example: 47 folders
        ' give DirsPerThread 2 and RemainingTh 7.
        If DirsCount >= ThreadNum_20 Then
            ' Example: 28 folders give DirsPerThread 1 and RemainingTh 8, with no higher tier to
            ' move to. RemainingTh can reach 19 in this branch.
            DirsPerThread = DirsCount \ ThreadNum_20
            RemainingTh = DirsCount Mod ThreadNum_20
            pb.Maximum = 210
            FillPathsCollection(path)
            temThredNum = ThreadNum_20
            FillTaskInfos_20(path)
        Else
            If DirsCount >= ThreadNum_15 Then
                ' Example: 16 top-level folders and a second-level count of 100 give DirsPerThread
                ' 5, RemainingTh 0 and Maximum 210.
                If SubDirsCOunt >= ThreadNum_20 Then
                    DirsPerThread = SubDirsCOunt \ ThreadNum_20
                    RemainingTh = SubDirsCOunt Mod ThreadNum_20
                    pb.Maximum = 210
                    FillSubPathsCollection(path)
                    temThredNum = ThreadNum_20
                    FillTaskInfos_20(path)
                Else
                    ' DirsCount is 15 to 19 here, giving DirsPerThread 1 and RemainingTh 0 to 4.
                    DirsPerThread = DirsCount \ ThreadNum_15
                    ' The top-level folders are split only when the second-level count is below
                    ' 20.
                    RemainingTh = DirsCount Mod ThreadNum_15
                    pb.Maximum = 160
                    FillPathsCollection(path)
                    temThredNum = ThreadNum_15
                    FillTaskInfos_15(path)
                End If
            Else
                ' Ten to 14 top-level folders, with the 20 and 15 second-level tiers tried first.
                If DirsCount >= ThreadNum_10 Then
                    If SubDirsCOunt >= ThreadNum_20 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_20
                        RemainingTh = SubDirsCOunt Mod ThreadNum_20
                        pb.Maximum = 210
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_20
                        FillTaskInfos_20(path)
                    ElseIf SubDirsCOunt >= ThreadNum_15 Then
                        DirsPerThread = SubDirsCOunt \ ThreadNum_15
                        RemainingTh = SubDirsCOunt Mod ThreadNum_15
                        pb.Maximum = 160
                        FillSubPathsCollection(path)
                        temThredNum = ThreadNum_15
                        FillTaskInfos_15(path)
                    Else
                        ' DirsCount is 10 to 14 here, so DirsPerThread is 1 and RemainingTh is 0
                        ' to 4. A second-level count of 10 to 14 is ignored.
                        DirsPerThread = DirsCount \ ThreadNum_10
                        RemainingTh = DirsCount Mod ThreadNum_10
                        pb.Maximum = 110
                        FillPathsCollection(path)
                        temThredNum = ThreadNum_10
                        FillTaskInfos_10(path)
                    End If
                Else
                    ' Five to nine top-level folders. Three higher tiers are tried against the
                    ' second-level count.
                    If DirsCount >= 5 Then
                        If SubDirsCOunt >= ThreadNum_20 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_20
                            RemainingTh = SubDirsCOunt Mod ThreadNum_20
                            pb.Maximum = 210
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_20
                            FillTaskInfos_20(path)
                        ElseIf SubDirsCOunt >= ThreadNum_15 Then
                            DirsPerThread = SubDirsCOunt \ ThreadNum_15
                            RemainingTh = SubDirsCOunt Mod ThreadNum_15
                            pb.Maximum = 160
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_15
                            FillTaskInfos_15(path)
                        ElseIf SubDirsCOunt >= ThreadNum_10 Then
                            ' Example: 8 top-level folders and a second-level count of 13 give 10
                            ' threads, DirsPerThread 1, RemainingTh 3 and Maximum 110.
                            DirsPerThread = SubDirsCOunt \ ThreadNum_10
                            RemainingTh = SubDirsCOunt Mod ThreadNum_10
                            pb.Maximum = 110
                            FillSubPathsCollection(path)
                            temThredNum = ThreadNum_10
                            FillTaskInfos_10(path)
                        Else
                            ' DirsCount is 5 to 9 here, so DirsPerThread is 1 and RemainingTh is 0
                            ' to 4. The second-level count is below 10.
                            DirsPerThread = DirsCount \ 5
                            RemainingTh = DirsCount Mod 5
                            pb.Maximum = 60
                            FillPathsCollection(path)
                            temThredNum = 5
                            FillTaskInfos(path)
                        End If
                    Else
                        ' Three or four top-level folders. The second-level ladder runs down to 5
                        ' before the 3-thread fallback.
                        If DirsCount >= 3 Then
                            If SubDirsCOunt >= ThreadNum_20 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                pb.Maximum = 210
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_20
                                FillTaskInfos_20(path)
                            ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                pb.Maximum = 160
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_15
                                FillTaskInfos_15(path)
                            ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                pb.Maximum = 110
                                FillSubPathsCollection(path)
                                temThredNum = ThreadNum_10
                                FillTaskInfos_10(path)
                            ElseIf SubDirsCOunt >= 5 Then
                                ' Example: 3 top-level folders and a second-level count of 8 give
                                ' 5 threads, DirsPerThread 1, RemainingTh 3 and Maximum 60.
                                DirsPerThread = SubDirsCOunt \ 5
                                RemainingTh = SubDirsCOunt Mod 5
                                pb.Maximum = 60
                                FillSubPathsCollection(path)
                                temThredNum = 5
                                FillTaskInfos(path)
                            Else
                                ' DirsCount is 3 or 4 here, giving DirsPerThread 1 and RemainingTh
                                ' 0 or 1.
                                DirsPerThread = DirsCount \ 3
                                RemainingTh = DirsCount Mod 3
                                pb.Maximum = 40
                                FillPathsCollection(path)
                                temThredNum = 3
                                FillTaskInfos_3(path)
                            End If
                        Else
                            ' Example: 1 top-level folder and a second-level count of 20 give 20
                            ' threads, DirsPerThread 1, RemainingTh 0 and Maximum 210.
                            If DirsCount >= 1 Then
                                If SubDirsCOunt >= ThreadNum_20 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_20
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_20
                                    pb.Maximum = 210
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_20
                                    FillTaskInfos_20(path)
                                ElseIf SubDirsCOunt >= ThreadNum_15 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_15
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_15
                                    pb.Maximum = 160
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_15
                                    FillTaskInfos_15(path)
                                ElseIf SubDirsCOunt >= ThreadNum_10 Then
                                    DirsPerThread = SubDirsCOunt \ ThreadNum_10
                                    RemainingTh = SubDirsCOunt Mod ThreadNum_10
                                    pb.Maximum = 110
                                    FillSubPathsCollection(path)
                                    temThredNum = ThreadNum_10
                                    FillTaskInfos_10(path)
                                ElseIf SubDirsCOunt >= 5 Then
                                    DirsPerThread = SubDirsCOunt \ 5
                                    RemainingTh = SubDirsCOunt Mod 5
                                    pb.Maximum = 60
                                    FillSubPathsCollection(path)
                                    temThredNum = 5
                                    FillTaskInfos(path)
                                Else
                                    ' DirsCount is 1 or 2 while the divisor is 3, so DirsPerThread
                                    ' is 0 and every folder lands in RemainingTh.
                                    DirsPerThread = DirsCount \ 3
                                    ' Example: 1 top-level folder and a second-level count of 2
                                    ' give DirsPerThread 0, RemainingTh 1 and Maximum 40.
                                    RemainingTh = DirsCount Mod 3
                                    pb.Maximum = 40
                                    FillPathsCollection(path)
                                    temThredNum = 3
                                    FillTaskInfos_3(path)
                                End If
                            Else
                                ' No subfolders: the thread count and DirsPerThread are 0, nothing
                                ' is collected, the bar keeps 200 and 2, and RemainingTh is left
                                ' from the previous split.
                                DirsPerThread = 0
                                ' SubDirsCOunt is not consulted here, so a count below 1 never
                                ' reaches a second-level tier.
                                temThredNum = 0
                                ' No fill call precedes this one, and pb keeps the provisional
                                ' range set at the start.
                                FillTaskInfos_3(path)
                            End If
                        End If
                    End If
                End If

            End If
        End If
    End Sub


End Class
