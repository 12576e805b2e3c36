' Holds Form1's menu handlers for the search path, favourite folders, splitting and joining, help
' links, encryption and drag-out of files. Favourites are FavoriteDir records kept in the
' Favorites list and stored in FavoritesPath as binary records through VB file number 2. Every
' time a favourites menu opens, its items are rebuilt from that list. Many handlers only forward
' to another menu item through PerformClick, so one handler does the work for both menus. Modeless
' tool windows clear MoverActivate when they open, and their close or completion events set it
' back to True; ManagePath names the file those tools act on.
Imports System.Resources
Imports System.IO
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Printing
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region " Menu Stuff "
    ''' <summary>
    ''' Copy the Path of the selected item to ClipBoard
    ''' </summary>
    Private Sub mnuCopyPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyPath.Click
        Try
            ' Passing True keeps the text on the clipboard after the application exits; any
            ' exception is swallowed, so a failed copy shows nothing.
            Clipboard.SetDataObject(Me.lblSpath.Text, True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Looks for something in the selected file
    ''' </summary>
    Private Sub mnuSearchInFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchInFile.Click
        ' Forwards to the context-menu item so both menus share one handler.
        cmnuSearchFile.PerformClick()
    End Sub
    Private Sub cmnuSearchFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuSearchFile.Click
        ' Stays False while the modeless search window is open; OnmnuSearchFile_Closed sets it
        ' back when that window closes.
        MoverActivate = False
        Dim Dlg As New frmFindInFile(ManagePath, currentCulture)
        AddHandler Dlg.Closed, AddressOf Me.OnmnuSearchFile_Closed
        Dlg.Show()
    End Sub
    Private Sub OnmnuSearchFile_Closed(ByVal sender As Object, ByVal e As System.EventArgs)
        MoverActivate = True
    End Sub
    Private Sub mnuEdit_DeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit_DeselectAll.Click
        DeselectAll()
    End Sub
    Private Sub mnuEdit_ShowSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit_ShowSelection.Click
        Try
            ' SelectedItems(0) throws when nothing is selected; the catch turns that into an error
            ' box.
            lvFiles.EnsureVisible(lvFiles.SelectedItems(0).Index)
        Catch ex As Exception
            ShowError(ex, "GO to Selection Error")
        End Try
    End Sub
    Private Sub Lvfiles_keydown1(ByVal Sender As System.Object, ByVal E As System.Windows.Forms.KeyEventArgs) Handles lvFiles.KeyDown
        ' Enter opens the item at ManagePath; other keys are left to default handling.
        If E.KeyCode = Keys.Enter Then
            ViewFile(ManagePath)
            Exit Sub
        End If
    End Sub
    Private Sub mnuPath_Browse_Click(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles mnuPath_Browse.Click
        Me.Button1.PerformClick()
    End Sub
    Private Sub mnuPath_ToC_Click(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles mnuPath_ToC.Click
        mnuCD_C.PerformClick()
    End Sub
    Private Sub mnuPath_ToD_Click(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles mnuPath_ToD.Click
        mnuCD_D.PerformClick()
    End Sub
    Private Sub mnuPath_ToClipBoard_Click(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles mnuPath_ToClipBoard.Click
        mnuCD_ClipB.PerformClick()
    End Sub
    Private Sub mnuPath_UPOLV_click(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles mnuPath_UPOLV.Click
        mnuOneLev.PerformClick()
    End Sub
    Private Sub mnuPath_Browse_Select(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles mnuPath_Browse.Select
        Me.lblsize.Text = GetResourceString("msgReady")
    End Sub
    Private Sub mnuManageFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuManageFav.Click
        Try
            ' The dialog is filled with one row per favourite, name in the first column and folder
            ' in SubItems(1); the same layout is read back below.
            Dim frmFv As New frmFavorites(currentCulture)
            Dim F As FavoriteDir
            Dim Di As FavoriteDir
            Dim lvi As ListViewItem
            For Each F In Me.Favorites
                lvi = frmFv.lvFav.Items.Add(F.PersetName)
                lvi.SubItems.Add(F.Folder)
            Next
            ' Cancel, or OK without changes, leaves both the list and the saved file untouched.
            If frmFv.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Application.DoEvents()
                If frmFv.HasChanges Then
                    ' The list is cleared and rebuilt from the dialog rows in their displayed
                    ' order, so rows deleted in the dialog drop out and renames or reordering are
                    ' kept.
                    Favorites.Clear()
                    Application.DoEvents()
                    For Each lvi In frmFv.lvFav.Items
                        ' A row closed with OK while still unnamed is not kept.
                        If lvi.Text.Trim.Length = 0 Then Continue For
                        ' Assigning Nothing resets the structure to its defaults, so no field from
                        ' the previous row carries over.
                        Di = Nothing
                        Di.PersetName = lvi.Text
                        Di.Folder = lvi.SubItems(1).Text
                        Favorites.Add(Di)
                    Next
                    Application.DoEvents()
                    SaveFavorites()
                End If
            End If
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
    End Sub
    Private Sub MenuItem72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem72.Click
        mnuManageFav.PerformClick()
    End Sub
    Private Sub mnuPath_Favs_Manage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPath_Favs_Manage.Click
        mnuManageFav.PerformClick()
    End Sub
    Private Sub SaveFavorites()
        Try
            ' Binary mode writes over an existing file without shortening it, so the file is
            ' deleted first; otherwise a shorter list would leave stale records at the end that
            ' LoadFavorites would read back.
            If File.Exists(FavoritesPath) Then File.Delete(FavoritesPath)
            FileOpen(2, FavoritesPath, OpenMode.Binary)
            Dim F As FavoriteDir
            For Each F In Me.Favorites
                ' Each structure is written as one record; LoadFavorites reads them back with
                ' FileGet in the same order.
                FilePut(2, F)
            Next
            FileClose(2)
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
            ' Closing in the catch frees file number 2, which LoadFavorites also uses.
            FileClose(2)
        End Try
    End Sub
    Private Sub LoadFavorites()
        Try
            FileOpen(2, FavoritesPath, OpenMode.Binary)
            ' Clear runs only after FileOpen succeeds, so if opening fails the current list is
            ' kept and only the error is shown.
            Me.Favorites.Clear()
            Do Until EOF(2)
                ' A fresh default record is used for each read so nothing from the previous one
                ' remains.
                Dim F As FavoriteDir = Nothing
                FileGet(2, F)
                Me.Favorites.Add(F)
            Loop
            FileClose(2)

        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
            FileClose(2)
        End Try
    End Sub
    Private Sub Favorite_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mnuF As System.Windows.Forms.MenuItem = CType(sender, System.Windows.Forms.MenuItem)
        Dim Pers As String = mnuF.Text
        ' The favourite is found by the menu caption; the first match wins, and cmnuFavAdd refuses
        ' duplicate names.
        For Each F As FavoriteDir In Favorites
            If F.PersetName.Equals(Pers) Then
                Dim F2 As String = F.Folder
                Me.lblSpath.Text = F2
                RESET = False
                ' Only enables the one-level-up items, never disables them; for example
                ' "C:\Data\Logs" has its last separator at index 7, so they are enabled, while
                ' "C:" gives -1 and leaves them as they are.
                If F2.LastIndexOf(System.IO.Path.DirectorySeparatorChar) > 1 Then
                    mnuOneLev.Enabled = True
                    mnuPath_UPOLV.Enabled = True
                End If
                Exit Sub
            End If
        Next
    End Sub
    Private Sub cmnuFavFolders_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuFavFolders.Popup
        Dim I As Integer = cmnuFavFolders.MenuItems.Count
        ' Items 0 and 1 are fixed entries; removing from the end down to index 2 keeps indexes
        ' still to visit from shifting, e.g. with 5 items it removes 4, 3 and 2 before one item
        ' per favourite is added.
        For I = I - 1 To 2 Step -1
            cmnuFavFolders.MenuItems.RemoveAt(I)
        Next
        For Each F1 As FavoriteDir In Favorites
            cmnuFavFolders.MenuItems.Add(F1.PersetName, AddressOf Favorite_Click)
        Next
    End Sub
    Private Sub mnuPath_FavDirs_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPath_FavDirs.Popup
        Dim I As Integer = Me.mnuPath_FavDirs.MenuItems.Count
        ' Same rebuild as the context menu, but the first three items (indexes 0 to 2) are fixed
        ' here.
        For I = I - 1 To 3 Step -1
            Me.mnuPath_FavDirs.MenuItems.RemoveAt(I)
        Next
        For Each F1 As FavoriteDir In Favorites
            Me.mnuPath_FavDirs.MenuItems.Add(F1.PersetName, AddressOf Favorite_Click)
        Next
        ' The picker item is enabled only while at least one favourite exists.
        If Favorites.Count <= 0 Then
            Me.mnuPath_FavDirsPick.Enabled = False
        Else
            Me.mnuPath_FavDirsPick.Enabled = True
        End If
    End Sub
    Private Sub cmnuFavAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuFavAdd.Click
        ' The suggested name is the last folder name of the path: "C:\Data\Logs\" loses its
        ' trailing separator and gives "Logs", "C:\Data\Logs" gives "Logs", "C:\" gives "C:", and
        ' a path with no separator such as "C:" gives "Drive C:".
        Dim I As Integer = Me.lblSpath.Text.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        Dim s As String
        If I = -1 Then
            s = "Drive " + System.IO.Path.GetPathRoot(Me.lblSpath.Text)
        Else
            If Me.lblSpath.Text.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                s = Me.lblSpath.Text.Remove(I, 1)
                s = s.Substring(s.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
            Else
                s = Me.lblSpath.Text.Substring(I + 1)
            End If
        End If
        Dim Dlg As frmDlgBoxv2
' Jumping back here builds a new dialog so the user can type again after a duplicate or empty
' name.
Restart:
        Dlg = New frmDlgBoxv2
        Dlg.SetNew(GetResourceString("msgAddtoFavouritesText"), GetResourceString("msgAddtoFavourites"), s, frmDlgBoxv2.DialogSize.AutoSize)
        Dlg.SetNewCulture(currentCulture)
        Dlg.ActiveButton = frmDlgBoxv2.Button.OK
        If Dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A Nothing text result ends the add silently, even after OK.
            If Dlg.DialogTextResult Is Nothing Then
                Exit Sub
            Else
                If Dlg.DialogTextResult.Trim <> "" Then
                    ' Favourites are checked in order and the first hit decides: the same trimmed
                    ' name (case-sensitive) returns to the prompt, while the same folder
                    ' (case-insensitive) reports the existing favourite's name and abandons the
                    ' add.
                    For Each Favs As FavoriteDir In Favorites
                        If Favs.PersetName.Trim.Equals(Dlg.DialogTextResult.Trim) Then
                            MessageBox.Show(GetResourceString("msgAddToFavouritesExists"), GetResourceString("msgAddtoFavourites"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            GoTo Restart
                        ElseIf Favs.Folder.ToLower.Equals(Me.lblSpath.Text.ToLower.Trim) Then
                            MessageBox.Show(GetResourceString("msgAddToFavouritesDirExists").Replace("%1", Favs.PersetName), GetResourceString("msgAddtoFavourites"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Next
                    Dim Fav As FavoriteDir
                    Fav = Nothing
                    Fav.PersetName = Dlg.DialogTextResult.Trim
                    ' Folders are stored trimmed, which matches the trimmed comparison above on
                    ' later adds.
                    Fav.Folder = Me.lblSpath.Text.Trim
                    Favorites.Add(Fav)
                    ' Saved at once, so the new favourite is on disk even if the form is not
                    ' closed normally.
                    SaveFavorites()
                Else
                    MessageBox.Show(GetResourceString("msgAddtoFavouritesNoName"), GetResourceString("msgAddtoFavourites"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    GoTo Restart
                End If
            End If
        End If
    End Sub
    Private Sub mnuPath_AddFav_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPath_AddFav.Click
        cmnuFavAdd.PerformClick()
    End Sub
    ''' <summary>
    ''' Called through frmFavPick's SetPath event; an empty path leaves the label unchanged. Focus
    ''' then goes to the search box and btnFind becomes the default button, so Enter starts a
    ''' search.
    ''' </summary>
    Private Sub SetPath(ByVal sender As Object, ByVal apath As String)
        If apath <> "" Then
            Me.lblSpath.Text = apath
        End If
        Me.cboFindStr.Select()
        Me.AcceptButton = Me.btnFind
    End Sub
    Private Sub mnuPath_FavDirsPick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPath_FavDirsPick.Click
        Me.lblSpath.Select()
        Dim Dlg As New frmFavPick(Favorites, currentCulture)
        With Dlg
            ' Places the picker a quarter of the form width and a third of its height in from the
            ' form's top-left corner.
            .Location = New Point(Me.Location.X + Me.Width \ 4, Me.Location.Y + Me.Height \ 3)
        End With
        AddHandler Dlg.SetPath, AddressOf SetPath
        ' The picker can change the label while it is open through SetPath, so the old path is
        ' kept and restored unless the picker closes with OK; the red colour marks the path as
        ' provisional until then.
        Dim ss As String = Me.lblSpath.Text
        Me.lblSpath.ForeColor = Color.IndianRed
        If Dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Me.lblSpath.Text = ss
        End If
        Me.lblSpath.ForeColor = Color.DarkBlue
    End Sub
#End Region

#Region " Splitting & Joining "
    Private Sub mnuSplit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSplit.Click
        Try
            MoverActivate = False
            Dim Dlg As New frmSplitFile(currentCulture)
            ' The dialog is told whether the file has the System attribute; GetAttributes throws
            ' for a missing path, which the catch reports.
            If (File.GetAttributes(ManagePath) And FileAttributes.System) = FileAttributes.System Then
                Dlg.IsSystem = True
            Else
                Dlg.IsSystem = False
            End If
            AddHandler Dlg.DeleteSource, AddressOf Me.SplitFile_DeleteSource
            AddHandler Dlg.SplitCompleted, AddressOf Me.SplitFile_SplitCompleted
            ' Splitting stays True until SplitCompleted. mNewSearch is cleared here, and if it is
            ' True when DeleteSource fires, the list row is left alone.
            Splitting = True
            mNewSearch = False
            Dlg.FileToSplit = ManagePath
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
    End Sub
    Private Sub SplitFile_DeleteSource()
        If mNewSearch = False Then
            ' Removes the selected row once the split dialog has deleted the source file.
            lvFiles.SelectedItems(0).Remove()
        End If
    End Sub
    Private Sub SplitFile_SplitCompleted()
        Splitting = False
        MoverActivate = True
    End Sub
    Private Sub mnuSplitF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSplitF.Click
        mnuSplit.PerformClick()
    End Sub
    Private Sub cmnuJoinMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuJoinMulti.Click
        ' Gives Count + 1 slots, so with 3 selected rows indexes 0 to 2 hold paths and index 3
        ' stays Nothing, which RemoveFiles skips because Nothing equals "" in VB.
        ReDim OpFiles(lvFiles.SelectedItems.Count)
        Dim CSPath As String
        Dim I As Integer = 0
        For Each lvi As ListViewItem In lvFiles.SelectedItems
            With lvi
                CSPath = Path.Combine(.SubItems(1).Text, .Text)
                ' Rows whose folder column starts with "Drive " get those 6 characters removed
                ' after Combine, e.g. "Drive C:\" plus "a.txt" gives "Drive C:\a.txt" and then
                ' "C:\a.txt".
                If CSPath.StartsWith("Drive ") Then
                    CSPath = CSPath.Substring(6)
                End If
            End With
            OpFiles(I) = CSPath
            I += 1
        Next
        MoverActivate = False
        Dim Dlg As New frmJoin(OpFiles, currentCulture)
        Joining = True
        mNewSearch = False
        ' DeleteFilesFromList removes the OpFiles rows from the list unless a new search has
        ' started; JoinCompleted clears Joining and restores MoverActivate.
        AddHandler Dlg.DeleteFilesFromList, AddressOf Me.JoinFiles_Delete
        AddHandler Dlg.JoinCompleted, AddressOf Me.JoinFiles_JoinCompleted
        Dlg.RefreshList()
        Try
            Dlg.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub JoinFiles_Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If mNewSearch = False Then
            Try
                Me.RemoveFiles(Me.OpFiles)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub JoinFiles_JoinCompleted(ByVal sender As Object, ByVal e As System.EventArgs)
        Joining = False
        MoverActivate = True
    End Sub
    Private Sub mnuJoinF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJoinF.Click
        Me.cmnuJoinMulti.PerformClick()
    End Sub

#End Region

#Region " Menu Help Stuff and RemoveUnexistsFiles"
    ''' <summary>
    ''' Removes every list row whose full name appears in aArr; each matched entry in aArr is set to
    ''' "" so it matches only once, which also changes the caller's array.
    ''' </summary>
    Private Sub RemoveFiles(ByVal aArr() As String)
        If lvFiles.Items.Count > 0 Then
            RemovingFiles = True
            Dim I As Integer
            Dim L As Integer
            Dim tmpLIF() As ListFileInfo
            Try
                tmpLIF = GetListFiles()
                ' The snapshot is walked from last to first so that rows removed by ListIndex do
                ' not shift the indexes of rows still to visit, as long as the snapshot is in list
                ' order.
                For I = tmpLIF.Length - 1 To 0 Step -1
                    If tmpLIF(I).FullName <> "" Then tmpLIF(I).FullName = String.Intern(tmpLIF(I).FullName)
                    For L = 0 To aArr.Length - 1
                        If aArr(L) <> "" Then
                            If aArr(L) = tmpLIF(I).FullName Then
                                lvFiles.Items.RemoveAt(tmpLIF(I).ListIndex)
                                aArr(L) = ""
                            End If
                        End If
                    Next L
                Next I
                ' Afterwards focus goes to the search box when the list is empty; otherwise the
                ' first row is selected.
                If lvFiles.Items.Count = 0 Then
                    Me.cboFindStr.Select()
                Else
                    lvFiles.Items(0).Selected = True
                End If
                RemovingFiles = False
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub mnuBGHELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBGHELP.Click
        Try
            ' A language value of 1 opens the Bulgarian help file in the "bg" subfolder; any other
            ' value opens the English one. A non-numeric value makes CDbl throw, and the catch
            ' reports it.
            If CDbl(Me.GP.Language) = 1 Then
                ShellOpen(Path.Combine(Application.StartupPath, "bg", "FindFileUM_BG.html"))
            Else
                ShellOpen(Path.Combine(Application.StartupPath, "FindFileUM_EN.html"))
            End If
        Catch ex As Exception
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
    End Sub
    Private Sub mnuFeedBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeedBack.Click
        Try
            Dim MySubject As String = GetResourceString("fbSubject")
            Dim MyBody As String = GetResourceString("fbBody")
            Dim MyTo As String = "feedback@mail.example"
            ShellOpen(SendFeedback(MyTo, MySubject, MyBody))
        Catch ex As Exception

        End Try
    End Sub
    Public Shared Function SendFeedback(ByVal from As String, ByVal subject As String, ByVal body As String) As String
        ' The from parameter is used as the mailto recipient; subject and body are joined into the
        ' URI exactly as given.
        Return "mailto:" + from + "?subject=" + subject + "&body=" + body
    End Function
    Private Sub mnuLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLicense.Click
        Try
            ' The licence page is chosen by the same language rule as the help file.
            If CDbl(Me.GP.Language) = 1 Then
                ShellOpen("http://creativecommons.org/licenses/by-sa/2.5/bg/deed.bg")
            Else
                ShellOpen("http://creativecommons.org/licenses/by-sa/2.5/bg/deed.en")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub mnuWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWeb.Click
        Try
            ShellOpen(Me.WebSite)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub mnuQT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQT.Click
        Dim Dlg As New frmIntro(currentCulture)
        ' The intro window is modeless; On_QT_Closed sets MoverActivate back when it closes.
        MoverActivate = False
        AddHandler Dlg.Closed, AddressOf Me.On_QT_Closed
        Dlg.Show()
    End Sub
    Private Sub On_QT_Closed(ByVal sender As Object, ByVal e As System.EventArgs)
        MoverActivate = True
    End Sub
#End Region

#Region " Encrypt & Decrypt "

    Private Sub cmnuDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDecrypt.Click
        MoverActivate = False
        Try
            ' False opens frmSimpleFile for decryption and True for encryption; if opening fails,
            ' the selected row's text is reset to the file name of ManagePath.
            Dim Dlg As New frmSimpleFile(False, ManagePath, currentCulture)
            AddHandler Dlg.DecryptOK, AddressOf Me.DecryptOK
            Dlg.Show()
        Catch ex As Exception
            lvFiles.SelectedItems(0).Text = Path.GetFileName(ManagePath)
        End Try
    End Sub
    Private Sub mnuEncryptH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEncryptH.Click
        MoverActivate = False
        Try
            Dim Dlg As New frmSimpleFile(True, ManagePath, currentCulture)
            AddHandler Dlg.EncryptOK, AddressOf Me.EncryptOK
            Dlg.Show()
        Catch ex As Exception
            lvFiles.SelectedItems(0).Text = Path.GetFileName(ManagePath)
        End Try
    End Sub
    Private Sub DecryptOK()
        Try
            MoverActivate = True
            ' ChangeExtension with Nothing removes only the last extension, e.g. "doc.txt.cryptos"
            ' becomes "doc.txt" for the row text.
            lvFiles.SelectedItems(0).Text = Path.GetFileName(Path.ChangeExtension(ManagePath, Nothing))
            ' Replace removes ".cryptos" wherever it appears in the path, not only at the end.
            ManagePath = ManagePath.Replace(".cryptos", "")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub EncryptOK()
        Try
            MoverActivate = True
            With lvFiles.SelectedItems(0)
                ' The row text and ManagePath both get the suffix, so they name the encrypted file
                ' and DecryptOK can strip it again.
                .Text = .Text + ".cryptos"
            End With
            ManagePath += ".cryptos"
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Decrypt(ByVal isEncrypt As Boolean)
        ' True marks the current file as encrypted: decrypt is offered and encrypt and view are
        ' hidden; False is the reverse, so exactly one of the encrypt and decrypt file items is
        ' visible.
        If isEncrypt Then
            mnuEncryptH.Enabled = False
            cmnuDecrypt.Visible = True
            mnuEncrypt_File.Visible = False
            mnuDecrypt_File.Visible = True
            cmnuViewFile.Visible = False
        Else
            mnuEncryptH.Enabled = True
            cmnuDecrypt.Visible = False
            mnuDecrypt_File.Visible = False
            mnuEncrypt_File.Visible = True
            cmnuViewFile.Visible = True
        End If
    End Sub
    Private Sub mnuEncrypt_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEncrypt_File.Click
        mnuEncryptH.PerformClick()
    End Sub
    Private Sub mnuDecrypt_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDecrypt_File.Click
        cmnuDecrypt.PerformClick()
    End Sub
#End Region

#Region " Drag and Drop Files "
    Private Sub lvFiles_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvFiles.ItemDrag
        If lvFiles.SelectedItems.Count > 0 Then
            Dim aFiles(lvFiles.SelectedItems.Count - 1) As String
            Dim Index As Integer
            Dim tmpFile As String
            ' Rows for files that no longer exist are dropped before the drag and again after it,
            ' since a Move drop can take files away from disk.
            RemoveUnexistingFilesNoMsg()
            For Each lvi As ListViewItem In lvFiles.SelectedItems
                With lvi
                    tmpFile = Path.Combine(.SubItems(1).Text, .Text)
                    If tmpFile.StartsWith("Drive ") Then
                        tmpFile = tmpFile.Substring(6)
                    End If
                End With
                ' Index moves on for every row, so a row with an empty path leaves its slot
                ' Nothing.
                If tmpFile <> "" Then aFiles(Index) = tmpFile
                Index += 1
            Next
            Dim data As New DataObject(DataFormats.FileDrop, aFiles)
            ' DoDragDrop returns only when the drop has finished, so the cleanup below sees its
            ' result.
            DoDragDrop(data, DragDropEffects.Copy Or DragDropEffects.Move)
            RemoveUnexistingFilesNoMsg()
        End If
    End Sub
    Private Sub lvFiles_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvFiles.DragOver
        ' Only file-drop data is accepted; anything else is refused with None.
        If Not e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.None
        Else
            ' Copy is chosen only when Ctrl is held (key-state bit 8) and the source allows
            ' copying. Otherwise Effect keeps the value it already had.
            If (e.KeyState And 8) = 8 AndAlso (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            End If
        End If
    End Sub
    Private Sub lvFiles_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvFiles.DragDrop
        If Not e.Data.GetDataPresent(DataFormats.FileDrop) Then Exit Sub
    End Sub
#End Region

End Class
