Imports System.Reflection
Imports Find_File

''' <summary>
''' Selecting rows (Edit menu and the three selection windows), Hold / Fetch / Clear hold, missing
''' files, and the attributes of one file and of several, all through Form1 as Main builds it.
''' </summary>
Public Class SelectTests

    ''' <summary>Name, size in bytes, read-only. A leading dot is a hidden file under Mono.</summary>
    Private Shared ReadOnly Files(,) As Object = {{"alpha.txt", 100, False}, {"Beta.TXT", 2000, False}, {"gamma.log", 5000, False},
                                                  {"delta.dat", 50, True}, {".hidden.txt", 300, False}, {"epsilon.log", 20000, False}}

    ''' <summary>Makes the files in a new folder and lists them with a one-thread search.</summary>
    Private Shared Function Searched(ByRef dir As String, Optional ByVal appData As String = Nothing) As Form1
        ' dir is ByRef, so the caller gets the folder back and can build paths into it, for
        ' example to delete a listed file later.
        dir = NewFolder("select")
        ' GetUpperBound(0) is 5, so the loop makes all six files of the table.
        For i As Integer = 0 To Files.GetUpperBound(0)
            Dim p As String = Path.Combine(dir, Files(i, 0))
            ' The file gets as many "x" characters as its size column says. One ASCII character is
            ' one byte here, so Beta.TXT is 2000 bytes, which is about 1.95 KB, and epsilon.log is
            ' 20000 bytes.
            File.WriteAllText(p, New String("x"c, Files(i, 1)))
            ' Read-only is set only after the text is written. Of the six files, only delta.dat
            ' has True in its third column.
            If Files(i, 2) Then File.SetAttributes(p, FileAttributes.ReadOnly)
        Next
        Dim f As Form1 = NewMainForm(appData)
        f.ckbOptimize.Checked = False
        f.lblSpath.Text = dir
        ' "*" lists every file in the folder, including .hidden.txt, so the test sees all six
        ' rows.
        f.cboFindStr.Text = "*"
        f.btnFind.PerformClick()
        ' This waits for exactly six rows. On failure the message gives the count that was
        ' actually listed.
        Assert.True(WaitFor(Function() f.lvFiles.Items.Count = Files.GetLength(0)), "listed " & f.lvFiles.Items.Count)
        ' The result of this wait is not checked, so a window that is slow to restore does not
        ' fail the setup.
        WaitFor(Function() f.btnFind.Visible, 3)
        Return f
    End Function

    ''' <summary>
    ''' Other open windows (selection tools, error reports, missing-file lists) are closed before
    ''' the main window. ToList copies OpenForms first, because closing a form changes that
    ''' collection during the loop.
    ''' </summary>
    Private Shared Sub CloseAll(ByVal f As Form1)
        For Each fm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If fm IsNot f Then fm.Close()
        Next
        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>The sorted names of the rows, or of the selected rows only.</summary>
    Private Shared Function Names(ByVal f As Form1, Optional ByVal selectedOnly As Boolean = True) As String
        Dim rows = If(selectedOnly, f.lvFiles.SelectedItems.Cast(Of ListViewItem)(), f.lvFiles.Items.Cast(Of ListViewItem)())
        ' Sorting ignores case, and "." sorts before letters. So the order is
        ' ".hidden.txt,alpha.txt,Beta.TXT,delta.dat,...", which is the form the expected strings
        ' use.
        Return String.Join(",", rows.Select(Function(r) r.Text).OrderBy(Function(s) s, StringComparer.OrdinalIgnoreCase))
    End Function

    Private Shared Function Row(ByVal f As Form1, ByVal name As String) As ListViewItem
        ' First throws if no row has that exact, case-sensitive name. That makes a missing row
        ' fail the test.
        Return f.lvFiles.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = name)
    End Function

    ''' <summary>
    ''' Every row is set, so rows not named lose any earlier selection.
    ''' </summary>
    Private Shared Sub SelectOnly(ByVal f As Form1, ByVal ParamArray names() As String)
        For Each r As ListViewItem In f.lvFiles.Items
            r.Selected = names.Contains(r.Text)
        Next
        ' DoEvents lets the window handle the selection changes before the caller checks or goes
        ' on.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Single fails unless exactly one window of type T is open after the click.
    ''' </summary>
    Private Shared Function Tool(Of T As Form)(ByVal menu As MenuItem) As T
        menu.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Runs action; every modal window that opens meanwhile is handed to look (which may change
    ''' it) and then closed with answer. Returns those windows.
    ''' </summary>
    Private Shared Function WithModals(ByVal action As Action, ByVal look As Action(Of Form), Optional ByVal answer As DialogResult = DialogResult.Yes) As List(Of Form)
        Dim seen As New List(Of Form)
        ' Windows already open before the action are never treated as dialogs of the action.
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        ' A Windows Forms timer ticks on this thread's message loop. That loop keeps running
        ' inside a modal dialog's ShowDialog, so it can reach dialogs that the blocked action
        ' opened.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each fm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' seen stops a dialog from being handled twice while it is
                                   ' still closing across several ticks.
                                   If Not known.Contains(fm) AndAlso fm.Modal AndAlso Not seen.Contains(fm) Then
                                       seen.Add(fm)
                                       Try
                                           look(fm)
                                       Finally
                                           ' Setting DialogResult on a modal form ends its
                                           ' ShowDialog with that value. It sits in Finally, so a
                                           ' failing look still closes the dialog instead of
                                           ' hanging the test.
                                           fm.DialogResult = answer
                                       End Try
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Stopping in Finally keeps the timer from answering dialogs of later steps after the
            ' action throws.
            t.Stop()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' Invert turns alpha and gamma into the other four rows. Exclude then drops the two selected
    ''' rows from the list and lowers the count to 4.
    ''' </summary>
    <Fact>
    Public Sub EditMenuSelectsInvertsDeselectsShowsAndExcludes()
        Dim dir As String = Nothing
        Dim f = Searched(dir)
        Try
            f.mnuEdit_SelAll.PerformClick()
            Assert.Equal(6, f.lvFiles.SelectedItems.Count)
            Assert.True(f.mnuEdit_DeselectAll.Enabled AndAlso f.mnuExclude.Enabled AndAlso f.mnuEdit_ShowSelection.Enabled)
            SelectOnly(f, "alpha.txt", "gamma.log")
            f.mnuEdit_SelInvert.PerformClick()
            Assert.Equal(".hidden.txt,Beta.TXT,delta.dat,epsilon.log", Names(f))
            f.mnuEdit_ShowSelection.PerformClick()
            ' Showing the selection must not open an error report.
            Assert.Empty(Application.OpenForms.OfType(Of ErrorReprt)())
            f.mnuEdit_DeselectAll.PerformClick()
            Assert.Equal(0, f.lvFiles.SelectedItems.Count)
            SelectOnly(f, "alpha.txt", "gamma.log")
            f.mnuExclude.PerformClick()
            Assert.Equal(".hidden.txt,Beta.TXT,delta.dat,epsilon.log", Names(f, False))
            Assert.Equal("4", f.lblNum.Text)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>
    ''' Select by name is checked for blank text, extensions with and without case, plain name
    ''' parts, inversion, whole words, and excluding down to an empty list.
    ''' </summary>
    <Fact>
    Public Sub SelectByNameSelectsAddsRemovesAndExcludes()
        Dim dir As String = Nothing
        Dim f = Searched(dir)
        Try
            Dim dlg = Tool(Of frmSelectByName)(f.mnuEdit_SelByName)
            ' An empty or blank text offers no action.
            Assert.False(dlg.btnSelect.Enabled)
            ' Text of spaces only counts as blank, so all three actions stay disabled.
            dlg.txtSelText.Text = "  "
            Assert.False(dlg.btnSelect.Enabled OrElse dlg.btnAdd.Enabled OrElse dlg.btnRemove.Enabled)
            dlg.rbExt.Checked = True
            ' With case ignored, extension "txt" matches alpha.txt, Beta.TXT and .hidden.txt, but
            ' not the .log or .dat files.
            dlg.txtSelText.Text = "txt"
            dlg.btnSelect.PerformClick()
            Assert.Equal(".hidden.txt,alpha.txt,Beta.TXT", Names(f))
            ' Case kept: "TXT" as extension removes only Beta.TXT.
            dlg.chbIC.Checked = False
            dlg.txtSelText.Text = "TXT"
            dlg.btnRemove.PerformClick()
            Assert.Equal(".hidden.txt,alpha.txt", Names(f))
            dlg.rbFileName.Checked = True
            dlg.txtSelText.Text = "ilon"
            ' Add keeps the current selection and adds epsilon.log, whose name contains "ilon".
            dlg.btnAdd.PerformClick()
            Assert.Equal(".hidden.txt,alpha.txt,epsilon.log", Names(f))
            dlg.mnuInvert.PerformClick()
            Assert.Equal("Beta.TXT,delta.dat,gamma.log", Names(f))
            ' Whole words take the text as it is: "(" is no pattern, and "alph." is no whole word here.
            dlg.chbE.Checked = True
            ' No name contains "(1" as a whole word, so Remove changes nothing and does not fail
            ' on the bracket.
            dlg.txtSelText.Text = "(1"
            dlg.btnRemove.PerformClick()
            dlg.txtSelText.Text = "alph."
            dlg.btnAdd.PerformClick()
            Assert.Equal("Beta.TXT,delta.dat,gamma.log", Names(f))
            dlg.chbE.Checked = False
            ' Exclude removes the three selected rows from the list but leaves the tool open.
            dlg.mnuExclude.PerformClick()
            Assert.Equal(".hidden.txt,alpha.txt,epsilon.log", Names(f, False))
            Assert.True(dlg.Visible)
            dlg.mnuSelectAll.PerformClick()
            ' With every row excluded, the tool disables its actions, including the "more" link.
            dlg.mnuExclude.PerformClick()
            Assert.Equal(0, f.lvFiles.Items.Count)
            Assert.False(dlg.btnSelect.Enabled OrElse dlg.llMore.Enabled)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>
    ''' Select by size is checked across units, with both bounds inclusive, for Select, Add and
    ''' Remove.
    ''' </summary>
    <Fact>
    Public Sub SelectBySizeUsesUnitsAndInclusiveBounds()
        Dim dir As String = Nothing
        Dim f = Searched(dir)
        Try
            Dim dlg = Tool(Of frmSelectBySize)(f.mnuEdit_SelBySize)
            Assert.Equal(New String() {"Bytes", "KB", "MB", "GB", "TB"}, dlg.cboType.Items.Cast(Of String)().ToArray())
            Assert.Equal("KB", dlg.cboType.Text)
            ' The numbers are typed into the boxes; From stays 1, and under Mono Value misses the 5 typed after 3.
            Assert.Equal(1D, dlg.nudFrom.Value)
            ' The text is written into the NumericUpDown's inner TextBox, as typing would. Single
            ' fails unless the box holds exactly one TextBox.
            Dim type = Sub(box As NumericUpDown, text As String) box.Controls.OfType(Of TextBox)().Single().Text = text
            type(dlg.nudTo, "3")
            ' From 1 to 3 KB: only Beta.TXT (about 1.95 KB) lies inside; alpha is about 0.1 KB and
            ' gamma about 4.88 KB.
            dlg.btnSelect.PerformClick()
            Assert.Equal("Beta.TXT", Names(f))
            type(dlg.nudTo, "5")
            ' Raising To to 5 KB also takes in gamma.log at about 4.88 KB.
            dlg.btnSelect.PerformClick()
            Assert.Equal("Beta.TXT,gamma.log", Names(f))
            dlg.cboType.Text = "Bytes"
            type(dlg.nudFrom, "50")
            type(dlg.nudTo, "100")
            ' 50 to 100 bytes adds delta.dat (50) and alpha.txt (100), so both bounds count.
            dlg.btnadd.PerformClick()
            Assert.Equal("alpha.txt,Beta.TXT,delta.dat,gamma.log", Names(f))
            type(dlg.nudFrom, "2000")
            type(dlg.nudTo, "5000")
            ' Removing 2000 to 5000 bytes drops Beta.TXT (2000) and gamma.log (5000), again with
            ' both ends inclusive.
            dlg.btnRemove.PerformClick()
            Assert.Equal("alpha.txt,delta.dat", Names(f))
            ' From above To matches nothing, and the status says so in red.
            type(dlg.nudFrom, "5000")
            type(dlg.nudTo, "2000")
            dlg.btnSelect.PerformClick()
            ' Select with no match also clears the earlier selection of alpha.txt and delta.dat.
            Assert.Equal(0, f.lvFiles.SelectedItems.Count)
            Assert.Equal(f.GetResourceString("msgNoSelectMatch"), f.lblsize.Text)
            Assert.Equal(Drawing.Color.IndianRed, f.lblsize.ForeColor)
            dlg.mnuSelectAll.PerformClick()
            dlg.mnuDeselect.PerformClick()
            Assert.Equal(0, f.lvFiles.SelectedItems.Count)
            dlg.mnuSelectAll.PerformClick()
            dlg.mnuExclude.PerformClick()
            Assert.False(dlg.btnSelect.Enabled OrElse dlg.btnadd.Enabled OrElse dlg.llMore.Enabled)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>
    ''' Flags must match exactly: a file with an extra flag is not matched, and no flags at all
    ''' matches only files that have neither flag.
    ''' </summary>
    <Fact>
    Public Sub SelectByAttributesMatchesExactly()
        Dim dir As String = Nothing
        Dim f = Searched(dir)
        Try
            Dim dlg = Tool(Of frmSelectByAttr)(f.mnuEdit_SelByAtrr)
            dlg.chbROnly.Checked = True
            dlg.btnSelect.PerformClick()
            Assert.Equal("delta.dat", Names(f))
            dlg.chbROnly.Checked = False
            dlg.chbHidden.Checked = True
            dlg.btnAdd.PerformClick()
            Assert.Equal(".hidden.txt,delta.dat", Names(f))
            dlg.chbHidden.Checked = False
            dlg.mnuInvert.PerformClick()
            ' After Invert the four files with neither flag are selected. Remove with no boxes
            ' checked matches exactly those four, so nothing stays selected.
            dlg.btnRemove.PerformClick()
            Assert.Equal(0, f.lvFiles.SelectedItems.Count)
            ' Select with no boxes checked picks the same four again, leaving out delta.dat
            ' (read-only) and .hidden.txt (hidden).
            dlg.btnSelect.PerformClick()
            Assert.Equal("alpha.txt,Beta.TXT,epsilon.log,gamma.log", Names(f))
            dlg.mnuExclude.PerformClick()
            Assert.Equal(".hidden.txt,delta.dat", Names(f, False))
            ' Two rows remain, so the tool stays usable.
            Assert.True(dlg.btnSelect.Enabled)
            dlg.mnuSelectAll.PerformClick()
            dlg.mnuExclude.PerformClick()
            Assert.False(dlg.btnSelect.Enabled OrElse dlg.btnAdd.Enabled OrElse dlg.llMore.Enabled)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>
    ''' All sixteen flag combinations give a Boolean, True only when the four flags equal the
    ''' file's bits (here Hidden and ReadOnly, the two this platform can set).
    ''' </summary>
    <Fact>
    Public Sub CheckAttributesAnswersEveryCombination()
        Dim dir = NewFolder("attrs")
        Dim f = NewMainForm()
        Try
            Dim check = GetType(Form1).GetMethod("CheckAttributes", BindingFlags.NonPublic Or BindingFlags.Instance)
            For Each name As String In New String() {"n.txt", ".h.txt", "r.txt", ".hr.txt"}
                Dim p As String = Path.Combine(dir, name)
                File.WriteAllText(p, "x")
                ' Only r.txt and .hr.txt contain "r.", so they get ReadOnly. The leading dot makes
                ' .h.txt and .hr.txt hidden.
                If name.Contains("r.") Then File.SetAttributes(p, File.GetAttributes(p) Or FileAttributes.ReadOnly)
                Dim a As FileAttributes = File.GetAttributes(p)
                ' The record passed to the method carries only the path.
                Dim lfi As New ListFileInfo With {.FullName = p}
                For bits As Integer = 0 To 15
                    ' Bit 0 is hidden, bit 1 read-only, bit 2 archive and bit 3 system. For
                    ' example, bits 3 asks for hidden and read-only, with archive and system
                    ' clear.
                    Dim h = (bits And 1) <> 0, r = (bits And 2) <> 0, ar = (bits And 4) <> 0, s = (bits And 8) <> 0
                    ' "=" binds tighter than AndAlso, so this is four equalities joined. For
                    ' .hr.txt and bits 3, it is True only if the file shows neither archive nor
                    ' system.
                    Dim expected = h = ((a And FileAttributes.Hidden) <> 0) AndAlso r = ((a And FileAttributes.ReadOnly) <> 0) _
                                   AndAlso ar = ((a And FileAttributes.Archive) <> 0) AndAlso s = ((a And FileAttributes.System) <> 0)
                    ' Invoke returns the Boolean boxed, and CBool unboxes it for the comparison.
                    Dim result = check.Invoke(f, New Object() {lfi, h, r, ar, s})
                    Assert.Equal(expected, CBool(result))
                Next
            Next
        Finally
            CloseAll(f)
        End Try
    End Sub

    <Fact>
    Public Sub HoldThenFetchAfterRestartListsMissingFiles()
        Dim appData = NewFolder("appdata")
        Dim dir As String = Nothing
        Dim f = Searched(dir, appData)
        Dim f2 As Form1 = Nothing
        Try
            SelectOnly(f, "alpha.txt", "Beta.TXT", "gamma.log", "delta.dat")
            ' Hold opens a note dialog. The timer fills in the note text and confirms with OK.
            Dim notes = WithModals(Sub() f.mnuEdit_Hold.PerformClick(),
                                   Sub(dlg) CType(dlg, frmDlgBoxv2).txtText.Text = "four files", DialogResult.OK)
            Assert.Equal(1, notes.Count)
            Assert.True(f.mnuEdit_Fetch.Enabled AndAlso f.mnuEdit_ClearHold.Enabled)
            ' Cancel in the note dialog keeps that hold.
            Dim held = File.ReadAllBytes(Path.Combine(appData, "Find File", "hold.dat"))
            WithModals(Sub() f.mnuEdit_Hold.PerformClick(), Sub(dlg)
                                                            End Sub, DialogResult.Cancel)
            Assert.Equal(held, File.ReadAllBytes(Path.Combine(appData, "Find File", "hold.dat")))
            ' The first window is closed before two held files are deleted. This way Fetch in a
            ' fresh window must read the hold from disk and find the gaps.
            CloseAll(f)
            File.Delete(Path.Combine(dir, "alpha.txt"))
            File.Delete(Path.Combine(dir, "Beta.TXT"))

            f2 = NewMainForm(appData)
            Assert.True(f2.mnuEdit_Fetch.Enabled, "Fetch after a restart")
            Dim missing As New List(Of String)
            ' Fetch lists the two deleted files in a missing-files dialog. Every other dialog that
            ' opens is answered Yes.
            WithModals(Sub() f2.mnuEdit_Fetch.PerformClick(),
                       Sub(dlg)
                           If TypeOf dlg Is frmMissingFiles Then missing.AddRange(CType(dlg, frmMissingFiles).lbFiles.Items.Cast(Of String)())
                       End Sub)
            ' Only the two held files that still exist come back as rows.
            Assert.Equal("delta.dat,gamma.log", Names(f2, False))
            Assert.True(f2.mnuEdit_SelByAtrr.Enabled AndAlso f2.mnuEdit_SelAll.Enabled)
            Assert.Equal(New String() {Path.Combine(dir, "alpha.txt"), Path.Combine(dir, "Beta.TXT")}, missing.OrderBy(Function(s) s).ToArray())
            ' Fetch also restores the folder and the text of the search that was held.
            Assert.Equal(dir, f2.lblSpath.Text)
            Assert.Equal("*", f2.cboFindStr.Text)
            f2.mnuEdit_ClearHold.PerformClick()
            Assert.False(f2.mnuEdit_Fetch.Enabled)
            ' Clear hold deletes the hold file and disables Fetch.
            Assert.False(File.Exists(Path.Combine(appData, "Find File", "hold.dat")))
        Finally
            ' f was already closed at the restart unless the test failed before it, so it is
            ' closed only if it is still open.
            If Not f.IsDisposed Then CloseAll(f)
            If f2 IsNot Nothing Then CloseAll(f2)
        End Try
    End Sub

    <Fact>
    Public Sub SelectingAVanishedFileRemovesItAndListsIt()
        Dim dir As String = Nothing
        Dim f = Searched(dir)
        Try
            ' The file is deleted after it has been listed, so its row now names a file that does
            ' not exist.
            File.Delete(Path.Combine(dir, "gamma.log"))
            Dim missing As New List(Of String)
            ' The selection runs inside WithModals, because selecting the row opens a modal
            ' missing-files list that blocks until the timer answers it.
            WithModals(Sub() SelectOnly(f, "gamma.log"),
                       Sub(dlg)
                           If TypeOf dlg Is frmMissingFiles Then missing.AddRange(CType(dlg, frmMissingFiles).lbFiles.Items.Cast(Of String)())
                       End Sub, DialogResult.OK)
            Assert.Equal(New String() {Path.Combine(dir, "gamma.log")}, missing.ToArray())
            ' The vanished file's row is removed, and the other five stay.
            Assert.Equal(".hidden.txt,alpha.txt,Beta.TXT,delta.dat,epsilon.log", Names(f, False))
        Finally
            CloseAll(f)
        End Try
    End Sub

    <Fact>
    Public Sub AttributesOfOneFileAreWrittenAndTheRowFollows()
        Dim dir As String = Nothing
        Dim f = Searched(dir)
        Try
            Dim p = Path.Combine(dir, "alpha.txt")
            Dim stamp As New Date(2001, 2, 3, 4, 5, 6)
            SelectOnly(f, "alpha.txt")
            ' Before any change, the dialog must show the file as it is: not read-only, a normal
            ' file, and its real modified time.
            Dim shown = WithModals(Sub() f.mnuEdit_AttrSingle.PerformClick(),
                                   Sub(dlg)
                                       Dim a = CType(dlg, frmAttrib)
                                       Assert.False(a.chbROnly.Checked)
                                       Assert.True(a.rbNormFile.Checked)
                                       Assert.Equal(File.GetLastWriteTime(p), a.dtMod.Value)
                                       a.dtMod.Value = stamp
                                       a.chbROnly.Checked = True
                                       a.chbHidden.Checked = True
                                   End Sub, DialogResult.OK)
            Assert.IsType(Of frmAttrib)(shown.Single())
            ' OK writes the new modified time and read-only to the file.
            Assert.Equal(stamp, File.GetLastWriteTime(p))
            Assert.True((File.GetAttributes(p) And FileAttributes.ReadOnly) <> 0)
            ' Column 3 of the row shows the new time as a long date.
            Assert.Equal(stamp.ToLongDateString, Row(f, "alpha.txt").SubItems(3).Text)
            ' After the change, the row is drawn in GP.HFC.
            Assert.Equal(f.GP.HFC, Row(f, "alpha.txt").ForeColor)
        Finally
            CloseAll(f)
        End Try
    End Sub

    <Fact>
    Public Sub AttributesOfFiveFilesAreWrittenToEach()
        Dim dir As String = Nothing
        Dim f = Searched(dir)
        Try
            Dim five = New String() {"alpha.txt", "Beta.TXT", "gamma.log", "delta.dat", "epsilon.log"}
            Dim stamp As New Date(2002, 3, 4, 5, 6, 7)
            ' Holds the read-only box's state as the dialog opened, captured inside look.
            Dim mixed As CheckState = CheckState.Unchecked
            Dim counts As String = ""
            SelectOnly(f, five)
            WithModals(Sub() f.mnuEdit_MultiAttrib.PerformClick(),
                       Sub(dlg)
                           Dim m = CType(dlg, frmChAttribMulty)
                           ' Only delta.dat of the five is read-only, so the box opens as
                           ' Indeterminate and the list reads "Read-only: 1 of 5".
                           mixed = m.chbROnly.CheckState
                           counts = String.Join("|", m.lbElse.Items.Cast(Of String)())
                           m.dtMod.Value = stamp
                           ' Checked, rather than Indeterminate, makes all five files read-only.
                           m.chbROnly.CheckState = CheckState.Checked
                       End Sub, DialogResult.OK)
            Assert.Equal(CheckState.Indeterminate, mixed)
            Assert.Contains("Read-only: 1 of 5", counts)
            For Each name In five
                Dim p = Path.Combine(dir, name)
                Assert.True((File.GetAttributes(p) And FileAttributes.ReadOnly) <> 0, name)
                Assert.Equal(stamp, File.GetLastWriteTime(p))
                Assert.Equal(stamp.ToLongDateString, Row(f, name).SubItems(3).Text)
            Next
            ' .hidden.txt was not selected, so the change must not reach it.
            Assert.False((File.GetAttributes(Path.Combine(dir, ".hidden.txt")) And FileAttributes.ReadOnly) <> 0)
        Finally
            CloseAll(f)
        End Try
    End Sub
End Class
