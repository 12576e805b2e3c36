''' <summary>
''' The message strings: Form1 reads its status and message texts from the embedded
''' Find_File.iv.misc.resources (English) and Find_File.bg.misc.resources (Bulgarian).
''' </summary>
Public Class MessagesTests

    <Fact>
    Public Sub MessageTextsFollowTheLanguage()
        Dim f = NewMainForm()
        Try
            Assert.Equal("Ready", f.lblsize.Text)
            Assert.Equal("No file is selected.", f.GetResourceString("msgNoSelFile"))
            Assert.Equal("Today", f.cboCreated.Items(0))

            f.mnuLang_BG.PerformClick()
            Assert.Equal("Готов", f.lblsize.Text)
            Assert.Equal("Няма избран файл.", f.GetResourceString("msgNoSelFile"))
            Assert.Equal("Днес", f.cboCreated.Items(0))
            Assert.Equal("Не знам", f.cboCreated.Text)

            f.mnuLang_Invariant.PerformClick()
            Assert.Equal("Delete file", f.GetResourceString("msgDelete"))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub
End Class
