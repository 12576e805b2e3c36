' Reads file paths out of the file list view and manages the user preferences held in GP.
' Preferences flow from GP into the frmPref dialog in OpenPreferences, come back through its
' HasChanges event into OnPrefChange, get applied to the list and search controls, and are written
' out by SavePrefs. LoadPrefs starts from built-in defaults and overlays the binary record read
' from PrefsPath. SavePrefs runs GP's Targ and Get...arg calls before writing, and LoadPrefs and
' RefreshPrefs run the matching ...ToCol calls after reading. GP, frmP, MaxThreads, ShowTTips and
' currentCulture are shared form state that these methods read and overwrite.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Security.Principal
Imports System.Collections.ObjectModel
Imports System.Math
Imports System.Management
Imports PrtLib
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one ListFileInfo per selected row, keeping the ListViewItem itself. The full path
    ''' joins the folder column (subitem 1) with the name, and a leading "Drive " is cut off: "Drive
    ''' C:\" plus "a.txt" gives "C:\a.txt". Returns Nothing when nothing is selected.
    ''' </summary>
    Private Function GetSelectedFiles() As ListFileInfo()
        If lvFiles.SelectedItems.Count > 0 Then
            ' VB sizes arrays by upper bound, so the array has Count + 1 slots and the last one
            ' stays Nothing. For example, 3 selected rows give a 4-slot array with slots 0 to 2
            ' filled.
            Dim FI(lvFiles.SelectedItems.Count) As ListFileInfo
            Dim I As Integer
            Dim L As ListFileInfo
            Try
                For Each LI As ListViewItem In lvFiles.SelectedItems
                    With LI
                        Dim s As String
                        s = Path.Combine(LI.SubItems(1).Text, LI.Text)
                        If s.StartsWith("Drive ") Then s = s.Substring(6)
                        L = New ListFileInfo With {.FullName = s, .FileName = LI.Text, .item = LI, .Size = LI.SubItems(2).Text}
                        FI(I) = L
                        I += 1
                    End With
                Next
                Return FI
            Catch ex As Exception
                ' On an exception the caller still gets the array, filled up to the row that
                ' failed, with the remaining slots left as Nothing.
                Return FI
            End Try
        End If
    End Function
    ''' <summary>
    ''' Works like GetSelectedFiles but walks every row, and it stores the row's ListIndex instead
    ''' of the item reference. Returns Nothing when the list is empty.
    ''' </summary>
    Private Function GetListFiles() As ListFileInfo()
        If lvFiles.Items.Count > 0 Then
            Dim FI(lvFiles.Items.Count) As ListFileInfo
            Dim I As Integer
            Dim L As ListFileInfo
            Try
                For Each LI As ListViewItem In lvFiles.Items
                    With LI
                        Dim s As String
                        s = Path.Combine(LI.SubItems(1).Text, LI.Text)
                        If s.StartsWith("Drive ") Then s = s.Substring(6)
                        L = New ListFileInfo With {.FullName = s, .FileName = LI.Text, .ListIndex = LI.Index, .Size = LI.SubItems(2).Text}
                        FI(I) = L
                        I += 1
                    End With
                Next
                Return FI
            Catch ex As Exception
                Return FI
            End Try
        End If
    End Function
    ''' <summary>
    ''' Returns only the full paths of all rows, built the same way with "Drive " removed. The array
    ''' again has one trailing Nothing slot, and the method returns Nothing for an empty list.
    ''' </summary>
    Private Function GetFiles() As String()
        If lvFiles.Items.Count > 0 Then
            Dim file(lvFiles.Items.Count) As String
            Dim I As Integer
            Try
                For Each LI As ListViewItem In lvFiles.Items
                    With LI
                        Dim s As String
                        s = Path.Combine(LI.SubItems(1).Text, LI.Text)
                        If s.StartsWith("Drive ") Then s = s.Substring(6)
                        file(I) = s
                        I += 1
                    End With
                Next
                Return file
            Catch ex As Exception
                Return file
            End Try
        End If
    End Function
    ''' <summary>
    ''' Returns True only when every selected row has the same folder column after "Drive " is
    ''' stripped. The first selected row sets the folder to match, and the method returns False on
    ''' the first mismatch or on any exception. It also returns False (the Boolean default) when
    ''' nothing is selected.
    ''' </summary>
    Private Function CheckSelectedDirs() As Boolean
        If lvFiles.SelectedItems.Count > 0 Then
            Dim CurrDir As String = ""
            CurrDir = lvFiles.SelectedItems(0).SubItems(1).Text
            If CurrDir.StartsWith("Drive ") Then CurrDir = CurrDir.Substring(6)
            Try
                For Each LI As ListViewItem In lvFiles.SelectedItems
                    With LI
                        Dim s As String
                        s = LI.SubItems(1).Text
                        If s.StartsWith("Drive ") Then s = s.Substring(6)
                        If s <> CurrDir Then Return False
                        CurrDir = s
                    End With
                Next
                Return True
            Catch ex As Exception
                Return False
            End Try
        End If
    End Function
    Private Sub mnuPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreferences.Click
        OpenPreferences(1)
    End Sub
    ''' <summary>
    ''' Creates a new frmPref for the given tab index and copies each GP value into its controls
    ''' before the dialog is shown modally. If copying fails, the error is shown but the dialog
    ''' still opens with whatever was filled in.
    ''' </summary>
    Private Sub OpenPreferences(ByVal aTabPageIndex As Integer)
        frmP = New frmPref(currentCulture, aTabPageIndex)
        pb.Value = 0
        Try
            frmP.lblBG.BackColor = GP.BGC
            frmP.lblText.BackColor = GP.TXC
            frmP.lblHidden.BackColor = GP.HFC
            frmP.lblSysF.BackColor = GP.SFC
            frmP.Prev.ForeColor = GP.TXC
            frmP.Prev.BackColor = GP.BGC
            ' The preview list shows hidden-file colour on item 1 and system-file colour on item
            ' 3. With checkerboard on, items alternate BGC and CBC backgrounds, matching the
            ' layout applied to lvFiles.
            frmP.Prev.Items(1).ForeColor = GP.HFC
            frmP.Prev.Items(3).ForeColor = GP.SFC
            If GP.CBS Then
                frmP.Prev.Items(0).BackColor = GP.BGC
                frmP.Prev.Items(1).BackColor = GP.CBC
                frmP.Prev.Items(2).BackColor = GP.BGC
                frmP.Prev.Items(3).BackColor = GP.CBC
            End If
            frmP.cboSize.Text = GP.TSZ.ToString
            frmP.cboFon.Text = GP.FNM
            frmP.lblBG2.Enabled = True
            frmP.lblBG2.BackColor = GP.CBC
            frmP.chbCBo.Checked = GP.CBS
            frmP.chbGrid.Checked = GP.Grid
            frmP.chbTips.Checked = GP.Tips
            frmP.chbOnlyNStext.Checked = GP.OnlyNonSelected
            frmP.chbSng.Checked = GP.SLet
            frmP.chbTakeBuf.Checked = GP.LOB
            frmP.SetMaxThreads(GP.MaxThreads)
            frmP.cboMethod.Text = GP.Algoritm
            frmP.chbAutoHelp.Checked = GP.ShowAutoHelp
            frmP.chbUseBuffs.Checked = GP.UsePrebuffers

            frmP.rbAutoT.Checked = GP.AutoThreadControl
            frmP.chbActivateMain.Checked = GP.ActivateListOnMouseOver
            frmP.chbIndex.Checked = GP.IndexSearches
            frmP.nudMaxIndexed.Value = GP.MaxIndexed

            frmP.chbAutoHelp.Checked = GP.ShowAutoHelp
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
        ' The handler is attached before ShowDialog so that changes are applied while the modal
        ' dialog is still open. OnPrefChange closes frmP itself after saving.
        AddHandler frmP.HasChanges, AddressOf OnPrefChange
        frmP.ShowDialog()
        frmP.Start = False
    End Sub
    ''' <summary>
    ''' Does nothing unless Y_N is True. It copies every dialog control back into GP, repaints the
    ''' list and search controls, updates the search index limit, trims short search history
    ''' entries, and persists through SavePrefs. Any exception is shown, and settings after the
    ''' failing step are neither applied nor saved.
    ''' </summary>
    Public Sub OnPrefChange(ByVal Y_N As Boolean)
        If Y_N = True Then
            Try
                lblsize.Text = GetResourceString("msgAcceptingChanges")
                Application.DoEvents()
                Dim OldHIDColor As Color
                Dim OldSysColor As Color
                lvFiles.BackColor = frmP.lblBG.BackColor
                lvFiles.ForeColor = frmP.lblText.BackColor
                GP.BGC = lvFiles.BackColor
                GP.TXC = lvFiles.ForeColor
                GP.CBC = frmP.lblBG2.BackColor
                ' The old hidden and system colours are captured before GP is overwritten. Rows
                ' still painted in an old colour can then be recoloured to the new one, while rows
                ' in any other colour are left alone.
                OldHIDColor = GP.HFC
                OldSysColor = GP.SFC
                GP.HFC = frmP.lblHidden.BackColor
                GP.SFC = frmP.lblSysF.BackColor
                GP.CBS = frmP.chbCBo.Checked
                If GP.CBS = False Then
                    For Each LI As ListViewItem In lvFiles.Items
                        LI.BackColor = GP.BGC
                        ' Colours are compared by ToArgb because Color equality also compares
                        ' names, so a named Red would not equal an ARGB red.
                        If LI.ForeColor.ToArgb = OldSysColor.ToArgb Then
                            LI.ForeColor = GP.SFC
                        ElseIf LI.ForeColor.ToArgb = OldHIDColor.ToArgb Then
                            LI.ForeColor = GP.HFC
                        End If
                    Next
                Else
                    Dim I As Integer
                    I = 0
                    For Each LI As ListViewItem In lvFiles.Items
                        ' Checkerboard: even rows get BGC and odd rows get CBC. Row 0 is BGC, row
                        ' 1 CBC, row 2 BGC, and so on.
                        If I Mod 2 = 0 Then
                            LI.BackColor = GP.BGC
                            If LI.ForeColor.ToArgb = OldSysColor.ToArgb Then
                                LI.ForeColor = GP.SFC
                            ElseIf LI.ForeColor.ToArgb = OldHIDColor.ToArgb Then
                                LI.ForeColor = GP.HFC
                            End If
                        Else
                            LI.BackColor = GP.CBC
                            If LI.ForeColor.ToArgb = OldSysColor.ToArgb Then
                                LI.ForeColor = GP.SFC
                            ElseIf LI.ForeColor.ToArgb = OldHIDColor.ToArgb Then
                                LI.ForeColor = GP.HFC
                            End If
                        End If
                        I += 1
                    Next
                End If
                ' The size text goes through Single then Byte, and CByte rounds half to even:
                ' "8.5" becomes 8 and "9.5" becomes 10. Text that is non-numeric or over 255
                ' throws here, so the later settings are skipped.
                GP.TSZ = CByte(CSng(frmP.cboSize.Text))
                GP.FNM = frmP.cboFon.Text
                lvFiles.Font = New Font(GP.FNM, GP.TSZ, FontStyle.Regular)
                cboFindStr.Font = New Font(GP.FNM, 8, FontStyle.Regular)
                cboCreated.Font = New Font(GP.FNM, 8, FontStyle.Regular)

                cboFindStr.Refresh()
                GP.Grid = frmP.chbGrid.Checked
                GP.Tips = frmP.chbTips.Checked
                GP.OnlyNonSelected = frmP.chbOnlyNStext.Checked
                GP.SLet = frmP.chbSng.Checked
                GP.LOB = frmP.chbTakeBuf.Checked
                GP.MaxThreads = frmP.GetMaxThreads
                GP.AutoThreadControl = frmP.rbAutoT.Checked
                GP.ActivateListOnMouseOver = frmP.chbActivateMain.Checked
                GP.IndexSearches = frmP.chbIndex.Checked
                ' The index is loaded only on first enable, and its limit is updated in both
                ' branches. Turning index searches off leaves the loaded index and MaxIndexed
                ' untouched.
                If GP.IndexSearches = True Then
                    GP.MaxIndexed = CInt(frmP.nudMaxIndexed.Value)
                    If IXS Is Nothing Then
                        LoadIndex()
                        IXS.MaximumCount = GP.MaxIndexed
                    Else
                        IXS.MaximumCount = GP.MaxIndexed
                    End If
                End If
                MaxThreads = GP.MaxThreads
                GP.Algoritm = frmP.cboMethod.Text
                GP.ShowAutoHelp = frmP.chbAutoHelp.Checked
                GP.UsePrebuffers = frmP.chbUseBuffs.Checked
                GP.ShowAutoHelp = frmP.chbAutoHelp.Checked
                cboFindStr.ForeColor = GP.TXC
                cboFindStr.BackColor = GP.BGC
                cboCreated.ForeColor = GP.TXC
                cboCreated.BackColor = GP.BGC
                lblNum.ForeColor = GP.TXC
                lblNum.BackColor = GP.BGC
                If GP.Grid = True Then
                    lvFiles.GridLines = False
                    lvFiles.GridLines = True
                    lvFiles.Invalidate()
                Else
                    lvFiles.GridLines = False
                    lvFiles.Invalidate()
                End If
                ' The tooltip text is cleared in both cases. ShowTTips alone decides whether tips
                ' appear later.
                If GP.Tips = True Then
                    ShowTTips = True
                    TTip.SetToolTip(lvFiles, "")
                Else
                    ShowTTips = False
                    TTip.SetToolTip(lvFiles, "")
                End If
                lvFiles.HoverSelection = False
                lvFiles.Activation = ItemActivation.Standard
                ' Removes history entries of one character or less. They are gathered first and
                ' removed in a second pass, so the Items collection is not changed while it is
                ' being enumerated.
                If GP.SLet Then
                    Dim a As New Collection
                    For Each I As String In cboFindStr.Items
                        If I.Length <= 1 Then a.Add(I)
                    Next
                    For Each I As String In a
                        cboFindStr.Items.Remove(I)
                    Next
                End If
                lvFiles.Refresh()
                SavePrefs()
                lblsize.Text = GetResourceString("msgReady")
                Application.DoEvents()
                pb.Value = 0
                frmP.Close()
            Catch ex As Exception
                ShowError(ex, GetResourceString("errUnexpected"))
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills GP with defaults first, so a missing file or a failed read still leaves usable values.
    ''' File number 1 is shared with SavePrefs, and every exit path closes it.
    ''' </summary>
    Public Sub LoadPrefs()
        Try
            GP.CBS = True
            GP.Grid = True
            GP.Tips = True
            GP.OnlyNonSelected = False
            GP.SLet = True
            GP.LOB = False
            GP.BGC = Color.White
            GP.TXC = Color.Black
            GP.HFC = Color.Gray
            GP.SFC = Color.Red
            GP.CBC = Color.WhiteSmoke
            GP.TSZ = 8
            GP.FNM = "Microsoft Sans Serif"
            GP.MaxThreads = ThreadNum_30
            GP.Algoritm = "Normal"
            GP.ShowAutoHelp = True
            GP.UsePrebuffers = True
            GP.OpenWithMultyPath = ""
            GP.AutoThreadControl = True
            GP.ActivateListOnMouseOver = False
            GP.IndexSearches = True
            GP.MaxIndexed = 250
            GP.Language = CStr(Language.Invariant)
            If File.Exists(PrefsPath) = False Then Exit Sub
            FileOpen(1, PrefsPath, OpenMode.Binary, OpenAccess.Read)
            ' Record number -1 reads from the current position. Each pass overwrites GP, so the
            ' last complete record in the file wins.
            While Not EOF(1)
                FileGet(1, GP, -1)
            End While
            FileClose(1)
            If GP.Grid = False Then lvFiles.GridLines = False
            If GP.Tips = False Then ShowTTips = False

            MaxThreads = GP.MaxThreads
            ' If the stored thread count is 0, the method falls back to ThreadNum_25, which
            ' differs from the ThreadNum_30 default set above.
            If MaxThreads = Nothing Then MaxThreads = ThreadNum_25

            Try
                lvFiles.Font = New Font(GP.FNM, GP.TSZ, FontStyle.Regular)
                cboFindStr.Font = New Font(GP.FNM, 8, FontStyle.Regular)
                cboCreated.Font = New Font(GP.FNM, 8, FontStyle.Regular)
            Catch ex As Exception
                ' If the stored font cannot be created, the font name reverts to the default and
                ' every control drops to size 8. GP.TSZ keeps its stored value.
                GP.FNM = "Microsoft Sans Serif"
                lvFiles.Font = New Font(GP.FNM, 8, FontStyle.Regular)
                cboFindStr.Font = New Font(GP.FNM, 8, FontStyle.Regular)
                cboCreated.Font = New Font(GP.FNM, 8, FontStyle.Regular)
            End Try

            ' Only language 1 changes the menu ticks. Any other value leaves the designer's
            ' checked state as it is.
            If GP.Language = 1 Then
                mnuLang_BG.Checked = True
                mnuLang_Invariant.Checked = False
            End If

            Try
                ' Failures while converting or applying colours are ignored, so the controls keep
                ' their previous colours.
                GP.BintToCol()
                GP.TintToCol()
                GP.SYSargbToCol()
                GP.HIDargbToCol()
                GP.CBintToCol()
                lvFiles.BackColor = GP.BGC
                lvFiles.ForeColor = GP.TXC
                cboFindStr.ForeColor = GP.TXC
                cboFindStr.BackColor = GP.BGC
                cboCreated.ForeColor = GP.TXC
                cboCreated.BackColor = GP.BGC
                lblNum.ForeColor = GP.TXC
                lblNum.BackColor = GP.BGC
            Catch ex As Exception
            End Try
        Catch ex As Exception
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' A binary open does not truncate an existing file, so the old file is deleted first.
    ''' Otherwise bytes left past a shorter new record would be read by LoadPrefs's EOF loop.
    ''' </summary>
    Public Sub SavePrefs()
        Try
            If File.Exists(PrefsPath) Then File.Delete(PrefsPath)
            FileOpen(1, PrefsPath, OpenMode.Binary, OpenAccess.Write)
            GP.Targ()
            GP.GetBGarg()
            GP.GetHIDarg()
            GP.GetSYSarg()
            GP.GetCBoarg()
            FilePut(1, GP, -1)
            FileClose(1)
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected")) 'Непредвиден срив на функция
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' Reapplies GP as it already is in memory; nothing is read from disk. The caller passes the
    ''' system and hidden colours that were in effect before GP changed, so matching rows can be
    ''' recoloured. Unlike LoadPrefs, it also switches the thread culture and retranslates the UI.
    ''' All errors are swallowed silently.
    ''' </summary>
    Public Sub RefreshPrefs(ByVal OldSysColor As Color, ByVal OldHiddenColor As Color)
        Try
            If GP.Grid = False Then lvFiles.GridLines = False
            If GP.Tips = False Then ShowTTips = False

            MaxThreads = GP.MaxThreads
            If MaxThreads = Nothing Then MaxThreads = ThreadNum_25

            Try
                lvFiles.Font = New Font(GP.FNM, GP.TSZ, FontStyle.Regular)
                cboFindStr.Font = New Font(GP.FNM, 8, FontStyle.Regular)
                cboCreated.Font = New Font(GP.FNM, 8, FontStyle.Regular)
            Catch ex As Exception
                GP.FNM = "Microsoft Sans Serif"
                lvFiles.Font = New Font(GP.FNM, 8, FontStyle.Regular)
                cboFindStr.Font = New Font(GP.FNM, 8, FontStyle.Regular)
                cboCreated.Font = New Font(GP.FNM, 8, FontStyle.Regular)
            End Try

            ' Both ticks follow the imported language, so either menu item can switch back.
            mnuLang_BG.Checked = (GP.Language = 1)
            mnuLang_Invariant.Checked = Not mnuLang_BG.Checked

            Try
                GP.BintToCol()
                GP.TintToCol()
                GP.SYSargbToCol()
                GP.HIDargbToCol()
                GP.CBintToCol()
                ' Uses the same recolouring and checkerboard rules as OnPrefChange, but against
                ' the colours passed in by the caller.
                If GP.CBS = False Then
                    For Each LI As ListViewItem In lvFiles.Items
                        LI.BackColor = GP.BGC
                        If LI.ForeColor.ToArgb = OldSysColor.ToArgb Then
                            LI.ForeColor = GP.SFC
                        ElseIf LI.ForeColor.ToArgb = OldHiddenColor.ToArgb Then
                            LI.ForeColor = GP.HFC
                        End If
                    Next
                Else
                    Dim I As Integer
                    I = 0
                    For Each LI As ListViewItem In lvFiles.Items
                        If I Mod 2 = 0 Then
                            LI.BackColor = GP.BGC
                            If LI.ForeColor.ToArgb = OldSysColor.ToArgb Then
                                LI.ForeColor = GP.SFC
                            ElseIf LI.ForeColor.ToArgb = OldHiddenColor.ToArgb Then
                                LI.ForeColor = GP.HFC
                            End If
                        Else
                            LI.BackColor = GP.CBC
                            If LI.ForeColor.ToArgb = OldSysColor.ToArgb Then
                                LI.ForeColor = GP.SFC
                            ElseIf LI.ForeColor.ToArgb = OldHiddenColor.ToArgb Then
                                LI.ForeColor = GP.HFC
                            End If
                        End If
                        I += 1
                    Next
                End If
                lvFiles.BackColor = GP.BGC
                lvFiles.ForeColor = GP.TXC
                cboFindStr.ForeColor = GP.TXC
                cboFindStr.BackColor = GP.BGC
                cboCreated.ForeColor = GP.TXC
                cboCreated.BackColor = GP.BGC
                lblNum.ForeColor = GP.TXC
                lblNum.BackColor = GP.BGC
            Catch ex As Exception

            End Try
            ' Only Bulgarian and Invariant switch the culture. Any other value keeps the current
            ' culture, and the UI is still retranslated to it.
            Select Case GP.Language
                Case Language.Bulgarian
                    currentCulture = BG
                Case Language.Invariant
                    currentCulture = CultureInfo.InvariantCulture
            End Select
            TranslateUI(currentCulture)
            System.Threading.Thread.CurrentThread.CurrentUICulture = currentCulture
            System.Threading.Thread.CurrentThread.CurrentCulture = currentCulture
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Repaints only the row backgrounds, using the same even and odd alternation. Fore colours are
    ''' not touched, and exceptions are ignored.
    ''' </summary>
    Public Sub RefreshChecker()
        Try
            If GP.CBS = False Then
                For Each LI As ListViewItem In lvFiles.Items
                    LI.BackColor = GP.BGC
                Next
            Else
                Dim I As Integer
                I = 0
                For Each LI As ListViewItem In lvFiles.Items
                    If I Mod 2 = 0 Then
                        LI.BackColor = GP.BGC
                    Else
                        LI.BackColor = GP.CBC
                    End If
                    I += 1
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Nothing is imported unless both the file picker and the import options dialog return OK. The
    ''' chosen file and the user's selections then go to LOAD_GENERAL.
    ''' </summary>
    Private Sub mnuLoadPrefs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadPrefs.Click
        If ofSett.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim f As New frmImportSettings(currentCulture)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim choises As frmImportSettings.Choises
                choises = f.GetUserChoises
                LOAD_GENERAL(ofSett.FileName, choises)
            End If
        End If
    End Sub

    Private Sub mnuSavePrefs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSavePrefs.Click
        If sfSett.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The extension check lower-cases only the chosen name. For example, "mine" is saved
            ' as "mine" followed by SettingsExt, while a name that already ends with it is kept as
            ' is.
            If sfSett.FileName.ToLower.EndsWith(SettingsExt) Then
                SAVE_GENERAL(sfSett.FileName)
            Else
                SAVE_GENERAL(sfSett.FileName & SettingsExt)
            End If
        End If
    End Sub
End Class
