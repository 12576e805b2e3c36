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
                    Dim sw = Stopwatch.StartNew()
                    Search(f, t, "o", True)
                    File.AppendAllText("/tmp/search/trace.txt", String.Format("{0} {1} {2} {3} {4}/{5}{6}", tier(0), order, Field(f, "temThredNum"), sw.ElapsedMilliseconds, Listed(f).Length, want.Length, vbLf & String.Join(vbLf, want.Except(Listed(f))) & vbLf))
                    Assert.Equal(tier(1), CInt(Field(f, "temThredNum")))
                    Assert.Equal(want, Listed(f))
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
End Class
