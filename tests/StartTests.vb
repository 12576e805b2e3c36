''' <summary>
''' The program's start: Form1 built as Main builds it, with its layout, texts, menus and start states
''' from Form1.resx, and Quit (the language switch is in PrefsTests).
''' </summary>
Public Class StartTests

    Private Shared Function VisibleTexts(ByVal items As Menu.MenuItemCollection) As String()
        Return items.Cast(Of MenuItem)().Where(Function(m) m.Visible).Select(Function(m) m.Text).ToArray()
    End Function

    <Fact>
    Public Sub MainWindowOpensWithItsTextsAndMenus()
        Dim f = NewMainForm()
        Try
            Assert.True(f.Visible)
            Assert.Equal("Find File", f.Text)
            Assert.Equal("Search for:", f.Label1.Text)
            Assert.True(f.cboFindStr.Visible AndAlso f.cboFindStr.Enabled)
            Assert.Equal("Look in:", f.Label2.Text)
            Assert.NotEqual("", f.lblSpath.Text)
            Assert.Equal("&Find", f.btnFind.Text)
            Assert.True(f.btnFind.Visible)
            Assert.False(f.btnStop.Visible)
            Assert.False(f.btnCancelTransf.Visible)
            Assert.Equal("Optimized search", f.ckbOptimize.Text)
            Assert.Equal("Include subfolders", f.ckbInclude.Text)
            Assert.Equal({"Name", "Folder", "Size", "Modified"}, f.lvFiles.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text).ToArray())
            Assert.True(f.lvFiles.Columns.Cast(Of ColumnHeader)().All(Function(c) c.Width > 50))
            ' The "created" filter holds its six entries and starts on the last ("don't know").
            Assert.Equal(6, f.cboCreated.Items.Count)
            Assert.Equal(5, f.cboCreated.SelectedIndex)

            ' Five visible top menus; the sixth only holds shortcuts and stays hidden.
            Assert.Equal({"&File", "&Edit", "&Path", "&Options", "&Help"}, VisibleTexts(f.Menu.MenuItems))
            Assert.False(f.MenuItem18.Visible)
            ' Nothing is selected yet, so File shows only Reset and Quit, and the Edit actions wait.
            Assert.Equal({"&Reset", "-", "&Quit"}, VisibleTexts(f.mnuFileMain.MenuItems))
            Assert.False(f.mnuEdit_SelAll.Enabled)
            Assert.Equal("&Preferences...", f.mnuPreferences.Text)
            Assert.Equal({"Български", "English"}, VisibleTexts(f.mnuLang.MenuItems))
            ' Each shortcut that the selection moves between a single-file and a multi-file item
            ' starts on the single-file item.
            Assert.Equal(Shortcut.Del, f.mnuFile_DelOne.Shortcut)
            Assert.Equal(Shortcut.None, f.mnuFile_DelTwo.Shortcut)
            Assert.Equal(Shortcut.CtrlD, f.mnuEdit_AttrSingle.Shortcut)
            Assert.Equal(Shortcut.None, f.mnuEdit_MultiAttrib.Shortcut)

            ' Laid out: search box, then the list, then the status row, all inside the window.
            Assert.True(f.GroupBox1.Bottom <= f.Panel1.Top)
            Assert.True(f.Panel1.Bottom <= f.lblsize.Top)
            Assert.True(f.ClientRectangle.Contains(f.pb.Bounds))
            ' The list grows with the window.
            Dim h As Integer = f.Panel1.Height
            f.Height += 100
            Assert.Equal(h + 100, f.Panel1.Height)

            f.mnuFile_Quit.PerformClick()
            Application.DoEvents()
            Assert.True(f.IsDisposed OrElse Not f.Visible)
        Finally
            If Not f.IsDisposed Then f.Close()
            f.Dispose()
        End Try
    End Sub
End Class
