Imports System.Reflection
Imports System.Threading

Public Class ErrorTests
    ''' <summary>ShowError from a pool thread, as the search workers call it: the report opens on the window's thread and closes.</summary>
    <Fact>
    Public Sub ErrorReportFromAWorkerThreadShowsOnTheWindowThread()
        Dim f = NewMainForm()
        Try
            ' ShowError is private, so reflection finds it by its exact (Exception, String,
            ' String) signature; the second argument becomes the report's title and the third its
            ' message, as the assertions below check.
            Dim showError = GetType(Find_File.Form1).GetMethod("ShowError", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(Exception), GetType(String), GetType(String)}, Nothing)
            ThreadPool.QueueUserWorkItem(Sub() showError.Invoke(f, {New IOException("disk gone"), "Copy", "The copy failed."}))
            Dim report As Find_File.ErrorReprt = Nothing
            ' The report opens on the window's thread at some later point, so the test polls until
            ' an ErrorReprt is open and visible; the lambda also captures it for the assertions
            ' below.
            Assert.True(WaitFor(Function()
                                    report = Application.OpenForms.OfType(Of Find_File.ErrorReprt)().FirstOrDefault()
                                    Return report IsNot Nothing AndAlso report.Visible
                                End Function))
            Assert.Equal("Copy", report.Text)
            Assert.Equal("The copy failed.", report.lblMessage.Text)
            Assert.Contains("disk gone", report.txtDetails.Text)
            ' Close must dispose the report, which is awaited by polling rather than assumed.
            report.btnClose.PerformClick()
            Assert.True(WaitFor(Function() report.IsDisposed))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub
End Class
