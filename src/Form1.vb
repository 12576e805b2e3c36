Imports Find_File.Prt
Imports Find_File.AddlControl
Imports Find_File.Utility
Imports Find_File.IconHandle
Imports Find_File.Icons
Imports Find_File.Hashtables
Imports Find_File.Language
Imports Find_File.Tips
Imports Find_File.IndexS
Imports Find_File.ErrProcessing
Imports System.IO
Imports System.Text.RegularExpressions
Imports Find_File.DataHandlerW
Imports Find_File.Encrypt
Imports Find_File.ThreadRoutines
Imports Find_File.PrintingLib
Imports Find_File.ReadableSize
Imports Find_File.Drawings
Imports System.Threading
Imports System.ComponentModel
Imports Find_File.ProgramsDesc
Imports System.Management
Imports Find_File.ManagedFileMethods
Imports Find_File.ManagedThreading
Imports System.Globalization
Imports System.Collections.Specialized
Imports Microsoft.VisualBasic
Imports Find_File.Win32.Win32W
Imports Find_File.Win32.ExpWB
Imports Find_File.WinShell
Imports Find_File.Win32.SystemLanguage

#Region " MAIN FORM "
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " INITIALIZE "
    ''' <summary>
    ''' The WithEvents controls let handlers attach with Handles clauses. Assigning a new object
    ''' to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents cmnuDelSingle As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Numbered names such as MenuItem4 or MenuItem42 are the only thing that tells these menu
    ''' items apart. A Handles clause refers to its field by name at compile time, so renaming one
    ''' of these fields also means renaming it in every Handles clause that uses it, or the build
    ''' fails.
    ''' </summary>
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Items ending in Multi sit beside Single counterparts such as cmnuDelSingle and
    ''' cmnuCopySingle. Each one is a separate MenuItem object, so enabling or hiding one of a pair
    ''' does nothing to the other.
    ''' </summary>
    Friend WithEvents cmnuOpenWithMulti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_OpenWithMulti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_SpecialSel As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_SelByAtrr As System.Windows.Forms.MenuItem
    Friend WithEvents mnuQT As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuContainingM As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' With an editable drop-down style, a ComboBox returns typed text from Text even when that
    ''' text matches no entry in Items, and SelectedIndex is then -1. The typed search string is
    ''' therefore found in Text, not in SelectedItem.
    ''' </summary>
    Friend WithEvents cboFindStr As System.Windows.Forms.ComboBox
    Friend WithEvents mnuImgInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_showfld_multi As System.Windows.Forms.MenuItem
    Friend WithEvents sepMF As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuRenameSingle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_ClearHold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_DeselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCheckForUpdates As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ShowDialog returns a DialogResult, and FileName and FileNames hold a usable choice only when
    ''' it returns OK. After a cancel they keep whatever value they had before.
    ''' </summary>
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmnuAtrrSingle As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' By default SaveFileDialog asks before overwriting an existing file, because OverwritePrompt
    ''' is True. It never creates or opens the file, so the caller writes to FileName itself.
    ''' </summary>
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuFile_PreviewImage As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuFile_PreviewImage As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_ShowSelection As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_FavDirsPick As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuCopySingle As System.Windows.Forms.MenuItem
    Friend WithEvents lblNum As System.Windows.Forms.Label
    ''' <summary>
    ''' ofSett and sfSett are separate instances from ofd and sfd. Their Filter, InitialDirectory
    ''' and last chosen FileName are therefore kept apart from those of the other two dialogs.
    ''' </summary>
    Friend WithEvents ofSett As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfSett As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuOther As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ListView items must be added, removed or changed on the thread that created the form.
    ''' Code running on a worker thread has to go through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents cmnuMoveMulti As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' In Details view, a ListView maps columns to an item's SubItems by position. The first column
    ''' shows the item's Text and each later column shows the SubItem at the same index, so
    ''' reordering the headers in Columns shifts what each column displays.
    ''' </summary>
    Friend WithEvents chFullPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' CheckBox raises CheckedChanged when Checked is set from code as well as when the user clicks
    ''' it. A handler on it therefore also runs whenever the form sets the box programmatically.
    ''' </summary>
    Friend WithEvents ckbOptimize As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' One ToolTip component serves every control passed to its SetToolTip method. Its Active
    ''' property turns all of those tips on or off at once.
    ''' </summary>
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents chSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmnuMoveSingle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSavePrefs As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmnuSearchFile As System.Windows.Forms.MenuItem
    Friend WithEvents chModif As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuSearchInFile As System.Windows.Forms.MenuItem
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents cmnuCopyMulti As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuSep As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGrid As System.Windows.Forms.MenuItem
    Friend WithEvents lblSpath As System.Windows.Forms.Label
    Friend WithEvents mnuSep As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_5 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuStartConsole As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuCFP As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuOW_Editor As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuDecrypt As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuViewFolder As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuOpenWith As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuViewFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_OpenWith_Editor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_DelOne As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_Rename As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_Quit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_DelTwo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_CFP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_Move As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_OpenWith As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_OpenFolder As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_View As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_SelInvert As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_8 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Selecting every item by setting Selected on each ListViewItem raises SelectedIndexChanged
    ''' once per item. BeginUpdate and EndUpdate suppress repainting during the loop but do not
    ''' suppress those events.
    ''' </summary>
    Friend WithEvents mnuEdit_SelAll As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ProgressBar.Value must stay between Minimum and Maximum. A value outside that range
    ''' raises an ArgumentOutOfRangeException rather than being clamped.
    ''' </summary>
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents cmnuDelMulti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_SelBySize As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_SelByName As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_MultiAttrib As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_AttrSingle As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit_Fetch As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ContextMenu raises Popup just before it is shown. Enabled, Visible and Checked values set
    ''' in a Popup handler are what the user sees, while values set after that appear the next time
    ''' the menu opens.
    ''' </summary>
    Friend WithEvents cmPaths As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuEdit_Hold As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_4 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuFavFolders As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopyPath As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents cmMSelect As System.Windows.Forms.ContextMenu
    Friend WithEvents MmnuOpenW_3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_Favs_Manage As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_FavDirs As System.Windows.Forms.MenuItem
    Friend WithEvents MmnuOpenW_1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_ToClipBoard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_ToD As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile_CopyTo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_ToC As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuJoinMulti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_AddFav As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem42 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The Click of this button is handled on the UI thread. If a long operation blocks that
    ''' thread, the click is not processed until the message loop runs again.
    ''' </summary>
    Friend WithEvents btnCancelTransf As System.Windows.Forms.Button
    Friend WithEvents mnuPath_UPOLV As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath_Browse As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPath As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAM_RemAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAM_RemOld As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveResults As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoMem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem44 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStartConsole As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp_About As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents cboCreated As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem43 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLoadPrefs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOneLev As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A WinForms MenuItem does not toggle its Checked mark when clicked. Code must set Checked,
    ''' and clear it on the other language items, for the mark to move, and RadioCheck only changes
    ''' the shape of the mark.
    ''' </summary>
    Friend WithEvents mnuLang_Invariant As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLang_BG As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLang As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuFavAdd As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuAtrrMulti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReset As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenW_1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileMain As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so lblsize and a reference written as lblSize are
    ''' the same field. A second field whose name differs only by case would not compile.
    ''' </summary>
    Friend WithEvents lblsize As System.Windows.Forms.Label
    Friend WithEvents MenuItem50 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDecrypt_File As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem59 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem61 As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mnuFeedBack As System.Windows.Forms.MenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mnuEncrypt_File As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem65 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBGHELP As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuCD_C As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEncryptH As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem71 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem73 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuManageFav As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem72 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem76 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem77 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSplitF As System.Windows.Forms.MenuItem
    Friend WithEvents ckbInclude As System.Windows.Forms.CheckBox
    Friend WithEvents mnuJoinF As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSplit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem78 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExclude As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows.Forms.Timer raises Tick on the UI thread through the message loop. A busy UI
    ''' thread delays the tick, and the handler can touch controls directly.
    ''' </summary>
    Friend WithEvents tClearSpath As System.Windows.Forms.Timer
    Friend WithEvents mnuWeb As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLicense As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents cdc As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu appears on a form only after it is assigned to the form's Menu property. A form
    ''' shows at most one MainMenu at a time.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuCD_ClipB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCD_D As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem89 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem88 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuItem87 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' FolderBrowserDialog returns the chosen folder in SelectedPath after OK. Setting SelectedPath
    ''' before ShowDialog preselects that folder in the tree.
    ''' </summary>
    Friend WithEvents BrowseF As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents MenuItem86 As System.Windows.Forms.MenuItem
    Friend WithEvents cdd As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ContextMenu.SourceControl reports the control the menu was opened over. This lets a handler
    ''' shared by several menu items find its target control without a separate field.
    ''' </summary>
    Friend WithEvents cmFileActions As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem85 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem82 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ColumnHeader belongs to lvFiles only after it is added to the Columns collection. Until
    ''' then its Index is -1.
    ''' </summary>
    Friend WithEvents chFileName As System.Windows.Forms.ColumnHeader

    Private BG As CultureInfo
    ''' <summary>
    ''' Being Public, this field can be read or replaced by other classes. A CultureInfo passed to
    ''' ToString or Parse controls date, number and decimal-separator formats, but assigning this
    ''' field does not change the culture of any thread.
    ''' </summary>
    Public currentCulture As CultureInfo
    ''' <summary>
    ''' A Date field holds DateTime.MinValue, midnight on 1 January of year 1, until it is assigned.
    ''' Any comparison therefore treats the unassigned value as older than every real file time.
    ''' </summary>
    Private FileDate As Date
    Private FileCreated As DateCreated
    Private rr As Resources.ResourceReader
    Private err As ErrorReprt
    Private Test_Buffer As Boolean
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. The VB = operator treats Nothing as
    ''' equal to an empty string, but calling Length, Trim or any other member on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Private m_PrvStr As String
    Private m_PSTaken As Boolean
    Private PressedKey As Boolean

    Private NewText As String
    Private SettingsExt As String
    Private AutomaticThreadControl As Boolean
    Private IXS As IndexService
    Private Selecting As Boolean
    Private ListClicked As Boolean

    ''' <summary>
    ''' Thread-count constants, from 35 down to 3. The largest, 35, equals the number of
    ''' MT_Event fields declared below. Adding a larger count here leaves no matching event
    ''' field.
    ''' </summary>
    Private Const ThreadNum_35 As Integer = 35
    Private Const ThreadNum_30 As Integer = 30
    Private Const ThreadNum_25 As Integer = 25
    Private Const ThreadNum_20 As Integer = 20
    Private Const ThreadNum_15 As Integer = 15
    Private Const ThreadNum_10 As Integer = 10
    Private Const ThreadNum As Integer = 5
    Private Const ThreadNum_3 As Integer = 3

    Private CBS As Integer
    Private temThredNum As Integer
    Private BeforeFName As String

    ''' <summary>
    ''' FileInfo caches length, times and attributes on first access and does not see later changes
    ''' on disk until Refresh is called. A FileInfo for a missing file still constructs: Exists is
    ''' then False and reading Length throws FileNotFoundException.
    ''' </summary>
    Private fileList As FileInfo()
    ''' <summary>
    ''' Arrays have a fixed length and start as Nothing. ReDim Preserve copies the whole array on
    ''' each call, so growing an array one element at a time costs time in proportion to its length
    ''' every time.
    ''' </summary>
    Private sFileList As String()
    ''' <summary>
    ''' ArrayList stores Object, so items need a cast on the way out. Like StringCollection, it
    ''' is not synchronized for use from several threads.
    ''' </summary>
    Private drs As ArrayList
    ''' <summary>
    ''' A plain Boolean field has no memory barrier. If one thread sets it while another polls it in
    ''' a loop, the polling thread is certain to see the change only when access is ordered, for
    ''' example by SyncLock or by Volatile.Read and Volatile.Write.
    ''' </summary>
    Private stopSrch As Boolean
    Private TempPath As String
    Private Extention As String
    Public ManagePath As String
    Private NameInx As Integer
    ''' <summary>
    ''' Integer fields start at 0. VB checks Integer arithmetic by default, so a count that goes
    ''' past Integer.MaxValue (2,147,483,647) raises OverflowException instead of wrapping around.
    ''' </summary>
    Private NumOfFiles As Integer
    Private NumOfResent As Integer
    Private Time As Integer
    Private ViewStat As Boolean
    ''' <summary>
    ''' Inside this class the unqualified name Reset binds to this field, because VB ignores case
    ''' and finds class members before imported modules. Microsoft.VisualBasic's FileSystem.Reset
    ''' must therefore be called by its qualified name here.
    ''' </summary>
    Private RESET As Boolean
    Private NameInds As ArrayList
    Private NumOfMulti As Integer
    ''' <summary>
    ''' StringCollection keeps insertion order and accepts duplicates and Nothing. Contains
    ''' compares case-sensitively. It is not synchronized, so use from more than one thread
    ''' needs a lock, for example on its SyncRoot.
    ''' </summary>
    Private FoundFiles As StringCollection
    Private OriginalFName As String
    Private popUp As Boolean
    Private AutoSelect As Boolean

    Private spla As Spalsh 'Splash form
    Private MultiSelect As Boolean
    Private DataTransfer As Boolean
    Private CancelTransfer As Boolean
    Private ShowTTips As Boolean
    Private Perform_UI_Enable As Boolean
    Private MoverActivate As Boolean

    ''' <summary>
    ''' RProgs is a public array and RProg a single public instance of the same type. Other classes
    ''' can replace either reference directly, without going through this form.
    ''' </summary>
    Public RProgs As RecentProgram()
    Public RProg As RecentProgram

    ''' <summary>
    ''' Each path string is Nothing until it is set. IO.Path.Combine adds a directory separator
    ''' between parts only when one is needed, which plain string concatenation does not do.
    ''' </summary>
    Private settPath As String
    Private ItemsPath As String
    Private PrefsPath As String
    Private FormLocPath As String
    Private FavoritesPath As String
    Private HoldPath As String
    Private BatD As String
    Private InitFile As String
    Private ConsolePath As String
    Private IndexPath As String

    Private WebSite As String
    Private HasRecent As Boolean
    Private SEARCH As Boolean
    Private Restarted As Boolean
    Private FetchFull As Boolean
    ''' <summary>
    ''' Paths, UsedPaths and FUllPath are three separate StringCollection fields. Each starts as
    ''' Nothing and must be created with New before Add or Count can be used on it.
    ''' </summary>
    Private Paths As StringCollection
    Private UsedPaths As StringCollection
    ''' <summary>
    ''' VB's \ truncates, so 7 \ 2 = 3. The / operator gives a Double, and assigning it to an
    ''' Integer uses banker's rounding: 7 / 2 = 3.5 becomes 4 and 5 / 2 = 2.5 becomes 2. Dividing by
    ''' a zero Integer with \ throws DivideByZeroException.
    ''' </summary>
    Private DirsPerThread As Integer
    Private RemainingTh As Integer
    Private PathNum As Integer
    Private StartPathInd As Integer
    Private EndPathInd As Integer
    Private EnableNum As Integer

    'Declare events to wait for
    Private MT_Event1 As AutoResetEvent
    ''' <summary>
    ''' MT_Event1 to MT_Event35 are AutoResetEvent objects. Each Set lets exactly one waiting
    ''' thread through and then resets by itself. A Set with no thread waiting stays signalled
    ''' until the next wait consumes it, so one Set is never seen by two waits.
    ''' </summary>
    Private MT_Event2 As AutoResetEvent
    ''' <summary>
    ''' Each of these fields is Nothing until a New AutoResetEvent is assigned to it, and WaitOne or
    ''' Set on Nothing throws NullReferenceException. An event created with True starts signalled,
    ''' so the first wait on it passes at once.
    ''' </summary>
    Private MT_Event3 As AutoResetEvent
    Private MT_Event4 As AutoResetEvent
    Private MT_Event5 As AutoResetEvent
    Private MT_Event6 As AutoResetEvent
    Private MT_Event7 As AutoResetEvent
    Private MT_Event8 As AutoResetEvent
    Private MT_Event9 As AutoResetEvent
    Private MT_Event10 As AutoResetEvent
    Private MT_Event11 As AutoResetEvent
    Private MT_Event12 As AutoResetEvent
    Private MT_Event13 As AutoResetEvent
    Private MT_Event14 As AutoResetEvent
    Private MT_Event15 As AutoResetEvent
    Private MT_Event16 As AutoResetEvent
    Private MT_Event17 As AutoResetEvent
    Private MT_Event18 As AutoResetEvent
    Private MT_Event19 As AutoResetEvent
    Private MT_Event20 As AutoResetEvent
    Private MT_Event21 As AutoResetEvent
    Private MT_Event22 As AutoResetEvent
    Private MT_Event23 As AutoResetEvent
    Private MT_Event24 As AutoResetEvent
    Private MT_Event25 As AutoResetEvent
    Private MT_Event26 As AutoResetEvent
    Private MT_Event27 As AutoResetEvent
    Private MT_Event28 As AutoResetEvent
    Private MT_Event29 As AutoResetEvent
    Private MT_Event30 As AutoResetEvent
    Private MT_Event31 As AutoResetEvent
    Private MT_Event32 As AutoResetEvent
    Private MT_Event33 As AutoResetEvent
    Private MT_Event34 As AutoResetEvent
    ''' <summary>
    ''' WaitHandle.WaitAll and WaitAny accept at most 64 handles, so all 35 events fit in one call.
    ''' WaitAll with several handles throws NotSupportedException on a thread in a single-threaded
    ''' apartment, as a WinForms UI thread normally is.
    ''' </summary>
    Private MT_Event35 As AutoResetEvent

    ''' <summary>
    ''' These are plain fields with no locking of their own. If several threads change
    ''' SecondaryThreads, += is a separate read and write and can lose updates, while
    ''' Interlocked.Increment is atomic.
    ''' </summary>
    Private inWaitProc2 As Boolean
    Private SecondaryThreads As Integer
    ''' <summary>
    ''' There is one TaskInfo array per thread-count constant, with the same suffix. The
    ''' unsuffixed TaskInfos pairs by name with the unsuffixed ThreadNum, which is 5.
    ''' </summary>
    Private TaskInfos As TaskInfo()
    ''' <summary>
    ''' Each TaskInfo array starts as Nothing, and the declaration fixes no size. Whatever code
    ''' creates an array decides its length, including whether it matches the thread count with the
    ''' same suffix.
    ''' </summary>
    Private TaskInfos_30 As TaskInfo()
    Private TaskInfos_35 As TaskInfo()
    Private TaskInfos_25 As TaskInfo()
    Private TaskInfos_20 As TaskInfo()
    Private TaskInfos_15 As TaskInfo()
    Private TaskInfos_10 As TaskInfo()
    Private TaskInfos_3 As TaskInfo()
    Private frmP As frmPref
    Public Grid As Boolean
    Public Web As Boolean
    ''' <summary>
    ''' Grid, Web and Tips are public Booleans that start as False. Inside this class the name Tips
    ''' resolves to this field before the imported Find_File.Tips, so the import has to be written
    ''' in full wherever the two would clash.
    ''' </summary>
    Public Tips As Boolean

    Public GP As Preferences
    Private TM As ThreadMethods
    Private FindWhat As String
    Private FilesOnlyPath As String
    Private OptimizedSrch As Boolean
    Private USeFilesOnlyPath As Boolean
    Private ExactWord As Boolean
    ''' <summary>
    ''' Byte holds only 0 to 255. Assigning a larger Integer raises an OverflowException unless
    ''' integer overflow checks are turned off for the project.
    ''' </summary>
    Private MaxThreads As Byte
    Public FL As UserForm
    Private xEW As Integer
    Private yEW As Integer
    Private wEW As Integer
    Private hEW As Integer
    ''' <summary>
    ''' The odd capitals in FUllPath do not matter to VB: FullPath, fullpath and FUllPath all name
    ''' this field. It is a different field from the column header chFullPath.
    ''' </summary>
    Private FUllPath As StringCollection
    Private BeforeText As String
    Private FullFindWhat As String
    ''' <summary>
    ''' An Object array can hold any type. Value types such as Integer or Boolean are boxed when
    ''' stored, and reading one back needs CType or DirectCast to its real type.
    ''' </summary>
    Private ExtBU As Object()
    Private All As Boolean
    Private rp As EditPaths
    Private none As String
    Private FoundPattern As String
    Private cmPathIsPopped As Boolean

    Private mJustFinished As Boolean 'Files just finished search
    Private FindSelection As TextSelection

    Private Favorites As ArrayList

    Private mFilePattern As String
    Private mDirPattern As String
    Private mSizePattern As String
    Private mDatePattren As String

    ''' <summary>
    ''' Regex.Match never returns Nothing, even when nothing matched. Test Success before reading
    ''' Index, Length or Groups, and use NextMatch to walk later matches in the same input.
    ''' </summary>
    Private FilePart As Match
    Private Splitting As Boolean
    Private Joining As Boolean
    Private mNewSearch As Boolean

    ''' <summary>
    ''' A String array's last index is Length - 1, for example 2 for three files. UBound returns -1
    ''' for an empty array and throws if the array is Nothing.
    ''' </summary>
    Private OpFiles As String()
    Private RemovingFiles As Boolean

    ''' <summary>
    ''' A StringCollection keeps its own Count, apart from the separate mUserPatternsCount field.
    ''' The two values agree only when every Add and Remove on the collection also updates the
    ''' Integer.
    ''' </summary>
    Private mUserPatterns As StringCollection
    Private mUserPatternsCount As Integer
    ''' <summary>
    ''' Const, so this upper bound is fixed at compile time and cannot be changed from
    ''' preferences.
    ''' </summary>
    Private Const mMaxUserPatterns As Integer = 35

    ''' <summary>
    ''' Components that are not controls, such as a Timer or a ToolTip, are not in the form's
    ''' Controls collection. Disposing the form reaches them only through this container, and only
    ''' if they were added to it, since disposing an IContainer disposes everything it holds.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Private ShowWarning As Boolean
    ''' <summary>
    ''' Both fields start as Nothing. IO.Path.GetFileName returns the part after the last directory
    ''' separator, so a path such as a\b\c.txt gives c.txt.
    ''' </summary>
    Private fileToDownload As String
    Private downloadPath As String

#End Region

End Class

#End Region
