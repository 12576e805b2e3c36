Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Resources

''' <summary>
''' The Help menu through Form1 as Main builds it: About, the user manual, the quick tour, feedback,
''' licence and web site reaching stubs/xdg-open, and the update check against
''' stubs/serve-update-site.sh.
''' </summary>
Public Class HelpTests
    ''' <summary>Application.ProductVersion as the program's own code sees it.</summary>
    Private Shared ReadOnly ProgramVersion As String = GetType(Find_File.Form1).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion

    ''' <summary>
    ''' WithModal lets a timer reach the modal About window while PerformClick is blocked inside it;
    ''' the texts are copied inside the callback because the window is closed once Button1 is
    ''' clicked.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsVersionsAndContributorsAndGivesTheWindowBack()
        Dim f = NewMainForm()
        Try
            Dim about As Find_File.frmAbout = Nothing
            Dim texts As String() = Nothing
            WithModal(Sub() f.mnuHelp_About.PerformClick(),
                      Sub(m)
                          about = CType(m, Find_File.frmAbout)
                          texts = {about.lblVer.Text, about.lblNET.Text, about.txtContributors.Text}
                          about.Button1.PerformClick()
                      End Sub)
            Assert.NotNull(about)
            ' The version label must end with a space and the informational version, and the .NET
            ' label with the running runtime's major.minor, e.g. runtime 8.0.x gives " 8.0".
            Assert.EndsWith(" " & ProgramVersion, texts(0))
            Assert.EndsWith(" " & Environment.Version.Major & "." & Environment.Version.Minor, texts(1))
            Assert.NotEmpty(texts(2))
            ' Form1's private MoverActivate flag must read True again once the modal About has
            ' closed; the quick-tour test shows it False while the tour is open.
            Assert.True(MoverActivate(f))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub QuickTourTurnsItsPagesWithoutBlockingAndClosesWithClosed()
        Dim f = NewMainForm()
        Try
            ' The tour is not modal, so PerformClick returns at once and the tour can be found in
            ' OpenForms and driven directly, with no timer.
            f.mnuQT.PerformClick()
            Dim tour = Application.OpenForms.OfType(Of Find_File.frmIntro)().Single()
            Assert.True(tour.Visible)
            Assert.False(tour.Modal)
            Assert.False(MoverActivate(f))
            Dim titles As New List(Of String)
            titles.Add(tour.lblTitle.Text)
            Assert.False(tour.btnBack.Enabled)
            ' Next is clicked until it disables on the last page, collecting each page's title and
            ' requiring text on every page.
            While tour.btnNext.Enabled
                tour.btnNext.PerformClick()
                titles.Add(tour.lblTitle.Text)
                Assert.NotEmpty(tour.lblText.Text)
            End While
            Assert.True(titles.Count >= 3)
            ' Comparing the count of distinct non-empty titles with the count of all titles
            ' requires every page title to be non-empty and unique.
            Assert.Equal(titles.Count, titles.Where(Function(t) t <> "").Distinct().Count())
            tour.btnBack.PerformClick()
            ' Back from the last page must show the previous title, e.g. with four titles it is
            ' titles(2).
            Assert.Equal(titles(titles.Count - 2), tour.lblTitle.Text)
            tour.btnClose.PerformClick()
            Assert.True(WaitFor(Function() tour.IsDisposed))
            ' Once the tour is disposed the MoverActivate flag returns to True.
            Assert.True(MoverActivate(f))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheckShowsTheNewerVersionTheSiteServesAndVisitsItsPage()
        ' The expected newer version is the first line of the stub site's own version.txt, which
        ' the server script serves when no folder is given.
        Dim newer As String = File.ReadAllLines(Path.Combine(Stubs, "update-site", "version.txt"))(0)
        ' PATH is saved before UseStubs and restored in Finally, so the change does not reach
        ' other tests.
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim log = UseStubs()
        Dim texts As String() = Nothing
        Try
            ' Nothing as the site means the script serves its own update-site folder; the callback
            ' copies both version labels and then clicks Visit site.
            Dim seen = CheckForUpdatesAgainst(Nothing, Sub(m)
                                                           Dim nv = CType(m, Find_File.frmNewVersion)
                                                           texts = {nv.lblNew.Text, nv.lblCurrent.Text}
                                                           nv.btnVisitSite.PerformClick()
                                                       End Sub)
            Assert.IsType(Of Find_File.frmNewVersion)(seen.Single())
            Assert.Equal({newer, ProgramVersion}, texts)
            ' Visit site must open Downl.html on the served site; the pattern allows any port
            ' because CheckForUpdatesAgainst picks a free one on each run.
            Assert.Matches("^xdg-open http://127\.0\.0\.1:\d+/Downl\.html$", StubLine(log))
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheckSaysNoUpdateForTheSameVersion()
        Dim root As String = NewFolder("site")
        ' A version.txt holding exactly the program's version must lead to the no-update box,
        ' recognised by its msgUpdaterTitle caption from the iv resources.
        File.WriteAllText(Path.Combine(root, "version.txt"), ProgramVersion & vbLf)
        Dim seen = CheckForUpdatesAgainst(root)
        Assert.Equal(Misc("msgUpdaterTitle"), seen.Single().Text)
    End Sub

    <Fact>
    Public Sub UpdateCheckSaysNoUpdateWhenNoSiteAnswers()
        ' An empty site string starts no server, so nothing listens on the chosen port, and the
        ' check must still end with the single no-update box.
        Dim seen = CheckForUpdatesAgainst("")
        Assert.Equal(Misc("msgUpdaterTitle"), seen.Single().Text)
    End Sub

    ''' <summary>
    ''' The manuals are copied beside the program (here the test's copy of it), and each language's
    ''' path beside the starting program (here the test host) reaches the opener.
    ''' </summary>
    <Fact>
    Public Sub UserManualReachesTheOpenerInEachLanguage()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim log = UseStubs()
        Dim f = NewMainForm()
        Try
            ' English comes first, then Bulgarian; the Bulgarian manual lies in a bg subfolder, so
            ' the language is switched before the manual is opened.
            For Each page In {"FindFileUM_EN.html", Path.Combine("bg", "FindFileUM_BG.html")}
                If page.StartsWith("bg") Then f.mnuLang_BG.PerformClick() Else f.mnuLang_Invariant.PerformClick()
                f.mnuBGHELP.PerformClick()
                Assert.Equal("xdg-open " & Path.Combine(Application.StartupPath, page), StubLine(log))
                Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, page)))
            Next
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            f.Close()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FeedbackLicenceAndWebSiteReachTheOpener()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim log = UseStubs()
        ' FINDFILE_WEBSITE is cleared right after construction, so Web site still opening this
        ' address shows that the form reads it while being built.
        Environment.SetEnvironmentVariable("FINDFILE_WEBSITE", "http://127.0.0.1:1/")
        Dim f = NewMainForm()
        Environment.SetEnvironmentVariable("FINDFILE_WEBSITE", Nothing)
        Try
            f.mnuFeedBack.PerformClick()
            ' The expected command is built with Form1's public SendFeedback from the same subject
            ' and body resources, so any change in how the menu composes it shows up here.
            Assert.Equal("xdg-open " & Find_File.Form1.SendFeedback("feedback@mail.example", Misc("fbSubject"), Misc("fbBody")), StubLine(log))
            f.mnuLicense.PerformClick()
            Assert.Equal("xdg-open http://creativecommons.org/licenses/by-sa/2.5/bg/deed.en", StubLine(log))
            f.mnuWeb.PerformClick()
            Assert.Equal("xdg-open http://127.0.0.1:1/", StubLine(log))
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            f.Close()
            f.Dispose()
        End Try
    End Sub

#Region " Helpers "
    ''' <summary>
    ''' Starts stubs/serve-update-site.sh on a free localhost port over site (Nothing: its own
    ''' update-site/, "": no server), points FINDFILE_WEBSITE at it, builds Form1, runs Help > Check
    ''' for updates and returns the modal windows it opened, each handed to onModal and closed.
    ''' </summary>
    Private Shared Function CheckForUpdatesAgainst(ByVal site As String, Optional ByVal onModal As Action(Of Form) = Nothing) As List(Of Form)
        ' Binding to port 0 lets the system choose a free port; the listener is stopped at once so
        ' the server script can bind that port.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim server As Process = Nothing
        ' Nothing or a non-empty site starts the server; only the empty string skips it.
        If site Is Nothing OrElse site <> "" Then
            ' The arguments are the port, then the folder in quotes when one is given, e.g. port
            ' 5123 and site /tmp/s give: 5123 "/tmp/s".
            Dim psi As New ProcessStartInfo(Path.Combine(Stubs, "serve-update-site.sh"), port & If(site Is Nothing, "", " """ & site & """"))
            psi.UseShellExecute = False
            psi.RedirectStandardError = True
            psi.RedirectStandardOutput = True
            server = Process.Start(psi)
            ' The server counts as ready at the first TCP connect that succeeds; a SocketException
            ' means it is not yet listening, and the assertion fails if WaitFor gives up.
            Assert.True(WaitFor(Function()
                                    Try
                                        Using c As New TcpClient("127.0.0.1", port)
                                        End Using
                                        Return True
                                    Catch ex As SocketException
                                        Return False
                                    End Try
                                End Function, 10))
        End If
        ' This is set before NewMainForm because the form takes the site address when it is built,
        ' as the feedback test shows.
        Environment.SetEnvironmentVariable("FINDFILE_WEBSITE", "http://127.0.0.1:" & port & "/")
        Dim f = NewMainForm()
        Try
            ' Each modal window the check opens goes to onModal first and is then closed, so the
            ' check returns even when no onModal is given.
            Return WithModal(Sub() f.mnuCheckForUpdates.PerformClick(), Sub(m)
                                                                             If onModal IsNot Nothing Then onModal(m)
                                                                             m.Close()
                                                                         End Sub)
        Finally
            ' The variable is cleared and the form closed before the server is killed; WaitForExit
            ' waits for the process to end so that no server outlives the test.
            Environment.SetEnvironmentVariable("FINDFILE_WEBSITE", Nothing)
            f.Close()
            f.Dispose()
            If server IsNot Nothing Then
                server.Kill()
                server.WaitForExit()
            End If
        End Try
    End Function

    ''' <summary>Runs action; each modal window that opens meanwhile goes to onModal, which closes it. Returns them.</summary>
    Private Shared Function WithModal(ByVal action As Action, ByVal onModal As Action(Of Form)) As List(Of Form)
        Dim seen As New List(Of Form)
        ' Forms already open are recorded first, so only windows opened by action are reported.
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        ' A WinForms timer ticks on the UI thread through the message loop that a modal dialog
        ' runs, so it reaches the dialog while action is still blocked inside it.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot of OpenForms, because onModal closes
                               ' windows and would otherwise change the collection during the
                               ' loop.
                               For Each m As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' A window must be both modal and shown before it is handled;
                                   ' adding it to known stops a later tick from handing it over a
                                   ' second time.
                                   If Not known.Contains(m) AndAlso m.Modal AndAlso m.Visible Then
                                       known.Add(m)
                                       seen.Add(m)
                                       onModal(m)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer is stopped even if action throws, so it cannot tick into later tests.
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    Private Shared Function MoverActivate(ByVal f As Find_File.Form1) As Boolean
        ' Reflection reads the private instance field MoverActivate from Form1, and CBool turns
        ' its value into a Boolean.
        Return CBool(GetType(Find_File.Form1).GetField("MoverActivate", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
    End Function

    ''' <summary>A message as the program reads it from Find_File.iv.misc.resources (or bg.misc).</summary>
    Private Shared Function Misc(ByVal key As String, Optional ByVal lang As String = "iv") As String
        ' The resources are read straight from the embedded stream named from lang, e.g. "bg"
        ' gives Find_File.bg.misc.resources; ResourceSet.GetString returns Nothing for a missing
        ' key.
        Using rs As New ResourceSet(GetType(Find_File.Form1).Assembly.GetManifestResourceStream("Find_File." & lang & ".misc.resources"))
            Return rs.GetString(key)
        End Using
    End Function
#End Region
End Class
