Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own start in a test: a private application-data folder, Form1 built as Main
''' builds it, and message boxes and modal dialogs answered so no test waits on them.
''' </summary>
Public Module TestApp
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "findfile-tests-" & Process.GetCurrentProcess().Id)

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
