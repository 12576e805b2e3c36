' Switches the interface language, stores the search index, adds found files as list view rows,
' and checks a web-hosted version file for a newer build. TranslateUI sets the reader rr, and
' GetResourceString scans that reader, so GetResourceString can only return real text after
' TranslateUI has run. The language menu handlers call TranslateUI and then set the thread
' cultures and save preferences. LoadIndex and SaveIndex share IXS and IndexPath. AddFilesToLV
' filters each path and then calls AddFile to build its row.
Imports System.IO
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Globalization
Imports System.Management
Imports System.Drawing.Imaging
Imports System.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " TranslateUI "
    ''' <summary>
    ''' Takes its text from two sources: rs, the form's own resource set for the culture, and rr, a
    ''' separate embedded "misc" resource that GetResourceString reads. GetResourceSet is called
    ''' with createIfNotExists and tryParents both True, so a culture with no resources of its own
    ''' falls back to its parent or neutral resources.
    ''' </summary>
    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim lang As String
        Dim rm As New ResourceManager(Me.GetType)
        Dim MStream As IO.Stream
        Dim rs As ResourceSet = rm.GetResourceSet(culture, True, True)
        lang = culture.TwoLetterISOLanguageName
        Try
            ' The invariant culture reports "iv" as its two-letter name, so that case serves
            ' CultureInfo.InvariantCulture.
            Select Case lang
                Case "bg"
                    MStream = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType(), "bg.misc.resources")
                Case "iv"
                    MStream = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType(), "iv.misc.resources")
                Case Else
                    MStream = Nothing
            End Select
            ' For any other language MStream is Nothing, so the ResourceReader constructor throws
            ' and the empty Catch swallows it. rr is then left as it was before this call.
            rr = New ResourceReader(MStream)
        Catch ex As Exception

        End Try
        '*if you would like to save every GUI elemnts to individual resource files
        'and use each one of them to translate the UI,dont forget to :
        ' * create each individual resource file in project directory
        ' * set the build action to embedded resource
        ' * set the build action to embedded resource for each one of the translated forms
        Me.Text = rs.GetString("$this.Text")
        Label1.Text = rs.GetString("Label1.Text")
        Label2.Text = rs.GetString("Label2.Text")
        Label3.Text = rs.GetString("Label3.Text")
        lblsize.Text = CStr(rs.GetObject("lblsize.Text"))
        ckbInclude.Location = CType(rs.GetObject("ckbInclude.Location"), System.Drawing.Point)
        ckbInclude.Text = rs.GetString("ckbInclude.Text")
        ckbOptimize.Size = CType(rs.GetObject("ckbOptimize.Size"), System.Drawing.Size)
        ckbOptimize.Text = rs.GetString("ckbOptimize.Text")
        btnFind.Text = rs.GetString("btnFind.Text")
        btnStop.Text = rs.GetString("btnStop.Text")
        Button1.Text = rs.GetString("Button1.Text")
        btnCancelTransf.Text = rs.GetString("btnCancelTransf.Text")
        ' The second argument True makes the key lookup ignore case.
        mnuFileMain.Text = rs.GetString("mnuFileMain.Text", True)
        mnuReset.Text = rs.GetString("mnuReset.Text", True)
        mnuFile_CFP.Text = rs.GetString("mnuFile_CFP.Text")
        mnuFile_CopyTo.Text = rs.GetString("mnuFile_CopyTo.Text")
        mnuFile_Move.Text = rs.GetString("mnuFile_Move.Text")
        mnuFile_OpenFolder.Text = rs.GetString("mnuFile_OpenFolder.Text")
        mnuFile_OpenWith.Text = rs.GetString("mnuFile_OpenWith.Text")
        mnuFile_View.Text = rs.GetString("mnuFile_View.Text")
        mnuEncrypt_File.Text = rs.GetString("mnuEncrypt_File.Text")
        mnuDecrypt_File.Text = rs.GetString("mnuDecrypt_File.Text")
        mnuFile_DelOne.Text = rs.GetString("mnuFile_DelOne.Text")
        mnuFile_DelTwo.Text = rs.GetString("mnuFile_DelTwo.Text")
        mnuFile_Rename.Text = rs.GetString("mnuFile_Rename.Text")
        mnuFile_Quit.Text = rs.GetString("mnuFile_Quit.Text")
        mnuFile_OpenWith_Editor.Text = rs.GetString("mnuFile_OpenWith_Editor.Text")
        cmnuOpenWithMulti.Text = rs.GetString("cmnuOpenWithMulti.Text")
        mnuFile_OpenWithMulti.Text = rs.GetString("mnuFile_OpenWithMulti.Text")
        mnuFile_showfld_multi.Text = rs.GetString("mnuFile_showfld_multi.Text")
        mnuFile_PreviewImage.Text = rs.GetString("mnuFile_PreviewImage.Text")
        cmnuFile_PreviewImage.Text = rs.GetString("cmnuFile_PreviewImage.Text")
        mnuJoinF.Text = rs.GetString("mnuJoinF.Text")
        mnuSplitF.Text = rs.GetString("mnuSplitF.Text")


        mnuEdit_AttrSingle.Text = rs.GetString("mnuEdit_AttrSingle.Text")
        mnuEdit.Text = rs.GetString("mnuEdit.Text")
        mnuEdit_Fetch.Text = rs.GetString("mnuEdit_Fetch.Text")
        mnuEdit_Hold.Text = rs.GetString("mnuEdit_Hold.Text")
        mnuEdit_MultiAttrib.Text = rs.GetString("mnuEdit_MultiAttrib.Text")
        mnuEdit_SelAll.Text = rs.GetString("mnuEdit_SelAll.Text")
        mnuEdit_SpecialSel.Text = rs.GetString("mnuEdit_SpecialSel.Text")
        mnuEdit_SelByName.Text = rs.GetString("mnuEdit_SelByName.Text")
        mnuEdit_SelBySize.Text = rs.GetString("mnuEdit_SelBySize.Text")
        mnuEdit_SelByAtrr.Text = rs.GetString("mnuEdit_SelByAtrr.Text")
        mnuEdit_SelInvert.Text = rs.GetString("mnuEdit_SelInvert.Text")
        mnuEdit_DeselectAll.Text = rs.GetString("mnuEdit_DeselectAll.Text")
        mnuEdit_ClearHold.Text = rs.GetString("mnuEdit_ClearHold.Text")
        mnuEdit_ShowSelection.Text = rs.GetString("mnuEdit_ShowSelection.Text")

        mnuExclude.Text = rs.GetString("mnuExclude.Text")
        mnuSearchInFile.Text = rs.GetString("mnuSearchInFile.Text")
        mnuPath.Text = rs.GetString("mnuPath.Text")
        mnuPath_AddFav.Text = rs.GetString("mnuPath_AddFav.Text")
        mnuPath_Browse.Text = rs.GetString("mnuPath_Browse.Text", True)
        mnuPath_UPOLV.Text = rs.GetString("mnuPath_UPOLV.Text")
        mnuPath_ToC.Text = rs.GetString("mnuPath_ToC.Text")
        mnuPath_ToD.Text = rs.GetString("mnuPath_ToD.Text")
        mnuPath_ToClipBoard.Text = rs.GetString("mnuPath_ToClipBoard.Text")
        mnuPath_FavDirs.Text = rs.GetString("mnuPath_FavDirs.Text")
        mnuPath_Favs_Manage.Text = rs.GetString("mnuPath_Favs_Manage.Text")
        mnuPath_FavDirsPick.Text = rs.GetString("mnuPath_FavDirsPick.Text")
        mnuCopyPath.Text = rs.GetString("mnuCopyPath.Text")
        mnuOptions.Text = rs.GetString("mnuOptions.Text")
        mnuPreferences.Text = rs.GetString("mnuPreferences.Text")
        mnuStartConsole.Text = rs.GetString("mnuStartConsole.Text")
        mnuStartConsole.Shortcut = CType(rs.GetObject("mnuStartConsole.Shortcut"), System.Windows.Forms.Shortcut)
        mnuLang.Text = rs.GetString("mnuLang.Text")
        mnuAutoMem.Text = rs.GetString("mnuAutoMem.Text")
        mnuAM_RemAll.Text = rs.GetString("mnuAM_RemAll.Text")
        mnuAM_RemOld.Text = rs.GetString("mnuAM_RemOld.Text")
        mnuSaveResults.Text = rs.GetString("mnuSaveResults.Text")
        mnuLoadPrefs.Text = rs.GetString("mnuLoadPrefs.Text")
        mnuSavePrefs.Text = rs.GetString("mnuSavePrefs.Text")
        mnuOther.Text = rs.GetString("mnuOther.Text")
        mnuHelp.Text = rs.GetString("mnuHelp.Text")
        mnuBGHELP.Text = rs.GetString("mnuBGHELP.Text")
        mnuFeedBack.Text = rs.GetString("mnuFeedBack.Text")
        mnuHelp_About.Text = rs.GetString("mnuHelp_About.Text")
        mnuLicense.Text = rs.GetString("mnuLicense.Text")
        mnuWeb.Text = rs.GetString("mnuWeb.Text")
        mnuQT.Text = rs.GetString("mnuQT.Text")
        mnuCheckForUpdates.Text = rs.GetString("mnuCheckForUpdates.Text")
        cmnuViewFile.Text = rs.GetString("cmnuViewFile.Text")
        cmnuDecrypt.Text = rs.GetString("cmnuDecrypt.Text")
        cmnuOpenWith.Text = rs.GetString("cmnuOpenWith.Text")
        cmnuViewFolder.Text = rs.GetString("cmnuViewFolder.Text")
        cmnuOW_Editor.Text = rs.GetString("cmnuOW_Editor.Text")
        cmnuTools.Text = rs.GetString("cmnuTools.Text")
        cmnuCFP.Text = rs.GetString("cmnuCFP.Text", True)
        cmnuStartConsole.Text = rs.GetString("cmnuStartConsole.Text", True)
        mnuSplit.Text = rs.GetString("mnuSplit.Text")
        mnuEncryptH.Text = rs.GetString("mnuEncryptH.Text")
        cmnuMoveSingle.Text = rs.GetString("cmnuMoveSingle.Text")
        cmnuCopySingle.Text = rs.GetString("cmnuCopySingle.Text")
        cmnuRenameSingle.Text = rs.GetString("cmnuRenameSingle.Text")
        cmnuDelSingle.Text = rs.GetString("cmnuDelSingle.Text")
        cmnuAtrrSingle.Text = rs.GetString("cmnuAtrrSingle.Text")
        cmnuSearchFile.Text = rs.GetString("cmnuSearchFile.Text")
        cmnuMoveMulti.Text = rs.GetString("cmnuMoveMulti.Text")
        cmnuCopyMulti.Text = rs.GetString("cmnuCopyMulti.Text")
        cmnuDelMulti.Text = rs.GetString("cmnuDelMulti.Text")
        cmnuJoinMulti.Text = rs.GetString("cmnuJoinMulti.Text")
        cmnuAtrrMulti.Text = rs.GetString("cmnuAtrrMulti.Text")
        cmnuContainingM.Text = rs.GetString("cmnuContainingM.Text")
        mnuCD_C.Text = rs.GetString("mnuCD_C.Text")
        mnuCD_D.Text = rs.GetString("mnuCD_D.Text")
        mnuCD_ClipB.Text = rs.GetString("mnuCD_ClipB.Text")
        mnuOneLev.Text = rs.GetString("mnuOneLev.Text")
        cmnuFavAdd.Text = rs.GetString("cmnuFavAdd.Text")
        cmnuFavFolders.Text = rs.GetString("cmnuFavFolders.Text")
        mnuManageFav.Text = rs.GetString("mnuManageFav.Text")
        chFileName.Text = rs.GetString("chFileName.Text")
        chFullPath.Text = rs.GetString("chFullPath.Text")
        chModif.Text = rs.GetString("chModif.Text")
        chSize.Text = rs.GetString("chSize.Text")
        TTip.SetToolTip(btnFind, rs.GetString("btnFind.ToolTip"))
        TTip.SetToolTip(pb, rs.GetString("pb.ToolTip"))
        TTip.SetToolTip(lblsize, rs.GetString("lblsize.ToolTip"))
        TTip.SetToolTip(btnStop, rs.GetString("btnStop.ToolTip"))
        TTip.SetToolTip(Button1, rs.GetString("Button1.ToolTip"))
        TTip.SetToolTip(ckbInclude, rs.GetString("ckbInclude.ToolTip"))
        TTip.SetToolTip(ckbOptimize, rs.GetString("ckbOptimize.ToolTip"))
        TTip.SetToolTip(lblSpath, rs.GetString("lblSpath.ToolTip"))

        ' The status labels are reset only when the list is empty, so switching language after a
        ' search keeps the size and count already shown.
        If lvFiles.Items.Count = 0 Then
            lblsize.Text = GetResourceString("msgReady")
            lblNum.Text = ""
        End If
        none = GetResourceString("msgNone")
        ' The combo is refilled in the same order as the DateCreated values, Today through
        ' DontKnow, and then shows the last entry.
        Me.cboCreated.Items.Clear()
        Me.cboCreated.Items.Add(GetResourceString("itmToday"))
        Me.cboCreated.Items.Add(GetResourceString("itmThisWeek"))
        Me.cboCreated.Items.Add(GetResourceString("itmThisMonth"))
        Me.cboCreated.Items.Add(GetResourceString("itmThisYear"))
        Me.cboCreated.Items.Add(GetResourceString("itmSomeYears"))
        Me.cboCreated.Items.Add(GetResourceString("itmNotKnow"))
        Me.cboCreated.Text = GetResourceString("itmNotKnow")
        sfSett.Title = rs.GetString("sfSett.Title")
        sfSett.Filter = rs.GetString("sfSett.Filter")

        ofSett.Title = rs.GetString("ofSett.Title")
        ofSett.Filter = rs.GetString("ofSett.Filter")

        ofd.Filter = rs.GetString("ofd.Filter")
        ofd.Title = rs.GetString("ofd.Title")
        sfd.Filter = rs.GetString("sfd.Filter")
        sfd.Title = rs.GetString("sfd.Title")
    End Sub
#End Region
#Region " GetResourceString "
    ''' <summary>
    ''' Looks up aKey by walking every entry of rr in turn and comparing keys, so each call costs a
    ''' scan of the whole resource. The first match wins. An unknown key falls off the end and
    ''' returns Nothing. Any exception, such as rr being Nothing or a matching entry with a Nothing
    ''' value, returns "" instead.
    ''' </summary>
    Public Function GetResourceString(ByVal aKey As String) As String

        Dim aMem As New Object
        Dim item As System.Collections.DictionaryEntry
        SyncLock aMem
            Try
                For Each item In rr
                    If item.Key = aKey Then
                        Return item.Value.ToString
                    End If
                Next
            Catch ex As Exception
                Return ""
            End Try
        End SyncLock

    End Function
#End Region
#Region " Language Toggle "
    ''' <summary>
    ''' Does nothing when Bulgarian is already checked, so clicking the current language again costs
    ''' nothing. Each language item unchecks the other, which keeps exactly one marked.
    ''' </summary>
    Private Sub mnuLang_BG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLang_BG.Click
        If mnuLang_BG.Checked = False Then
            mnuLang_BG.Checked = True
            mnuLang_Invariant.Checked = False
            ' The enum is stored as a Byte.
            GP.Language = CByte(UILang.BG)
            currentCulture = BG
            TranslateUI(currentCulture)
            ' Both the UI culture and the formatting culture are set, so later date and number
            ' formatting follows the chosen language as well.
            Thread.CurrentThread.CurrentUICulture = currentCulture 'BG
            Thread.CurrentThread.CurrentCulture = currentCulture
            ' Saved at once, so the next start opens in this language.
            SavePrefs()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors mnuLang_BG_Click, with CultureInfo.InvariantCulture as the target.
    ''' </summary>
    Private Sub mnuLang_Invariant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLang_Invariant.Click
        If mnuLang_Invariant.Checked = False Then
            mnuLang_Invariant.Checked = True
            mnuLang_BG.Checked = False
            GP.Language = CByte(UILang.Invariant)
            currentCulture = CultureInfo.InvariantCulture
            TranslateUI(currentCulture)
            Thread.CurrentThread.CurrentUICulture = currentCulture
            Thread.CurrentThread.CurrentCulture = currentCulture
            SavePrefs()
        End If
    End Sub
#End Region
#Region " LoadIndex "
    ''' <summary>
    ''' Any failure while reading falls back to a fresh IndexService(100) and never reaches the
    ''' caller. That covers a missing file, a truncated or corrupt file, and a stored type that no
    ''' longer deserializes.
    ''' </summary>
    Private Sub LoadIndex()
        Dim FS As FileStream
        Try
            Dim BFor As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            FS = New FileStream(IndexPath, FileMode.Open)
            IXS = CType(BFor.Deserialize(FS), IndexService)
            FS.Close()
        Catch ex As Exception
            ' FS is still Nothing when the FileStream constructor itself failed, so it is closed
            ' only when it was opened.
            If Not FS Is Nothing Then
                FS.Close()
            End If
            IXS = New IndexService(100)
        End Try
    End Sub
#End Region
#Region " SaveIndex "
    ''' <summary>
    ''' FileMode.Create truncates any existing file first. A failure part-way through can therefore
    ''' leave a partial file, which the next LoadIndex treats as unreadable and replaces with a
    ''' fresh index. Errors are not reported.
    ''' </summary>
    Private Sub SaveIndex()
        Dim FS As FileStream
        Try
            Dim BF As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            FS = New FileStream(IndexPath, FileMode.Create)
            BF.Serialize(FS, IXS)
            FS.Close()
        Catch ex As Exception
            If Not FS Is Nothing Then
                FS.Close()
            End If
        End Try
    End Sub
#End Region
#Region " AddFilesToLV "
    ''' <summary>
    ''' A Nothing array returns at once, without changing the status label. An empty array only sets
    ''' the label.
    ''' </summary>
    Private Sub AddFilesToLV(ByVal aFiles() As String)

        If aFiles Is Nothing Then
            Exit Sub
        End If
        lblSPath.Text = GetResourceString("msgReadIndex")
        Dim fp As String
        Dim i As Integer
        Try
            i = 0
            fp = ""
            For i = 0 To aFiles.Length - 1
                fp = aFiles(i)
                ' Empty entries in the array are skipped.
                If fp <> "" Then
                    ' A FileDate later than today admits every file, and OrElse then skips the
                    ' creation-time read entirely. Otherwise the creation time must be strictly
                    ' later than FileDate. For example, with FileDate at the first of the month, a
                    ' file created yesterday passes and one created last month does not.
                    If FileDate > Today OrElse System.IO.File.GetCreationTime(fp) > FileDate Then

                        If Not IXS_HasBeenUsed(fp) Then
                            AddFile(fp)
                            ' stopSrch is checked only after a file has been added. When it is
                            ' set, the progress bar is cleared and the remaining paths are left
                            ' unprocessed.
                            If stopSrch Then
                                pb.Value = 0
                                Exit Sub
                            End If
                        End If

                    End If
                End If
            Next
        Catch ex As Exception
            ' An exception on any one file ends the whole loop and shows a single error.
            ShowError(ex, GetResourceString("errUnexpected"))
        End Try
    End Sub
#End Region
#Region " AddFile "
    ''' <summary>
    ''' Builds one row: the name, then the folder, the formatted size and the last-write date as
    ''' subitems. It then hands the row to AddFoundItem and increments NumOfFiles.
    ''' </summary>
    Private Sub AddFile(ByVal aFilename As String)
        Dim myFileInfo As New FileInfo(aFilename)
        Dim myItem As ListViewItem
        With myFileInfo
            myItem = New ListViewItem(.Name)
            SyncLock myItem
                If (System.IO.File.GetAttributes(.FullName) And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then
                    myItem.ForeColor = GP.HFC
                End If
                ' The System check runs after the Hidden check, so a file that is both hidden and
                ' system gets the system colour.
                If (System.IO.File.GetAttributes(.FullName) And System.IO.FileAttributes.System) = System.IO.FileAttributes.System Then
                    myItem.ForeColor = GP.SFC
                End If

                If GP.CBS Then

                    ' The form's CBS counter advances only while the preference is on, and nothing
                    ' here resets it. Counts 0, 2, 4 get the background colour and 1, 3 do not,
                    ' which alternates the rows.
                    If Me.CBS Mod 2 = 0 Then
                        myItem.BackColor = GP.CBC
                    End If
                    Me.CBS += 1
                End If

                Dim innerSB As New System.Text.StringBuilder(100)
                ' Keeps the path up to and including the last separator. "C:\a.txt" gives "C:\",
                ' which has length 3 and becomes "Drive C:\". "C:\x\a.txt" gives "C:\x\", which
                ' has length 5 and is left as is.
                innerSB.Append(.FullName.Substring(0, .FullName.LastIndexOf(Path.DirectorySeparatorChar) + 1))
                If innerSB.Length <= 3 Then 'the file is root-file in diskdrive
                    innerSB.Insert(0, "Drive ")
                End If

                myItem.SubItems.Add(innerSB.ToString())
                myItem.SubItems.Add(Me.FormatSize(.Length))
                ' "MMMM" writes the full month name in currentCulture's language. In a custom
                ' format "/" is replaced by that culture's date separator.
                myItem.SubItems.Add(.LastWriteTime.ToString("dd/MMMM/yyyy", currentCulture))
                AddFoundItem(myItem)
                Me.NumOfFiles += 1
            End SyncLock
        End With
        ' Processes pending window messages after each file, so the list repaints and input is
        ' handled during a long add.
        Application.DoEvents()
    End Sub
#End Region
#Region " GetKey "
    ''' <summary>
    ''' Joins FullFindWhat and TempPath with "||", for example "*.txt" and "C:\docs" give
    ''' "*.txt||C:\docs". Two different pairs give different keys only while neither part contains
    ''' "|".
    ''' </summary>
    Private Function GetKey() As String
        Return FullFindWhat & "||" & TempPath
    End Function
#End Region

#Region " CheckForUpdates "
    ''' <summary>
    ''' Sets WebSite from the appSettings key "WebSite" of FindFile.exe.config, or from the
    ''' environment variable FINDFILE_WEBSITE when that is set; the version file is
    ''' WebSite &amp; "version.txt". Called from Sub New.
    ''' </summary>
    Friend Sub LoadWebSettings()
        WebSite = Environment.GetEnvironmentVariable("FINDFILE_WEBSITE")
        ' In VB, Nothing = "" is True, so an unset variable falls through to the config file. If
        ' the config key is missing too, WebSite stays Nothing and downloadPath becomes just
        ' "version.txt".
        If WebSite = "" Then WebSite = System.Configuration.ConfigurationManager.AppSettings("WebSite")
        downloadPath = WebSite & "version.txt"
    End Sub

    ''' <summary>
    ''' Any non-Nothing result means a newer version line was found, and it is shown with the site's
    ''' download page. Every Nothing result, a network failure included, leads to the same "no
    ''' update" message.
    ''' </summary>
    Public Sub CheckForUpdates()
        Dim HasNewVer As Object = HasNewVersion()
        If HasNewVer IsNot Nothing Then
            Dim frmNV As New frmNewVersion(CStr(HasNewVer), WebSite & "Downl.html", currentCulture)
            frmNV.ShowDialog()
        Else
            MessageBox.Show(GetResourceString("msgUpdater"), GetResourceString("msgUpdaterTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region
#Region " DownloadFile "
    ''' <summary>
    ''' All errors are swallowed, so the caller cannot tell whether the file arrived.
    ''' </summary>
    Private Sub DownloadFile(ByVal aWebAddress As String, ByVal aFileName As String)
        Try
            Dim wcFileDownload As New Net.WebClient
            wcFileDownload.DownloadFile(aWebAddress, aFileName)
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region " HasNewVersion "
    ''' <summary>
    ''' Only the first line of the downloaded text is read, because the loop runs once. It is
    ''' compared with this build's ProductVersion as a version, part by part as numbers. The line is
    ''' returned only when it is the newer; every other outcome, and a line that is no version,
    ''' returns Nothing.
    ''' </summary>
    Private Function HasNewVersion() As String
        Dim SR As StreamReader
        Try
            Dim i As Integer
            Dim SDownStream As Stream
            Dim wcUpdate As New System.Net.WebClient
            SDownStream = wcUpdate.OpenRead(Me.downloadPath)
            SR = New StreamReader(SDownStream)
            For i = 0 To 0
                Dim tempS As String = SR.ReadLine

                If tempS Is Nothing Then
                    Exit For
                Else
                    If New Version(tempS.Trim()).CompareTo(New Version(Application.ProductVersion.ToString.Trim())) = 1 Then
                        SR.Close()
                        Return tempS
                    End If
                End If
            Next

            SR.Close()
            Return Nothing

        Catch ex As Exception
            ' SR is still Nothing when OpenRead failed, so only an opened reader is closed.
            If Not SR Is Nothing Then
                SR.Close()
            End If
            Return Nothing
        End Try
    End Function
#End Region

#Region " CheckForUpdates_Manual "
    ''' <summary>
    ''' Runs the same check, with the same dialogs, as any other CheckForUpdates call.
    ''' </summary>
    Private Sub mnuCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckForUpdates.Click
        CheckForUpdates()
    End Sub
#End Region

#Region " Preview Image "
    ''' <summary>
    ''' Opens the resize form without blocking, passing the current culture and ManagePath. Failures
    ''' to create or show it are silently ignored.
    ''' </summary>
    Private Sub mnuImgInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImgInfo.Click
        Try
            Dim frmi As New frmResize(currentCulture, ManagePath)
            frmi.Show()

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " ImageViewer "

    ''' <summary>
    ''' Shows or hides the main-menu and context-menu preview items together, so the two never
    ''' disagree.
    ''' </summary>
    Private Sub ImageViewer(ByVal isImage As Boolean)
        If isImage = True Then
            mnuFile_PreviewImage.Visible = True
            cmnuFile_PreviewImage.Visible = True
        Else
            mnuFile_PreviewImage.Visible = False
            cmnuFile_PreviewImage.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Both preview items route through mnuImgInfo.PerformClick, so all three entries share the one
    ''' mnuImgInfo handler.
    ''' </summary>
    Private Sub mnuFile_PreviewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_PreviewImage.Click
        mnuImgInfo.PerformClick()

    End Sub

    Private Sub cmnuFile_PreviewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuFile_PreviewImage.Click
        mnuImgInfo.PerformClick()
    End Sub
#End Region

#Region " Structures "
#Region " Open File With "
    ''' <summary>
    ''' Path, Args and Pname are public fields, and Index is private. This is a value type, so
    ''' calling a setter on a copy, for example one read out of a list, changes only that copy.
    ''' </summary>
    <Serializable()> Public Structure RecentProgram
        Dim Path As String
        Dim Args As String
        Dim Pname As String
        Private Index As Integer

        Sub Set_OpenPath(ByVal FullPath As String)
            ' In VB Nothing also equals "", so both Nothing and empty input leave Path unchanged
            ' and never reach Trim.
            If FullPath = "" Then
                Exit Sub
            Else
                Path = FullPath.Trim
            End If
        End Sub

        Function Get_OpenPath() As String
            Get_OpenPath = Path
        End Function

        ''' <summary>
        ''' Stores the trimmed input in Pname, and ignores empty or Nothing input the same way
        ''' Set_OpenPath does.
        ''' </summary>
        Sub Set_ProgramName(ByVal FullPath As String)
            If FullPath = "" Then
                Exit Sub
            Else
                Pname = FullPath.Trim
            End If
        End Sub

        Function Get_ProgramName() As String
            Get_ProgramName = Pname
        End Function

        Sub Set_Index(ByVal Value As Integer)
            ' Zero and negative values are ignored, so Index keeps its earlier value, which is 0
            ' for a new structure.
            If Value <= 0 Then
                Exit Sub
            Else
                Index = Value
            End If
        End Sub

        Function Get_Index() As Integer
            Get_Index = Index
        End Function

    End Structure
#End Region
#Region " Preferences "
    ''' <summary>
    ''' Each Color field has an Integer twin: BGC and BGargb, TXC and Targb, SFC and Sysargb, HFC
    ''' and Hidargb, CBC and CBoargb. The two halves agree only after the matching conversion method
    ''' has run.
    ''' </summary>
    <Serializable()> Public Structure Preferences

        Dim Language As String

        Dim UsePrebuffers As Boolean
        Dim OpenWithMultyPath As String

        Dim AutoThreadControl As Boolean
        Dim ActivateListOnMouseOver As Boolean

        Dim IndexSearches As Boolean
        Dim MaxIndexed As Integer

        Dim Grid As Boolean
        Dim OnlyNonSelected As Boolean
        Dim Tips As Boolean
        Dim SLet As Boolean
        Dim LOB As Boolean
        Dim CBS As Boolean

        Dim BGC As System.Drawing.Color
        Dim TXC As System.Drawing.Color
        Dim SFC As System.Drawing.Color
        Dim HFC As System.Drawing.Color
        Dim CBC As System.Drawing.Color
        Dim TSZ As Byte
        Dim FNM As String

        Dim BGargb As Integer
        Dim Targb As Integer
        Dim Sysargb As Integer
        Dim Hidargb As Integer
        Dim CBoargb As Integer

        Dim MaxThreads As Byte
        Dim Algoritm As String

        Dim ShowAutoHelp As Boolean

        ''' <summary>
        ''' The Get/Targ methods copy a Color into its integer.
        ''' </summary>
        Sub GetBGarg()
            BGargb = Me.BGC.ToArgb()
        End Sub

        Sub GetSYSarg()
            Sysargb = Me.SFC.ToArgb()
        End Sub

        Sub GetHIDarg()
            Hidargb = Me.HFC.ToArgb()
        End Sub

        Sub Targ()
            Targb = Me.TXC.ToArgb()
        End Sub

        Sub GetCBoarg()
            CBoargb = Me.CBC.ToArgb()
        End Sub


        ''' <summary>
        ''' The ...ToCol methods rebuild the Color from its integer. A rebuilt colour has no
        ''' known-colour name, so it does not compare equal to a named colour such as Color.Red,
        ''' even when the ARGB values match.
        ''' </summary>
        Sub BintToCol()
            BGC = System.Drawing.Color.FromArgb(Me.BGargb)
        End Sub

        Sub SYSargbToCol()
            SFC = System.Drawing.Color.FromArgb(Me.Sysargb)
        End Sub

        Sub HIDargbToCol()
            HFC = System.Drawing.Color.FromArgb(Me.Hidargb)
        End Sub

        Sub TintToCol()
            TXC = System.Drawing.Color.FromArgb(Me.Targb)
        End Sub

        Sub CBintToCol()
            CBC = System.Drawing.Color.FromArgb(Me.CBoargb)
        End Sub

    End Structure
#End Region
#Region " TextSelection "
    ''' <summary>
    ''' Holds a start position and a length, using the field name Lenght as it stands.
    ''' </summary>
    <Serializable()> Public Structure TextSelection
        Public StartIndex As System.Int32
        Public Lenght As System.Int32
    End Structure
#End Region
#Region " struct UserForm "
    ''' <summary>
    ''' Keeps the window's position and size, plus its column widths in CM.
    ''' </summary>
    <Serializable()> Public Structure UserForm
        Public X As Int32
        Public Y As Int32
        Public Width As Int32
        Public Height As Int32
        Public CM As ColumsMem
    End Structure

    ''' <summary>
    ''' Holds one width for each of the file, folder, size and date columns.
    ''' </summary>
    <Serializable()> Public Structure ColumsMem
        Public widthFile As Int32
        Public widthDir As Int32
        Public widthSize As Int32
        Public widthDate As Int32
    End Structure
#End Region
#Region " FavoriteDir "
    ''' <summary>
    ''' Pairs a display name, PersetName, with a folder path.
    ''' </summary>
    <Serializable()> Public Structure FavoriteDir
        Public PersetName As String
        Public Folder As String
    End Structure
#End Region
#End Region
#Region " Enumerations "
#Region "Action"
    'actions with controls
    Private Enum Action
        SelectItems = 0
        Add = 1
        Remove = 2
        Exclude = 3
        SelectAll = 4
        Deselect = 5
        Invert = 6
    End Enum
#End Region
#Region " enum Checks "
    Public Enum Checks
        FileName = 0
        Extension = 1
        Directory = 2
    End Enum
#End Region
#Region " enum DateCreated "
    ''' <summary>
    ''' The values 0 to 5 follow the same order in which TranslateUI adds the cboCreated items.
    ''' </summary>
    Public Enum DateCreated As Byte
        Today = 0
        ThisWeek = 1
        ThisMonth = 2
        ThisYear = 3
        SomeYearsAgo = 4
        DontKnow = 5
    End Enum
#End Region
#Region " UILang "
    ''' <summary>
    ''' The Language enum below reuses these values, so a Language and a UILang with the same
    ''' meaning hold the same byte.
    ''' </summary>
    <Serializable()> Public Enum UILang As Byte
        Invariant = 0
        BG = 1

    End Enum

    ''' <summary>The interface languages, as GP.Language stores them; the same values as UILang.</summary>
    Public Enum Language As Byte
        Invariant = UILang.Invariant
        Bulgarian = UILang.BG
    End Enum

    ''' <summary>
    ''' Two values, DropDown = 0 and DropDownList = 1, under the same names as the standard ComboBox
    ''' styles.
    ''' </summary>
    Public Enum CustomDropDownStyle
        DropDown = 0
        DropDownList = 1
    End Enum

#End Region
#End Region
#Region " Delegates "

    ''' <summary>
    ''' A delegate with no parameters and no return value.
    ''' </summary>
    Public Delegate Sub RefreshFindCombo()
#End Region


End Class 'Form1
