' Searches one text file line by line with a regular expression typed into a combo box, and lists
' each matching line with its number. The file is read into the result box only on the first
' search that loads it. Later searches reuse that text and only reset its colouring. Choosing a
' listed result turns that line red and scrolls to it, and PreviosIndex and PreviousLen remember
' the range so it can be turned black again. Status messages come from GetString, while control
' captions are set once by TranslateUI in the constructor.
#Region "Imports"

Imports System.IO
Imports System.Resources
Imports System.Text
Imports System.Windows
Imports System.Text.RegularExpressions
Imports System.Drawing.Printing
Imports System.ComponentModel

#End Region

''' <summary>Summary description for frmFindInFile.</summary>
Public Class frmFindInFile

	Public Sub New(ByVal aFile As String,ByVal culture As Globalization.CultureInfo)
		MyBase.New
		
		'This call is required by the Windows Form Designer.
		InitializeComponent
		
		'Add any initialization after the InitializeComponent() call.
		mFile = aFile
		' TranslateUI replaces the title from resources, so the file name must be appended after
		' it, as done two lines below.
		TranslateUI(culture)
		c = culture
		Me.Text = Me.Text & " - " & Path.GetFileName(mFile)
	End Sub
	
	''' <summary>
	''' Only the arrow and page keys count as input keys, and txtResult_KeyDown uses this to let
	''' them move the caret while other keys are swallowed. Because callers pass KeyCode, which
	''' holds no modifiers, Shift+Up passes too.
	''' </summary>
	Protected Overrides Function IsInputKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
		Dim res As Boolean = False
		
		If (keyData = Keys.Up Or keyData = Keys.Down Or keyData = Keys.Left Or keyData = Keys.Right Or keyData = Keys.PageUp OrElse keyData = Keys.PageDown) Then res = True
		
		Return res
	End Function
	
	Private mFile As String = String.Empty
	Private mText As String = String.Empty
	''' <summary>
	''' Set while SearchText fills the list. lvResults_SelectedIndexChanged ignores selections then,
	''' since DoEvents inside the search loop can raise that event.
	''' </summary>
	Dim mHasSearch As Boolean = False
	''' <summary>
	''' True once the file text has been loaded into txtResult. While it is False, each search calls
	''' LoadFile again.
	''' </summary>
	Private mSearchedOnce As Boolean = False
	Private mSearchText As String = String.Empty
	Private mPatern As String = String.Empty
	''' <summary>
	''' Start and length of the line last coloured red, so the next selection can turn it black
	''' again. On the first selection the range is 0, 0.
	''' </summary>
	Private PreviosIndex As Integer = 0
	Private PreviousLen As Integer = 0
	
	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close
	End Sub
	
	Private Sub cboText_LostFocus(ByVal sender As Object,ByVal e As System.EventArgs) Handles cboText.LostFocus
		Me.AcceptButton = Nothing
	End Sub
	
	''' <summary>
	''' Enter runs the search only while the combo box has focus, and LostFocus removes this again.
	''' </summary>
	Private Sub cboText_Enter(ByVal sender As Object,ByVal e As System.EventArgs) Handles cboText.Enter
		Me.AcceptButton = Me.btnSearch
	End Sub
	
	''' <summary>
	''' The text is first stored in the history. gb1 is disabled during the search so the options
	''' cannot change while lines are scanned.
	''' </summary>
	Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
		AddCurrent
		gb1.Enabled = False
		
		Try
			
			' Later searches reuse the loaded text and only turn the whole box black, clearing the
			' previous red highlight.
			If mSearchedOnce Then
				
				txtResult.Select
				txtResult.SelectAll
				txtResult.SelectionColor = Color.Black
				txtResult.Select(0, 0)
				lvResults.Select
				
				mSearchText = String.Intern(cboText.Text)
				
				SearchText(mSearchText)
				
			Else
				' If loading fails, mSearchedOnce stays False, so the next click tries to load the
				' file again.
				LoadFile
				
				mSearchText = String.Intern(cboText.Text)
				
				SearchText(mSearchText)
			End If
			
			gb1.Enabled = True
			cboText.Select
			cboText.SelectAll
			
		Catch ex as Exception
			' An error of the search, such as a text that is no valid regular expression, is shown.
			mHasSearch = False
			lblStatus.ForeColor = Color.Red
			lblStatus.Text = ex.Message
			gb1.Enabled = True
		End Try
		
	End Sub
	
	''' <summary>
	''' Inserts the text at the top of the history only once, so a repeated search text keeps its
	''' old position.
	''' </summary>
	Private Sub AddCurrent
		If Not cboText.Items.Contains(cboText.Text) Then
			cboText.Items.Insert(0, cboText.Text)
		End If
		mSearchText = cboText.Text
	End Sub
	
	Private Sub LoadFile
		
		If Not File.Exists(mFile) Then
			
			lblStatus.ForeColor = Color.Red
			lblStatus.Text = GetString("FindInFile.FileNotExsists", c)
			Return
			
		End If
		
		
		Dim sr As StreamReader = File.OpenText(mFile)
		
		If Not sr.BaseStream.CanRead Then
			
			lblStatus.ForeColor = Color.Red
			lblStatus.Text = GetString("FindInFile.CouldNotReadFile", c)
			Application.DoEvents
			Return
			
		End If
		
		Try
			mText = sr.ReadToEnd
			sr.Close
			txtResult.Text = mText
			mSearchedOnce = True
		Catch ex as Exception
			sr.Close
			lblStatus.ForeColor = Color.Red
			lblStatus.Text = GetString("FindInFile.CouldNotLoadFile", c)
			Application.DoEvents
			mSearchedOnce = False
		End Try
		
	End Sub
	
	''' <summary>
	''' The pattern is matched against each line of txtResult separately, so a match never spans
	''' lines. cnt counts from 1, so an item's text is the line number padded to five digits, and
	''' the 42nd line becomes "00042". An invalid pattern makes Regex.IsMatch throw, and
	''' btnSearch_Click catches that.
	''' </summary>
	Private Sub SearchText(ByVal aSearchT As String)
		Dim cnt As Integer = 0
		Dim lvi As ListViewItem
		
		Dim line As String
		Dim found As Boolean = False
		
		mHasSearch = True
		
		lblStatus.ForeColor = Color.DarkGray
		lblStatus.Text = GetString("FindInFile.Searching", c)
		
		lvResults.Items.Clear
		
		If chbWholeWord.Checked Then
			' Whole-word mode wraps the pattern in \b anchors. For example, "cat" becomes
			' "\bcat\b", which does not match inside "concat".
			aSearchT = "\b" & aSearchT & "\b"
		End If
		
		If chbIC.Checked Then
			' RegexOptions.IgnoreCase below does the case folding; lower-casing the pattern would
			' change escapes such as \D or \W.
			
			If aSearchT <> "" Then 
				String.Intern(aSearchT)
			End If
			
			For Each line In txtResult.Lines
				cnt = cnt + 1
				If Regex.IsMatch(line, aSearchT, RegexOptions.IgnoreCase Or RegexOptions.Singleline) Then
					lvi = New ListViewItem(String.Format("{0:00000}", cnt))
					lvi.SubItems.Add(line)
					lvResults.Items.Add(lvi)
					' DoEvents keeps the form responsive while long files are scanned, which is
					' why mHasSearch guards the selection handler.
					Application.DoEvents()
					found = True
				End If
			Next
		Else
			If aSearchT <> "" Then 
				String.Intern(aSearchT)
			End If
			
			For Each line In txtResult.Lines
				cnt = cnt + 1
				If Regex.IsMatch(line, aSearchT, RegexOptions.Singleline) Then
					lvi = New ListViewItem(String.Format("{0:00000}", cnt))
					lvi.SubItems.Add(line)
					lvResults.Items.Add(lvi)
					Application.DoEvents()
					found = True
				End If
			Next
		End If
		
		mHasSearch = False
		If found Then
			lblStatus.ForeColor = Color.RoyalBlue
			' The "Found" text carries a %1 placeholder, which is replaced by the number of listed
			' lines.
			lblStatus.Text = GetString("FindInFile.Found", c).Replace("%1", lvResults.Items.Count.ToString)
		Else
			lblStatus.ForeColor = Color.Red
			lblStatus.Text = GetString("FindInFile.NoMatch", c)
		End If
	End Sub
	
	Private Sub lvResults_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvResults.SelectedIndexChanged
		If mHasSearch Then Return
		If lvResults.SelectedItems.Count > 0 Then
			txtResult.Focus
			txtResult.Select
			' Turns the previously highlighted range back to black before the new line is
			' coloured.
			txtResult.Select(PreviosIndex, PreviousLen)
			txtResult.SelectionColor = Color.Black
			' The matched line is found by its number, after the line breaks before it, so an equal
			' text in an earlier line or an empty line is not taken for it.
			Dim allText As String = txtResult.Text
			PreviosIndex = 0
			For n As Integer = 2 To CInt(lvResults.SelectedItems(0).Text)
				PreviosIndex = allText.IndexOf(vbLf, PreviosIndex) + 1
			Next
			' The highlight length is the listed line's length, taken from the second column.
			PreviousLen = lvResults.SelectedItems(0).SubItems(1).Text.Length
			txtResult.Select(PreviosIndex, PreviousLen)
			txtResult.SelectionColor = Color.Red
			txtResult.ScrollToCaret
			lvResults.Select
		End If
		
	End Sub
	
	Private Sub cboText_TextChanged(ByVal sender As Object,ByVal e As System.EventArgs) Handles cboText.TextChanged
		Me.AcceptButton = Me.btnSearch
		' An empty text disables the search button, so a search is never started with an empty
		' pattern.
		If cboText.Text = "" Then
			btnSearch.Enabled = False
		Else
			btnSearch.Enabled = True
		End If
	End Sub
	
	Private Sub txtResult_KeyDown(ByVal sender As Object,ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtResult.KeyDown
		' Keys other than the arrow and page keys are marked handled, and KeyPress swallows typed
		' characters. The text can therefore be navigated and selected but not edited.
		If Not IsInputKey(e.KeyCode) Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub TranslateUI(culture As System.Globalization.CultureInfo)
		Dim m_ResourceManager As System.Resources.ResourceManager = New System.Resources.ResourceManager(Me.GetType())
		' The two True arguments let the set be loaded if needed and fall back to parent cultures,
		' so a regional culture can use its language's resources.
		Dim m_ResourceSet As System.Resources.ResourceSet = m_ResourceManager.GetResourceSet(culture, True, True)
		Me.Text = m_ResourceSet.GetString("$this.Text")
		gb1.Text = m_ResourceSet.GetString("gb1.Text")
		btnClose.Text = m_ResourceSet.GetString("btnClose.Text")
		btnSearch.Text = m_ResourceSet.GetString("btnSearch.Text")
		chLine.Text = m_ResourceSet.GetString("chLine.Text")
		chText.Text = m_ResourceSet.GetString("chText.Text")
		lblStatus.Text = m_ResourceSet.GetString("lblStatus.Text")
		mnuCopy.Text = m_ResourceSet.GetString("mnuCopy.Text")
		mnuSelAll.Text = m_ResourceSet.GetString("mnuSelAll.Text")
		chbIC.Text = m_ResourceSet.GetString("chbIC.Text")
		chbWholeWord.Text = m_ResourceSet.GetString("chbWholeWord.Text")
	End Sub
	
	Private c As Globalization.CultureInfo
	
	''' <summary>
	''' Looks up aKey in an embedded resources file chosen by the two-letter language name of
	''' aCulture. Only "bg" and "iv" have such a file, and any other language gives "". Entries are
	''' read one by one until the key matches, and any exception while opening or reading also gives
	''' "".
	''' </summary>
	Public Function GetString(ByVal aKey As String, ByVal aCulture As Globalization.CultureInfo) As String
		Dim resourceString As String
		
		If aCulture.Equals(Nothing) Then
			
			Return ""
			
		End If
		
		Dim lockObject As Object = New Object
		Dim language As String
		
		SyncLock (lockObject)
			language = aCulture.TwoLetterISOLanguageName
			Try
				Dim resourceStream As Stream
				
				Select Case language
					Case "bg"
						resourceStream = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType, "bg.misc.resources")
					Case "iv"
						resourceStream = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType, "iv.misc.resources")
					Case Else
						Return ""
				End Select
				
				Dim reader As ResourceReader = New ResourceReader(resourceStream)
				
				Dim entry As DictionaryEntry
				Dim [enum] As System.Collections.IDictionaryEnumerator = reader.GetEnumerator
				
				While [enum].MoveNext
					entry = [enum].Current
					If entry.Key = aKey Then
						resourceString = entry.Value.ToString
						Return resourceString
					End If
				End While
				
				reader.Close
			Catch ex As Exception
				Return ""
			End Try
		End SyncLock
		
		Return resourceString
	End Function
	
	Private Sub txtResult_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResult.KeyPress
		e.Handled = True
	End Sub
	
	Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
		' Copies only the selected part of the result box.
		Clipboard.SetDataObject(txtResult.SelectedText)
	End Sub
	
	Private Sub mnuSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelAll.Click
		txtResult.Focus
		txtResult.SelectAll
	End Sub
	
	Private Sub txtResult_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txtResult.LinkClicked
		Try
			' Links detected in the text are opened with the shell, and a failure to start one is
			' ignored.
			Diagnostics.Process.Start(e.LinkText)
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Escape closes the form. The same check is repeated for cboText, txtResult and lvResults so
	''' it works whichever of them has focus.
	''' </summary>
	Private Sub frmFindInFile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
		If e.KeyCode = Keys.Escape Then
			Close
		End If
	End Sub
	
	Private Sub cboText_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboText.KeyUp
		If e.KeyCode = Keys.Escape Then
			Close
		End If
	End Sub
	
	Private Sub txtResult_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtResult.KeyUp
		If e.KeyCode = Keys.Escape Then
			Close
		End If
	End Sub
	
	Private Sub lvResults_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvResults.KeyUp
		If e.KeyCode = Keys.Escape Then
			Close
		End If
	End Sub
	
End Class
