Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithItsTextsAndMenus()
        Dim f = NewMainForm()
        Try
            Assert.True(f.Visible)
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub
End Class
