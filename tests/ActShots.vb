Imports System.Reflection
Imports System.Globalization
Public Class ActShots
    Private Shared Sub Shot(ByVal name As String)
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Process.Start("import", "-window root /tmp/actions-" & name & ".png").WaitForExit()
    End Sub
    Private Shared Function OnDialog(ByVal handle As Func(Of Form, DialogResult), ByVal action As Action) As Integer
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler tm.Tick, Sub()
                                For Each d As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                    If known.Contains(d) OrElse Not d.Visible OrElse Not d.Modal Then Continue For
                                    known.Add(d)
                                    Dim r = handle(d)
                                    If r <> DialogResult.None Then d.DialogResult = r
                                Next
                            End Sub
        tm.Start()
        Try : action() : Finally : tm.Stop() : End Try
        Return 0
    End Function
    <Fact>
    Public Sub Shots()
        Dim root = NewFolder("user")
        Dim a = Path.Combine(root, "Documents") : Directory.CreateDirectory(a)
        Dim b = Path.Combine(root, "Backup copies") : Directory.CreateDirectory(b)
        Dim names = {"report 2024.txt", "notes.txt", "budget plan.txt", "letter.txt", "todo list.txt", "photo list.txt", "readme.txt", "old notes.txt", "summary.txt", "draft one.txt"}
        For i = 0 To 9
            File.WriteAllText(Path.Combine(a, names(i)), New String("x"c, 100 * (i + 1)))
        Next
        File.SetAttributes(Path.Combine(a, "readme.txt"), FileAttributes.ReadOnly)
        Dim f = NewMainForm()
        Try
            f.ckbOptimize.Checked = False
            f.lblSpath.Text = root
            f.cboFindStr.Text = "*.txt"
            f.btnFind.PerformClick()
            WaitFor(Function() f.lvFiles.Items.Count = 10, 20)
            WaitFor(Function() False, 2)
            ' the search may leave the folder column without separator: select rows
            For i = 0 To 2 : f.lvFiles.Items(i).Selected = True : Next
            f.CalculateTotalSize()
            Shot("main-multi")
            OnDialog(Function(d)
                         Shot("delete-dialog")
                         Return DialogResult.Cancel
                     End Function, Sub() f.mnuFile_DelTwo.PerformClick())
            f.mnuFile_OpenWithMulti.PerformClick()
            Dim m = Application.OpenForms.OfType(Of Find_File.frmOpenMulti)().Single()
            m.FileName = "/usr/bin/gedit"
            Shot("openmulti")
            m.Close()
            Dim mb As New Find_File.frmOpenMulti(Nothing, New CultureInfo("bg-BG"))
            mb.Show()
            Shot("openmulti-bg")
            mb.Close()
            f.lvFiles.SelectedItems.Clear()
            f.lvFiles.Items(0).Selected = True
            Application.DoEvents()
            OnDialog(Function(d)
                         Shot("rename-dialog")
                         Return DialogResult.Cancel
                     End Function, Sub() f.mnuFile_Rename.PerformClick())
            GetType(Find_File.Form1).GetMethod("AddToRecent", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {"Text Editor", "/usr/bin/gedit"})
            GetType(Find_File.Form1).GetMethod("AddToRecent", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {"Copy tool", "/bin/cp"})
            Dim pick As New Find_File.frmOpenPick(f, , , f.currentCulture)
            OnDialog(Function(d)
                         Shot("openpick")
                         Return DialogResult.Cancel
                     End Function, Sub() pick.ShowDialog(f))
            Dim pick2 As New Find_File.frmOpenPick(f, , , New CultureInfo("bg-BG"))
            OnDialog(Function(d)
                         Shot("openpick-bg")
                         Return DialogResult.Cancel
                     End Function, Sub() pick2.ShowDialog(f))
            Dim dd As New Find_File.dlgDelete(New CultureInfo("bg-BG"))
            dd.SetDialog("Изтриване на файлове", "Да се изтрият ли от диска избраните 3 файла?", Find_File.dlgDelete.DlgSize.Normal)
            OnDialog(Function(d)
                         Shot("delete-bg")
                         Return DialogResult.Cancel
                     End Function, Sub() dd.ShowDialog(f))
            ' copy with a name already in the target: the question shows during the transfer
            For i = 0 To 2 : f.lvFiles.Items(i).Selected = True : Next
            File.WriteAllText(Path.Combine(b, f.lvFiles.Items(1).Text), "old")
            f.BrowseF.SelectedPath = b
            OnDialog(Function(d)
                         If d.Controls.OfType(Of TreeView).Any() Then
                             Shot("browse")
                             Return DialogResult.OK
                         End If
                         Shot("copy-question")
                         Return DialogResult.Yes
                     End Function, Sub() f.mnuFile_CopyTo.PerformClick())
            Shot("copy-done")
        Finally
            For Each d As Form In Application.OpenForms.Cast(Of Form)().ToList() : d.Close() : d.Dispose() : Next
        End Try
    End Sub
End Class
