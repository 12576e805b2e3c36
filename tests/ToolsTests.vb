Imports System.Drawing
Imports System.Reflection

''' <summary>
''' The file tools as Form1 opens them: split, join, encrypt and decrypt, search in a file, image
''' preview and the size calculator.
''' </summary>
Public Class ToolsTests

    ''' <summary>Adds a row per new file as a search adds it (name, folder ending in a separator, size, date) and selects exactly those rows.</summary>
    Private Shared Sub SelectFiles(ByVal f As Find_File.Form1, ByVal ParamArray files() As String)
        ' Each listed row's folder ends in a separator, so folder plus name gives back the full
        ' path used as its key; Except drops files already listed and repeated entries too, so
        ' calling this again with an old file adds no second row.
        Dim listed = f.lvFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & i.Text).ToList()
        For Each file As String In files.Except(listed)
            Dim it As New ListViewItem(Path.GetFileName(file))
            it.SubItems.Add(Path.GetDirectoryName(file) & Path.DirectorySeparatorChar)
            ' The size and date columns are filled the way the program's own search fills them, so
            ' the tools read the rows they would meet in use.
            it.SubItems.Add(Find_File.Form1.FormatSize(New FileInfo(file).Length))
            it.SubItems.Add(IO.File.GetLastWriteTime(file).ToString("dd/MMMM/yyyy"))
            f.lvFiles.Items.Add(it)
        Next
        ' Every row is visited, so earlier selections are cleared and exactly the given files end
        ' up selected, whichever call added them.
        For Each it As ListViewItem In f.lvFiles.Items
            it.Selected = files.Contains(it.SubItems(1).Text & it.Text)
        Next
        ' Pumping messages here lets Form1 react to the new selection, for example by showing or
        ' hiding menu items, before the test reads them.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Polls for up to five seconds for the first open form of type T; if none appears it returns
    ''' Nothing, and the next use of it fails the test.
    ''' </summary>
    Private Shared Function OpenForm(Of T As Form)() As T
        Dim found As T = Nothing
        WaitFor(Function()
                    found = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                    Return found IsNot Nothing
                End Function, 5)
        Return found
    End Function

    Private Shared Function RandomFile(ByVal file As String, ByVal length As Integer) As Byte()
        Dim data(length - 1) As Byte
        ' Seeding with the length makes the bytes the same on every run for a given size; VB sizes
        ' the array by its last index, so data holds exactly length bytes.
        Call New Random(length).NextBytes(data)
        IO.File.WriteAllBytes(file, data)
        Return data
    End Function

    ''' <summary>Closes every window but the main one (so the tools tell Form1 they are done), then the main one.</summary>
    Private Shared Sub CloseAll(ByVal f As Form)
        ' Yes answers any question a window asks as it closes, and the ToList copy is needed
        ' because closing forms changes Application.OpenForms while it is being walked.
        AnswerDialogs(Sub()
                          For Each o As Form In Application.OpenForms.Cast(Of Form)().ToList()
                              If o IsNot f Then
                                  o.Close()
                                  o.Dispose()
                              End If
                          Next
                          f.Close()
                      End Sub, DialogResult.Yes)
        f.Dispose()
    End Sub

    Private Shared Function PartSizes(ByVal folder As String) As Long()
        ' Sorting by length first puts data.bin_9.prt before data.bin_10.prt, which a plain text
        ' sort would reverse, so the sizes come back in part order.
        Return Directory.GetFiles(folder, "*.prt").OrderBy(Function(p) p.Length).ThenBy(Function(p) p) _
            .Select(Function(p) New FileInfo(p).Length).ToArray()
    End Function

    ''' <summary>
    ''' 1 MB + 1 byte in 4 parts (262144.25 bytes each) with the batch file and deleting the source,
    ''' then the parts, selected out of order, joined back: the same bytes, parts and .bat gone.
    ''' </summary>
    <Fact>
    Public Sub SplitIntoFourPartsThenJoinGivesTheFileBack()
        Dim f = NewMainForm()
        Try
            Dim dir = NewFolder("split")
            Dim src = Path.Combine(dir, "data.bin")
            ' 1048577 bytes in 4 parts is 262144.25 bytes each; the parts take 262145 bytes each
            ' and the last gets the rest, 1048577 - 3 * 262145 = 262142.
            Dim data = RandomFile(src, 1048577)
            SelectFiles(f, src)
            f.mnuSplit.PerformClick()
            Dim dlg = OpenForm(Of Find_File.frmSplitFile)()
            Assert.Equal("Split file - data.bin", dlg.Text)
            Assert.True(dlg.ckbDel.Checked AndAlso dlg.chbBatch.Checked)
            Dim outDir = Path.Combine(dir, "parts")
            dlg.txtOut.Text = outDir
            dlg.nudParts.Value = 4
            ' The wait ends only once the title reads exactly "Split file", which differs from the
            ' opening title "Split file - data.bin".
            Dim seen = AnswerDialogs(Sub()
                                         dlg.btnSplit.PerformClick()
                                         WaitFor(Function() dlg.Text = "Split file")
                                     End Sub)
            Assert.Equal({"Split file"}, seen)
            Assert.Equal({262145L, 262145L, 262145L, 262142L}, PartSizes(outDir))
            ' The bar counts kilobytes rounded up: 1048577 / 1024 = 1024.001, which gives 1025.
            Assert.Equal(1025, dlg.pb.Value)
            Assert.False(File.Exists(src))
            ' With delete on, the source is gone and its row leaves the list as well.
            Assert.Equal(0, f.lvFiles.Items.Count)
            ' The batch file rebuilds the source by a binary copy of the parts in their numbered
            ' order.
            Assert.Contains("copy /b ""data.bin_1.prt""+""data.bin_2.prt""+""data.bin_3.prt""+""data.bin_4.prt"" ""data.bin""",
                            File.ReadAllText(Path.Combine(outDir, "data.bat")))
            dlg.btnCancel.PerformClick()

            ' The parts are selected out of order (3, 1, 4, 2) to show that the join dialog sorts
            ' them by number.
            SelectFiles(f, {3, 1, 4, 2}.Select(Function(n) Path.Combine(outDir, "data.bin_" & n & ".prt")).ToArray())
            f.cmnuJoinMulti.PerformClick()
            Dim join = OpenForm(Of Find_File.frmJoin)()
            Assert.Equal({"data.bin_1.prt", "data.bin_2.prt", "data.bin_3.prt", "data.bin_4.prt"},
                         join.lvFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            ' The proposed output is the parts' folder with the name minus its _n.prt ending.
            Assert.Equal(Path.Combine(outDir, "data.bin"), join.txtOut.Text)
            ' The list loses the focus before a toolbar button acts, as under Mono; Up then Down.
            join.lvFiles.Focus()
            ' Items(2) is data.bin_3.prt; moving the focus afterwards checks that the list keeps
            ' its selection and the buttons stay enabled without the focus.
            join.lvFiles.Items(2).Selected = True
            join.txtOut.Focus()
            Application.DoEvents()
            Assert.True(join.bUp.Enabled AndAlso join.bDown.Enabled AndAlso join.bRem.Enabled)
            ' ToolBar buttons have no PerformClick, so the protected OnButtonClick is called
            ' through reflection to raise the toolbar's ButtonClick as a real press would.
            Dim press = GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            press.Invoke(join.tb, {New ToolBarButtonClickEventArgs(join.bUp)})
            Assert.Equal("data.bin_3.prt", join.lvFiles.Items(1).Text)
            press.Invoke(join.tb, {New ToolBarButtonClickEventArgs(join.bDown)})
            Assert.Equal("data.bin_3.prt", join.lvFiles.Items(2).Text)
            ' On success the join dialog closes itself, so its disposal marks the end of the work.
            seen = AnswerDialogs(Sub()
                                     join.btnJoin.PerformClick()
                                     WaitFor(Function() join.IsDisposed)
                                 End Sub)
            Assert.Equal({"Join parts"}, seen)
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(outDir, "data.bin")))
            ' The delete option is on by default, so the four parts and data.bat are removed,
            ' leaving only the rebuilt file.
            Assert.Equal({"data.bin"}, Directory.GetFiles(outDir).Select(Function(p) Path.GetFileName(p)))
            Assert.Equal(0, f.lvFiles.Items.Count)

            ' Parts of over 2 GB in all (the first one sparse): the bar takes their total, in KB. The
            ' output's folder is missing, so the join then fails, and the parts stay.
            Dim big = {1, 2}.Select(Function(n) Path.Combine(outDir, "big.bin_" & n & ".prt")).ToArray()
            ' SetLength makes a 2048 MB file without writing its bytes, so the test stays quick
            ' and light on disk.
            Using fs As New FileStream(big(0), FileMode.Create)
                fs.SetLength(2048L * 1048576)
            End Using
            File.WriteAllText(big(1), "abc")
            SelectFiles(f, big)
            f.cmnuJoinMulti.PerformClick()
            join = OpenForm(Of Find_File.frmJoin)()
            ' The folder "none" does not exist, so the join must fail after it has set up its bar.
            join.txtOut.Text = Path.Combine(outDir, "none", "big.bin")
            ' Clearing the title keeps the wait below from ending at once on a title left over
            ' from the last run.
            join.Text = ""
            seen = AnswerDialogs(Sub()
                                     join.btnJoin.PerformClick()
                                     WaitFor(Function() join.Text = "Join parts")
                                 End Sub)
            Assert.Single(seen)
            ' 2048 MB plus 3 bytes is 2147483651 bytes, above Integer's largest value 2147483647;
            ' in kilobytes, rounded up, it is 2097153, which fits.
            Assert.Equal(2097153, join.pb.Maximum)
            Assert.True(File.Exists(big(0)) AndAlso File.Exists(big(1)))
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>
    ''' A part size of 300,000 bytes, keeping the source and without a batch file; then the same
    ''' dialog splits again, with its progress counted afresh.
    ''' </summary>
    <Fact>
    Public Sub SplitByPartSizeKeepsTheSourceAndCanRunTwice()
        Dim f = NewMainForm()
        Try
            Dim dir = NewFolder("split")
            Dim src = Path.Combine(dir, "data.bin")
            Dim data = RandomFile(src, 1048577)
            SelectFiles(f, src)
            f.mnuSplit.PerformClick()
            Dim dlg = OpenForm(Of Find_File.frmSplitFile)()
            dlg.txtOut.Text = Path.Combine(dir, "a")
            ' 1048577 = 3 * 300000 + 148577, so three full parts and a short last one.
            dlg.nudPsize.Value = 300000
            dlg.ckbDel.Checked = False
            dlg.chbBatch.Checked = False
            Dim seen = AnswerDialogs(Sub()
                                         dlg.btnSplit.PerformClick()
                                         WaitFor(Function() dlg.Text = "Split file")
                                     End Sub)
            Assert.Equal({"Split file"}, seen)
            Assert.Equal({300000L, 300000L, 300000L, 148577L}, PartSizes(Path.Combine(dir, "a")))
            Assert.Empty(Directory.GetFiles(Path.Combine(dir, "a"), "*.bat"))
            Assert.Equal(data, File.ReadAllBytes(src))
            Assert.Equal(1, f.lvFiles.Items.Count)
            ' The Split button comes back enabled, which the second run below relies on.
            Assert.True(dlg.btnSplit.Enabled)

            ' The source grows before the second run: its bar must take the new total.
            File.WriteAllBytes(src, data.Concat(data).ToArray())
            dlg.txtOut.Text = Path.Combine(dir, "b")
            ' The title is cleared so that the wait ends only when the second run sets it back to
            ' "Split file".
            dlg.Text = ""
            AnswerDialogs(Sub()
                              dlg.btnSplit.PerformClick()
                              WaitFor(Function() dlg.Text = "Split file")
                          End Sub)
            Assert.Equal(2049, dlg.pb.Maximum)
            Assert.Equal(2049, dlg.pb.Value)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>An engine error (the output folder cannot be made) is reported; the program goes on and the source stays.</summary>
    <Fact>
    Public Sub SplitErrorIsReportedAndTheSourceKept()
        Dim f = NewMainForm()
        Try
            Dim dir = NewFolder("split")
            Dim src = Path.Combine(dir, "data.bin")
            RandomFile(src, 5000)
            SelectFiles(f, src)
            f.mnuSplit.PerformClick()
            Dim dlg = OpenForm(Of Find_File.frmSplitFile)()
            ' The output path lies under a file, so its folder cannot be created.
            dlg.txtOut.Text = Path.Combine(src, "parts")
            Dim seen = AnswerDialogs(Sub()
                                         dlg.btnSplit.PerformClick()
                                         WaitFor(Function() dlg.Text = "Split file")
                                     End Sub)
            ' No modal window was answered; the error instead appears as an ErrorReprt window,
            ' found just below.
            Assert.Empty(seen)
            Assert.NotNull(OpenForm(Of Find_File.ErrorReprt)())
            Assert.True(File.Exists(src))
            Assert.Equal(1, f.lvFiles.Items.Count)
            Assert.True(dlg.btnSplit.Enabled)
        Finally
            CloseAll(f)
        End Try
    End Sub

    <Fact>
    Public Sub SplitRefusesAFileOf400BytesOrLess()
        Dim f = NewMainForm()
        Try
            Dim src = Path.Combine(NewFolder("split"), "small.bin")
            ' At 400 bytes the split is refused with a message box and its dialog never opens.
            RandomFile(src, 400)
            SelectFiles(f, src)
            Dim seen = AnswerDialogs(Sub() f.mnuSplit.PerformClick())
            Assert.Equal({"Split file"}, seen)
            Assert.Empty(Application.OpenForms.OfType(Of Find_File.frmSplitFile)())
        Finally
            CloseAll(f)
        End Try
    End Sub

    <Fact>
    Public Sub JoinNeedsAtLeastTwoParts()
        Dim f = NewMainForm()
        Try
            Dim dir = NewFolder("join")
            Dim part = Path.Combine(dir, "x.txt_1.prt")
            File.WriteAllText(part, "abc")
            SelectFiles(f, part)
            f.cmnuJoinMulti.PerformClick()
            Dim join = OpenForm(Of Find_File.frmJoin)()
            ' A single part is not enough, so the join stops with a message box titled "Join
            ' parts".
            Dim seen = AnswerDialogs(Sub() join.btnJoin.PerformClick())
            Assert.Equal({"Join parts"}, seen)
            ' Enter in the output box is the Join button too.
            Dim enter = Message.Create(join.txtOut.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
            Assert.Equal({"Join parts"}, AnswerDialogs(Sub() join.txtOut.PreProcessMessage(enter)))
            ' The refusal leaves the dialog open, creates no output and keeps the part.
            Assert.False(join.IsDisposed)
            Assert.False(File.Exists(Path.Combine(dir, "x.txt")))
            Assert.True(File.Exists(part))
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>A part that vanished makes the join fail: with "delete the parts" on, the other parts stay.</summary>
    <Fact>
    Public Sub FailedJoinKeepsTheParts()
        Dim f = NewMainForm()
        Try
            Dim dir = NewFolder("join")
            ' Each part holds its own path as text, so the parts have different contents.
            Dim parts = {1, 2, 3}.Select(Function(n) Path.Combine(dir, "x.txt_" & n & ".prt")).ToArray()
            For Each p In parts
                File.WriteAllText(p, p)
            Next
            SelectFiles(f, parts)
            f.cmnuJoinMulti.PerformClick()
            Dim join = OpenForm(Of Find_File.frmJoin)()
            Assert.True(join.chbDel.Checked)
            ' The middle part is removed after the dialog has listed it, so the join meets a
            ' missing file partway through.
            File.Delete(parts(1))
            join.Text = ""
            Dim seen = AnswerDialogs(Sub()
                                         join.btnJoin.PerformClick()
                                         WaitFor(Function() join.Text = "Join parts")
                                     End Sub)
            Assert.Single(seen)
            ' Although "delete the parts" is on, a failed join removes none of the remaining
            ' parts.
            Assert.True(File.Exists(parts(0)) AndAlso File.Exists(parts(2)))
            ' The list still has all three rows, even the row for the vanished part.
            Assert.Equal(3, f.lvFiles.Items.Count)
            ' After the failure the controls are enabled again, so the user can retry.
            Assert.True(join.btnJoin.Enabled AndAlso join.chbDel.Enabled)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>name becomes name.cryptos; a wrong password changes nothing; the right one gives the bytes back.</summary>
    <Fact>
    Public Sub EncryptThenDecryptWithAWrongAndTheRightPassword()
        Dim f = NewMainForm()
        Try
            Dim file = Path.Combine(NewFolder("crypt"), "secret.txt")
            Dim data = RandomFile(file, 5000)
            SelectFiles(f, file)
            f.mnuEncryptH.PerformClick()
            Dim enc = OpenForm(Of Find_File.frmSimpleFile)()
            Assert.Equal("Encrypt file", enc.Text)
            ' A password with a space, repeated in the confirm box; a correct entry closes the
            ' dialog with no message box.
            enc.txtPassword.Text = "pa55 word"
            enc.txtConfirm.Text = "pa55 word"
            enc.btnOK.PerformClick()
            Assert.True(enc.IsDisposed)
            Assert.False(IO.File.Exists(file))
            Dim encrypted = IO.File.ReadAllBytes(file & ".cryptos")
            ' The 5000 bytes ending 8 bytes before the end of the encrypted file are checked
            ' against the plain data, so the content does not sit there unchanged.
            Assert.NotEqual(data, encrypted.Skip(encrypted.Length - 5008).Take(5000).ToArray())
            Assert.Equal("secret.txt.cryptos", f.lvFiles.Items(0).Text)

            f.cmnuDecrypt.PerformClick()
            Dim dec = OpenForm(Of Find_File.frmSimpleFile)()
            Assert.Equal("Decrypt file", dec.Text)
            Assert.False(dec.txtConfirm.Visible)
            ' Only the case of one letter differs, so the password check is case sensitive.
            dec.txtPassword.Text = "pa55 Word"
            Dim seen = AnswerDialogs(Sub() dec.btnOK.PerformClick())
            Assert.Equal({"Decrypt file"}, seen)
            ' After a wrong password the dialog stays open for another try, and the encrypted file
            ' is left byte for byte as it was.
            Assert.False(dec.IsDisposed)
            Assert.Equal(encrypted, IO.File.ReadAllBytes(file & ".cryptos"))
            Assert.False(IO.File.Exists(file))

            dec.txtPassword.Text = "pa55 word"
            dec.btnOK.PerformClick()
            Assert.True(dec.IsDisposed)
            ' The right password restores the original bytes, removes the .cryptos file and
            ' renames the row back.
            Assert.Equal(data, IO.File.ReadAllBytes(file))
            Assert.False(IO.File.Exists(file & ".cryptos"))
            Assert.Equal("secret.txt", f.lvFiles.Items(0).Text)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>Whole-word and ignore-case searches, and an ignore-case pattern whose escapes must keep their case (\D is not \d).</summary>
    <Fact>
    Public Sub SearchInFileFindsTheMatchingLines()
        Dim f = NewMainForm()
        Try
            Dim file = Path.Combine(NewFolder("find"), "text.txt")
            ' The text ends with a line feed, so there are five lines, the fifth one empty.
            IO.File.WriteAllText(file, "one cat" & vbLf & "concatenate" & vbLf & "Cat 12x" & vbLf & "cat 123" & vbLf)
            SelectFiles(f, file)
            f.mnuSearchInFile.PerformClick()
            Dim dlg = OpenForm(Of Find_File.frmFindInFile)()
            Assert.Equal("Search in file - text.txt", dlg.Text)
            ' Sets the pattern, runs the search and returns the matching line numbers, each padded
            ' to five digits, joined by spaces.
            Dim lines = Function(pattern As String) As String
                            dlg.cboText.Text = pattern
                            dlg.btnSearch.PerformClick()
                            Return String.Join(" ", dlg.lvResults.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                        End Function
            dlg.chbIC.Checked = False
            dlg.chbWholeWord.Checked = True
            Assert.Equal("00001 00004", lines("cat"))
            Assert.Equal("2 matching lines found.", dlg.lblStatus.Text)
            dlg.chbIC.Checked = True
            Assert.Equal("00001 00003 00004", lines("cat"))
            dlg.chbWholeWord.Checked = False
            Assert.Equal("00003", lines("\d\D"))
            Assert.Equal("", lines("dog"))
            Assert.Equal("No match found.", dlg.lblStatus.Text)
            ' A text that is no regular expression is reported; an empty line is marked where it stands.
            Assert.Equal("", lines("["))
            Assert.Equal(Color.Red, dlg.lblStatus.ForeColor)
            Assert.NotEqual("Searching...", dlg.lblStatus.Text)
            Assert.Equal("00005", lines("^$"))
            dlg.lvResults.Items(0).Selected = True
            ' The four lines before it and their line feeds take 8 + 12 + 8 + 8 = 36 characters,
            ' so the empty fifth line starts at offset 36, one character per line break.
            Assert.Equal(36, dlg.txtResult.SelectionStart)
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>The preview items show only for images; the preview shows the picture and its information.</summary>
    <Fact>
    Public Sub PreviewShowsTheImageAndItsInformation()
        Dim f = NewMainForm()
        Try
            Dim dir = NewFolder("image")
            Dim png = Path.Combine(dir, "pic.png")
            ' A 40 by 30 picture saved as PNG gives the preview a known size and format to report.
            Using bmp As New Bitmap(40, 30)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.Orange)
                End Using
                bmp.Save(png, Imaging.ImageFormat.Png)
            End Using
            Dim txt = Path.Combine(dir, "a.txt")
            File.WriteAllText(txt, "x")
            SelectFiles(f, png)
            ' The preview item follows the selection: shown for the PNG, hidden for the text file,
            ' and shown again for the PNG.
            Assert.True(f.mnuFile_PreviewImage.Visible)
            SelectFiles(f, txt)
            Assert.False(f.mnuFile_PreviewImage.Visible)
            SelectFiles(f, png)
            f.mnuFile_PreviewImage.PerformClick()
            Dim dlg = OpenForm(Of Find_File.frmResize)()
            Assert.Equal("Image preview - pic.png", dlg.Text)
            Assert.Equal(New Size(40, 30), dlg.pbImage.Image.Size)
            ' The info list is read as name and value pairs, keyed by the first column.
            Dim info = dlg.lvInfo.Items.Cast(Of ListViewItem)().ToDictionary(Function(i) i.Text, Function(i) i.SubItems(1).Text)
            Assert.Equal("40 x 30", info("Dimensions (pixels)"))
            Assert.Equal("Png", info("Format"))
            Assert.Equal(png, info("File"))
        Finally
            CloseAll(f)
        End Try
    End Sub

    ''' <summary>The split dialog's compare link opens the calculator with the part size, shown at once with 5 decimals.</summary>
    <Fact>
    Public Sub SizeCalculatorShowsThePartSize()
        Dim f = NewMainForm()
        Try
            Dim src = Path.Combine(NewFolder("calc"), "data.bin")
            RandomFile(src, 1048577)
            SelectFiles(f, src)
            f.mnuSplit.PerformClick()
            Dim dlg = OpenForm(Of Find_File.frmSplitFile)()
            dlg.nudParts.Value = 4
            Dim shown As String = Nothing
            ' The link call does not return until the calculator is closed, so a timer reads its
            ' texts while it shows and then closes it.
            Dim t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim calc = Application.OpenForms.OfType(Of Find_File.frmSizeCalculator)().FirstOrDefault()
                                   If calc IsNot Nothing AndAlso calc.Visible Then
                                       shown = calc.Text & "|" & calc.lblKB.Text & "|" & calc.lblMB.Text
                                       calc.DialogResult = DialogResult.OK
                                   End If
                               End Sub
            t.Start()
            ' The link's handler is private, so it is called through reflection with the dialog's
            ' first link.
            Dim link = GetType(Find_File.frmSplitFile).GetMethod("llCompare_LinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic)
            link.Invoke(dlg, {dlg.llCompare, New LinkLabelLinkClickedEventArgs(dlg.llCompare.Links(0))})
            t.Stop()
            ' 1048577 / 4 = 262144.25 bytes, which is 262144.25 / 1024 = 256.00024 KB and 0.25000
            ' MB to 5 decimals.
            Assert.Equal("Size calculator|256.00024|0.25000", shown)
        Finally
            CloseAll(f)
        End Try
    End Sub
End Class
