' Keeps the file-list view's menus, context menus, shortcuts and status labels in step with how
' many list items are selected, and turns the selected row's folder and name columns into
' ManagePath. The view, rename, delete and copy-path handlers all act on ManagePath.
' RemoveUnexistingFiles and RemoveUnexistingFilesNoMsg drop rows whose files no longer exist on
' disk. mnuReset_Click and NoItemsSelected bring the menus back to their empty-list state. The
' recent-program list in RProgs is written to and read from the binary file at settPath through
' file number 1, and AddToRecent pushes new entries onto its front.
#Region " Option Statements "

Option Explicit On

#End Region

#Region " Imports "

Imports System.IO
Imports System.Collections
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

#End Region

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Fields "

#End Region

#Region "Form Components"

#Region "Select Item"

	''' <summary>
	''' Seletion Handling
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks>
	''' Handles selection of a ListView item
	''' </remarks>
	<BugFix("J.D", "Now correctly enable and disable menues")> _
	Private Sub lvFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvFiles.SelectedIndexChanged
		' ListClicked is set on every selection change, whatever selection count follows.
		Call SetNormalStatus()
		ListClicked = True

		' The selection count picks one of three menu layouts: exactly one item, more than one
		' item, or none (Case Else, which also covers a count of zero).
		Select Case lvFiles.SelectedItems.Count
			Case 1
#Region "Single Selection"
				'Add the context menu
				lvFiles.ContextMenu = cmFileActions
                mnuExclude.Enabled = True

                'Make sure we are not in MultiSelect mode
                MultiSelect = False

                'Make sure Delete One is visible and Delete multi is not
                Me.MenuItem42.Visible = True

                'Make sure that the View option is visible
                Me.mnuFile_View.Visible = True
                Me.MenuItem16.Visible = True

                'Ture on the unselected single-selection menu items
                Me.mnuFile_Move.Visible = True
                Me.mnuFile_OpenFolder.Visible = True
                Me.mnuFile_OpenWith_Editor.Enabled = True
                Me.mnuFile_CopyTo.Visible = True
                ' Each shortcut key (Del, CtrlD, CtrlE, F4) is moved between the single-item and
                ' multi-item versions of a menu entry. Only the entry that is visible for the
                ' current selection holds the key, so one key never maps to two entries at once.
                Me.mnuFile_DelTwo.Shortcut = Nothing
                Me.mnuFile_DelOne.Shortcut = Shortcut.Del
                Me.mnuFile_DelOne.Visible = True
                Me.mnuFile_DelTwo.Visible = False
                Me.MenuItem13.Visible = True
                Me.mnuFile_CFP.Visible = True
                Me.mnuFile_Rename.Visible = True

                'Show the context menu
                Me.lvFiles.ContextMenu = Me.cmFileActions

                'Make sure Multi -File Attributes are hidden
                Me.mnuEdit_MultiAttrib.Visible = False
                Me.mnuEdit_MultiAttrib.Enabled = False

                'Reset the short cuts
                Me.mnuEdit_MultiAttrib.Shortcut = Nothing
                Me.mnuFile_DelTwo.Shortcut = Nothing
                Me.mnuFile_DelOne.Shortcut = Shortcut.Del
                Me.mnuFile_DelOne.Visible = True
                Me.mnuFile_DelTwo.Visible = False

                'Make singe file attributes visible
                Me.mnuEdit_AttrSingle.Enabled = True
                Me.mnuEdit_AttrSingle.Visible = True
                Me.mnuSearchInFile.Enabled = True
                Me.mnuSearchInFile.Visible = True

                'Add the Ctrl+ shortcut
                Me.mnuEdit_AttrSingle.Shortcut = Shortcut.CtrlD

                'Reset the Open With shortcut
                Me.mnuFile_OpenWithMulti.Shortcut = Nothing

                'Show the open With Editor again
                Me.mnuFile_OpenWith_Editor.Shortcut = Shortcut.CtrlE
                Me.mnuFile_OpenWith.Visible = True
                Me.mnuFile_OpenWithMulti.Visible = False

                'Hide the MultiShowFolder
                Me.mnuFile_showfld_multi.Visible = False
                Me.mnuFile_showfld_multi.Shortcut = Nothing
                Me.mnuFile_OpenFolder.Shortcut = Shortcut.F4
                Me.sepMF.Visible = False
                Me.mnuJoinF.Enabled = False
                Me.mnuSplitF.Enabled = True

                'Enable deselect all
                Me.mnuEdit_DeselectAll.Enabled = True

                Me.mnuEdit_ShowSelection.Enabled = True

                'Merking one File Selected
                Me.NumOfMulti = 1 '1 file selected
                Me.lblsize.Text = Me.GetResourceString("msgOneFileSelected")
                'Get the Selected File
                Try
                    With Me.lvFiles
                        ' The folder column (sub-item 1) is joined to the item text with a
                        ' separator only when the folder lacks one. For example, "C:\Temp" and
                        ' "a.txt" give "C:\Temp\a.txt", while "C:\" and "a.txt" give "C:\a.txt".
                        If (.SelectedItems(0).SubItems(1).Text.EndsWith(Path.DirectorySeparatorChar)) Then
                            Me.ManagePath = .SelectedItems(0).SubItems(1).Text + .SelectedItems(0).Text
                        Else
                            Me.ManagePath = .SelectedItems(0).SubItems(1).Text + Path.DirectorySeparatorChar + .SelectedItems(0).Text
                        End If
                        ' Substring(6) removes the six characters of "Drive ", so "Drive C:\a.txt"
                        ' becomes "C:\a.txt".
                        If ManagePath.StartsWith("Drive ") = True Then ManagePath = ManagePath.Substring(6)
                        Me.NameInx = .SelectedIndices(0)
                        'Check if file is crypt, and if so decrypt if
                        Dim sExt As String = Path.GetExtension(ManagePath).ToLower
                        ' Each branch makes exactly one DeCrypt call and one ImageViewer call.
                        ' Only ".cryptos" passes True to DeCrypt, and only the listed image
                        ' extensions pass True to ImageViewer.
                        Select Case sExt
                            Case ".cryptos"
                                Call DeCrypt(True)
                                ImageViewer(False)

                            Case ".png", ".bmp", ".gif", ".jpg", ".tiff", ".tif", ".dib", ".ico", ".jpeg", ".jpe", ".jfif"
                                ImageViewer(True)
                                Call DeCrypt(False)

                            Case Else
                                Call DeCrypt(False)
                                ImageViewer(False)
                        End Select
                    End With


                    ' While RemovingFiles is True this check is skipped. Otherwise, a selected
                    ' file that is missing on disk produces a message and a purge of every missing
                    ' row, not just this one.
                    If Me.RemovingFiles = False AndAlso File.Exists(Me.ManagePath) = False Then
                        ' The "%1" placeholder in the resource text is replaced with the full path
                        ' that was built above.
                        MessageBox.Show(Me.GetResourceString("errFileNotFound#01").Replace("%1", ManagePath), _
                         Me.GetResourceString("errFileNotFound#02"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.RemoveUnexistingFiles()
                    End If
                Catch ex As Exception
                    ' Any failure while building the path or dispatching on the extension is
                    ' reported in the size label and not rethrown.
                    lblsize.Text = ex.Message
                End Try
#End Region


			Case Is > 1
#Region "Multiple Selection, more than one selected file"

				' The menu layout is rebuilt only on the change from single to multiple selection.
				' While more items are added to an existing multi-selection, only the
				' folder-dependent items and the counts below are refreshed. The single-item
				' branch sets MultiSelect back to False.
				If MultiSelect = False Then

					'Set flag to reffer that it is in muti select
					MultiSelect = True
					Me.MenuItem16.Visible = True
					Me.MenuItem42.Visible = False
					Me.mnuFile_DelOne.Shortcut = Nothing
					mnuFile_DelOne.Visible = False
					Me.mnuFile_DelTwo.Visible = True
					Me.mnuFile_DelTwo.Shortcut = Shortcut.Del
					Me.mnuFile_View.Visible = False
					Me.mnuFile_CopyTo.Visible = True
					Me.MenuItem13.Visible = True
					Me.mnuFile_Move.Visible = True
					Me.mnuFile_CFP.Visible = False
					Me.mnuFile_Rename.Visible = False
					Me.mnuFile_OpenFolder.Visible = False
					Me.mnuFile_OpenFolder.Shortcut = Nothing
					Me.sepMF.Visible = True

					Me.mnuEdit_AttrSingle.Enabled = False
					Me.mnuEdit_AttrSingle.Visible = False

					Me.mnuEdit_MultiAttrib.Visible = True
					Me.mnuEdit_MultiAttrib.Enabled = True

					'Set the shortcut
					Me.mnuEdit_AttrSingle.Shortcut = Nothing
					Me.mnuEdit_MultiAttrib.Shortcut = Shortcut.CtrlD

					' The multi-selection context menu replaces cmFileActions. Joining is enabled
					' and splitting disabled, the reverse of the single-item layout.
					lvFiles.ContextMenu = Me.cmMSelect

					'Enable Joining
					Me.mnuJoinF.Enabled = True
					Me.mnuSplitF.Enabled = False

				End If
				'Check if selected files from active window only are just folder
				'This is the only case that multi-files can be openned in their
				'folders simultanioualy by single click.
				If Me.CheckSelectedDirs Then
					Me.mnuFile_showfld_multi.Visible = True
					Me.mnuFile_showfld_multi.Shortcut = Shortcut.F4
				Else
					Me.mnuFile_showfld_multi.Shortcut = Nothing
					Me.mnuFile_showfld_multi.Visible = False
				End If

				'Now make the openWith MutiFiles Visible
				Me.mnuFile_OpenWithMulti.Visible = True
				'Remove the shortcut from the open with editor and disable it
				Me.mnuFile_OpenWith_Editor.Shortcut = Nothing
				' With several items selected, the single-file editor entry is disabled and CtrlE
				' is handed to the multi-file Open With entry.
				Me.mnuFile_OpenWith_Editor.Enabled = False

				Me.mnuFile_OpenWithMulti.Shortcut = Shortcut.CtrlE
				' The encrypt and decrypt entries are hidden for any selection of more than one
				' item.
				Me.mnuDecrypt_File.Visible = False
				Me.mnuEncrypt_File.Visible = False

				Me.mnuSearchInFile.Enabled = False
				Me.mnuSearchInFile.Visible = False

				Me.mnuFile_OpenWith.Visible = False
                Me.mnuExclude.Enabled = True

                'Enable deselect all
                Me.mnuEdit_DeselectAll.Enabled = True

                Me.mnuEdit_ShowSelection.Enabled = True

                'Merking how many files are selected
                Me.NumOfMulti = lvFiles.SelectedItems.Count
                ' With 3 items selected, the label reads "3 " followed by the msgMultiFileSelected
                ' text. That same text is kept in BeforeText.
                Me.lblsize.Text = Me.NumOfMulti.ToString + " " + Me.GetResourceString("msgMultiFileSelected")
                Me.BeforeText = Me.lblsize.Text

#End Region


            Case Else
#Region "No Files are selected"

				' No selection: item-specific actions are disabled or hidden, while whole-list
				' selection tools (by name, by size, by attribute, select all) stay enabled.
				Me.mnuExclude.Enabled = False
                Me.mnuEdit_MultiAttrib.Enabled = False
                Me.mnuEdit_AttrSingle.Enabled = False
                Me.mnuJoinF.Enabled = False
                Me.mnuSplitF.Enabled = False
                Me.mnuSearchInFile.Visible = False

                'Make the current pathh empoty since no file is currently selsecteed
                Me.ManagePath = ""

                'Remove the Context Menu
                Me.lvFiles.ContextMenu = Nothing

                'Remove the View And Open Folder options on the menu strip
                Me.MenuItem16.Visible = False
                Me.mnuFile_View.Visible = False
                Me.mnuFile_OpenFolder.Visible = False
                Me.mnuFile_CopyTo.Visible = False
                Me.MenuItem13.Visible = False
                Me.mnuFile_Move.Visible = False
                Me.mnuFile_CopyTo.Visible = False
                Me.MenuItem42.Visible = False
                Me.mnuFile_CFP.Visible = False
                Me.mnuFile_Rename.Visible = False
                Me.mnuFile_DelOne.Visible = False

                'Remove the Shortcuts from the open with menus
                Me.mnuFile_OpenWith_Editor.Enabled = False
                Me.mnuFile_OpenWithMulti.Shortcut = Nothing
                Me.mnuFile_OpenWith_Editor.Shortcut = Nothing
                Me.mnuFile_OpenWith.Visible = False
                ' End of removing shortcuts


                'MultiFile related related
                Me.mnuEncrypt_File.Visible = False
                Me.mnuDecrypt_File.Visible = False

                'Enabling them
                Me.mnuEdit_SelByName.Enabled = True
                Me.mnuEdit_SelAll.Enabled = True
                Me.mnuEdit_DeselectAll.Enabled = False
                Me.mnuEdit_ShowSelection.Enabled = False

                ' Hold is offered only while the list still has rows, even though nothing is
                ' selected.
                If lvFiles.Items.Count > 0 Then
                    'Make the Hold enabled
                    Me.mnuEdit_Hold.Enabled = True
                Else
                    Me.mnuEdit_Hold.Enabled = False
                End If
                Me.mnuEdit_SelBySize.Enabled = True
                Me.mnuEdit_SelByAtrr.Enabled = True
                Me.mnuSaveResults.Enabled = True

                'Hide the open wit for selected files after selection
                Me.mnuFile_OpenWith_Editor.Enabled = False
                Me.mnuFile_OpenWithMulti.Visible = False

                'Hide the MultiShowFolder
                Me.mnuFile_showfld_multi.Visible = False

                Me.mnuFile_PreviewImage.Visible = False

                'Hide the file seperator
                Me.sepMF.Visible = False

                'Reset If no files are not selected
                Application.DoEvents()
                ' DoEvents lets pending window messages run before the status text returns to the
                ' ready message.
                Me.lblsize.Text = Me.GetResourceString("msgReady")
#End Region
		End Select
	End Sub


#End Region

#Region " Remove Unexisting Files "

	''' <summary>
	''' Walks every row, rebuilds its full path the same way the selection handler does, and
	''' collects the rows whose file no longer exists. It removes those rows, lists their paths in a
	''' modal frmMissingFiles dialog, then selects the first remaining row and refreshes the count
	''' label. Any exception ends the method silently.
	''' </summary>
	Private Sub RemoveUnexistingFiles()
		Try

			'Create a new colleection 
			Dim ToRemove As New ArrayList
			Dim vResults As ArrayList
			Dim lvi As ListViewItem
			Dim RemCount As Integer

			vResults = New ArrayList

			' Rows are only gathered here. Removing them inside this loop would change the Items
			' collection while it is being walked.
			For Each lvi In lvFiles.Items
				With lvi
					' Path.Combine adds a separator only when the folder text lacks one.
					Dim aFile As String = Path.Combine(.SubItems(1).Text, .Text)
					If aFile.StartsWith("Drive ") = True Then aFile = aFile.Substring(6)
					If File.Exists(aFile) = False Then
						'Remove Item
						ToRemove.Add(lvi)
						RemCount += 1
						' vResults keeps the full paths of the removed rows, in list order, for
						' the dialog. RemCount always equals its length.
						vResults.Add(aFile)
					End If
				End With
			Next

			For Each lvi In ToRemove
				lvi.Remove()
			Next

			' The dialog is shown only when at least one row was dropped, and it is owned by this
			' form.
			If RemCount > 0 Then
				Dim frmM As New frmMissingFiles(Me.currentCulture)
				frmM.AddFiles(vResults)
				frmM.ShowDialog(Me)
			End If

			' Selecting row 0 sets a selection on the list again, so the result count label is
			' formatted with FoundPattern. An emptied list sets nameInx to -1 and NumOfFiles to 0.
			If lvFiles.Items.Count > 0 Then
				Me.NameInx = 0
				lvFiles.Items(0).Selected = True
				lblNum.Text = lvFiles.Items.Count.ToString(Me.FoundPattern)
			Else
				Me.nameInx = -1
				Me.NumOfFiles = 0
				lblNum.Text = lvFiles.Items.Count.ToString(Me.FoundPattern)
			End If
		Catch ex As Exception

		End Try
	End Sub

    ''' <summary>
    ''' Same purge as RemoveUnexistingFiles, but it shows no dialog, selects no row, and shows the
    ''' value of none in the count label when the list ends up empty.
    ''' </summary>
    Private Sub RemoveUnexistingFilesNoMsg()
        Try

            'Create a new colleection 
            Dim ToRemove As New ArrayList
            Dim lvi As ListViewItem
            Dim RemCount As Integer

            For Each lvi In lvFiles.Items
                With lvi
                    Dim aFile As String = Path.Combine(.SubItems(1).Text, .Text)
                    If aFile.StartsWith("Drive ") = True Then aFile = aFile.Substring(6)
                    If File.Exists(aFile) = False Then
                        'Remove Item
                        ToRemove.Add(lvi)
                        RemCount += 1
                    End If
                End With
            Next

            For Each lvi In ToRemove
                lvi.Remove()
            Next

            If lvFiles.Items.Count > 0 Then
                Me.NameInx = 0
                Me.lblNum.Text = lvFiles.Items.Count.ToString(Me.FoundPattern)
            Else
                Me.nameInx = -1
                Me.lblNum.Text = Me.none
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Open file ListView"

	''' <summary>
	''' Double-click opens ManagePath only for a single selection. With several items selected,
	''' ManagePath still holds the earlier single-item path, so the double-click is ignored.
	''' </summary>
	Private Sub lvFiles_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvFiles.DoubleClick
		If Me.MultiSelect = False Then Me.ViewFile(Me.ManagePath)
	End Sub

#End Region

#Region "Click event"

	''' <summary>
	''' In one-click activation mode, a click on a single item recomputes ManagePath and nameInx
	''' directly. The click is ignored while MultiSelect is set.
	''' </summary>
	Private Sub lvFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvFiles.Click
		If Me.lvFiles.SelectedItems.Count = 1 Then
			If Me.MultiSelect = True Then Exit Sub
			' Clearing AcceptButton stops Enter from pressing a form default button while a list
			' item is active.
			Me.AcceptButton = Nothing
			If Me.lvFiles.Activation = ItemActivation.OneClick Then

				Me.lblsize.Text = Me.GetResourceString("msgReady")
				Try
					With Me.lvFiles
						Me.ManagePath = Path.Combine(.SelectedItems(0).SubItems(1).Text, .SelectedItems(0).Text)
						If Me.ManagePath.StartsWith("Drive ") = True Then Me.ManagePath = Me.ManagePath.Substring(6)
						Me.nameInx = .SelectedIndices(0)
					End With
				Catch ex As Exception
					Me.lblsize.Text = ex.Message
				End Try
			End If
		End If
	End Sub

#End Region

#Region "Mouse Up event"

	Private Sub lvFiles_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvFiles.MouseUp

        ' The total size is recalculated after every mouse release over the list, so mouse-driven
        ' selection changes are reflected in it.
        Me.CalculateTotalSize()

    End Sub

#End Region

#Region "Created date"
	Private Sub cboCreated_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCreated.SelectedIndexChanged

		' Indexes 0 to 5 map to the DateCreated choices in order. Any other index, such as -1 when
		' nothing is chosen, leaves FileCreated unchanged.
		Select Case cboCreated.SelectedIndex
			Case 0
				Me.FileCreated = DateCreated.Today
			Case 1
				Me.FileCreated = DateCreated.ThisWeek
			Case 2
				Me.FileCreated = DateCreated.ThisMonth
			Case 3
				Me.FileCreated = DateCreated.ThisYear
			Case 4
				Me.FileCreated = DateCreated.SomeYearsAgo
			Case 5
				Me.FileCreated = DateCreated.DontKnow
		End Select


		Try
			' Index 5 (DontKnow) is the neutral choice and takes the GP colours, falling back to
			' the system window colours if reading them throws. Every other choice is painted
			' YellowGreen with white text, which sets it apart from the neutral state.
			If Me.cboCreated.SelectedIndex = 5 Then
				Try
					Me.cboCreated.BackColor = Me.GP.BGC
					Me.cboCreated.ForeColor = Me.GP.TXC
				Catch ex As Exception
					Me.cboCreated.BackColor = SystemColors.Window
					Me.cboCreated.ForeColor = SystemColors.WindowText
				End Try
			Else
				Me.cboCreated.BackColor = Color.YellowGreen
				Me.cboCreated.ForeColor = Color.White
			End If


		Catch ex As Exception

		End Try
	End Sub
#End Region

#Region "Add to recent Proframs"

	''' <summary>
	''' Pushes a program onto the front of RProgs, shifting older entries down by one so the entry
	''' held in slot 9 is dropped. RProgs must have an upper bound of at least 9.
	''' </summary>
	Private Sub AddToRecent(ByVal ProgName As String, ByVal ProgPath As String)

		'Firstly collapse the array
		Me.RProgs(9) = Me.RProgs(8)

		'Move everyithing one position bellow
		Dim i As Integer
		' With an upper bound of 9, i runs from 7 down to 0, copying slot 7 to 8, then 6 to 7, and
		' so on down to 0 to 1. Together with the copy of 8 to 9 above, every entry moves down one
		' place. Counting downward keeps each slot from being overwritten before it is copied.
		For i = (Me.RProgs.GetUpperBound(0) - 2) To 0 Step -1
			Me.RProgs(i + 1) = Me.RProgs(i)
		Next

		' Slot 0 is filled through its setters after the shift, and its index is fixed at 0.
		Me.RProgs(0).Set_ProgramName(ProgName)
		Me.RProgs(0).Set_OpenPath(ProgPath)
		Me.RProgs(0).Set_Index(0)

		' NumOfResent grows by one per call but stops at ThreadNum_10.
		If Me.NumOfResent < Me.ThreadNum_10 Then
			Me.NumOfResent += 1
		End If
	End Sub
#End Region

#Region " Reset Button "

	''' <summary>
	''' Returns the form to its start-up state: it clears the results and search paths, resets menus
	''' and labels, round-trips the recent-program file, reloads preferences and clears the
	''' task-info arrays. The RESET flag makes a second press do nothing until something clears it
	''' again.
	''' </summary>
	Private Sub mnuReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReset.Click

		If Me.RESET = True Then Exit Sub

		'Set enabled statins to true
		Me.EnableGUI()

		'Reset Justfinished flags
		Me.mJustFinished = False

		' EndUpdate resumes painting of the list in case a batched update left it suspended, so
		' the cleared list is drawn.
		lvFiles.EndUpdate()

		'Remove the context Menu
		Me.lvFiles.ContextMenu = Nothing

		'Remove the View And Open Folder options on the menu strip
		Me.MenuItem16.Visible = False
		Me.mnuFile_View.Visible = False
		Me.mnuFile_OpenFolder.Visible = False
		Me.mnuFile_OpenWith.Visible = False
		Me.mnuFile_CopyTo.Visible = False
		Me.MenuItem13.Visible = False
		Me.mnuFile_Move.Visible = False
		Me.mnuFile_CopyTo.Visible = False
		Me.MenuItem42.Visible = False
		Me.mnuFile_CFP.Visible = False
		Me.mnuFile_Rename.Visible = False
		Me.mnuFile_DelOne.Visible = False
		Me.mnuFile_OpenWithMulti.Visible = False
		Me.mnuFile_PreviewImage.Visible = False

		'Disable the menus
		Me.mnuEdit_SelByName.Enabled = False
		Me.mnuEdit_SelAll.Enabled = False
		Me.mnuEdit_DeselectAll.Enabled = False
		Me.mnuEdit_ShowSelection.Enabled = False
		Me.mnuEdit_Hold.Enabled = False
		Me.mnuEdit_SelBySize.Enabled = False
		Me.mnuEdit_SelByAtrr.Enabled = False
		Me.mnuEdit_SelInvert.Enabled = False
		Me.mnuEdit_AttrSingle.Enabled = False
		Me.mnuEdit_AttrSingle.Visible = True
		Me.mnuEdit_MultiAttrib.Enabled = False
		Me.mnuEdit_MultiAttrib.Visible = False
		Me.mnuDecrypt_File.Visible = False
		Me.mnuEncrypt_File.Visible = False
		Me.mnuExclude.Enabled = False
		Me.mnuSearchInFile.Visible = False
		' Fetch and Clear Hold are enabled only when the file at HoldPath exists, and FetchFull
		' mirrors that result.
		If System.IO.File.Exists(HoldPath) = True Then
			Me.mnuEdit_Fetch.Enabled = True
			Me.mnuEdit_ClearHold.Enabled = True
			Me.FetchFull = True
		Else
			Me.mnuEdit_Fetch.Enabled = False
			Me.mnuEdit_ClearHold.Enabled = False
			Me.FetchFull = False
		End If

		'Remove all the items
		lvFiles.Items.Clear()
		lvFiles.Refresh()

		'Set the currently selected file as empty
		Me.ManagePath = ""

		'To minimise confusion, reload all favurite programms each time reset is pressed
		Me.SaveOpenWithData()
		' Saving before loading writes the in-memory recent list to settPath, so the load reads
		' back the same entries before FillOpenWithMenu rebuilds the menu from them.
		Me.LoadOpenWithData()
		Me.FillOpenWithMenu()

		'Reload any changes user have done to the options
		Me.LoadPrefs()

		Me.cboFindStr.Text = ""
		Me.cboFindStr.Focus()
		Me.cboFindStr.Select()

		'Reset The places arrayList to empty
		Me.Paths.Clear()

		'Reset the task info
		System.Array.Clear(Me.TaskInfos, 0, 5)
		' Array.Clear sets the given number of leading elements to their default value. The first
		' array is cleared for five elements, each of the others for its matching ThreadNum count.
		System.Array.Clear(Me.TaskInfos_10, 0, Me.ThreadNum_10)
		System.Array.Clear(Me.TaskInfos_15, 0, Me.ThreadNum_15)
		System.Array.Clear(Me.TaskInfos_20, 0, Me.ThreadNum_20)
		System.Array.Clear(Me.TaskInfos_25, 0, Me.ThreadNum_25)

		'Reset the places TexBox
		Me.lblSpath.Text = "C:\"

		'Reset the Total Size
		Me.lblsize.Text = Me.GetResourceString("msgReady")

		'Reset the number of search results
		Me.lblNum.Text = ""
		Me.mnuSaveResults.Enabled = False
		Me.mnuFile_DelTwo.Visible = False
		Me.mnuFile_OpenWith_Editor.Enabled = False
		Me.mnuJoinF.Enabled = False
		Me.mnuSplitF.Enabled = False

		'Set the lvFiles Properties to the default ones
		Me.lvFiles.HoverSelection = False
		Me.lvFiles.Activation = ItemActivation.Standard
		' Selecting the last combo entry runs cboCreated_SelectedIndexChanged. With six entries
		' this is index 5, which sets FileCreated to DontKnow and the neutral colours.
		Me.cboCreated.SelectedIndex = Me.cboCreated.Items.Count - 1

		Me.Refresh()

		'Reset flag
		Me.stopSrch = False
		' The flag is set last, so a failure earlier in the method leaves reset still allowed.
		Me.RESET = True

	End Sub

#End Region

#Region " NoFileSelected "

	''' <summary>
	''' Applies the same menu and label reset as mnuReset_Click, but keeps the list rows and does
	''' not touch preferences, search paths, task infos or the recent-program file.
	''' </summary>
	Private Sub NoItemsSelected()
		lvFiles.EndUpdate()

		'Remove the context Menu
		Me.lvFiles.ContextMenu = Nothing

		'Remove the View And Open Folder options on the menu strip
		Me.MenuItem16.Visible = False
		Me.mnuFile_View.Visible = False
		Me.mnuFile_OpenFolder.Visible = False
		Me.mnuFile_OpenWith.Visible = False
		Me.mnuFile_CopyTo.Visible = False
		Me.MenuItem13.Visible = False
		Me.mnuFile_Move.Visible = False
		Me.mnuFile_CopyTo.Visible = False
		Me.MenuItem42.Visible = False
		Me.mnuFile_CFP.Visible = False
		Me.mnuFile_Rename.Visible = False
		Me.mnuFile_DelOne.Visible = False
		Me.mnuFile_OpenWithMulti.Visible = False

		'Disable the menus
		Me.mnuEdit_SelByName.Enabled = False
		Me.mnuEdit_SelAll.Enabled = False
		Me.mnuEdit_DeselectAll.Enabled = False
		Me.mnuEdit_Hold.Enabled = False
		Me.mnuEdit_SelBySize.Enabled = False
		Me.mnuEdit_SelByAtrr.Enabled = False
		Me.mnuEdit_SelInvert.Enabled = False
		Me.mnuEdit_AttrSingle.Enabled = False
		Me.mnuEdit_AttrSingle.Visible = True
		Me.mnuEdit_MultiAttrib.Enabled = False
		Me.mnuEdit_MultiAttrib.Visible = False
		Me.mnuDecrypt_File.Visible = False
		Me.mnuEncrypt_File.Visible = False
		Me.mnuExclude.Enabled = False
		Me.mnuSearchInFile.Visible = False

		If System.IO.File.Exists(HoldPath) = True Then
			Me.mnuEdit_Fetch.Enabled = True
			Me.mnuEdit_ClearHold.Enabled = True
			Me.FetchFull = True
		Else
			Me.mnuEdit_Fetch.Enabled = False
			Me.mnuEdit_ClearHold.Enabled = False
			Me.FetchFull = False
		End If

		lvFiles.Refresh()

		'Set the currently selected file as empty
		Me.ManagePath = ""

		'Reset the total size
		Me.lblsize.Text = Me.GetResourceString("msgReady")

		'Reset the number of files
		Me.lblNum.Text = ""
		Me.mnuSaveResults.Enabled = False
		Me.mnuFile_DelTwo.Visible = False
		Me.mnuFile_OpenWith_Editor.Enabled = False
		Me.mnuJoinF.Enabled = False
		Me.mnuSplitF.Enabled = False
	End Sub
#End Region

#End Region

#Region "Context Menu"

	''' <summary>
	''' These context and menu handlers act on ManagePath as set by the selection and click
	''' handlers, so they always target the last single selected item.
	''' </summary>
	Private Sub mnuFile_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_View.Click
		Me.lblsize.Text = Me.GetResourceString("msgReady")

		Me.ViewFile(Me.ManagePath)
	End Sub

	''' <summary>
	''' Only the status text is reset here.
	''' </summary>
	Private Sub mnuFile_OpenWith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_OpenWith.Click
		Me.lblsize.Text = Me.GetResourceString("msgReady")


	End Sub

	Private Sub mnuFile_Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_Rename.Click

		Me.lblsize.Text = Me.GetResourceString("msgReady")
		Me.RenameFile(Me.ManagePath, Nothing)
	End Sub

	Private Sub mnuFile_DelOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_DelOne.Click

		Me.lblsize.Text = Me.GetResourceString("msgReady")
		DelFile(Me.ManagePath, False)
	End Sub

	Private Sub lvFiles_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		If e.KeyCode = Keys.Enter Then
			ViewFile(Me.ManagePath)
		End If
	End Sub

	Private Sub cmnuViewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuViewFile.Click
		Me.ViewFile(Me.ManagePath)
	End Sub

	Private Sub lbFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.ViewFile(Me.ManagePath)
	End Sub

	Private Sub cmnuRenameSingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuRenameSingle.Click
		Me.RenameFile(Me.ManagePath, Nothing)
	End Sub

	Private Sub cmnuDelSingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDelSingle.Click
		Me.DelFile(Me.ManagePath, False)
	End Sub

	Private Sub mnuFile_CFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_CFP.Click
		Try
			If Not Me.ManagePath = "" Then
				' Passing True for the second argument keeps the copied path on the clipboard
				' after the application exits.
				Clipboard.SetDataObject(Me.ManagePath, True)
			Else
				MessageBox.Show(Me.GetResourceString("msgNoSelFile"), GetResourceString("msgNoSelFileTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Me.lblsize.Text = Me.GetResourceString("msgReady")
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub mnuFile_showfld_multi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_showfld_multi.Click
		' Reuses the single-folder handler. This item is visible only when CheckSelectedDirs
		' passed.
		Me.mnuFile_OpenFolder.PerformClick()
	End Sub

#End Region

#Region "Load & Save OpneWith data"

	'Load OpenWith data
	Private Sub LoadOpenWithData()
		Dim i As Integer
		Dim tmpPR As RecentProgram

		Try
			' File number 1 is shared with SaveOpenWithData. Both close it in their exception
			' paths, so a failed read or write does not leave the number open.
			FileOpen(1, settPath, OpenMode.Binary, OpenAccess.Read)
			HasRecent = False
			' Each FileGet reads one fixed-layout RecentProgram record into the next RProgs slot,
			' in file order, until end of file.
			Do While Not EOF(1)
				FileGet(1, tmpPR)
				Me.RProgs(i) = tmpPR
				i += 1
			Loop

			' The number of records read becomes NumOfResent, and HasRecent is True only if at
			' least one was read. An empty file leaves the count at 0.
			Me.NumOfResent = i
			If i > 0 Then Me.HasRecent = True
			FileClose(1)

		Catch ex As Exception
			FileClose(1)
		End Try
	End Sub

	'Save OpenWith Data
	Private Sub SaveOpenWithData()
		Dim Vari As RecentProgram
		Dim i As Integer

		Try
			' Any old file is deleted first, so the binary write that follows contains only the
			' current entries.
			If File.Exists(settPath) = True Then
				File.Delete(settPath)
			End If

			FileOpen(1, settPath, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)

			' Writes slots 0 to NumOfResent - 1 in order, which is the order LoadOpenWithData
			' reads them back. A count of 0 leaves an empty file.
			For i = 0 To Me.NumOfResent - 1
				Vari = CType(Me.RProgs(i), RecentProgram)
				FilePut(1, Vari)
			Next
			FileClose(1)
			Exit Sub

		Catch ex As Exception

			FileClose(1)
		End Try
	End Sub

#End Region

End Class
