Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own start in a test: a private application-data folder, Form1 built as Main
''' builds it, and message boxes and modal dialogs answered so no test waits on them.
''' </summary>
Public Module TestApp
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "findfile-tests-" & Process.GetCurrentProcess().Id)

    ''' <summary>The repository's stubs/ folder, as the test project's build records it.</summary>
    Public ReadOnly Stubs As String = Path.GetFullPath(Reflection.Assembly.GetExecutingAssembly().GetCustomAttributes(GetType(Reflection.AssemblyMetadataAttribute), False).Cast(Of Reflection.AssemblyMetadataAttribute)().First(Function(a) a.Key = "Stubs").Value)

    ''' <summary>
    ''' Puts stubs/ first on PATH, as the README's start command does, and has the stand-ins write
    ''' their lines to a new log, whose path it returns.
    ''' </summary>
    Public Function UseStubs() As String
        Dim log As String = Path.Combine(NewFolder("stubs"), "log")
        Environment.SetEnvironmentVariable("STUBS_LOG", log)
        Dim p As String = Environment.GetEnvironmentVariable("PATH")
        If Not p.StartsWith(Stubs & Path.PathSeparator) Then Environment.SetEnvironmentVariable("PATH", Stubs & Path.PathSeparator & p)
        Return log
    End Function

    ''' <summary>The line a stand-in wrote to log, once one ran; the log is then emptied.</summary>
    Public Function StubLine(ByVal log As String) As String
        Assert.True(WaitFor(Function() File.Exists(log) AndAlso File.ReadAllText(log).EndsWith(vbLf), 10), "no stand-in ran")
        Dim line As String = File.ReadAllText(log).TrimEnd(ChrW(10))
        File.Delete(log)
        Return line
    End Function

    ''' <summary>A new empty folder under the test root.</summary>
    Public Function NewFolder(ByVal name As String) As String
        Dim p As String = Path.Combine(Root, name & "-" & Guid.NewGuid().ToString("N").Substring(0, 6))
        Directory.CreateDirectory(p)
        Return p
    End Function

    ''' <summary>Points the user's application-data folder at a new folder, then creates Form1 as Main does.</summary>
    Public Function NewMainForm(Optional ByVal appData As String = Nothing) As Find_File.Form1
        If appData Is Nothing Then appData = NewFolder("appdata")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", appData)
        Dim f As New Find_File.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Pumps messages until cond holds or the time runs out.</summary>
    Public Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        While Date.Now < until
            Application.DoEvents()
            If cond() Then Return True
            Thread.Sleep(20)
        End While
        Return cond()
    End Function

    ''' <summary>
    ''' Closes every modal window (a MessageBox or a dialog) that opens while action runs, pressing
    ''' the button named by answer (DialogResult) on forms, and returns the titles it saw.
    ''' </summary>
    Public Function AnswerDialogs(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim seen As New List(Of String)
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not known.Contains(f) AndAlso f.Modal Then
                                       seen.Add(f.Text)
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        Return seen
    End Function
End Module
