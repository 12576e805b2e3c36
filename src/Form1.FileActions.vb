Option Explicit On 
Imports Microsoft.Win32
Imports PrtLib.WinHelpers
Imports System.Diagnostics.FileVersionInfo
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "W_1"
    ''' <summary>
    ''' Recent program k of File > Open With and of the context menu's Open With (items MmnuOpenW_k
    ''' and mnuOpenW_k) opens the current file with RProgs(k - 1).
    ''' </summary>
    Private Sub MmnuOpenW_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_1.Click, mnuOpenW_1.Click
        Me.OpenWithFile(Me.RProgs(0).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_2"
    Private Sub MmnuOpenW_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_2.Click, mnuOpenW_2.Click
        Me.OpenWithFile(Me.RProgs(1).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_3"
    Private Sub MmnuOpenW_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_3.Click, mnuOpenW_3.Click
        Me.OpenWithFile(Me.RProgs(2).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_4"
    Private Sub MmnuOpenW_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_4.Click, mnuOpenW_4.Click
        Me.OpenWithFile(Me.RProgs(3).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_5"
    Private Sub MmnuOpenW_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_5.Click, mnuOpenW_5.Click
        Me.OpenWithFile(Me.RProgs(4).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_6"
    Private Sub MmnuOpenW_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_6.Click, mnuOpenW_6.Click
        Me.OpenWithFile(Me.RProgs(5).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_7"
    Private Sub MmnuOpenW_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_7.Click, mnuOpenW_7.Click
        Me.OpenWithFile(Me.RProgs(6).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_8"
    Private Sub MmnuOpenW_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_8.Click, mnuOpenW_8.Click
        Me.OpenWithFile(Me.RProgs(7).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_9"
    Private Sub MmnuOpenW_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_9.Click, mnuOpenW_9.Click
        Me.OpenWithFile(Me.RProgs(8).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region "W_10"
    Private Sub MmnuOpenW_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmnuOpenW_10.Click, mnuOpenW_10.Click
        Me.OpenWithFile(Me.RProgs(9).Get_OpenPath, Me.ManagePath)
    End Sub
#End Region

#Region " Acting on Found Files "

    ''' <summary>Set by the "don't show" box of the multi-delete confirmation.</summary>
    Private NoMultiDeleteWarning As Boolean

    ''' <summary>Tells the user that no file is selected, as ViewFile does.</summary>
    Private Sub ShowNoFileSelected()
        MessageBox.Show(Me.GetResourceString("msgNoSelFile"), Me.GetResourceString("msgNoSelFileTitle"), _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Shows the recent programs in File > Open With and in the context menu's Open With: one item
    ''' per stored program, named by its description (or its file name). The other items, and the
    ''' separators when there is no program, are hidden.
    ''' </summary>
    Friend Sub FillOpenWithMenu()
        Dim MainItems() As MenuItem = {MmnuOpenW_1, MmnuOpenW_2, MmnuOpenW_3, MmnuOpenW_4, MmnuOpenW_5, _
            MmnuOpenW_6, MmnuOpenW_7, MmnuOpenW_8, MmnuOpenW_9, MmnuOpenW_10}
        Dim CtxItems() As MenuItem = {mnuOpenW_1, mnuOpenW_2, mnuOpenW_3, mnuOpenW_4, mnuOpenW_5, _
            mnuOpenW_6, mnuOpenW_7, mnuOpenW_8, mnuOpenW_9, mnuOpenW_10}
        Dim i As Integer
        Dim aName As String
        For i = 0 To MainItems.Length - 1
            If i < Me.NumOfResent Then
                aName = Me.RProgs(i).Get_ProgramName
                If aName = "" Then aName = Path.GetFileName(Me.RProgs(i).Get_OpenPath)
                MainItems(i).Text = aName
                CtxItems(i).Text = aName
            End If
            MainItems(i).Visible = (i < Me.NumOfResent)
            CtxItems(i).Visible = (i < Me.NumOfResent)
        Next
        Me.HasRecent = (Me.NumOfResent > 0)
        Me.MmnuSep.Visible = Me.HasRecent
        Me.mnuSep.Visible = Me.HasRecent
    End Sub

    ''' <summary>
    ''' Mono shows every sub-item again when a hidden menu item is shown, so the list is set again
    ''' each time the submenu opens.
    ''' </summary>
    Private Sub mnuFile_OpenWith_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_OpenWith.Popup
        Me.FillOpenWithMenu()
    End Sub

    ''' <summary>
    ''' Opens filename with a program the user picked. A program not yet among the recent programs
    ''' is put first in the list, which is saved and shown again in the Open With menus.
    ''' </summary>
    Friend Sub OpenWithNewProgram(ByVal ProgramPath As String, ByVal filename As String)
        Dim i As Integer
        Dim aName As String = ""
        For i = 0 To Me.NumOfResent - 1
            If Me.RProgs(i).Get_OpenPath = ProgramPath.Trim Then
                Me.OpenWithFile(ProgramPath, filename)
                Exit Sub
            End If
        Next
        Try
            aName = GetVersionInfo(ProgramPath).FileDescription
        Catch ex As Exception
        End Try
        ' AddToRecent keeps the old name of the first slot when given an empty one.
        If aName Is Nothing OrElse aName.Trim = "" Then aName = Path.GetFileNameWithoutExtension(ProgramPath)
        Me.AddToRecent(aName, ProgramPath)
        Me.SaveOpenWithData()
        Me.FillOpenWithMenu()
        Me.OpenWithFile(ProgramPath, filename)
    End Sub

    Private Sub mnuFile_OpenWith_Editor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_OpenWith_Editor.Click
        Me.lblsize.Text = Me.GetResourceString("msgReady")
        If Me.ofd.ShowDialog(Me) = DialogResult.OK Then
            Me.OpenWithNewProgram(Me.ofd.FileName, Me.ManagePath)
        End If
    End Sub

    Private Sub cmnuOW_Editor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuOW_Editor.Click
        Me.mnuFile_OpenWith_Editor.PerformClick()
    End Sub

    Private Sub mnuFile_OpenWithMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_OpenWithMulti.Click
        Me.cmnuOpenWithMulti.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens all selected files with one program, chosen in the modeless frmOpenMulti.
    ''' </summary>
    Private Sub cmnuOpenWithMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuOpenWithMulti.Click
        Dim aFiles() As ListFileInfo = Me.GetSelectedFiles()
        If aFiles Is Nothing Then
            Me.ShowNoFileSelected()
            Exit Sub
        End If
        Dim f As New frmOpenMulti(aFiles, Me.currentCulture)
        f.FileName = Me.GP.OpenWithMultyPath
        AddHandler f.OpenMulti, AddressOf Me.OnOpenMulti
        f.Show()
    End Sub

    ''' <summary>
    ''' Replaces $files in the arguments with the quoted paths of the files, starts the program and
    ''' remembers it for the next time.
    ''' </summary>
    Private Sub OnOpenMulti(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As frmOpenMulti = CType(sender, frmOpenMulti)
        Dim sFiles As New System.Text.StringBuilder
        ' GetSelectedFiles leaves the last slot empty.
        For Each L As ListFileInfo In f.LFI
            If L.FullName Is Nothing Then Exit For
            If sFiles.Length > 0 Then sFiles.Append(" ")
            sFiles.Append("""" & L.FullName & """")
        Next
        Try
            Process.Start(f.FileName, f.FileArguments.Replace(frmOpenMulti.FilesPattern, sFiles.ToString))
            Me.GP.OpenWithMultyPath = f.FileName
            Me.SavePrefs()
        Catch ex As Exception
            ShowError(ex, GetResourceString("errOpen"))
        End Try
    End Sub

    Private Sub mnuFile_DelTwo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_DelTwo.Click
        Me.cmnuDelMulti.PerformClick()
    End Sub

    ''' <summary>
    ''' Deletes the selected files after one confirmation. DelFile still asks for each read-only or
    ''' system file. Ticking "don't show" skips the confirmation until the program ends.
    ''' </summary>
    Private Sub cmnuDelMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDelMulti.Click
        Dim aFiles() As ListFileInfo = Me.GetSelectedFiles()
        If aFiles Is Nothing Then
            Me.ShowNoFileSelected()
            Exit Sub
        End If
        If Not Me.NoMultiDeleteWarning Then
            Dim dlg As New dlgDelete(Me.currentCulture)
            dlg.SetDialog(Me.GetResourceString("msgDeleteMultiTitle"), _
                Me.GetResourceString("msgDeleteMultiText").Replace("%1", (aFiles.Length - 1).ToString), _
                dlgDelete.DlgSize.Normal)
            If dlg.ShowDialog(Me) <> DialogResult.Yes Then Exit Sub
            Me.NoMultiDeleteWarning = dlg.DontShow
        End If
        ' From the highest row down, so a removed row never shifts the rows still to come. DelFile
        ' removes row NameInx itself.
        Dim Rows = From L As ListFileInfo In aFiles Where L.item IsNot Nothing Order By L.item.Index Descending
        For Each L As ListFileInfo In Rows.ToList()
            Me.NameInx = L.item.Index
            Me.DelFile(L.FullName, True)
        Next
        If Me.lvFiles.Items.Count = 0 Then
            Me.NoItemsSelected()
        Else
            Me.CalculateTotalSize()
        End If
    End Sub

    Private Sub mnuFile_CopyTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_CopyTo.Click, cmnuCopySingle.Click, cmnuCopyMulti.Click
        Me.TransferFiles(False)
    End Sub

    Private Sub mnuFile_Move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_Move.Click, cmnuMoveSingle.Click, cmnuMoveMulti.Click
        Me.TransferFiles(True)
    End Sub

    ''' <summary>
    ''' Copies or moves the selected files to a folder the user picks. pb counts the files and
    ''' btnCancelTransf stops the transfer after the current file. A file the target already holds
    ''' is replaced only when the user says so. Moved rows get their new folder.
    ''' </summary>
    Private Sub TransferFiles(ByVal aMove As Boolean)
        Dim aFiles() As ListFileInfo = Me.GetSelectedFiles()
        If aFiles Is Nothing Then
            Me.ShowNoFileSelected()
            Exit Sub
        End If
        ' DoEvents below lets the menus run again while a transfer is going.
        If Me.DataTransfer Then Exit Sub
        Dim aTitle As String
        If aMove Then aTitle = Me.GetResourceString("msgMoveTo") Else aTitle = Me.GetResourceString("msgCopyTo")
        Me.BrowseF.ShowNewFolderButton = True
        Me.BrowseF.Description = aTitle
        If Me.BrowseF.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Dim Target As String = Me.BrowseF.SelectedPath
        ' The folder column as AddFile writes it: with a trailing separator, "Drive " before a root.
        Dim Folder As String = Target
        If Not Folder.EndsWith(Path.DirectorySeparatorChar) Then Folder &= Path.DirectorySeparatorChar
        If Folder.Length <= 3 Then Folder = "Drive " & Folder

        Dim pbMax As Integer = Me.pb.Maximum
        Me.DataTransfer = True : Me.CancelTransfer = False
        Me.pb.Value = 0 : Me.pb.Maximum = aFiles.Length - 1
        Me.btnCancelTransf.Enabled = True : Me.btnCancelTransf.Visible = True
        For Each L As ListFileInfo In aFiles
            If L.FullName Is Nothing OrElse Me.CancelTransfer Then Exit For
            Dim Dest As String = Path.Combine(Target, Path.GetFileName(L.FullName))
            Try
                ' A file never replaces itself: moving it onto itself would delete it first.
                If String.Compare(Path.GetFullPath(Dest), Path.GetFullPath(L.FullName), True) <> 0 Then
                    Dim Go As Boolean = True
                    If File.Exists(Dest) Then
                        Select Case MessageBox.Show(Me.GetResourceString("msgFileExistsOverwrite").Replace("%1", Dest), aTitle, _
                            MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            Case DialogResult.Yes
                            Case DialogResult.No
                                Go = False
                            Case Else
                                Me.CancelTransfer = True
                                Exit For
                        End Select
                    End If
                    If Go Then
                        If aMove Then
                            If File.Exists(Dest) Then File.Delete(Dest)
                            File.Move(L.FullName, Dest)
                            L.item.SubItems(1).Text = Folder
                            If Me.ManagePath = L.FullName Then Me.ManagePath = Dest
                        Else
                            File.Copy(L.FullName, Dest, True)
                        End If
                    End If
                End If
            Catch ex As Exception
                ShowError(ex, aTitle)
                Exit For
            End Try
            Me.pb.Increment(1)
            If aMove Then
                Me.lblsize.Text = Me.GetResourceString("msgMoving").Replace("%1", L.FileName)
            Else
                Me.lblsize.Text = Me.GetResourceString("msgCopying").Replace("%1", L.FileName)
            End If
            Application.DoEvents()
        Next
        If Me.CancelTransfer Then
            Me.lblsize.Text = Me.GetResourceString("msgTransferCancelled")
        Else
            Me.lblsize.Text = Me.GetResourceString("msgDone")
        End If
        Me.DataTransfer = False : Me.CancelTransfer = False
        Me.pb.Value = 0 : Me.pb.Maximum = pbMax
        Me.btnCancelTransf.Visible = False
    End Sub

    Private Sub btnCancelTransf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelTransf.Click
        Me.CancelTransfer = True
        Me.btnCancelTransf.Enabled = False
    End Sub

    Private Sub cmnuCFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCFP.Click
        Me.mnuFile_CFP.PerformClick()
    End Sub

    Private Sub mnuFile_OpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_OpenFolder.Click
        Me.ShowInFolder(Me.ManagePath)
    End Sub

    Private Sub cmnuViewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuViewFolder.Click
        Me.mnuFile_OpenFolder.PerformClick()
    End Sub

    ''' <summary>
    ''' Shows the folder of the selected files, which cmMSelect_Popup allows only when they all
    ''' share one folder.
    ''' </summary>
    Private Sub cmnuContainingM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuContainingM.Click
        Dim aFiles() As ListFileInfo = Me.GetSelectedFiles()
        If aFiles Is Nothing Then Me.ShowInFolder("") Else Me.ShowInFolder(aFiles(0).FullName)
    End Sub

    ''' <summary>
    ''' Opens the file's folder in Explorer with the file selected.
    ''' </summary>
    Private Sub ShowInFolder(ByVal aFile As String)
        If aFile = "" Then
            Me.ShowNoFileSelected()
            Exit Sub
        End If
        Try
            Process.Start("explorer.exe", "/select,""" & aFile & """")
        Catch ex As Exception
            ShowError(ex, GetResourceString("errOpen"))
        End Try
    End Sub

    Private Sub mnuStartConsole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartConsole.Click
        Me.StartConsole(Me.lblSpath.Text)
    End Sub

    Private Sub cmnuStartConsole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuStartConsole.Click
        If Me.ManagePath = "" Then
            Me.ShowNoFileSelected()
            Exit Sub
        End If
        Me.StartConsole(Path.GetDirectoryName(Me.ManagePath))
    End Sub

    ''' <summary>
    ''' Starts the command interpreter (ComSpec, else cmd.exe) in aFolder.
    ''' </summary>
    Private Sub StartConsole(ByVal aFolder As String)
        Try
            If Me.ConsolePath = "" Then Me.ConsolePath = Environment.GetEnvironmentVariable("ComSpec")
            If Me.ConsolePath = "" Then Me.ConsolePath = "cmd.exe"
            Dim psi As New ProcessStartInfo(Me.ConsolePath)
            psi.WorkingDirectory = aFolder
            Process.Start(psi)
        Catch ex As Exception
            ShowError(ex, GetResourceString("errOpen"))
        End Try
    End Sub

    ''' <summary>
    ''' Writes the result list to a text file: one line per row with the full path, the size and
    ''' the date, separated by tabs.
    ''' </summary>
    Private Sub mnuSaveResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveResults.Click
        If Me.sfd.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Dim sw As StreamWriter = Nothing
        Try
            sw = New StreamWriter(Me.sfd.FileName, False, System.Text.Encoding.UTF8)
            For Each lvi As ListViewItem In Me.lvFiles.Items
                ' The folder column may lack its trailing separator; Path.Combine adds it then.
                Dim aFile As String = Path.Combine(lvi.SubItems(1).Text, lvi.Text)
                If aFile.StartsWith("Drive ") Then aFile = aFile.Substring(6)
                sw.WriteLine(aFile & vbTab & lvi.SubItems(2).Text & vbTab & lvi.SubItems(3).Text)
            Next
            sw.Close()
            Me.lblsize.Text = Me.GetResourceString("msgDone")
        Catch ex As Exception
            If sw IsNot Nothing Then sw.Close()
            ShowError(ex, GetResourceString("errSaveResults"))
        End Try
    End Sub

    Private Sub mnuFile_CopyTo_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_CopyTo.Select, mnuFile_OpenWith.Select, mnuFile_OpenWith_Editor.Select, mnuSaveResults.Select, mnuHelp_About.Select
        Me.lblsize.Text = GetResourceString("msgReady")
    End Sub

    ''' <summary>
    ''' The containing folder can be shown only when all selected files share one folder, and
    ''' joining is offered only when no join is running.
    ''' </summary>
    Private Sub cmMSelect_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmMSelect.Popup
        Me.cmnuContainingM.Enabled = Me.CheckSelectedDirs()
        Me.cmnuJoinMulti.Enabled = Not Me.Joining
    End Sub

    ''' <summary>
    ''' MenuItem20 and MenuItem86 sit in the hidden sixth menu, which only holds copies of other
    ''' items; MenuItem28 and MenuItem87 to MenuItem89 are separators.
    ''' </summary>
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        Me.cmnuFavAdd.PerformClick()
    End Sub

    Private Sub MenuItem86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem86.Click
        Me.mnuCD_ClipB.PerformClick()
    End Sub

    ''' <summary>
    ''' Shows the selection's total size after the selection text. Files that no longer exist count
    ''' nothing. With nothing selected, lblsize is left as it is.
    ''' </summary>
    Friend Sub CalculateTotalSize()
        Dim aFiles() As ListFileInfo = Me.GetSelectedFiles()
        If aFiles Is Nothing Then Exit Sub
        Dim Total As Long
        For Each L As ListFileInfo In aFiles
            If L.FullName Is Nothing Then Exit For
            If File.Exists(L.FullName) Then Total += New FileInfo(L.FullName).Length
        Next
        If Me.lvFiles.SelectedItems.Count = 1 Then
            Me.lblsize.Text = Me.GetResourceString("msgOneFileSelected")
        Else
            Me.lblsize.Text = Me.lvFiles.SelectedItems.Count.ToString & " " & Me.GetResourceString("msgMultiFileSelected")
        End If
        Me.lblsize.Text &= " (" & FormatSize(Total) & ")"
    End Sub

#End Region

#Region "New Features"

    ''' <summary>
    ''' btnFind, btnStop and GroupBox1 are Public rather than Friend, so code outside this assembly
    ''' can reach them. Narrowing their access would break any such callers.
    ''' </summary>
    Public WithEvents btnFind As System.Windows.Forms.Button
    Public WithEvents btnStop As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
#End Region

End Class
