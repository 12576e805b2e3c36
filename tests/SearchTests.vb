Imports System.Reflection

''' <summary>
''' The searching jobs of the main window on a folder tree each test makes: the one-thread and the
''' optimized search (every thread tier and release order), Stop, ':' patterns, the "created"
''' filter, the index, the search path menus, the history and Reset.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' T: 3 files; T/a0/b0..b4 with 27 folders c* below them; T/a1..a5 with 7 folders b* each. So T
    ''' has 6 folders and 40 second-level folders, T/a0 has 5 and 27. 40 files in all, with mixed
    ''' names and extensions; the report*.txt files are two years old.
    ''' </summary>
    Private Shared Function MakeTree() As String
        Dim t As String = NewFolder("tree")
        Dim n As Integer = 0
        Dim names() As String = {"report{0}.txt", "photo{0}.jpg", "notes{0}.md", "Report{0}.TXT", "data{0}"}
        Dim put = Sub(folder As String)
                      Directory.CreateDirectory(folder)
                      Dim p As String = Path.Combine(folder, String.Format(names(n Mod names.Length), n))
                      File.WriteAllText(p, New String("x"c, n + 1))
                      If p.EndsWith(".txt") Then File.SetLastWriteTime(p, Date.Now.AddYears(-2))
                      n += 1
                  End Sub
        For i As Integer = 0 To 2 : put(t) : Next
        For b As Integer = 0 To 4
            For c As Integer = 0 To If(b < 2, 5, 4)
                Dim cf As String = Path.Combine(t, "a0", "b" & b, "c" & c)
                Directory.CreateDirectory(cf)
                If c = 0 Then put(cf)
            Next
            put(Path.Combine(t, "a0", "b" & b))
        Next
        For a As Integer = 1 To 5
            For b As Integer = 0 To 6
                Dim bf As String = Path.Combine(t, "a" & a, "b" & b)
                Directory.CreateDirectory(bf)
                If b Mod 3 = 0 Then put(bf)
            Next
            put(Path.Combine(t, "a" & a))
        Next
        While n < 40 : put(Path.Combine(t, "a5", "b6")) : End While
        Return t
    End Function

    Private Shared Function Expected(ByVal root As String, ByVal ParamArray parts() As String) As String()
        Return Directory.GetFiles(root, "*", SearchOption.AllDirectories).Where(Function(p) parts.Any(Function(x) Path.GetFileName(p).Contains(x))).OrderBy(Function(p) p).ToArray()
    End Function

    ''' <summary>The listed files, each as folder column &amp; name, as every reader joins them.</summary>
    Private Shared Function Listed(ByVal f As Find_File.Form1) As String()
        Return f.lvFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & i.Text).OrderBy(Function(p) p).ToArray()
    End Function

    Private Shared Function Field(ByVal f As Find_File.Form1, ByVal name As String) As Object
        Return GetType(Find_File.Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Sub SetField(ByVal f As Find_File.Form1, ByVal name As String, ByVal value As Object)
        GetType(Find_File.Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, value)
    End Sub

    ''' <summary>Types the text, clicks Find and waits until the window is restored.</summary>
    Private Shared Sub Search(ByVal f As Find_File.Form1, ByVal folder As String, ByVal text As String, ByVal optimized As Boolean)
        f.ckbOptimize.Checked = optimized
        f.lblSpath.Text = folder
        f.cboFindStr.Text = text
        f.btnFind.PerformClick()
        Assert.True(WaitFor(Function() f.btnFind.Visible AndAlso Not CBool(Field(f, "SEARCH"))), "the search did not finish")
    End Sub

    ''' <summary>Runs press on the window's thread half a second from now, queued behind what a search has sent the window.</summary>
    Private Shared Sub HalfASecondLater(ByVal f As Find_File.Form1, ByVal press As MethodInvoker)
        Call New Threading.Thread(Sub()
                                      Threading.Thread.Sleep(500)
                                      f.BeginInvoke(press)
                                  End Sub).Start()
    End Sub

    Private Shared Sub Close(ByVal f As Find_File.Form1)
        WaitFor(Function() f.btnFind.Visible, 5)
        Threading.Thread.Sleep(200)
        Application.DoEvents()
        If Not f.IsDisposed Then f.Close()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub OneThreadSearchListsExactlyTheMatchingFiles()
        Dim t As String = MakeTree()
        Dim f = NewMainForm()
        Try
            Search(f, t, "photo", False)
            Assert.Equal(Expected(t, "photo"), Listed(f))
            Assert.Equal(Expected(t, "photo").Length.ToString(), f.lblNum.Text)
            Assert.True(f.cboFindStr.Enabled AndAlso f.Button1.Enabled AndAlso f.mnuPath.Enabled AndAlso f.mnuReset.Enabled)
            Assert.Equal(t, f.lblSpath.Text)
            ' Without subfolders only the top folder's files.
            f.ckbInclude.Checked = False
            Search(f, t, "", False)
            Assert.Equal(Directory.GetFiles(t).OrderBy(Function(p) p).ToArray(), Listed(f))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub OptimizedSearchFinishesWithEveryThreadCountAndOrder()
        Dim t As String = MakeTree()
        Dim f = NewMainForm()
        Try
            Dim want() As String = Expected(t, "o")
            f.GP.AutoThreadControl = False
            ' MaxThreads -> the pool SplitSrchPath picks for T (6 folders, 40 below them).
            For Each tier As Integer() In New Integer()() {({35, 35}), ({30, 30}), ({25, 20}), ({20, 20}), ({15, 15}), ({10, 10}), ({5, 5})}
                SetField(f, "MaxThreads", CByte(tier(0)))
                For Each order As String In {"Normal", "Reversed", "Mixed A", "Mixed B"}
                    f.GP.Algoritm = order
                    f.GP.IndexSearches = False
                    Search(f, t, "o", True)
                    Assert.Equal(tier(1), CInt(Field(f, "temThredNum")))
                    Assert.Equal(want, Listed(f))
                    Assert.Equal(f.GetResourceString("msgReady"), f.lblsize.Text)
                Next
            Next
            ' Automatic control: T/a0 has 27 second-level folders, which gives the 25-thread pool.
            f.GP.AutoThreadControl = True
            For Each order As String In {"Normal", "Reversed", "Mixed A", "Mixed B"}
                f.GP.Algoritm = order
                Search(f, Path.Combine(t, "a0"), "o", True)
                Assert.Equal(25, CInt(Field(f, "temThredNum")))
                Assert.Equal(Expected(Path.Combine(t, "a0"), "o"), Listed(f))
            Next
        Finally
            Close(f)
        End Try
    End Sub

    ''' <summary>
    ''' A walk with no end (two links back to their folder): Esc (one thread) or Stop (optimized), pressed
    ''' while rows are listing, takes effect at once, no row comes after it, and a second
    ''' search lists exactly its files. Then rows that the optimized search finds on the window's
    ''' thread: they list about as fast as the one-thread search's, and Esc stops them.
    ''' </summary>
    <Fact>
    Public Sub StopEndsAnEndlessWalkAtOnceAndASecondSearchWorks()
        Dim t As String = MakeTree()
        Dim walk As String = NewFolder("walk")
        For i As Integer = 1 To 50 : File.WriteAllText(Path.Combine(walk, "o" & i & ".txt"), "") : Next
        For Each link As String In {"up1", "up2"}
            Process.Start("ln", "-s . """ & Path.Combine(walk, link) & """").WaitForExit()
        Next
        Dim f = NewMainForm()
        Try
            For Each optimized As Boolean In {False, True}
                f.ckbOptimize.Checked = optimized
                f.lblSpath.Text = walk
                f.cboFindStr.Text = "o"
                HalfASecondLater(f, Sub()
                                        If optimized Then
                                            f.btnStop.PerformClick()
                                        Else
                                            GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Keys.Escape})
                                        End If
                                    End Sub)
                f.btnFind.PerformClick()
                Assert.True(WaitFor(Function() f.btnFind.Visible AndAlso Not CBool(Field(f, "SEARCH")), 3), "Stop took no effect")
                Dim rows As Integer = f.lvFiles.Items.Count
                WaitFor(Function() False, 1)
                Assert.True(rows > 0)
                Assert.Equal(rows, f.lvFiles.Items.Count)
                Assert.Equal(walk, f.lblSpath.Text)
                Search(f, t, "o", optimized)
                Assert.Equal(Expected(t, "o"), Listed(f))
            Next
            ' Ten folders of 150 "big" and 1,350 "bulk" files: the optimized search lists them on
            ' the window's thread (FillPathsCollection), in a few times the one-thread search's time.
            Dim big As String = NewFolder("big")
            For d As Integer = 0 To 9
                Directory.CreateDirectory(Path.Combine(big, "d" & d))
                For i As Integer = 1 To 1500 : File.WriteAllText(Path.Combine(big, "d" & d, If(i <= 150, "big", "bulk") & i), "") : Next
            Next
            Dim took = Function(optimized As Boolean) As Double
                           Dim w = Stopwatch.StartNew()
                           Search(f, big, "big", optimized)
                           Assert.Equal(1500, f.lvFiles.Items.Count)
                           Return w.Elapsed.TotalSeconds
                       End Function
            Dim oneThread As Double = took(False)
            ' The second optimized search first lists the rows the first one stored (GP.IndexSearches).
            For Each optimizedTime As Double In {took(True), took(True)}
                Assert.True(optimizedTime < 5 * oneThread, String.Format("{0:0.00} s against {1:0.00} s", optimizedTime, oneThread))
            Next
            ' Esc half a second into a search of all 15,000, handed straight to the focused
            ' control's window, as Mono's DoEvents hands it while the window's thread lists rows.
            Dim running As Boolean
            HalfASecondLater(f, Sub()
                                    running = CBool(Field(f, "SEARCH"))
                                    GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ActiveControl, New Object() {Message.Create(f.ActiveControl.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)})
                                End Sub)
            f.cboFindStr.Text = "b"
            f.btnFind.PerformClick()
            Assert.True(WaitFor(Function() running AndAlso f.btnFind.Visible AndAlso Not CBool(Field(f, "SEARCH")), 1), "Esc took no effect")
            Assert.True(f.lvFiles.Items.Count < 15000)
            Search(f, big, "big", True)
            Assert.Equal(1500, f.lvFiles.Items.Count)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub PatternsWithColonsExtensionsAndTheCreatedFilter()
        Dim t As String = MakeTree()
        Dim f = NewMainForm()
        Try
            Dim ext = Function(x As String) Directory.GetFiles(t, "*", SearchOption.AllDirectories).Where(Function(p) Path.GetFileName(p).Contains(x)).ToArray()
            Search(f, t, "photo:.md", False)
            Assert.Equal(Expected(t, "photo", ".md"), Listed(f))
            ' A plain search after a ':' search uses its own pattern, not the old ones.
            Search(f, t, "report.txt", False)
            Assert.Equal(Expected(t, "report").Where(Function(p) p.EndsWith(".txt")).ToArray(), Listed(f))
            Search(f, t, "notes : Report", True)
            Assert.Equal(Expected(t, "notes", "Report"), Listed(f))
            ' "This year": the report*.txt files are two years old (Mono gives the write time as
            ' the creation time), including the one in the search folder itself.
            f.cboCreated.SelectedIndex = 3
            For Each optimized As Boolean In {False, True}
                Search(f, t, "", optimized)
                Assert.Equal(Directory.GetFiles(t, "*", SearchOption.AllDirectories).Where(Function(p) Not p.EndsWith(".txt")).OrderBy(Function(p) p).ToArray(), Listed(f))
            Next
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub FinishedSearchIsStoredInTheIndexAndReadAgainAfterARestart()
        Dim t As String = MakeTree()
        Dim appData As String = NewFolder("appdata")
        Dim f = NewMainForm(appData)
        Try
            Search(f, t, "photo", True)
            Assert.True(File.Exists(Path.Combine(appData, "Find File", "index.dat")))
            ' The same search again lists the stored files first and then no row twice.
            Search(f, t, "photo", True)
            Assert.Equal(Expected(t, "photo"), Listed(f))
            ' After a restart the index is read from its file.
            Close(f)
            f = NewMainForm(appData)
            Assert.Null(Field(f, "IXS"))
            GetType(Find_File.Form1).GetMethod("LoadIndex", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
            Dim stored() As String = Field(f, "IXS").Find("*photo*.*||" & t)
            Assert.Equal(Expected(t, "photo"), stored.OrderBy(Function(p) p).ToArray())
            Search(f, t, "photo", True)
            Assert.Equal(Expected(t, "photo"), Listed(f))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub MissingFolderGivesWhatTheCodeSays()
        Dim f = NewMainForm()
        Try
            Dim missing As String = Path.Combine(NewFolder("gone"), "nothere")
            Dim before As Integer = Application.OpenForms.Count
            Search(f, missing, "x", False)
            ' The one-thread search reports the error in an error window.
            Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of Find_File.ErrorReprt)().Any(), 5))
            For Each r In Application.OpenForms.OfType(Of Find_File.ErrorReprt)().ToList() : r.Close() : Next
            ' The optimized search finds nothing and restores the window.
            Search(f, missing, "x", True)
            Assert.Empty(Listed(f))
            Assert.Equal(missing, f.lblSpath.Text)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub PathMenusMoveUpCopyAndTakeTheClipboard()
        Dim t As String = MakeTree()
        Dim f = NewMainForm()
        Try
            f.lblSpath.Text = Path.Combine(t, "a1", "b0")
            f.mnuOneLev.PerformClick()
            Assert.Equal(Path.Combine(t, "a1"), f.lblSpath.Text)
            f.mnuPath_UPOLV.PerformClick()
            Assert.Equal(t, f.lblSpath.Text)
            Assert.True(f.mnuOneLev.Enabled AndAlso f.mnuPath_UPOLV.Enabled)
            f.mnuCopyPath.PerformClick()
            Assert.Equal(t, Clipboard.GetText())
            ' A file on the clipboard gives its folder; other text leaves the path as it was.
            Clipboard.SetText(Directory.GetFiles(Path.Combine(t, "a2")).First())
            f.mnuPath_ToClipBoard.PerformClick()
            Assert.Equal(Path.Combine(t, "a2"), f.lblSpath.Text)
            Clipboard.SetText("no such folder")
            f.mnuCD_ClipB.PerformClick()
            Assert.Equal(Path.Combine(t, "a2"), f.lblSpath.Text)
            Assert.Equal(f.GetResourceString("msgClipNoPath"), f.lblsize.Text)
            ' A drive root (which does not exist here): no level up.
            f.mnuPath_ToC.PerformClick()
            Assert.Equal("C:\", f.lblSpath.Text)
            Assert.False(f.mnuOneLev.Enabled OrElse f.mnuPath_UPOLV.Enabled)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub HistoryKeepsSearchTermsNewestFirstAndAutoMemTrimsIt()
        Dim t As String = MakeTree()
        Dim f = NewMainForm()
        Try
            Search(f, t, "photo", False)
            Search(f, t, "notes", False)
            Search(f, t, "photo", False)
            Assert.Equal({"notes", "photo"}, f.cboFindStr.Items.Cast(Of String)().ToArray())
            ' Past 3000 entries a search keeps the newest 500 and adds its own.
            f.cboFindStr.Items.AddRange(Enumerable.Range(1, 3000).Select(Function(i) CObj("old" & i)).ToArray())
            Search(f, t, "report", False)
            Assert.Equal(501, f.cboFindStr.Items.Count)
            Assert.Equal({"report", "notes", "photo"}, f.cboFindStr.Items.Cast(Of String)().Take(3).ToArray())
            f.cboFindStr.Items.AddRange(Enumerable.Range(1, 100).Select(Function(i) CObj("more" & i)).ToArray())
            f.mnuAM_RemOld.PerformClick()
            Assert.Equal(500, f.cboFindStr.Items.Count)
            Assert.Equal("report", f.cboFindStr.Items(0))
            f.mnuAM_RemAll.PerformClick()
            Assert.Equal(0, f.cboFindStr.Items.Count)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub ResetEmptiesTheListAndTheNextSearchWorks()
        Dim t As String = MakeTree()
        Dim f = NewMainForm()
        Try
            Search(f, t, "o", True)
            Assert.NotEmpty(Listed(f))
            f.mnuReset.PerformClick()
            Assert.Empty(Listed(f))
            Assert.Equal("", f.lblNum.Text)
            Assert.Equal("", f.cboFindStr.Text)
            Assert.True(f.btnFind.Visible AndAlso f.cboFindStr.Enabled AndAlso f.mnuPath.Enabled)
            Search(f, t, "notes", True)
            Assert.Equal(Expected(t, "notes"), Listed(f))
        Finally
            Close(f)
        End Try
    End Sub
End Class
