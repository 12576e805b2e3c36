Imports System.Drawing
Imports System.Reflection

''' <summary>Preferences, settings export and import, favourite folders and the interface language, through Form1.</summary>
Public Class PrefsTests

    ''' <summary>
    ''' Runs action while a timer hands each new window to handle; a modal window that handle does
    ''' not take (returns False) is closed with OK and its texts are returned.
    ''' </summary>
    Private Shared Function Answer(ByVal handle As Func(Of Form, Boolean), ByVal action As Action) As List(Of String)
        ' Collects the modal windows that handle declined and that were closed with OK, each as
        ' "title: message".
        Dim seen As New List(Of String)
        ' Windows open before action are marked as known, so only windows that action opens reach
        ' handle.
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                    ' Hidden windows are skipped without being recorded, so a
                                    ' later tick looks at them again once they are shown.
                                    If known.Contains(f) OrElse Not f.Visible Then Continue For
                                    known.Add(f)
                                    ' Each new window goes to handle exactly once; a modal window
                                    ' that handle declines is treated as a message box, e.g. one
                                    ' titled Add to favourites becomes "Add to favourites: " plus
                                    ' its text.
                                    If Not handle(f) AndAlso f.Modal Then
                                        ' Mono's message box draws its text; it keeps it in msgbox_text.
                                        Dim fi = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        ' When the field is absent the message part stays empty,
                                        ' leaving only "Title: ".
                                        seen.Add(f.Text & ": " & If(fi Is Nothing, "", CStr(fi.GetValue(f))))
                                        ' Setting DialogResult on a modal form ends its ShowDialog
                                        ' loop, and that is what closes it here.
                                        f.DialogResult = DialogResult.OK
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            ' The timer is stopped even if action throws, so it cannot keep answering windows
            ' after the call.
            tm.Stop()
        End Try
        Return seen
    End Function

    ''' <summary>Answers Mono's file dialog with a full path, as a user typing it and pressing Save/Open.</summary>
    Private Shared Function FileDialog(ByVal d As Form, ByVal file As String) As Boolean
        ' Any window that is not a DialogForm is declined, so Answer can still record it or close
        ' it.
        If d.GetType.Name <> "DialogForm" Then Return False
        ' The file-name box is the editable ComboBox of exactly that type; the type check leaves
        ' out any ComboBox subclass.
        d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType Is GetType(ComboBox)).Text = file
        ' The button is labelled Save or Open depending on the dialog, so one helper serves both
        ' export and import.
        d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
        Return True
    End Function

    ''' <summary>Opens Preferences from the menu and hands the dialog to setup, which ends with OK, Cancel or Close.</summary>
    Private Shared Sub Preferences(ByVal f As Find_File.Form1, ByVal setup As Action(Of Find_File.frmPref))
        ' setup runs inside a timer tick while the dialog is modal; returning True keeps Answer
        ' from recording the dialog or closing it with OK.
        Dim msgs = Answer(Function(d)
                              If TypeOf d IsNot Find_File.frmPref Then Return False
                              setup(CType(d, Find_File.frmPref))
                              ' A window that OK or Cancel failed to close must not hold the test.
                              If d.Visible Then d.Close() : Throw New Xunit.Sdk.XunitException("Preferences stayed open")
                              Return True
                          End Function, Sub() f.mnuPreferences.PerformClick())
        ' Any other modal window seen meanwhile, such as a message box, is recorded and fails the
        ' test here.
        Assert.Empty(msgs)
    End Sub

    ''' <summary>
    ''' Points at a colour swatch, which shows the hand and keeps its window (a click must not land on
    ''' a window that is gone), clicks it and picks colour in the colour dialog that opens.
    ''' </summary>
    Private Shared Sub PickColour(ByVal p As Find_File.frmPref, ByVal swatch As Label, ByVal colour As Color)
        ' The native handle is taken first so the next assertion can show the swatch kept its
        ' window through mouse-enter.
        Dim window As IntPtr = swatch.Handle
        ' OnMouseEnter is protected, so reflection raises it to simulate the pointer entering the
        ' swatch.
        GetType(Control).GetMethod("OnMouseEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(swatch, {EventArgs.Empty})
        Assert.Equal(window, swatch.Handle)
        Assert.Equal(Cursors.Hand, swatch.Cursor)
        ' OnClick opens the colour dialog, which blocks until a tick sets p.cod to the wanted
        ' colour and presses OK, just as a user picking that colour would.
        Answer(Function(d)
                   If d.GetType.Name <> "DialogForm" Then Return False
                   p.cod.Color = colour
                   d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                   Return True
               End Function, Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(swatch, {EventArgs.Empty}))
    End Sub

    ''' <summary>Renames the selected row as a user does: Rename, type into Mono's label editor, Enter.</summary>
    Private Shared Sub Rename(ByVal fv As Find_File.frmFavorites, ByVal row As Integer, ByVal name As String)
        fv.lvFav.Items(row).Selected = True
        ' Rename starts label editing on the selected row; DoEvents then lets the list view open
        ' its editor before it is looked up.
        fv.btnEdit.PerformClick()
        Application.DoEvents()
        ' The editor is reached through two private fields of the list view, item_control and then
        ' its edit_text_box.
        Dim ic = GetType(ListView).GetField("item_control", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fv.lvFav)
        Dim box = CType(ic.GetType.GetField("edit_text_box", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ic), TextBox)
        box.Text = name
        ' Enter is raised through the protected OnKeyDown to commit the edit as a keystroke would;
        ' DoEvents afterwards lets the new label take effect before the caller reads it.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    ''' <summary>Adds the search path as a favourite from the path menu; names are typed into frmDlgBoxv2 in turn (Nothing = Cancel).</summary>
    Private Shared Function AddFavourite(ByVal f As Find_File.Form1, ByVal folder As String, ByVal ParamArray names() As String) As List(Of String)
        ' The favourite added is the folder that lblSpath shows, so the label is set first.
        f.lblSpath.Text = folder
        ' Each name dialog takes the next entry in names, so callers pass one entry per dialog
        ' they expect, e.g. "  " and Nothing for a refused blank name followed by Cancel.
        Dim n As Integer = 0
        Return Answer(Function(d)
                          If TypeOf d IsNot Find_File.frmDlgBoxv2 Then Return False
                          Dim name As String = names(n) : n += 1
                          If name Is Nothing Then
                              d.DialogResult = DialogResult.Cancel
                          Else
                              CType(d, Find_File.frmDlgBoxv2).txtText.Text = name
                              d.DialogResult = DialogResult.OK
                          End If
                          Return True
                      End Function, Sub() f.mnuPath_AddFav.PerformClick())
    End Function

    ''' <summary>The favourites as the path menu lists them after it pops up.</summary>
    Private Shared Function FavouriteMenu(ByVal f As Find_File.Form1) As List(Of MenuItem)
        ' OnPopup is raised by reflection so the submenu is rebuilt as when the user opens it; the
        ' first three items are skipped, leaving the favourites.
        GetType(MenuItem).GetMethod("OnPopup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.mnuPath_FavDirs, {EventArgs.Empty})
        Return f.mnuPath_FavDirs.MenuItems.Cast(Of MenuItem)().Skip(3).ToList()
    End Function

    <Fact>
    Public Sub PreferencesOkAppliesSavesAndHoldsAfterRestart()
        ' Both forms in this test use the same appData, so the second form reads what the first
        ' one saved.
        Dim appData As String = NewFolder("appdata")
        Dim f = NewMainForm(appData)
        Try
            Preferences(f, Sub(p)
                               PickColour(p, p.lblBG, Color.LightYellow)
                               p.chbGrid.Checked = False
                               p.cboFon.Text = "DejaVu Serif"
                               p.cboSize.Text = "12"
                               p.cboMethod.Text = "Mixed A"
                               ' Every control is changed before the preview checks, so each
                               ' preview assertion reflects its own setting.
                               p.SetMaxThreads(14)
                               p.nudMaxIndexed.Value = 100
                               ' The preview follows each change.
                               Assert.Equal(Color.LightYellow.ToArgb, p.Prev.BackColor.ToArgb)
                               Assert.Equal(Color.LightYellow.ToArgb, p.Prev.Items(0).BackColor.ToArgb)
                               Assert.False(p.Prev.GridLines)
                               Assert.Equal(12.0F, p.Prev.Font.Size)
                               p.btnOK.PerformClick()
                           End Sub)
            ' OK must close the dialog and apply the colour, grid setting and font size to lvFiles
            ' at once.
            Assert.False(Application.OpenForms.OfType(Of Find_File.frmPref)().Any())
            Assert.Equal(Color.LightYellow.ToArgb, f.lvFiles.BackColor.ToArgb)
            Assert.False(f.lvFiles.GridLines)
            Assert.Equal(12.0F, f.lvFiles.Font.Size)
        Finally
            f.Close() : f.Dispose()
        End Try
        ' The restarted form must show the saved colour and size before Preferences is even
        ' opened; the dialog then shows the saved values.
        f = NewMainForm(appData)
        Try
            Assert.Equal(Color.LightYellow.ToArgb, f.lvFiles.BackColor.ToArgb)
            Assert.Equal(12.0F, f.lvFiles.Font.Size)
            Preferences(f, Sub(p)
                               Assert.Equal("DejaVu Serif", p.cboFon.Text)
                               Assert.Equal("Mixed A", p.cboMethod.Text)
                               Assert.Equal(15, CInt(p.GetMaxThreads))
                               Assert.Equal(100D, p.nudMaxIndexed.Value)
                               Assert.False(p.chbGrid.Checked)
                               p.btnCancel.PerformClick()
                           End Sub)
        Finally
            f.Close() : f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PreferencesCancelKeepsAllAndDefaultsRestoreLoadPrefsDefaults()
        Dim appData As String = NewFolder("appdata")
        Dim f = NewMainForm(appData)
        Try
            Preferences(f, Sub(p)
                               PickColour(p, p.lblBG, Color.Navy)
                               p.chbCBo.Checked = False
                               p.btnCancel.PerformClick()
                           End Sub)
            ' After Cancel, the background stays white, GP.CBS stays True and no prefs.dat is
            ' written under appData's Find File folder.
            Assert.Equal(Color.White.ToArgb, f.lvFiles.BackColor.ToArgb)
            Assert.True(f.GP.CBS)
            Assert.False(File.Exists(Path.Combine(appData, "Find File", "prefs.dat")))
            ' Start from choices other than the defaults, then press Defaults and OK.
            Preferences(f, Sub(p)
                               PickColour(p, p.lblText, Color.Green)
                               p.chbCBo.Checked = False
                               p.cboMethod.Text = "Reversed"
                               p.SetMaxThreads(5)
                               p.chbOnlyNStext.Checked = True
                               p.btnOK.PerformClick()
                           End Sub)
            ' The non-default choices must have reached GP before Defaults is tried, so the
            ' Defaults check starts from a changed state.
            Assert.Equal("Reversed", f.GP.Algoritm)
            Preferences(f, Sub(p)
                               ' Defaults resets every control, including those saved in the
                               ' previous dialog, e.g. text colour back to black and method back
                               ' to Normal.
                               p.btnDefaultSet.PerformClick()
                               Assert.Equal(Color.Black.ToArgb, p.lblText.BackColor.ToArgb)
                               Assert.True(p.chbCBo.Checked)
                               Assert.True(p.lblBG2.Enabled)
                               Assert.Equal(Color.WhiteSmoke.ToArgb, p.Prev.Items(1).BackColor.ToArgb)
                               Assert.Equal("Normal", p.cboMethod.Text)
                               Assert.Equal("8", p.cboSize.Text)
                               Assert.Equal(30, CInt(p.GetMaxThreads))
                               Assert.Equal(250D, p.nudMaxIndexed.Value)
                               Assert.True(p.rbAutoT.Checked)
                               Assert.False(p.chbOnlyNStext.Checked)
                               p.btnOK.PerformClick()
                           End Sub)
            ' After OK the defaults reach Form1 and GP, not only the dialog controls.
            Assert.Equal("Normal", f.GP.Algoritm)
            Assert.Equal(Color.Black.ToArgb, f.lvFiles.ForeColor.ToArgb)
            Assert.True(f.GP.CBS)
            Assert.False(f.GP.OnlyNonSelected)
            Assert.Equal(30, CInt(f.GP.MaxThreads))
        Finally
            f.Close() : f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExportThenImportOnlyFavouritesAndWindowLayout()
        Dim appData As String = NewFolder("appdata")
        ' The path is given without an extension; the export adds .ffpset, as the next check
        ' shows.
        Dim exported As String = Path.Combine(NewFolder("export"), "mine")
        Dim kept As String = NewFolder("kept")
        Dim f = NewMainForm(appData)
        Try
            Assert.Empty(AddFavourite(f, kept, "Kept"))
            f.cboFindStr.Items.Add("alpha")
            f.GP.Algoritm = "Mixed B"
            f.Location = New Point(40, 30)
            f.Size = New Size(720, 520)
            f.chFileName.Width = 111
            ' The export dialog is answered by typing the full path; no message box may appear.
            Assert.Empty(Answer(Function(d) FileDialog(d, exported), Sub() f.mnuSavePrefs.PerformClick()))
            Assert.True(File.Exists(exported & ".ffpset"))

            ' Changes made after export (a second favourite, new layout, algorithm and history)
            ' show which ones the import undoes.
            Assert.Empty(AddFavourite(f, NewFolder("later"), "Later"))
            f.cboFindStr.Items.Clear()
            f.GP.Algoritm = "Normal"
            f.Location = New Point(200, 150)
            f.chFileName.Width = 150
            ' parts records the choices the import dialog reports once three of its boxes are
            ' cleared.
            Dim parts As Find_File.frmImportSettings.Choises
            Dim msgs = Answer(Function(d)
                                  ' One handler answers the open-file dialog first and then the
                                  ' import dialog, in the order they appear.
                                  If FileDialog(d, exported & ".ffpset") Then Return True
                                  Dim imp = TryCast(d, Find_File.frmImportSettings)
                                  If imp Is Nothing Then Return False
                                  imp.chbPrefs.Checked = False
                                  imp.chbOW.Checked = False
                                  imp.chbAutoMem.Checked = False
                                  parts = imp.GetUserChoises()
                                  imp.btnImport.PerformClick()
                                  Return True
                              End Function, Sub() f.mnuLoadPrefs.PerformClick())
            Assert.Empty(msgs)
            ' Only favourites and window position stay selected.
            Assert.True(parts.Favourites AndAlso parts.WinPosition AndAlso Not parts.Preferences)
            ' The imported favourites replace the current list: Later is gone and only Kept
            ' remains.
            Assert.Equal({"Kept"}, FavouriteMenu(f).Select(Function(m) m.Text).ToArray())
            ' Location, width and the file-name column width all return to their exported values.
            Assert.Equal(New Point(40, 30), f.Location)
            Assert.Equal(720, f.Width)
            Assert.Equal(111, f.chFileName.Width)
            ' The algorithm and the cleared search history keep their post-export state, since
            ' preferences were not chosen for import.
            Assert.Equal("Normal", f.GP.Algoritm)
            Assert.Equal(0, f.cboFindStr.Items.Count)
        Finally
            f.Close() : f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FavouritesAddRenameRemovePickAndAfterRestart()
        Dim appData As String = NewFolder("appdata")
        Dim a As String = NewFolder("alpha"), b As String = NewFolder("beta"), c As String = NewFolder("gamma")
        Dim f = NewMainForm(appData)
        Try
            Assert.Empty(AddFavourite(f, a, "Alpha"))
            Assert.Empty(AddFavourite(f, b, "Beta"))
            Assert.Empty(AddFavourite(f, c, "Gamma"))
            ' The manager must list the three favourites in the order they were added, with the
            ' folder path in column 1.
            Assert.Empty(Answer(Function(d)
                                    Dim fv = TryCast(d, Find_File.frmFavorites)
                                    If fv Is Nothing Then Return False
                                    Assert.Equal(3, fv.lvFav.Items.Count)
                                    Assert.Equal(c, fv.lvFav.Items(2).SubItems(1).Text)
                                    ' Beta in row 1 is renamed to Bravo, then Gamma in row 2 is
                                    ' removed; OK must keep both changes.
                                    Rename(fv, 1, "Bravo")
                                    fv.lvFav.Items(2).Selected = True
                                    fv.btnRemove.PerformClick()
                                    fv.btnOK.PerformClick()
                                    Return True
                                End Function, Sub() f.mnuPath_Favs_Manage.PerformClick()))
            Assert.Equal({"Alpha", "Bravo"}, FavouriteMenu(f).Select(Function(m) m.Text).ToArray())
            ' The picker shows each folder as it is selected; OK keeps it.
            Assert.Empty(Answer(Function(d)
                                    Dim fp = TryCast(d, Find_File.frmFavPick)
                                    If fp Is Nothing Then Return False
                                    ' Choosing index 1 (Bravo's folder) must update lblSpath at
                                    ' once, before OK is pressed.
                                    fp.lbFItems.SelectedIndex = 1
                                    Assert.Equal(b, f.lblSpath.Text)
                                    fp.btnOk.PerformClick()
                                    Return True
                                End Function, Sub() f.mnuPath_FavDirsPick.PerformClick()))
            Assert.Equal(b, f.lblSpath.Text)
        Finally
            f.Close() : f.Dispose()
        End Try
        ' A new form over the same appData must list the renamed favourites and open a folder from
        ' the menu.
        f = NewMainForm(appData)
        Try
            Dim menu = FavouriteMenu(f)
            Assert.Equal({"Alpha", "Bravo"}, menu.Select(Function(m) m.Text).ToArray())
            menu(0).PerformClick()
            Assert.Equal(a, f.lblSpath.Text)
        Finally
            f.Close() : f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FavouriteWhoseFolderIsThereOrWithEmptyNameIsRefused()
        Dim a As String = NewFolder("alpha")
        Dim f = NewMainForm()
        Try
            Assert.Empty(AddFavourite(f, a, "Alpha"))
            ' A second favourite for the same folder is refused with a message naming the existing
            ' favourite.
            Dim msgs = AddFavourite(f, a, "Other")
            Assert.Equal({"Add to favourites: This folder is already a favourite, named 'Alpha'."}, msgs.ToArray())
            ' An empty name is asked for again; Cancel then adds nothing.
            msgs = AddFavourite(f, NewFolder("beta"), "  ", Nothing)
            Assert.Equal({"Add to favourites: Type a name for the favourite folder."}, msgs.ToArray())
            Assert.Equal({"Alpha"}, FavouriteMenu(f).Select(Function(m) m.Text).ToArray())
            ' A folder added in the manager and left unnamed (Esc, then OK) is not kept.
            Assert.Empty(Answer(Function(d)
                                    Dim fv = TryCast(d, Find_File.frmFavorites)
                                    If fv Is Nothing Then Return False
                                    ' fd is the manager's folder dialog; SelectedPath is set
                                    ' before Add, so the nested Answer only has to press OK.
                                    fv.fd.SelectedPath = NewFolder("gamma")
                                    Answer(Function(b)
                                               If b.GetType.Name <> "DialogForm" Then Return False
                                               b.Controls.OfType(Of Button)().First(Function(x) x.Text = "OK").PerformClick()
                                               Return True
                                           End Function, Sub() fv.btnAdd.PerformClick())
                                    ' The new folder is added as a second row, and its label
                                    ' editor opens for a name.
                                    Assert.Equal(2, fv.lvFav.Items.Count)
                                    Dim ic = GetType(ListView).GetField("item_control", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fv.lvFav)
                                    Dim box = CType(ic.GetType.GetField("edit_text_box", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ic), TextBox)
                                    ' Escape abandons the edit, which leaves the new row without a
                                    ' name.
                                    GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Escape)})
                                    Application.DoEvents()
                                    fv.btnOK.PerformClick()
                                    Return True
                                End Function, Sub() f.mnuPath_Favs_Manage.PerformClick()))
            ' Only Alpha remains after OK, so the unnamed row was dropped.
            Assert.Equal({"Alpha"}, FavouriteMenu(f).Select(Function(m) m.Text).ToArray())
        Finally
            f.Close() : f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LanguageSwitchesTheInterfaceAndIsKept()
        Dim appData As String = NewFolder("appdata")
        ' Both thread cultures are saved so that Finally can restore them after the language
        ' switches.
        Dim ui As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
        Dim fmt As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim f = NewMainForm(appData)
        Try
            Assert.Equal("&Preferences...", f.mnuPreferences.Text)
            f.mnuLang_BG.PerformClick()
            Assert.Equal("&Предпочитания...", f.mnuPreferences.Text)
            Assert.Equal("Готов", f.lblsize.Text)
            Assert.Equal("&Търси", f.btnFind.Text)
            Assert.Equal("Днес", f.cboCreated.Items(0))
            Assert.Equal("Няма избран файл.", f.GetResourceString("msgNoSelFile"))
            ' The longer Bulgarian option text moves the second option box to the right.
            Assert.True(f.ckbInclude.Left >= f.ckbOptimize.Right)
            Preferences(f, Sub(p)
                               Assert.Equal("Предпочитания", p.Text)
                               Assert.Equal("Отказ", p.btnCancel.Text)
                               ' The method names stay in English in the Bulgarian dialog.
                               Assert.Equal({"Normal", "Reversed", "Mixed A", "Mixed B"}, p.cboMethod.Items.Cast(Of String)().ToArray())
                               p.btnCancel.PerformClick()
                           End Sub)
            ' Each restart over the same appData must show the last chosen language checked in the
            ' menu.
            f.Close() : f.Dispose()
            f = NewMainForm(appData)
            Assert.True(f.mnuLang_BG.Checked)
            Assert.Equal("&Предпочитания...", f.mnuPreferences.Text)
            f.mnuLang_Invariant.PerformClick()
            Assert.Equal("&Preferences...", f.mnuPreferences.Text)
            Preferences(f, Sub(p)
                               Assert.Equal("Preferences", p.Text)
                               p.btnCancel.PerformClick()
                           End Sub)
            f.Close() : f.Dispose()
            f = NewMainForm(appData)
            Assert.True(f.mnuLang_Invariant.Checked)
        Finally
            f.Close() : f.Dispose()
            Threading.Thread.CurrentThread.CurrentUICulture = ui
            Threading.Thread.CurrentThread.CurrentCulture = fmt
        End Try
    End Sub
End Class
