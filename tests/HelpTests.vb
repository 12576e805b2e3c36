Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Resources

''' <summary>
''' The Help menu through Form1 as Main builds it: About, the user manual, the quick tour, feedback,
''' licence and web site, and the update check against a local stand-in of the web site
''' (python3 -m http.server over a folder holding version.txt, as stubs/serve-update-site.sh runs it).
''' </summary>
Public Class HelpTests
    ''' <summary>Application.ProductVersion as the program's own code sees it.</summary>
    Private Shared ReadOnly ProgramVersion As String = GetType(Find_File.Form1).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion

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
            Assert.EndsWith(" " & ProgramVersion, texts(0))
            Assert.EndsWith(" " & Environment.Version.Major & "." & Environment.Version.Minor, texts(1))
            Assert.NotEmpty(texts(2))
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
            f.mnuQT.PerformClick()
            Dim tour = Application.OpenForms.OfType(Of Find_File.frmIntro)().Single()
            Assert.True(tour.Visible)
            Assert.False(tour.Modal)
            Assert.False(MoverActivate(f))
            Dim titles As New List(Of String)
            titles.Add(tour.lblTitle.Text)
            Assert.False(tour.btnBack.Enabled)
            While tour.btnNext.Enabled
                tour.btnNext.PerformClick()
                titles.Add(tour.lblTitle.Text)
                Assert.NotEmpty(tour.lblText.Text)
            End While
            Assert.True(titles.Count >= 3)
            Assert.Equal(titles.Count, titles.Where(Function(t) t <> "").Distinct().Count())
            tour.btnBack.PerformClick()
            Assert.Equal(titles(titles.Count - 2), tour.lblTitle.Text)
            tour.btnClose.PerformClick()
            Assert.True(WaitFor(Function() tour.IsDisposed))
            Assert.True(MoverActivate(f))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheckShowsTheNewerVersionTheSiteServes()
        Dim newer As String = ProgramVersion & ".1"
        Dim seen = CheckForUpdatesAgainst(newer)
        Dim nv = Assert.IsType(Of Find_File.frmNewVersion)(seen.Single())
        Assert.Equal(newer, nv.lblNew.Text)
        Assert.Equal(ProgramVersion, nv.lblCurrent.Text)
        Dim address = GetType(Find_File.frmNewVersion).GetField("address", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(nv)
        Assert.Matches("^http://127\.0\.0\.1:\d+/Downl\.html$", CStr(address))
    End Sub

    <Fact>
    Public Sub UpdateCheckSaysNoUpdateForTheSameVersion()
        Dim seen = CheckForUpdatesAgainst(ProgramVersion)
        Assert.Equal(Misc("msgUpdaterTitle"), seen.Single().Text)
    End Sub

    <Fact>
    Public Sub UpdateCheckSaysNoUpdateWhenNoSiteAnswers()
        Dim seen = CheckForUpdatesAgainst(Nothing)
        Assert.Equal(Misc("msgUpdaterTitle"), seen.Single().Text)
    End Sub

    ''' <summary>
    ''' The manuals are copied beside the program (here the test's copy of it). The handler reaches
    ''' Process.Start for each language; under this Mono that fails for a page, and the error
    ''' report opens in the language chosen.
    ''' </summary>
    <Fact>
    Public Sub UserManualIsShippedAndItsHandlerReportsTheFailedStartInEachLanguage()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Assert.True(File.Exists(Path.Combine(dir, "FindFileUM_EN.html")))
        Assert.True(File.Exists(Path.Combine(dir, "bg", "FindFileUM_BG.html")))
        Dim f = NewMainForm()
        Try
            For Each lang In {"iv", "bg"}
                If lang = "bg" Then f.mnuLang_BG.PerformClick() Else f.mnuLang_Invariant.PerformClick()
                Dim before = Application.OpenForms.OfType(Of Find_File.ErrorReprt)().ToList()
                f.mnuBGHELP.PerformClick()
                Dim report As Find_File.ErrorReprt = Nothing
                Assert.True(WaitFor(Function()
                                        report = Application.OpenForms.OfType(Of Find_File.ErrorReprt)().Except(before).FirstOrDefault()
                                        Return report IsNot Nothing
                                    End Function))
                Assert.Equal(Misc("errUnexpected", lang), report.Text)
                report.btnClose.PerformClick()
                Assert.True(WaitFor(Function() report.IsDisposed))
            Next
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FeedbackLicenceAndWebSiteBuildTheirTargetsAndFailQuietly()
        Assert.Equal("mailto:feedback@mail.example?subject=Feedback&body=Hello,", Find_File.Form1.SendFeedback("feedback@mail.example", "Feedback", "Hello,"))
        Dim f = NewMainForm()
        Dim before = Application.OpenForms.OfType(Of Find_File.ErrorReprt)().ToList()
        Try
            Dim seen = WithModal(Sub()
                                     f.mnuFeedBack.PerformClick()
                                     f.mnuLicense.PerformClick()
                                     f.mnuWeb.PerformClick()
                                 End Sub, Sub(m) m.Close())
            Assert.Empty(seen)
            Assert.Empty(Application.OpenForms.OfType(Of Find_File.ErrorReprt)().Except(before))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

#Region " Helpers "
    ''' <summary>
    ''' Serves version (Nothing: nothing listens) as version.txt on a free localhost port, points
    ''' FINDFILE_WEBSITE at it, builds Form1, runs Help > Check for updates and returns the modal
    ''' windows it opened (each closed).
    ''' </summary>
    Private Shared Function CheckForUpdatesAgainst(ByVal version As String) As List(Of Form)
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim site As String = "http://127.0.0.1:" & port & "/"
        Dim server As Process = Nothing
        If version IsNot Nothing Then
            Dim root As String = NewFolder("site")
            File.WriteAllText(Path.Combine(root, "version.txt"), version & vbLf)
            Dim psi As New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory """ & root & """")
            psi.UseShellExecute = False
            psi.RedirectStandardError = True
            psi.RedirectStandardOutput = True
            server = Process.Start(psi)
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
        Environment.SetEnvironmentVariable("FINDFILE_WEBSITE", site)
        Dim f = NewMainForm()
        Try
            Return WithModal(Sub() f.mnuCheckForUpdates.PerformClick(), Sub(m) m.Close())
        Finally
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
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each m As Form In Application.OpenForms.Cast(Of Form)().ToList()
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
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    Private Shared Function MoverActivate(ByVal f As Find_File.Form1) As Boolean
        Return CBool(GetType(Find_File.Form1).GetField("MoverActivate", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
    End Function

    ''' <summary>A message as the program reads it from Find_File.iv.misc.resources (or bg.misc).</summary>
    Private Shared Function Misc(ByVal key As String, Optional ByVal lang As String = "iv") As String
        Using rs As New ResourceSet(GetType(Find_File.Form1).Assembly.GetManifestResourceStream("Find_File." & lang & ".misc.resources"))
            Return rs.GetString(key)
        End Using
    End Function
#End Region
End Class
