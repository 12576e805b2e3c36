' Saves and restores the window's general settings in one binary file, and drives row selection in
' the file result list. SAVE_GENERAL writes five sections in a fixed order: the GP record,
' favorites, recent programs, the window layout in FL, and the search-box history, with each list
' preceded by its count. LOAD_GENERAL reads them back in that same order and applies only the
' sections the import choices ask for. The selection dialogs opened from the Edit menu raise
' events handled by OnSelTextChange and OnSelSizeChange, which share one set of action codes:
' select, add or remove matching rows, or hand off to the exclude, invert, select-all or deselect
' routines. Selecting is raised while a selection pass runs, and most paths end by updating the
' status label and calling CalculateTotalSize.
Option Strict Off
Option Explicit On
Imports System
Imports Microsoft.VisualBasic
Imports System.Collections
Imports System.Runtime.InteropServices
Imports PrtLib
Imports System.IO
Imports System.Globalization
Imports Microsoft.Win32
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private b As Boolean

#Region "General routines"



    ''' <summary>
    ''' Writes the settings file in exactly the order LOAD_GENERAL reads it. Adding, removing or
    ''' reordering a FilePut here shifts every later record for the reader, so both methods must
    ''' change together. Any exception closes file number 33 and is reported through ShowError.
    ''' </summary>
    Private Sub SAVE_GENERAL(ByVal aFile As String)
        Try
            ' File number 33 is fixed and also used by LOAD_GENERAL, so the two cannot have the
            ' file open at the same time.
            FileOpen(33, aFile, OpenMode.Binary, OpenAccess.Write, OpenShare.Default)

            ' The five calls on GP come before FilePut, so their effects on GP are what gets
            ' written. LOAD_GENERAL runs its own five calls on GP right after reading.
            GP.Targ()

            GP.GetBGarg()
            GP.GetHIDarg()
            GP.GetSYSarg()
            GP.GetCBoarg()

            FilePut(33, GP)

            ' Each list is written as its count followed by its items, which tells the reader how
            ' many records to consume, even for sections it discards.
            FilePut(33, Me.Favorites.Count)
            Dim J As FavoriteDir
            For Each J In Me.Favorites
                FilePut(33, J)
            Next


            ' Only the first NumOfResent entries of RProgs are written. For example, with
            ' NumOfResent = 3 the file holds 3, then RProgs(0) to RProgs(2), whatever the rest of
            ' the array holds.
            FilePut(33, NumOfResent)

            Dim Prog As RecentProgram
            Dim ss As Integer
            For ss = 0 To NumOfResent - 1
                Prog = RProgs(ss)
                FilePut(33, Prog)
            Next
            ' FL is refreshed from the live window just before it is written, so the saved layout
            ' is the current one.
            GetFormLayout()
            FilePut(33, FL)
            ' The search-box history is the last section, written with FilePutObject and read back
            ' by FileGetObject in LOAD_GENERAL.
            FilePut(33, Me.cboFindStr.Items.Count)
            Dim Coun1 As Integer = 0
            Dim item As String
            For Each item In Me.cboFindStr.Items
                FilePutObject(33, item)
                Coun1 += 1
            Next
            FileClose(33)
        Catch ex As Exception
            FileClose(33)
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
    End Sub
    ''' <summary>
    ''' Reads the sections in the order SAVE_GENERAL wrote them, and each flag in UC decides whether
    ''' a section is applied. A section that is not wanted is still read into a throwaway variable,
    ''' so the file position lands on the next section. Any exception closes the file and is
    ''' otherwise dropped, leaving in place whatever sections were already applied.
    ''' </summary>
    Private Sub LOAD_GENERAL(ByVal aFile As String, ByVal UC As frmImportSettings.Choises)
        Try
            FileOpen(33, aFile, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
            If UC.Preferences = True Then

                Dim g, G0 As System.Drawing.Color
                ' The two colors are captured before FileGet overwrites GP, so RefreshPrefs
                ' receives the values from before the import alongside the new GP.
                G0 = GP.SFC
                g = GP.HFC
                FileGet(33, GP)
                GP.BintToCol()
                GP.TintToCol()
                GP.SYSargbToCol()
                GP.HIDargbToCol()
                GP.CBintToCol()
                RefreshPrefs(G0, g)
            Else
                Dim TG As Preferences
                ' TG is read only to step past the record.
                FileGet(33, TG)
            End If
            Dim Coun As Integer
            Dim Coun1 As Integer
            If UC.Favourites = True Then
                FileGet(33, Coun)
                ' Favorites is cleared first, so the import replaces the list rather than
                ' appending to it.
                Favorites.Clear()
                Dim j As Integer
                Dim J1 As FavoriteDir
                For j = 0 To Coun - 1
                    FileGet(33, J1)
                    Favorites.Add(J1)

                Next
            Else
                FileGet(33, Coun)
                Dim j As Integer
                Dim J1 As FavoriteDir
                For j = 0 To Coun - 1
                    FileGet(33, J1)
                Next
            End If
            If UC.OpenWith = True Then
                FileGet(33, Coun)
                ' Array.Clear empties any entries beyond the imported count. A count larger than
                ' RProgs.Length makes the store into RProgs(z) throw, which ends the import in the
                ' Catch with the later sections unread.
                Array.Clear(RProgs, 0, RProgs.Length)
                Coun1 = 0
                Dim z As Integer
                For z = 0 To Coun - 1
                    Dim PT As RecentProgram
                    FileGet(33, PT)
                    RProgs(z) = PT
                Next
                ' NumOfResent and HasRecent are set from the count before FillOpenWithMenu runs,
                ' so the menu is built from the new entries.
                NumOfResent = Coun
                If Coun > 0 Then
                    HasRecent = True
                Else
                    HasRecent = False
                End If
                FillOpenWithMenu()
            Else
                FileGet(33, Coun)
                Dim j As Integer
                Dim p2 As RecentProgram
                For j = 0 To Coun - 1
                    FileGet(33, p2)
                Next
            End If
            If UC.WinPosition = True Then
                ' refreshForm applies the layout just read to the window immediately.
                FileGet(33, FL)
                refreshForm()
            Else
                Dim FL2 As UserForm
                FileGet(33, FL2)
            End If
            ' History is the final section, so when it is not wanted nothing more needs to be
            ' read. The combo list is emptied, then each stored object is added by its ToString
            ' value.
            If UC.AutoMem = True Then
                FileGet(33, Coun)
                Coun1 = 0
                Me.cboFindStr.Items.Clear()
                Dim j As Integer
                For j = 0 To Coun - 1
                    Dim ss As Object
                    FileGetObject(33, ss)
                    Me.cboFindStr.Items.Add(ss.ToString)
                Next
            End If
            FileClose(33)

        Catch ex As Exception
            FileClose(33)
        End Try
    End Sub
    ''' <summary>
    ''' Fills FL from the window: position, size and the widths of the four result columns.
    ''' </summary>
    Private Sub GetFormLayout()
        FL.X = Me.Location.X
        FL.Y = Me.Location.Y
        FL.Width = Me.Width
        FL.Height = Me.Height
        ' The four column widths are stored with the window geometry, so the result list reopens
        ' with the same column sizes.
        FL.CM.widthFile = chFileName.Width
        FL.CM.widthDir = chFullPath.Width
        FL.CM.widthSize = chSize.Width
        FL.CM.widthDate = chModif.Width
    End Sub
    ''' <summary>
    ''' Applies the layout in FL to the window, the counterpart of GetFormLayout. A layout whose
    ''' width is 0 was never filled and is skipped.
    ''' </summary>
    Private Sub refreshForm()
        If FL.Width = 0 Then Exit Sub
        Me.Location = New Point(FL.X, FL.Y)
        Me.Size = New Size(FL.Width, FL.Height)
        chFileName.Width = FL.CM.widthFile
        chFullPath.Width = FL.CM.widthDir
        chSize.Width = FL.CM.widthSize
        chModif.Width = FL.CM.widthDate
    End Sub

#End Region

    ''' <summary>
    ''' Resets the status label to the ready message whenever the Preferences menu item is
    ''' highlighted.
    ''' </summary>
    Private Sub mnuPreferences_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPreferences.Select
        lblsize.Text = GetResourceString("msgReady")
    End Sub

#Region "Find Strings"

#End Region
#Region "Open With"

#End Region


#Region "Mouse actions"

    ''' <summary>
    ''' Each control in this region darkens its text to DimGray while the pointer is over it and
    ''' returns it to Black when the pointer leaves.
    ''' </summary>
    Private Sub Button1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Button1.ForeColor = Color.DimGray
    End Sub
    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Button1.ForeColor = Color.Black
    End Sub
    Private Sub ckbOptimize_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbOptimize.MouseEnter
        Me.ckbOptimize.ForeColor = Color.DimGray
    End Sub
    Private Sub ckbOptimize_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbOptimize.MouseLeave
        Me.ckbOptimize.ForeColor = Color.Black
    End Sub
    Private Sub ckbInclude_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ckbInclude.ForeColor = Color.DimGray
    End Sub
    Private Sub ckbInclude_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ckbInclude.ForeColor = Color.Black
    End Sub
    Private Sub btnCancelTransf_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelTransf.MouseEnter

        Me.btnCancelTransf.ForeColor = Color.DimGray
    End Sub
    Private Sub btnCancelTransf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelTransf.MouseLeave
        Me.btnCancelTransf.ForeColor = Color.Black
    End Sub
#End Region

#Region "Tool windows"

#End Region


#Region "DESELECT"
    ''' <summary>
    ''' Each click creates a new, modeless frmSelectByName placed 280 by 180 pixels from the main
    ''' window's top-left corner. Its Slect event drives OnSelTextChange, and its Closed event calls
    ''' SetNormalStatus.
    ''' </summary>
    Private Sub mnuEdit_SelByName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_SelByName.Click
        Dim frm As New frmSelectByName(currentCulture)
        AddHandler frm.Slect, AddressOf Me.OnSelTextChange
        AddHandler frm.Closed, AddressOf Me.SetNormalStatus
        frm.Location = New Point(Me.Location.X + 280, Me.Location.Y + 180)
        frm.Show()
    End Sub
#End Region
#Region "SELECT"
    ''' <summary>
    ''' Applies a selection action from frmSelectByName to lvFiles. Button picks the action: 0
    ''' replaces the selection with matching rows, 1 adds matches, 2 deselects matches, 3 excludes
    ''' the selected rows, 4 selects all, 5 deselects all and 6 inverts. CS picks the text compared:
    ''' 1 the extension with its dot, 0 the file name without extension, and any other value the
    ''' row's second column. ICase makes the comparison case-insensitive, and WholeWords uses a
    ''' regex word-boundary test instead of a substring test.
    ''' </summary>
    Public Sub OnSelTextChange(ByVal src As frmSelectByName, ByVal text As String, ByVal ICase As Boolean, ByVal WholeWords As Boolean, ByVal CS As Byte, ByVal Button As Byte)
        SetActiveStatus()
        lblsize.Text = GetResourceString("msgSelecting")
        ' DoEvents lets the status label repaint before the row loop, which runs on the UI thread.
        Application.DoEvents()
        Selecting = True
        ' For code 0 the existing selection is cleared first, so only this pass's matches stay
        ' selected. Code 1 keeps the existing selection and adds to it.
        If Button = 0 Then
            For Each ItemSelected As ListViewItem In lvFiles.SelectedItems
                ItemSelected.Selected = False
            Next
        End If
        If Button = 1 Or Button = 0 Then

            'SELECT
            If ICase = True Then
                ' In whole-word mode, text is escaped and placed inside \b...\b, so characters
                ' such as ( or . match only themselves.
                If WholeWords = True Then
                    ' Lowering both the text and the row text, on top of RegexOptions.IgnoreCase,
                    ' makes the match case-insensitive. Example with CS = 1 on Report.TXT:
                    ' tempName is .txt, and the pattern built from txt matches because the dot and
                    ' t form a word boundary. The pattern built from tx does not match, since x
                    ' and t are both word characters.
                    text = text.ToLower
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            ' Path.GetExtension keeps the leading dot and returns an empty string
                            ' for a name with no dot, so such rows never match a non-empty text.
                            tempName = Path.GetExtension(LVItem.Text.ToLower)
                        ElseIf CS = 0 Then
                            tempName = Path.GetFileNameWithoutExtension(LVItem.Text.ToLower)
                        Else
                            tempName = LVItem.SubItems(1).Text.ToLower
                        End If
                        If System.Text.RegularExpressions.Regex.IsMatch(tempName, "\b" & System.Text.RegularExpressions.Regex.Escape(text) & "\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase + System.Text.RegularExpressions.RegexOptions.CultureInvariant) Then
                            lvFiles.Items(LVItem.Index).Selected = True
                        End If
                    Next
                Else
                    text = text.ToLower
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            tempName = Path.GetExtension(LVItem.Text.ToLower)
                        ElseIf CS = 0 Then
                            tempName = Path.GetFileNameWithoutExtension(LVItem.Text.ToLower)
                        Else
                            tempName = LVItem.SubItems(1).Text.ToLower
                        End If
                        ' Substring test: an empty text gives IndexOf 0 and so matches every row.
                        ' Example with CS = 0 on Report.final.txt: tempName is report.final, and
                        ' the text fin is found at index 7.
                        If tempName.IndexOf(text.ToLower) <> -1 Then
                            lvFiles.Items(LVItem.Index).Selected = True
                        End If
                    Next
                End If
            Else
                If WholeWords = True Then
                    ' Without ICase the comparison is case-exact. With CS = 0, the text Report
                    ' matches Report.txt but not report.txt.
                    text = text
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            tempName = " " & Path.GetExtension(LVItem.Text) & " "
                        ElseIf CS = 0 Then
                            tempName = " " & Path.GetFileNameWithoutExtension(LVItem.Text) & " "
                        Else
                            tempName = " " & LVItem.SubItems(1).Text & " "
                        End If
                        If System.Text.RegularExpressions.Regex.IsMatch(tempName, "\b" & System.Text.RegularExpressions.Regex.Escape(text) & "\b", System.Text.RegularExpressions.RegexOptions.CultureInvariant) Then
                            lvFiles.Items(LVItem.Index).Selected = True
                        End If
                    Next
                Else
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            tempName = Path.GetExtension(LVItem.Text)
                        ElseIf CS = 0 Then
                            tempName = Path.GetFileNameWithoutExtension(LVItem.Text)
                        Else
                            tempName = LVItem.SubItems(1).Text
                        End If
                        ' String.IndexOf(String) compares using the current culture, so this
                        ' case-sensitive substring test is culture-aware rather than ordinal.
                        If tempName.IndexOf(text) <> -1 Then
                            lvFiles.Items(LVItem.Index).Selected = True
                        End If
                    Next
                End If
            End If
        ElseIf Button = 2 Then 'remove
            ' Code 2 repeats the four matching variants above but sets Selected to False. Matching
            ' rows lose their selection, and all other rows keep their state.
            If ICase = True Then
                If WholeWords = True Then
                    text = text.ToLower
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            tempName = " " & Path.GetExtension(LVItem.Text.ToLower) & " "
                        ElseIf CS = 0 Then
                            tempName = " " & Path.GetFileNameWithoutExtension(LVItem.Text.ToLower) & " "
                        Else
                            tempName = " " & LVItem.SubItems(1).Text.ToLower & " "
                        End If
                        If System.Text.RegularExpressions.Regex.IsMatch(tempName, "\b" & System.Text.RegularExpressions.Regex.Escape(text) & "\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase + System.Text.RegularExpressions.RegexOptions.CultureInvariant) Then
                            lvFiles.Items(LVItem.Index).Selected = False
                        End If
                    Next
                Else
                    text = text.ToLower
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            tempName = Path.GetExtension(LVItem.Text.ToLower)
                        ElseIf CS = 0 Then
                            tempName = Path.GetFileNameWithoutExtension(LVItem.Text.ToLower)
                        Else
                            tempName = LVItem.SubItems(1).Text.ToLower
                        End If
                        If tempName.IndexOf(text.ToLower) <> -1 Then
                            lvFiles.Items(LVItem.Index).Selected = False
                        End If
                    Next

                End If
            Else
                If WholeWords = True Then
                    text = text
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            tempName = " " & Path.GetExtension(LVItem.Text) & " "
                        ElseIf CS = 0 Then
                            tempName = " " & Path.GetFileNameWithoutExtension(LVItem.Text) & " "
                        Else
                            tempName = " " & LVItem.SubItems(1).Text & " "
                        End If
                        If System.Text.RegularExpressions.Regex.IsMatch(tempName, "\b" & System.Text.RegularExpressions.Regex.Escape(text) & "\b", System.Text.RegularExpressions.RegexOptions.CultureInvariant) Then
                            lvFiles.Items(LVItem.Index).Selected = False
                        End If
                    Next
                Else
                    For Each LVItem As ListViewItem In lvFiles.Items
                        Dim tempName As String
                        If CS = 1 Then
                            tempName = Path.GetExtension(LVItem.Text)
                        ElseIf CS = 0 Then
                            tempName = Path.GetFileNameWithoutExtension(LVItem.Text)
                        Else
                            tempName = LVItem.SubItems(1).Text
                        End If
                        If tempName.IndexOf(text) <> -1 Then
                            lvFiles.Items(LVItem.Index).Selected = False
                        End If
                    Next
                End If
            End If
        ElseIf Button = 3 Then
            ' Code 3 runs the exclude menu handler, which removes the selected rows; when no rows
            ' are left, the dialog's actions are disabled through src. Codes 3 and 5 return early
            ' and skip the status and total-size update at the end.
            Me.mnuExclude.PerformClick()
            If lvFiles.Items.Count < 1 Then
                src.DisableActions()
                Exit Sub
            End If
            Exit Sub
        ElseIf Button = 6 Then
            ' Codes 6 and 4 reuse the menu handlers through PerformClick. Those handlers call
            ' CalculateTotalSize themselves, and it runs again below.
            Me.mnuEdit_SelInvert.PerformClick()
        ElseIf Button = 5 Then
            DeselectAll()
            Exit Sub
        ElseIf Button = 4 Then
            Me.mnuEdit_SelAll.PerformClick()
        End If
        Selecting = False
        ' EnsureVisible scrolls to the first selected row by index. For example, with 3 matches
        ' the label shows 3 followed by the msgMultiFileSelected text.
        If lvFiles.SelectedItems.Count > 0 Then
            If lvFiles.SelectedItems.Count = 1 Then
                lvFiles.EnsureVisible(lvFiles.SelectedIndices(0))
                lblsize.Text = GetResourceString("msgOneFileSelected")
                Application.DoEvents()
            Else
                lvFiles.EnsureVisible(lvFiles.SelectedIndices(0))
                lblsize.Text = lvFiles.SelectedItems.Count.ToString & " " & GetResourceString("msgMultiFileSelected")
            End If
        Else
            SetActiveStatusNoMatch()
            lblsize.Text = GetResourceString("msgNoSelectMatch")
        End If
        CalculateTotalSize()
    End Sub
    ''' <summary>
    ''' Flips the selection of each row.
    ''' </summary>
    Private Sub mnuEdit_SelInvert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_SelInvert.Click
        Try
            lblsize.Text = GetResourceString("msgSelectInvert")
            Application.DoEvents()
            ' BeginUpdate suspends repainting while every row is toggled. The Catch also calls
            ' EndUpdate so the list is not left frozen after an error, and it shows the exception
            ' message in the status label rather than a dialog.
            lvFiles.BeginUpdate()
            For Each LVItem As ListViewItem In lvFiles.Items
                If LVItem.Selected = True Then
                    LVItem.Selected = False
                Else
                    LVItem.Selected = True
                End If
            Next
            lvFiles.EndUpdate()
            CalculateTotalSize()
        Catch ex As Exception
            lvFiles.EndUpdate()
            lblsize.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Selects every row.
    ''' </summary>
    Private Sub mnuEdit_SelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_SelAll.Click
        Try
            lblsize.Text = GetResourceString("msgSelecting")
            Application.DoEvents()
            lvFiles.BeginUpdate()
            For Each LVItem As ListViewItem In lvFiles.Items
                LVItem.Selected = True
            Next
            lvFiles.EndUpdate()
            CalculateTotalSize()
        Catch ex As Exception
            lvFiles.EndUpdate()
            lblsize.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Clears the selection of every row inside BeginUpdate and EndUpdate, then shows msgDone.
    ''' Unlike the invert and select-all handlers, it has no Try and does not call
    ''' CalculateTotalSize.
    ''' </summary>
    Private Sub DeselectAll()
        lblsize.Text = GetResourceString("msgSelecting")
        Application.DoEvents()
        lvFiles.BeginUpdate()
        For Each LVItem As ListViewItem In lvFiles.Items
            LVItem.Selected = False
        Next
        lvFiles.EndUpdate()
        lblsize.Text = GetResourceString("msgDone")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Removes the selected rows from lvFiles and shows how many remain. Example: 10 rows with 3
    ''' selected give ToRemain = 7; the 3 rows are removed one by one, RefreshChecker runs, and
    ''' lblNum shows 7 formatted with FoundPattern.
    ''' </summary>
    Private Sub mnuExclude_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExclude.Click
        Dim ToRemain As Integer
        lblsize.Text = GetResourceString("msgExcludeing")
        Application.DoEvents()
        lvFiles.BeginUpdate()
        ToRemain = lvFiles.Items.Count - lvFiles.SelectedItems.Count
        ' ToRemain is 0 when every row is selected, including when the list is empty. In that case
        ' the whole list is cleared at once, and NoItemsSelected runs instead of RefreshChecker.
        If ToRemain = 0 Then

            lvFiles.Items.Clear()
            NoItemsSelected()
        Else
            For Each sli As ListViewItem In lvFiles.SelectedItems
                sli.Remove()
            Next
            lvFiles.EndUpdate()
            RefreshChecker()
        End If
        Me.lblNum.Text = ToRemain.ToString(FoundPattern)
        lblsize.Text = GetResourceString("msgDone")
        Application.DoEvents()
    End Sub

    Private Sub mnuEdit_SelBySize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_SelBySize.Click

        ' Opens a new modeless frmSelectBySize at the same offset as the name dialog. Its SelectI
        ' event drives OnSelSizeChange.
        Dim frm As New frmSelectBySize(currentCulture)
        AddHandler frm.SelectI, AddressOf OnSelSizeChange
        AddHandler frm.Closed, AddressOf Me.SetNormalStatus
        frm.Location = New Point(Me.Location.X + 280, Me.Location.Y + 180)
        frm.Show()

    End Sub
    ''' <summary>
    ''' Act uses the same codes as Button in OnSelTextChange. FromS and ToS are inclusive byte
    ''' bounds on FileInfo.Length, so 1024 and 2048 match files of 1,024 through 2,048 bytes.
    ''' </summary>
    Public Sub OnSelSizeChange(ByVal src As frmSelectBySize, ByVal FromS As Long, ByVal ToS As Long, ByVal Type As String, ByVal Act As Byte)
        SetActiveStatus()
        Type = Type.Trim
        Selecting = True
        lblsize.Text = GetResourceString("msgSelecting")
        Application.DoEvents()
        Dim sF As FileInfo
        Dim RC As ListFileInfo
        ' GetListFiles supplies each row's full path and its index in lvFiles. Entries whose
        ' FullName is Nothing are skipped. Rows are addressed by ListIndex, so ListIndex must
        ' agree with the row's current position in the list.
        Dim ListFiles As ListFileInfo() = GetListFiles()
        Dim CS As FileInfo
        If Act = 0 Then
            For Each ItemSelected As ListViewItem In Me.lvFiles.SelectedItems
                ItemSelected.Selected = False
            Next
            For Each RC In ListFiles

                If RC.FullName IsNot Nothing Then
                    ' The size is read from disk through a new FileInfo when this runs, not from
                    ' the list's text. A file that changed since it was listed is therefore judged
                    ' by its current length.
                    CS = New FileInfo(RC.FullName)
                    With CS

                        If .Length >= FromS AndAlso .Length <= ToS Then

                            Me.lvFiles.Items(RC.ListIndex).Selected = True
                        End If

                    End With
                End If
            Next
        ElseIf Act = 1 Then
            For Each RC In ListFiles
                If RC.FullName IsNot Nothing Then
                    sF = New FileInfo(RC.FullName)
                    With sF


                        ' Code 1 tests only rows that are not yet selected, so already selected
                        ' rows stay selected whatever their size.
                        If Me.lvFiles.Items(RC.ListIndex).Selected = False Then
                            If .Length >= FromS AndAlso .Length <= ToS Then

                                Me.lvFiles.Items(RC.ListIndex).Selected = True
                            End If
                        End If
                    End With
                End If
            Next
        ElseIf Act = 2 Then

            ' Code 2 returns at once when nothing is selected, skipping the status and total-size
            ' update. Otherwise every row in range is deselected, which has no effect on rows that
            ' were not selected.
            If lvFiles.SelectedItems.Count <= 0 Then Exit Sub
            For Each RC In ListFiles
                If RC.FullName IsNot Nothing Then
                    Dim temp As New FileInfo(RC.FullName)
                    With temp
                        If .Length >= FromS AndAlso .Length <= ToS Then
                            Me.lvFiles.Items(RC.ListIndex).Selected = False
                        End If
                    End With
                End If
            Next
        ElseIf Act = 3 Then
            ' Codes 3 to 6 behave as they do in OnSelTextChange, including the early returns for 3
            ' and 5.
            Me.mnuExclude.PerformClick()
            If lvFiles.Items.Count < 1 Then
                src.DisableActions()
                Exit Sub
            End If
            Exit Sub
        ElseIf Act = 6 Then
            Me.mnuEdit_SelInvert.PerformClick()
        ElseIf Act = 5 Then
            DeselectAll()
            Exit Sub
        ElseIf Act = 4 Then
            Me.mnuEdit_SelAll.PerformClick()
        End If
        Selecting = False
        If lvFiles.SelectedItems.Count > 1 Then
            lvFiles.EnsureVisible(lvFiles.SelectedIndices(0))
            lblsize.Text = lvFiles.SelectedItems.Count.ToString & " " & GetResourceString("msgMultiFileSelected")
        ElseIf lvFiles.SelectedItems.Count = 1 Then
            lvFiles.EnsureVisible(lvFiles.SelectedIndices(0))
            lblsize.Text = GetResourceString("msgOneFileSelected")
        Else
            SetActiveStatusNoMatch()
            lblsize.Text = GetResourceString("msgNoSelectMatch")
        End If
        CalculateTotalSize()
    End Sub

    Private Sub mnuEdit_SelByAtrr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_SelByAtrr.Click
        ' Opens a new modeless frmSelectByAttr at the same offset as the other selection dialogs.
        ' Its SelectI event is handled by OnSelByAttributes_ActionDone and its Closed event by
        ' SetNormalStatus.
        Dim frm As New frmSelectByAttr(currentCulture)
        AddHandler frm.SelectI, AddressOf OnSelByAttributes_ActionDone
        AddHandler frm.Closed, AddressOf Me.SetNormalStatus
        frm.Location = New Point(Me.Location.X + 280, Me.Location.Y + 180)
        frm.Show()
    End Sub

#End Region
End Class
