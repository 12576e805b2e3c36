Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    'Windows Form Designer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFileMain = New System.Windows.Forms.MenuItem
        Me.mnuReset = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.mnuFile_View = New System.Windows.Forms.MenuItem
        Me.mnuFile_PreviewImage = New System.Windows.Forms.MenuItem
        Me.mnuFile_OpenFolder = New System.Windows.Forms.MenuItem
        Me.mnuFile_OpenWith = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_1 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_2 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_3 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_4 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_5 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_6 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_7 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_8 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_9 = New System.Windows.Forms.MenuItem
        Me.MmnuOpenW_10 = New System.Windows.Forms.MenuItem
        Me.MmnuSep = New System.Windows.Forms.MenuItem
        Me.mnuFile_OpenWith_Editor = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuFile_Move = New System.Windows.Forms.MenuItem
        Me.mnuFile_CopyTo = New System.Windows.Forms.MenuItem
        Me.mnuFile_Rename = New System.Windows.Forms.MenuItem
        Me.mnuFile_DelOne = New System.Windows.Forms.MenuItem
        Me.mnuFile_DelTwo = New System.Windows.Forms.MenuItem
        Me.MenuItem42 = New System.Windows.Forms.MenuItem
        Me.mnuFile_CFP = New System.Windows.Forms.MenuItem
        Me.mnuSearchInFile = New System.Windows.Forms.MenuItem
        Me.mnuDecrypt_File = New System.Windows.Forms.MenuItem
        Me.mnuEncrypt_File = New System.Windows.Forms.MenuItem
        Me.sepMF = New System.Windows.Forms.MenuItem
        Me.mnuFile_OpenWithMulti = New System.Windows.Forms.MenuItem
        Me.mnuFile_showfld_multi = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuFile_Quit = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuEdit_Hold = New System.Windows.Forms.MenuItem
        Me.mnuEdit_Fetch = New System.Windows.Forms.MenuItem
        Me.mnuEdit_ClearHold = New System.Windows.Forms.MenuItem
        Me.MenuItem50 = New System.Windows.Forms.MenuItem
        Me.mnuEdit_AttrSingle = New System.Windows.Forms.MenuItem
        Me.mnuEdit_MultiAttrib = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuJoinF = New System.Windows.Forms.MenuItem
        Me.mnuSplitF = New System.Windows.Forms.MenuItem
        Me.MenuItem61 = New System.Windows.Forms.MenuItem
        Me.mnuEdit_SelAll = New System.Windows.Forms.MenuItem
        Me.mnuEdit_DeselectAll = New System.Windows.Forms.MenuItem
        Me.mnuEdit_SelInvert = New System.Windows.Forms.MenuItem
        Me.mnuExclude = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuEdit_ShowSelection = New System.Windows.Forms.MenuItem
        Me.mnuEdit_SpecialSel = New System.Windows.Forms.MenuItem
        Me.mnuEdit_SelByName = New System.Windows.Forms.MenuItem
        Me.mnuEdit_SelBySize = New System.Windows.Forms.MenuItem
        Me.mnuEdit_SelByAtrr = New System.Windows.Forms.MenuItem
        Me.mnuPath = New System.Windows.Forms.MenuItem
        Me.mnuPath_Browse = New System.Windows.Forms.MenuItem
        Me.mnuPath_UPOLV = New System.Windows.Forms.MenuItem
        Me.mnuPath_AddFav = New System.Windows.Forms.MenuItem
        Me.mnuCopyPath = New System.Windows.Forms.MenuItem
        Me.MenuItem59 = New System.Windows.Forms.MenuItem
        Me.mnuPath_ToC = New System.Windows.Forms.MenuItem
        Me.mnuPath_ToD = New System.Windows.Forms.MenuItem
        Me.mnuPath_ToClipBoard = New System.Windows.Forms.MenuItem
        Me.MenuItem77 = New System.Windows.Forms.MenuItem
        Me.mnuPath_FavDirs = New System.Windows.Forms.MenuItem
        Me.mnuPath_Favs_Manage = New System.Windows.Forms.MenuItem
        Me.mnuPath_FavDirsPick = New System.Windows.Forms.MenuItem
        Me.MenuItem76 = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuPreferences = New System.Windows.Forms.MenuItem
        Me.mnuOther = New System.Windows.Forms.MenuItem
        Me.mnuSavePrefs = New System.Windows.Forms.MenuItem
        Me.mnuLoadPrefs = New System.Windows.Forms.MenuItem
        Me.MenuItem87 = New System.Windows.Forms.MenuItem
        Me.MenuItem44 = New System.Windows.Forms.MenuItem
        Me.mnuStartConsole = New System.Windows.Forms.MenuItem
        Me.MenuItem89 = New System.Windows.Forms.MenuItem
        Me.mnuSaveResults = New System.Windows.Forms.MenuItem
        Me.mnuAutoMem = New System.Windows.Forms.MenuItem
        Me.mnuAM_RemOld = New System.Windows.Forms.MenuItem
        Me.mnuAM_RemAll = New System.Windows.Forms.MenuItem
        Me.MenuItem82 = New System.Windows.Forms.MenuItem
        Me.mnuLang = New System.Windows.Forms.MenuItem
        Me.mnuLang_BG = New System.Windows.Forms.MenuItem
        Me.mnuLang_Invariant = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuBGHELP = New System.Windows.Forms.MenuItem
        Me.mnuQT = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuFeedBack = New System.Windows.Forms.MenuItem
        Me.mnuLicense = New System.Windows.Forms.MenuItem
        Me.mnuWeb = New System.Windows.Forms.MenuItem
        Me.mnuCheckForUpdates = New System.Windows.Forms.MenuItem
        Me.MenuItem71 = New System.Windows.Forms.MenuItem
        Me.mnuHelp_About = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem72 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem86 = New System.Windows.Forms.MenuItem
        Me.cdd = New System.Windows.Forms.MenuItem
        Me.cdc = New System.Windows.Forms.MenuItem
        Me.mnuImgInfo = New System.Windows.Forms.MenuItem
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmFileActions = New System.Windows.Forms.ContextMenu
        Me.cmnuViewFile = New System.Windows.Forms.MenuItem
        Me.cmnuDecrypt = New System.Windows.Forms.MenuItem
        Me.cmnuFile_PreviewImage = New System.Windows.Forms.MenuItem
        Me.cmnuOpenWith = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_1 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_2 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_3 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_4 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_5 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_6 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_7 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_8 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_9 = New System.Windows.Forms.MenuItem
        Me.mnuOpenW_10 = New System.Windows.Forms.MenuItem
        Me.mnuSep = New System.Windows.Forms.MenuItem
        Me.cmnuOW_Editor = New System.Windows.Forms.MenuItem
        Me.cmnuViewFolder = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnuGrid = New System.Windows.Forms.MenuItem
        Me.cmnuMoveSingle = New System.Windows.Forms.MenuItem
        Me.cmnuCopySingle = New System.Windows.Forms.MenuItem
        Me.cmnuRenameSingle = New System.Windows.Forms.MenuItem
        Me.cmnuDelSingle = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.cmnuTools = New System.Windows.Forms.MenuItem
        Me.cmnuCFP = New System.Windows.Forms.MenuItem
        Me.MenuItem85 = New System.Windows.Forms.MenuItem
        Me.cmnuStartConsole = New System.Windows.Forms.MenuItem
        Me.mnuSplit = New System.Windows.Forms.MenuItem
        Me.cmnuSearchFile = New System.Windows.Forms.MenuItem
        Me.mnuEncryptH = New System.Windows.Forms.MenuItem
        Me.MenuItem88 = New System.Windows.Forms.MenuItem
        Me.cmnuAtrrSingle = New System.Windows.Forms.MenuItem
        Me.ckbInclude = New System.Windows.Forms.CheckBox
        Me.BrowseF = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboFindStr = New System.Windows.Forms.ComboBox
        Me.lblNum = New System.Windows.Forms.Label
        Me.cboCreated = New System.Windows.Forms.ComboBox
        Me.lblSpath = New System.Windows.Forms.Label
        Me.cmPaths = New System.Windows.Forms.ContextMenu
        Me.mnuCD_C = New System.Windows.Forms.MenuItem
        Me.mnuCD_D = New System.Windows.Forms.MenuItem
        Me.mnuCD_ClipB = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem43 = New System.Windows.Forms.MenuItem
        Me.mnuOneLev = New System.Windows.Forms.MenuItem
        Me.MenuItem78 = New System.Windows.Forms.MenuItem
        Me.cmnuFavAdd = New System.Windows.Forms.MenuItem
        Me.cmnuFavFolders = New System.Windows.Forms.MenuItem
        Me.mnuManageFav = New System.Windows.Forms.MenuItem
        Me.MenuItem73 = New System.Windows.Forms.MenuItem
        Me.ckbOptimize = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.lblTime = New System.Windows.Forms.Label
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.lblsize = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lvFiles = New System.Windows.Forms.ListView
        Me.chFileName = New System.Windows.Forms.ColumnHeader
        Me.chFullPath = New System.Windows.Forms.ColumnHeader
        Me.chSize = New System.Windows.Forms.ColumnHeader
        Me.chModif = New System.Windows.Forms.ColumnHeader
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pb = New System.Windows.Forms.ProgressBar
        Me.btnCancelTransf = New System.Windows.Forms.Button
        Me.sfd = New System.Windows.Forms.SaveFileDialog
        Me.cmMSelect = New System.Windows.Forms.ContextMenu
        Me.cmnuMoveMulti = New System.Windows.Forms.MenuItem
        Me.cmnuCopyMulti = New System.Windows.Forms.MenuItem
        Me.cmnuDelMulti = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.cmnuJoinMulti = New System.Windows.Forms.MenuItem
        Me.cmnuOpenWithMulti = New System.Windows.Forms.MenuItem
        Me.cmnuContainingM = New System.Windows.Forms.MenuItem
        Me.MenuItem65 = New System.Windows.Forms.MenuItem
        Me.cmnuAtrrMulti = New System.Windows.Forms.MenuItem
        Me.tClearSpath = New System.Windows.Forms.Timer(Me.components)
        Me.sfSett = New System.Windows.Forms.SaveFileDialog
        Me.ofSett = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileMain, Me.mnuEdit, Me.mnuPath, Me.mnuOptions, Me.mnuHelp, Me.MenuItem18})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'mnuFileMain
        '
        Me.mnuFileMain.Enabled = CType(resources.GetObject("mnuFileMain.Enabled"), Boolean)
        Me.mnuFileMain.Index = 0
        Me.mnuFileMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReset, Me.MenuItem16, Me.mnuFile_View, Me.mnuFile_PreviewImage, Me.mnuFile_OpenFolder, Me.mnuFile_OpenWith, Me.MenuItem13, Me.mnuFile_Move, Me.mnuFile_CopyTo, Me.mnuFile_Rename, Me.mnuFile_DelOne, Me.mnuFile_DelTwo, Me.MenuItem42, Me.mnuFile_CFP, Me.mnuSearchInFile, Me.mnuDecrypt_File, Me.mnuEncrypt_File, Me.sepMF, Me.mnuFile_OpenWithMulti, Me.mnuFile_showfld_multi, Me.MenuItem5, Me.mnuFile_Quit})
        Me.mnuFileMain.Shortcut = CType(resources.GetObject("mnuFileMain.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFileMain.ShowShortcut = CType(resources.GetObject("mnuFileMain.ShowShortcut"), Boolean)
        Me.mnuFileMain.Text = resources.GetString("mnuFileMain.Text")
        Me.mnuFileMain.Visible = CType(resources.GetObject("mnuFileMain.Visible"), Boolean)
        '
        'mnuReset
        '
        Me.mnuReset.Enabled = CType(resources.GetObject("mnuReset.Enabled"), Boolean)
        Me.mnuReset.Index = 0
        Me.mnuReset.Shortcut = CType(resources.GetObject("mnuReset.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuReset.ShowShortcut = CType(resources.GetObject("mnuReset.ShowShortcut"), Boolean)
        Me.mnuReset.Text = resources.GetString("mnuReset.Text")
        Me.mnuReset.Visible = CType(resources.GetObject("mnuReset.Visible"), Boolean)
        '
        'MenuItem16
        '
        Me.MenuItem16.Enabled = CType(resources.GetObject("MenuItem16.Enabled"), Boolean)
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Shortcut = CType(resources.GetObject("MenuItem16.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem16.ShowShortcut = CType(resources.GetObject("MenuItem16.ShowShortcut"), Boolean)
        Me.MenuItem16.Text = resources.GetString("MenuItem16.Text")
        Me.MenuItem16.Visible = CType(resources.GetObject("MenuItem16.Visible"), Boolean)
        '
        'mnuFile_View
        '
        Me.mnuFile_View.Enabled = CType(resources.GetObject("mnuFile_View.Enabled"), Boolean)
        Me.mnuFile_View.Index = 2
        Me.mnuFile_View.Shortcut = CType(resources.GetObject("mnuFile_View.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_View.ShowShortcut = CType(resources.GetObject("mnuFile_View.ShowShortcut"), Boolean)
        Me.mnuFile_View.Text = resources.GetString("mnuFile_View.Text")
        Me.mnuFile_View.Visible = CType(resources.GetObject("mnuFile_View.Visible"), Boolean)
        '
        'mnuFile_PreviewImage
        '
        Me.mnuFile_PreviewImage.Enabled = CType(resources.GetObject("mnuFile_PreviewImage.Enabled"), Boolean)
        Me.mnuFile_PreviewImage.Index = 3
        Me.mnuFile_PreviewImage.Shortcut = CType(resources.GetObject("mnuFile_PreviewImage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_PreviewImage.ShowShortcut = CType(resources.GetObject("mnuFile_PreviewImage.ShowShortcut"), Boolean)
        Me.mnuFile_PreviewImage.Text = resources.GetString("mnuFile_PreviewImage.Text")
        Me.mnuFile_PreviewImage.Visible = CType(resources.GetObject("mnuFile_PreviewImage.Visible"), Boolean)
        '
        'mnuFile_OpenFolder
        '
        Me.mnuFile_OpenFolder.Enabled = CType(resources.GetObject("mnuFile_OpenFolder.Enabled"), Boolean)
        Me.mnuFile_OpenFolder.Index = 4
        Me.mnuFile_OpenFolder.Shortcut = CType(resources.GetObject("mnuFile_OpenFolder.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_OpenFolder.ShowShortcut = CType(resources.GetObject("mnuFile_OpenFolder.ShowShortcut"), Boolean)
        Me.mnuFile_OpenFolder.Text = resources.GetString("mnuFile_OpenFolder.Text")
        Me.mnuFile_OpenFolder.Visible = CType(resources.GetObject("mnuFile_OpenFolder.Visible"), Boolean)
        '
        'mnuFile_OpenWith
        '
        Me.mnuFile_OpenWith.Enabled = CType(resources.GetObject("mnuFile_OpenWith.Enabled"), Boolean)
        Me.mnuFile_OpenWith.Index = 5
        Me.mnuFile_OpenWith.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MmnuOpenW_1, Me.MmnuOpenW_2, Me.MmnuOpenW_3, Me.MmnuOpenW_4, Me.MmnuOpenW_5, Me.MmnuOpenW_6, Me.MmnuOpenW_7, Me.MmnuOpenW_8, Me.MmnuOpenW_9, Me.MmnuOpenW_10, Me.MmnuSep, Me.mnuFile_OpenWith_Editor})
        Me.mnuFile_OpenWith.Shortcut = CType(resources.GetObject("mnuFile_OpenWith.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_OpenWith.ShowShortcut = CType(resources.GetObject("mnuFile_OpenWith.ShowShortcut"), Boolean)
        Me.mnuFile_OpenWith.Text = resources.GetString("mnuFile_OpenWith.Text")
        Me.mnuFile_OpenWith.Visible = CType(resources.GetObject("mnuFile_OpenWith.Visible"), Boolean)
        '
        'MmnuOpenW_1
        '
        Me.MmnuOpenW_1.Enabled = CType(resources.GetObject("MmnuOpenW_1.Enabled"), Boolean)
        Me.MmnuOpenW_1.Index = 0
        Me.MmnuOpenW_1.Shortcut = CType(resources.GetObject("MmnuOpenW_1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_1.ShowShortcut = CType(resources.GetObject("MmnuOpenW_1.ShowShortcut"), Boolean)
        Me.MmnuOpenW_1.Text = resources.GetString("MmnuOpenW_1.Text")
        Me.MmnuOpenW_1.Visible = CType(resources.GetObject("MmnuOpenW_1.Visible"), Boolean)
        '
        'MmnuOpenW_2
        '
        Me.MmnuOpenW_2.Enabled = CType(resources.GetObject("MmnuOpenW_2.Enabled"), Boolean)
        Me.MmnuOpenW_2.Index = 1
        Me.MmnuOpenW_2.Shortcut = CType(resources.GetObject("MmnuOpenW_2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_2.ShowShortcut = CType(resources.GetObject("MmnuOpenW_2.ShowShortcut"), Boolean)
        Me.MmnuOpenW_2.Text = resources.GetString("MmnuOpenW_2.Text")
        Me.MmnuOpenW_2.Visible = CType(resources.GetObject("MmnuOpenW_2.Visible"), Boolean)
        '
        'MmnuOpenW_3
        '
        Me.MmnuOpenW_3.Enabled = CType(resources.GetObject("MmnuOpenW_3.Enabled"), Boolean)
        Me.MmnuOpenW_3.Index = 2
        Me.MmnuOpenW_3.Shortcut = CType(resources.GetObject("MmnuOpenW_3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_3.ShowShortcut = CType(resources.GetObject("MmnuOpenW_3.ShowShortcut"), Boolean)
        Me.MmnuOpenW_3.Text = resources.GetString("MmnuOpenW_3.Text")
        Me.MmnuOpenW_3.Visible = CType(resources.GetObject("MmnuOpenW_3.Visible"), Boolean)
        '
        'MmnuOpenW_4
        '
        Me.MmnuOpenW_4.Enabled = CType(resources.GetObject("MmnuOpenW_4.Enabled"), Boolean)
        Me.MmnuOpenW_4.Index = 3
        Me.MmnuOpenW_4.Shortcut = CType(resources.GetObject("MmnuOpenW_4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_4.ShowShortcut = CType(resources.GetObject("MmnuOpenW_4.ShowShortcut"), Boolean)
        Me.MmnuOpenW_4.Text = resources.GetString("MmnuOpenW_4.Text")
        Me.MmnuOpenW_4.Visible = CType(resources.GetObject("MmnuOpenW_4.Visible"), Boolean)
        '
        'MmnuOpenW_5
        '
        Me.MmnuOpenW_5.Enabled = CType(resources.GetObject("MmnuOpenW_5.Enabled"), Boolean)
        Me.MmnuOpenW_5.Index = 4
        Me.MmnuOpenW_5.Shortcut = CType(resources.GetObject("MmnuOpenW_5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_5.ShowShortcut = CType(resources.GetObject("MmnuOpenW_5.ShowShortcut"), Boolean)
        Me.MmnuOpenW_5.Text = resources.GetString("MmnuOpenW_5.Text")
        Me.MmnuOpenW_5.Visible = CType(resources.GetObject("MmnuOpenW_5.Visible"), Boolean)
        '
        'MmnuOpenW_6
        '
        Me.MmnuOpenW_6.Enabled = CType(resources.GetObject("MmnuOpenW_6.Enabled"), Boolean)
        Me.MmnuOpenW_6.Index = 5
        Me.MmnuOpenW_6.Shortcut = CType(resources.GetObject("MmnuOpenW_6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_6.ShowShortcut = CType(resources.GetObject("MmnuOpenW_6.ShowShortcut"), Boolean)
        Me.MmnuOpenW_6.Text = resources.GetString("MmnuOpenW_6.Text")
        Me.MmnuOpenW_6.Visible = CType(resources.GetObject("MmnuOpenW_6.Visible"), Boolean)
        '
        'MmnuOpenW_7
        '
        Me.MmnuOpenW_7.Enabled = CType(resources.GetObject("MmnuOpenW_7.Enabled"), Boolean)
        Me.MmnuOpenW_7.Index = 6
        Me.MmnuOpenW_7.Shortcut = CType(resources.GetObject("MmnuOpenW_7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_7.ShowShortcut = CType(resources.GetObject("MmnuOpenW_7.ShowShortcut"), Boolean)
        Me.MmnuOpenW_7.Text = resources.GetString("MmnuOpenW_7.Text")
        Me.MmnuOpenW_7.Visible = CType(resources.GetObject("MmnuOpenW_7.Visible"), Boolean)
        '
        'MmnuOpenW_8
        '
        Me.MmnuOpenW_8.Enabled = CType(resources.GetObject("MmnuOpenW_8.Enabled"), Boolean)
        Me.MmnuOpenW_8.Index = 7
        Me.MmnuOpenW_8.Shortcut = CType(resources.GetObject("MmnuOpenW_8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_8.ShowShortcut = CType(resources.GetObject("MmnuOpenW_8.ShowShortcut"), Boolean)
        Me.MmnuOpenW_8.Text = resources.GetString("MmnuOpenW_8.Text")
        Me.MmnuOpenW_8.Visible = CType(resources.GetObject("MmnuOpenW_8.Visible"), Boolean)
        '
        'MmnuOpenW_9
        '
        Me.MmnuOpenW_9.Enabled = CType(resources.GetObject("MmnuOpenW_9.Enabled"), Boolean)
        Me.MmnuOpenW_9.Index = 8
        Me.MmnuOpenW_9.Shortcut = CType(resources.GetObject("MmnuOpenW_9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_9.ShowShortcut = CType(resources.GetObject("MmnuOpenW_9.ShowShortcut"), Boolean)
        Me.MmnuOpenW_9.Text = resources.GetString("MmnuOpenW_9.Text")
        Me.MmnuOpenW_9.Visible = CType(resources.GetObject("MmnuOpenW_9.Visible"), Boolean)
        '
        'MmnuOpenW_10
        '
        Me.MmnuOpenW_10.Enabled = CType(resources.GetObject("MmnuOpenW_10.Enabled"), Boolean)
        Me.MmnuOpenW_10.Index = 9
        Me.MmnuOpenW_10.Shortcut = CType(resources.GetObject("MmnuOpenW_10.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuOpenW_10.ShowShortcut = CType(resources.GetObject("MmnuOpenW_10.ShowShortcut"), Boolean)
        Me.MmnuOpenW_10.Text = resources.GetString("MmnuOpenW_10.Text")
        Me.MmnuOpenW_10.Visible = CType(resources.GetObject("MmnuOpenW_10.Visible"), Boolean)
        '
        'MmnuSep
        '
        Me.MmnuSep.Enabled = CType(resources.GetObject("MmnuSep.Enabled"), Boolean)
        Me.MmnuSep.Index = 10
        Me.MmnuSep.Shortcut = CType(resources.GetObject("MmnuSep.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MmnuSep.ShowShortcut = CType(resources.GetObject("MmnuSep.ShowShortcut"), Boolean)
        Me.MmnuSep.Text = resources.GetString("MmnuSep.Text")
        Me.MmnuSep.Visible = CType(resources.GetObject("MmnuSep.Visible"), Boolean)
        '
        'mnuFile_OpenWith_Editor
        '
        Me.mnuFile_OpenWith_Editor.Enabled = CType(resources.GetObject("mnuFile_OpenWith_Editor.Enabled"), Boolean)
        Me.mnuFile_OpenWith_Editor.Index = 11
        Me.mnuFile_OpenWith_Editor.Shortcut = CType(resources.GetObject("mnuFile_OpenWith_Editor.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_OpenWith_Editor.ShowShortcut = CType(resources.GetObject("mnuFile_OpenWith_Editor.ShowShortcut"), Boolean)
        Me.mnuFile_OpenWith_Editor.Text = resources.GetString("mnuFile_OpenWith_Editor.Text")
        Me.mnuFile_OpenWith_Editor.Visible = CType(resources.GetObject("mnuFile_OpenWith_Editor.Visible"), Boolean)
        '
        'MenuItem13
        '
        Me.MenuItem13.Enabled = CType(resources.GetObject("MenuItem13.Enabled"), Boolean)
        Me.MenuItem13.Index = 6
        Me.MenuItem13.Shortcut = CType(resources.GetObject("MenuItem13.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem13.ShowShortcut = CType(resources.GetObject("MenuItem13.ShowShortcut"), Boolean)
        Me.MenuItem13.Text = resources.GetString("MenuItem13.Text")
        Me.MenuItem13.Visible = CType(resources.GetObject("MenuItem13.Visible"), Boolean)
        '
        'mnuFile_Move
        '
        Me.mnuFile_Move.Enabled = CType(resources.GetObject("mnuFile_Move.Enabled"), Boolean)
        Me.mnuFile_Move.Index = 7
        Me.mnuFile_Move.Shortcut = CType(resources.GetObject("mnuFile_Move.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_Move.ShowShortcut = CType(resources.GetObject("mnuFile_Move.ShowShortcut"), Boolean)
        Me.mnuFile_Move.Text = resources.GetString("mnuFile_Move.Text")
        Me.mnuFile_Move.Visible = CType(resources.GetObject("mnuFile_Move.Visible"), Boolean)
        '
        'mnuFile_CopyTo
        '
        Me.mnuFile_CopyTo.Enabled = CType(resources.GetObject("mnuFile_CopyTo.Enabled"), Boolean)
        Me.mnuFile_CopyTo.Index = 8
        Me.mnuFile_CopyTo.Shortcut = CType(resources.GetObject("mnuFile_CopyTo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_CopyTo.ShowShortcut = CType(resources.GetObject("mnuFile_CopyTo.ShowShortcut"), Boolean)
        Me.mnuFile_CopyTo.Text = resources.GetString("mnuFile_CopyTo.Text")
        Me.mnuFile_CopyTo.Visible = CType(resources.GetObject("mnuFile_CopyTo.Visible"), Boolean)
        '
        'mnuFile_Rename
        '
        Me.mnuFile_Rename.Enabled = CType(resources.GetObject("mnuFile_Rename.Enabled"), Boolean)
        Me.mnuFile_Rename.Index = 9
        Me.mnuFile_Rename.Shortcut = CType(resources.GetObject("mnuFile_Rename.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_Rename.ShowShortcut = CType(resources.GetObject("mnuFile_Rename.ShowShortcut"), Boolean)
        Me.mnuFile_Rename.Text = resources.GetString("mnuFile_Rename.Text")
        Me.mnuFile_Rename.Visible = CType(resources.GetObject("mnuFile_Rename.Visible"), Boolean)
        '
        'mnuFile_DelOne
        '
        Me.mnuFile_DelOne.Enabled = CType(resources.GetObject("mnuFile_DelOne.Enabled"), Boolean)
        Me.mnuFile_DelOne.Index = 10
        Me.mnuFile_DelOne.Shortcut = CType(resources.GetObject("mnuFile_DelOne.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_DelOne.ShowShortcut = CType(resources.GetObject("mnuFile_DelOne.ShowShortcut"), Boolean)
        Me.mnuFile_DelOne.Text = resources.GetString("mnuFile_DelOne.Text")
        Me.mnuFile_DelOne.Visible = CType(resources.GetObject("mnuFile_DelOne.Visible"), Boolean)
        '
        'mnuFile_DelTwo
        '
        Me.mnuFile_DelTwo.Enabled = CType(resources.GetObject("mnuFile_DelTwo.Enabled"), Boolean)
        Me.mnuFile_DelTwo.Index = 11
        Me.mnuFile_DelTwo.Shortcut = CType(resources.GetObject("mnuFile_DelTwo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_DelTwo.ShowShortcut = CType(resources.GetObject("mnuFile_DelTwo.ShowShortcut"), Boolean)
        Me.mnuFile_DelTwo.Text = resources.GetString("mnuFile_DelTwo.Text")
        Me.mnuFile_DelTwo.Visible = CType(resources.GetObject("mnuFile_DelTwo.Visible"), Boolean)
        '
        'MenuItem42
        '
        Me.MenuItem42.Enabled = CType(resources.GetObject("MenuItem42.Enabled"), Boolean)
        Me.MenuItem42.Index = 12
        Me.MenuItem42.Shortcut = CType(resources.GetObject("MenuItem42.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem42.ShowShortcut = CType(resources.GetObject("MenuItem42.ShowShortcut"), Boolean)
        Me.MenuItem42.Text = resources.GetString("MenuItem42.Text")
        Me.MenuItem42.Visible = CType(resources.GetObject("MenuItem42.Visible"), Boolean)
        '
        'mnuFile_CFP
        '
        Me.mnuFile_CFP.Enabled = CType(resources.GetObject("mnuFile_CFP.Enabled"), Boolean)
        Me.mnuFile_CFP.Index = 13
        Me.mnuFile_CFP.Shortcut = CType(resources.GetObject("mnuFile_CFP.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_CFP.ShowShortcut = CType(resources.GetObject("mnuFile_CFP.ShowShortcut"), Boolean)
        Me.mnuFile_CFP.Text = resources.GetString("mnuFile_CFP.Text")
        Me.mnuFile_CFP.Visible = CType(resources.GetObject("mnuFile_CFP.Visible"), Boolean)
        '
        'mnuSearchInFile
        '
        Me.mnuSearchInFile.Enabled = CType(resources.GetObject("mnuSearchInFile.Enabled"), Boolean)
        Me.mnuSearchInFile.Index = 14
        Me.mnuSearchInFile.Shortcut = CType(resources.GetObject("mnuSearchInFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSearchInFile.ShowShortcut = CType(resources.GetObject("mnuSearchInFile.ShowShortcut"), Boolean)
        Me.mnuSearchInFile.Text = resources.GetString("mnuSearchInFile.Text")
        Me.mnuSearchInFile.Visible = CType(resources.GetObject("mnuSearchInFile.Visible"), Boolean)
        '
        'mnuDecrypt_File
        '
        Me.mnuDecrypt_File.Enabled = CType(resources.GetObject("mnuDecrypt_File.Enabled"), Boolean)
        Me.mnuDecrypt_File.Index = 15
        Me.mnuDecrypt_File.Shortcut = CType(resources.GetObject("mnuDecrypt_File.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuDecrypt_File.ShowShortcut = CType(resources.GetObject("mnuDecrypt_File.ShowShortcut"), Boolean)
        Me.mnuDecrypt_File.Text = resources.GetString("mnuDecrypt_File.Text")
        Me.mnuDecrypt_File.Visible = CType(resources.GetObject("mnuDecrypt_File.Visible"), Boolean)
        '
        'mnuEncrypt_File
        '
        Me.mnuEncrypt_File.Enabled = CType(resources.GetObject("mnuEncrypt_File.Enabled"), Boolean)
        Me.mnuEncrypt_File.Index = 16
        Me.mnuEncrypt_File.Shortcut = CType(resources.GetObject("mnuEncrypt_File.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEncrypt_File.ShowShortcut = CType(resources.GetObject("mnuEncrypt_File.ShowShortcut"), Boolean)
        Me.mnuEncrypt_File.Text = resources.GetString("mnuEncrypt_File.Text")
        Me.mnuEncrypt_File.Visible = CType(resources.GetObject("mnuEncrypt_File.Visible"), Boolean)
        '
        'sepMF
        '
        Me.sepMF.Enabled = CType(resources.GetObject("sepMF.Enabled"), Boolean)
        Me.sepMF.Index = 17
        Me.sepMF.Shortcut = CType(resources.GetObject("sepMF.Shortcut"), System.Windows.Forms.Shortcut)
        Me.sepMF.ShowShortcut = CType(resources.GetObject("sepMF.ShowShortcut"), Boolean)
        Me.sepMF.Text = resources.GetString("sepMF.Text")
        Me.sepMF.Visible = CType(resources.GetObject("sepMF.Visible"), Boolean)
        '
        'mnuFile_OpenWithMulti
        '
        Me.mnuFile_OpenWithMulti.Enabled = CType(resources.GetObject("mnuFile_OpenWithMulti.Enabled"), Boolean)
        Me.mnuFile_OpenWithMulti.Index = 18
        Me.mnuFile_OpenWithMulti.Shortcut = CType(resources.GetObject("mnuFile_OpenWithMulti.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_OpenWithMulti.ShowShortcut = CType(resources.GetObject("mnuFile_OpenWithMulti.ShowShortcut"), Boolean)
        Me.mnuFile_OpenWithMulti.Text = resources.GetString("mnuFile_OpenWithMulti.Text")
        Me.mnuFile_OpenWithMulti.Visible = CType(resources.GetObject("mnuFile_OpenWithMulti.Visible"), Boolean)
        '
        'mnuFile_showfld_multi
        '
        Me.mnuFile_showfld_multi.Enabled = CType(resources.GetObject("mnuFile_showfld_multi.Enabled"), Boolean)
        Me.mnuFile_showfld_multi.Index = 19
        Me.mnuFile_showfld_multi.Shortcut = CType(resources.GetObject("mnuFile_showfld_multi.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_showfld_multi.ShowShortcut = CType(resources.GetObject("mnuFile_showfld_multi.ShowShortcut"), Boolean)
        Me.mnuFile_showfld_multi.Text = resources.GetString("mnuFile_showfld_multi.Text")
        Me.mnuFile_showfld_multi.Visible = CType(resources.GetObject("mnuFile_showfld_multi.Visible"), Boolean)
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = CType(resources.GetObject("MenuItem5.Enabled"), Boolean)
        Me.MenuItem5.Index = 20
        Me.MenuItem5.Shortcut = CType(resources.GetObject("MenuItem5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem5.ShowShortcut = CType(resources.GetObject("MenuItem5.ShowShortcut"), Boolean)
        Me.MenuItem5.Text = resources.GetString("MenuItem5.Text")
        Me.MenuItem5.Visible = CType(resources.GetObject("MenuItem5.Visible"), Boolean)
        '
        'mnuFile_Quit
        '
        Me.mnuFile_Quit.Enabled = CType(resources.GetObject("mnuFile_Quit.Enabled"), Boolean)
        Me.mnuFile_Quit.Index = 21
        Me.mnuFile_Quit.Shortcut = CType(resources.GetObject("mnuFile_Quit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile_Quit.ShowShortcut = CType(resources.GetObject("mnuFile_Quit.ShowShortcut"), Boolean)
        Me.mnuFile_Quit.Text = resources.GetString("mnuFile_Quit.Text")
        Me.mnuFile_Quit.Visible = CType(resources.GetObject("mnuFile_Quit.Visible"), Boolean)
        '
        'mnuEdit
        '
        Me.mnuEdit.Enabled = CType(resources.GetObject("mnuEdit.Enabled"), Boolean)
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEdit_Hold, Me.mnuEdit_Fetch, Me.mnuEdit_ClearHold, Me.MenuItem50, Me.mnuEdit_AttrSingle, Me.mnuEdit_MultiAttrib, Me.MenuItem1, Me.mnuJoinF, Me.mnuSplitF, Me.MenuItem61, Me.mnuEdit_SelAll, Me.mnuEdit_DeselectAll, Me.mnuEdit_SelInvert, Me.mnuExclude, Me.MenuItem6, Me.mnuEdit_ShowSelection, Me.mnuEdit_SpecialSel})
        Me.mnuEdit.Shortcut = CType(resources.GetObject("mnuEdit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit.ShowShortcut = CType(resources.GetObject("mnuEdit.ShowShortcut"), Boolean)
        Me.mnuEdit.Text = resources.GetString("mnuEdit.Text")
        Me.mnuEdit.Visible = CType(resources.GetObject("mnuEdit.Visible"), Boolean)
        '
        'mnuEdit_Hold
        '
        Me.mnuEdit_Hold.Enabled = CType(resources.GetObject("mnuEdit_Hold.Enabled"), Boolean)
        Me.mnuEdit_Hold.Index = 0
        Me.mnuEdit_Hold.Shortcut = CType(resources.GetObject("mnuEdit_Hold.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_Hold.ShowShortcut = CType(resources.GetObject("mnuEdit_Hold.ShowShortcut"), Boolean)
        Me.mnuEdit_Hold.Text = resources.GetString("mnuEdit_Hold.Text")
        Me.mnuEdit_Hold.Visible = CType(resources.GetObject("mnuEdit_Hold.Visible"), Boolean)
        '
        'mnuEdit_Fetch
        '
        Me.mnuEdit_Fetch.Enabled = CType(resources.GetObject("mnuEdit_Fetch.Enabled"), Boolean)
        Me.mnuEdit_Fetch.Index = 1
        Me.mnuEdit_Fetch.Shortcut = CType(resources.GetObject("mnuEdit_Fetch.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_Fetch.ShowShortcut = CType(resources.GetObject("mnuEdit_Fetch.ShowShortcut"), Boolean)
        Me.mnuEdit_Fetch.Text = resources.GetString("mnuEdit_Fetch.Text")
        Me.mnuEdit_Fetch.Visible = CType(resources.GetObject("mnuEdit_Fetch.Visible"), Boolean)
        '
        'mnuEdit_ClearHold
        '
        Me.mnuEdit_ClearHold.Enabled = CType(resources.GetObject("mnuEdit_ClearHold.Enabled"), Boolean)
        Me.mnuEdit_ClearHold.Index = 2
        Me.mnuEdit_ClearHold.Shortcut = CType(resources.GetObject("mnuEdit_ClearHold.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_ClearHold.ShowShortcut = CType(resources.GetObject("mnuEdit_ClearHold.ShowShortcut"), Boolean)
        Me.mnuEdit_ClearHold.Text = resources.GetString("mnuEdit_ClearHold.Text")
        Me.mnuEdit_ClearHold.Visible = CType(resources.GetObject("mnuEdit_ClearHold.Visible"), Boolean)
        '
        'MenuItem50
        '
        Me.MenuItem50.Enabled = CType(resources.GetObject("MenuItem50.Enabled"), Boolean)
        Me.MenuItem50.Index = 3
        Me.MenuItem50.Shortcut = CType(resources.GetObject("MenuItem50.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem50.ShowShortcut = CType(resources.GetObject("MenuItem50.ShowShortcut"), Boolean)
        Me.MenuItem50.Text = resources.GetString("MenuItem50.Text")
        Me.MenuItem50.Visible = CType(resources.GetObject("MenuItem50.Visible"), Boolean)
        '
        'mnuEdit_AttrSingle
        '
        Me.mnuEdit_AttrSingle.Enabled = CType(resources.GetObject("mnuEdit_AttrSingle.Enabled"), Boolean)
        Me.mnuEdit_AttrSingle.Index = 4
        Me.mnuEdit_AttrSingle.Shortcut = CType(resources.GetObject("mnuEdit_AttrSingle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_AttrSingle.ShowShortcut = CType(resources.GetObject("mnuEdit_AttrSingle.ShowShortcut"), Boolean)
        Me.mnuEdit_AttrSingle.Text = resources.GetString("mnuEdit_AttrSingle.Text")
        Me.mnuEdit_AttrSingle.Visible = CType(resources.GetObject("mnuEdit_AttrSingle.Visible"), Boolean)
        '
        'mnuEdit_MultiAttrib
        '
        Me.mnuEdit_MultiAttrib.Enabled = CType(resources.GetObject("mnuEdit_MultiAttrib.Enabled"), Boolean)
        Me.mnuEdit_MultiAttrib.Index = 5
        Me.mnuEdit_MultiAttrib.Shortcut = CType(resources.GetObject("mnuEdit_MultiAttrib.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_MultiAttrib.ShowShortcut = CType(resources.GetObject("mnuEdit_MultiAttrib.ShowShortcut"), Boolean)
        Me.mnuEdit_MultiAttrib.Text = resources.GetString("mnuEdit_MultiAttrib.Text")
        Me.mnuEdit_MultiAttrib.Visible = CType(resources.GetObject("mnuEdit_MultiAttrib.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 6
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'mnuJoinF
        '
        Me.mnuJoinF.Enabled = CType(resources.GetObject("mnuJoinF.Enabled"), Boolean)
        Me.mnuJoinF.Index = 7
        Me.mnuJoinF.Shortcut = CType(resources.GetObject("mnuJoinF.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuJoinF.ShowShortcut = CType(resources.GetObject("mnuJoinF.ShowShortcut"), Boolean)
        Me.mnuJoinF.Text = resources.GetString("mnuJoinF.Text")
        Me.mnuJoinF.Visible = CType(resources.GetObject("mnuJoinF.Visible"), Boolean)
        '
        'mnuSplitF
        '
        Me.mnuSplitF.Enabled = CType(resources.GetObject("mnuSplitF.Enabled"), Boolean)
        Me.mnuSplitF.Index = 8
        Me.mnuSplitF.Shortcut = CType(resources.GetObject("mnuSplitF.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSplitF.ShowShortcut = CType(resources.GetObject("mnuSplitF.ShowShortcut"), Boolean)
        Me.mnuSplitF.Text = resources.GetString("mnuSplitF.Text")
        Me.mnuSplitF.Visible = CType(resources.GetObject("mnuSplitF.Visible"), Boolean)
        '
        'MenuItem61
        '
        Me.MenuItem61.Enabled = CType(resources.GetObject("MenuItem61.Enabled"), Boolean)
        Me.MenuItem61.Index = 9
        Me.MenuItem61.Shortcut = CType(resources.GetObject("MenuItem61.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem61.ShowShortcut = CType(resources.GetObject("MenuItem61.ShowShortcut"), Boolean)
        Me.MenuItem61.Text = resources.GetString("MenuItem61.Text")
        Me.MenuItem61.Visible = CType(resources.GetObject("MenuItem61.Visible"), Boolean)
        '
        'mnuEdit_SelAll
        '
        Me.mnuEdit_SelAll.Enabled = CType(resources.GetObject("mnuEdit_SelAll.Enabled"), Boolean)
        Me.mnuEdit_SelAll.Index = 10
        Me.mnuEdit_SelAll.Shortcut = CType(resources.GetObject("mnuEdit_SelAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_SelAll.ShowShortcut = CType(resources.GetObject("mnuEdit_SelAll.ShowShortcut"), Boolean)
        Me.mnuEdit_SelAll.Text = resources.GetString("mnuEdit_SelAll.Text")
        Me.mnuEdit_SelAll.Visible = CType(resources.GetObject("mnuEdit_SelAll.Visible"), Boolean)
        '
        'mnuEdit_DeselectAll
        '
        Me.mnuEdit_DeselectAll.Enabled = CType(resources.GetObject("mnuEdit_DeselectAll.Enabled"), Boolean)
        Me.mnuEdit_DeselectAll.Index = 11
        Me.mnuEdit_DeselectAll.Shortcut = CType(resources.GetObject("mnuEdit_DeselectAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_DeselectAll.ShowShortcut = CType(resources.GetObject("mnuEdit_DeselectAll.ShowShortcut"), Boolean)
        Me.mnuEdit_DeselectAll.Text = resources.GetString("mnuEdit_DeselectAll.Text")
        Me.mnuEdit_DeselectAll.Visible = CType(resources.GetObject("mnuEdit_DeselectAll.Visible"), Boolean)
        '
        'mnuEdit_SelInvert
        '
        Me.mnuEdit_SelInvert.Enabled = CType(resources.GetObject("mnuEdit_SelInvert.Enabled"), Boolean)
        Me.mnuEdit_SelInvert.Index = 12
        Me.mnuEdit_SelInvert.Shortcut = CType(resources.GetObject("mnuEdit_SelInvert.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_SelInvert.ShowShortcut = CType(resources.GetObject("mnuEdit_SelInvert.ShowShortcut"), Boolean)
        Me.mnuEdit_SelInvert.Text = resources.GetString("mnuEdit_SelInvert.Text")
        Me.mnuEdit_SelInvert.Visible = CType(resources.GetObject("mnuEdit_SelInvert.Visible"), Boolean)
        '
        'mnuExclude
        '
        Me.mnuExclude.Enabled = CType(resources.GetObject("mnuExclude.Enabled"), Boolean)
        Me.mnuExclude.Index = 13
        Me.mnuExclude.Shortcut = CType(resources.GetObject("mnuExclude.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuExclude.ShowShortcut = CType(resources.GetObject("mnuExclude.ShowShortcut"), Boolean)
        Me.mnuExclude.Text = resources.GetString("mnuExclude.Text")
        Me.mnuExclude.Visible = CType(resources.GetObject("mnuExclude.Visible"), Boolean)
        '
        'MenuItem6
        '
        Me.MenuItem6.Enabled = CType(resources.GetObject("MenuItem6.Enabled"), Boolean)
        Me.MenuItem6.Index = 14
        Me.MenuItem6.Shortcut = CType(resources.GetObject("MenuItem6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem6.ShowShortcut = CType(resources.GetObject("MenuItem6.ShowShortcut"), Boolean)
        Me.MenuItem6.Text = resources.GetString("MenuItem6.Text")
        Me.MenuItem6.Visible = CType(resources.GetObject("MenuItem6.Visible"), Boolean)
        '
        'mnuEdit_ShowSelection
        '
        Me.mnuEdit_ShowSelection.Enabled = CType(resources.GetObject("mnuEdit_ShowSelection.Enabled"), Boolean)
        Me.mnuEdit_ShowSelection.Index = 15
        Me.mnuEdit_ShowSelection.Shortcut = CType(resources.GetObject("mnuEdit_ShowSelection.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_ShowSelection.ShowShortcut = CType(resources.GetObject("mnuEdit_ShowSelection.ShowShortcut"), Boolean)
        Me.mnuEdit_ShowSelection.Text = resources.GetString("mnuEdit_ShowSelection.Text")
        Me.mnuEdit_ShowSelection.Visible = CType(resources.GetObject("mnuEdit_ShowSelection.Visible"), Boolean)
        '
        'mnuEdit_SpecialSel
        '
        Me.mnuEdit_SpecialSel.Enabled = CType(resources.GetObject("mnuEdit_SpecialSel.Enabled"), Boolean)
        Me.mnuEdit_SpecialSel.Index = 16
        Me.mnuEdit_SpecialSel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEdit_SelByName, Me.mnuEdit_SelBySize, Me.mnuEdit_SelByAtrr})
        Me.mnuEdit_SpecialSel.Shortcut = CType(resources.GetObject("mnuEdit_SpecialSel.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_SpecialSel.ShowShortcut = CType(resources.GetObject("mnuEdit_SpecialSel.ShowShortcut"), Boolean)
        Me.mnuEdit_SpecialSel.Text = resources.GetString("mnuEdit_SpecialSel.Text")
        Me.mnuEdit_SpecialSel.Visible = CType(resources.GetObject("mnuEdit_SpecialSel.Visible"), Boolean)
        '
        'mnuEdit_SelByName
        '
        Me.mnuEdit_SelByName.Enabled = CType(resources.GetObject("mnuEdit_SelByName.Enabled"), Boolean)
        Me.mnuEdit_SelByName.Index = 0
        Me.mnuEdit_SelByName.Shortcut = CType(resources.GetObject("mnuEdit_SelByName.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_SelByName.ShowShortcut = CType(resources.GetObject("mnuEdit_SelByName.ShowShortcut"), Boolean)
        Me.mnuEdit_SelByName.Text = resources.GetString("mnuEdit_SelByName.Text")
        Me.mnuEdit_SelByName.Visible = CType(resources.GetObject("mnuEdit_SelByName.Visible"), Boolean)
        '
        'mnuEdit_SelBySize
        '
        Me.mnuEdit_SelBySize.Enabled = CType(resources.GetObject("mnuEdit_SelBySize.Enabled"), Boolean)
        Me.mnuEdit_SelBySize.Index = 1
        Me.mnuEdit_SelBySize.Shortcut = CType(resources.GetObject("mnuEdit_SelBySize.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_SelBySize.ShowShortcut = CType(resources.GetObject("mnuEdit_SelBySize.ShowShortcut"), Boolean)
        Me.mnuEdit_SelBySize.Text = resources.GetString("mnuEdit_SelBySize.Text")
        Me.mnuEdit_SelBySize.Visible = CType(resources.GetObject("mnuEdit_SelBySize.Visible"), Boolean)
        '
        'mnuEdit_SelByAtrr
        '
        Me.mnuEdit_SelByAtrr.Enabled = CType(resources.GetObject("mnuEdit_SelByAtrr.Enabled"), Boolean)
        Me.mnuEdit_SelByAtrr.Index = 2
        Me.mnuEdit_SelByAtrr.Shortcut = CType(resources.GetObject("mnuEdit_SelByAtrr.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit_SelByAtrr.ShowShortcut = CType(resources.GetObject("mnuEdit_SelByAtrr.ShowShortcut"), Boolean)
        Me.mnuEdit_SelByAtrr.Text = resources.GetString("mnuEdit_SelByAtrr.Text")
        Me.mnuEdit_SelByAtrr.Visible = CType(resources.GetObject("mnuEdit_SelByAtrr.Visible"), Boolean)
        '
        'mnuPath
        '
        Me.mnuPath.Enabled = CType(resources.GetObject("mnuPath.Enabled"), Boolean)
        Me.mnuPath.Index = 2
        Me.mnuPath.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPath_Browse, Me.mnuPath_UPOLV, Me.mnuPath_AddFav, Me.mnuCopyPath, Me.MenuItem59, Me.mnuPath_ToC, Me.mnuPath_ToD, Me.mnuPath_ToClipBoard, Me.MenuItem77, Me.mnuPath_FavDirs})
        Me.mnuPath.Shortcut = CType(resources.GetObject("mnuPath.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath.ShowShortcut = CType(resources.GetObject("mnuPath.ShowShortcut"), Boolean)
        Me.mnuPath.Text = resources.GetString("mnuPath.Text")
        Me.mnuPath.Visible = CType(resources.GetObject("mnuPath.Visible"), Boolean)
        '
        'mnuPath_Browse
        '
        Me.mnuPath_Browse.Enabled = CType(resources.GetObject("mnuPath_Browse.Enabled"), Boolean)
        Me.mnuPath_Browse.Index = 0
        Me.mnuPath_Browse.Shortcut = CType(resources.GetObject("mnuPath_Browse.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_Browse.ShowShortcut = CType(resources.GetObject("mnuPath_Browse.ShowShortcut"), Boolean)
        Me.mnuPath_Browse.Text = resources.GetString("mnuPath_Browse.Text")
        Me.mnuPath_Browse.Visible = CType(resources.GetObject("mnuPath_Browse.Visible"), Boolean)
        '
        'mnuPath_UPOLV
        '
        Me.mnuPath_UPOLV.Enabled = CType(resources.GetObject("mnuPath_UPOLV.Enabled"), Boolean)
        Me.mnuPath_UPOLV.Index = 1
        Me.mnuPath_UPOLV.Shortcut = CType(resources.GetObject("mnuPath_UPOLV.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_UPOLV.ShowShortcut = CType(resources.GetObject("mnuPath_UPOLV.ShowShortcut"), Boolean)
        Me.mnuPath_UPOLV.Text = resources.GetString("mnuPath_UPOLV.Text")
        Me.mnuPath_UPOLV.Visible = CType(resources.GetObject("mnuPath_UPOLV.Visible"), Boolean)
        '
        'mnuPath_AddFav
        '
        Me.mnuPath_AddFav.Enabled = CType(resources.GetObject("mnuPath_AddFav.Enabled"), Boolean)
        Me.mnuPath_AddFav.Index = 2
        Me.mnuPath_AddFav.Shortcut = CType(resources.GetObject("mnuPath_AddFav.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_AddFav.ShowShortcut = CType(resources.GetObject("mnuPath_AddFav.ShowShortcut"), Boolean)
        Me.mnuPath_AddFav.Text = resources.GetString("mnuPath_AddFav.Text")
        Me.mnuPath_AddFav.Visible = CType(resources.GetObject("mnuPath_AddFav.Visible"), Boolean)
        '
        'mnuCopyPath
        '
        Me.mnuCopyPath.Enabled = CType(resources.GetObject("mnuCopyPath.Enabled"), Boolean)
        Me.mnuCopyPath.Index = 3
        Me.mnuCopyPath.Shortcut = CType(resources.GetObject("mnuCopyPath.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCopyPath.ShowShortcut = CType(resources.GetObject("mnuCopyPath.ShowShortcut"), Boolean)
        Me.mnuCopyPath.Text = resources.GetString("mnuCopyPath.Text")
        Me.mnuCopyPath.Visible = CType(resources.GetObject("mnuCopyPath.Visible"), Boolean)
        '
        'MenuItem59
        '
        Me.MenuItem59.Enabled = CType(resources.GetObject("MenuItem59.Enabled"), Boolean)
        Me.MenuItem59.Index = 4
        Me.MenuItem59.Shortcut = CType(resources.GetObject("MenuItem59.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem59.ShowShortcut = CType(resources.GetObject("MenuItem59.ShowShortcut"), Boolean)
        Me.MenuItem59.Text = resources.GetString("MenuItem59.Text")
        Me.MenuItem59.Visible = CType(resources.GetObject("MenuItem59.Visible"), Boolean)
        '
        'mnuPath_ToC
        '
        Me.mnuPath_ToC.Enabled = CType(resources.GetObject("mnuPath_ToC.Enabled"), Boolean)
        Me.mnuPath_ToC.Index = 5
        Me.mnuPath_ToC.Shortcut = CType(resources.GetObject("mnuPath_ToC.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_ToC.ShowShortcut = CType(resources.GetObject("mnuPath_ToC.ShowShortcut"), Boolean)
        Me.mnuPath_ToC.Text = resources.GetString("mnuPath_ToC.Text")
        Me.mnuPath_ToC.Visible = CType(resources.GetObject("mnuPath_ToC.Visible"), Boolean)
        '
        'mnuPath_ToD
        '
        Me.mnuPath_ToD.Enabled = CType(resources.GetObject("mnuPath_ToD.Enabled"), Boolean)
        Me.mnuPath_ToD.Index = 6
        Me.mnuPath_ToD.Shortcut = CType(resources.GetObject("mnuPath_ToD.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_ToD.ShowShortcut = CType(resources.GetObject("mnuPath_ToD.ShowShortcut"), Boolean)
        Me.mnuPath_ToD.Text = resources.GetString("mnuPath_ToD.Text")
        Me.mnuPath_ToD.Visible = CType(resources.GetObject("mnuPath_ToD.Visible"), Boolean)
        '
        'mnuPath_ToClipBoard
        '
        Me.mnuPath_ToClipBoard.Enabled = CType(resources.GetObject("mnuPath_ToClipBoard.Enabled"), Boolean)
        Me.mnuPath_ToClipBoard.Index = 7
        Me.mnuPath_ToClipBoard.Shortcut = CType(resources.GetObject("mnuPath_ToClipBoard.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_ToClipBoard.ShowShortcut = CType(resources.GetObject("mnuPath_ToClipBoard.ShowShortcut"), Boolean)
        Me.mnuPath_ToClipBoard.Text = resources.GetString("mnuPath_ToClipBoard.Text")
        Me.mnuPath_ToClipBoard.Visible = CType(resources.GetObject("mnuPath_ToClipBoard.Visible"), Boolean)
        '
        'MenuItem77
        '
        Me.MenuItem77.Enabled = CType(resources.GetObject("MenuItem77.Enabled"), Boolean)
        Me.MenuItem77.Index = 8
        Me.MenuItem77.Shortcut = CType(resources.GetObject("MenuItem77.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem77.ShowShortcut = CType(resources.GetObject("MenuItem77.ShowShortcut"), Boolean)
        Me.MenuItem77.Text = resources.GetString("MenuItem77.Text")
        Me.MenuItem77.Visible = CType(resources.GetObject("MenuItem77.Visible"), Boolean)
        '
        'mnuPath_FavDirs
        '
        Me.mnuPath_FavDirs.Enabled = CType(resources.GetObject("mnuPath_FavDirs.Enabled"), Boolean)
        Me.mnuPath_FavDirs.Index = 9
        Me.mnuPath_FavDirs.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPath_Favs_Manage, Me.mnuPath_FavDirsPick, Me.MenuItem76})
        Me.mnuPath_FavDirs.Shortcut = CType(resources.GetObject("mnuPath_FavDirs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_FavDirs.ShowShortcut = CType(resources.GetObject("mnuPath_FavDirs.ShowShortcut"), Boolean)
        Me.mnuPath_FavDirs.Text = resources.GetString("mnuPath_FavDirs.Text")
        Me.mnuPath_FavDirs.Visible = CType(resources.GetObject("mnuPath_FavDirs.Visible"), Boolean)
        '
        'mnuPath_Favs_Manage
        '
        Me.mnuPath_Favs_Manage.Enabled = CType(resources.GetObject("mnuPath_Favs_Manage.Enabled"), Boolean)
        Me.mnuPath_Favs_Manage.Index = 0
        Me.mnuPath_Favs_Manage.Shortcut = CType(resources.GetObject("mnuPath_Favs_Manage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_Favs_Manage.ShowShortcut = CType(resources.GetObject("mnuPath_Favs_Manage.ShowShortcut"), Boolean)
        Me.mnuPath_Favs_Manage.Text = resources.GetString("mnuPath_Favs_Manage.Text")
        Me.mnuPath_Favs_Manage.Visible = CType(resources.GetObject("mnuPath_Favs_Manage.Visible"), Boolean)
        '
        'mnuPath_FavDirsPick
        '
        Me.mnuPath_FavDirsPick.Enabled = CType(resources.GetObject("mnuPath_FavDirsPick.Enabled"), Boolean)
        Me.mnuPath_FavDirsPick.Index = 1
        Me.mnuPath_FavDirsPick.Shortcut = CType(resources.GetObject("mnuPath_FavDirsPick.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPath_FavDirsPick.ShowShortcut = CType(resources.GetObject("mnuPath_FavDirsPick.ShowShortcut"), Boolean)
        Me.mnuPath_FavDirsPick.Text = resources.GetString("mnuPath_FavDirsPick.Text")
        Me.mnuPath_FavDirsPick.Visible = CType(resources.GetObject("mnuPath_FavDirsPick.Visible"), Boolean)
        '
        'MenuItem76
        '
        Me.MenuItem76.Enabled = CType(resources.GetObject("MenuItem76.Enabled"), Boolean)
        Me.MenuItem76.Index = 2
        Me.MenuItem76.Shortcut = CType(resources.GetObject("MenuItem76.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem76.ShowShortcut = CType(resources.GetObject("MenuItem76.ShowShortcut"), Boolean)
        Me.MenuItem76.Text = resources.GetString("MenuItem76.Text")
        Me.MenuItem76.Visible = CType(resources.GetObject("MenuItem76.Visible"), Boolean)
        '
        'mnuOptions
        '
        Me.mnuOptions.Enabled = CType(resources.GetObject("mnuOptions.Enabled"), Boolean)
        Me.mnuOptions.Index = 3
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPreferences, Me.mnuOther, Me.MenuItem87, Me.MenuItem44, Me.mnuStartConsole, Me.MenuItem89, Me.mnuSaveResults, Me.mnuAutoMem, Me.MenuItem82, Me.mnuLang})
        Me.mnuOptions.Shortcut = CType(resources.GetObject("mnuOptions.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOptions.ShowShortcut = CType(resources.GetObject("mnuOptions.ShowShortcut"), Boolean)
        Me.mnuOptions.Text = resources.GetString("mnuOptions.Text")
        Me.mnuOptions.Visible = CType(resources.GetObject("mnuOptions.Visible"), Boolean)
        '
        'mnuPreferences
        '
        Me.mnuPreferences.Enabled = CType(resources.GetObject("mnuPreferences.Enabled"), Boolean)
        Me.mnuPreferences.Index = 0
        Me.mnuPreferences.Shortcut = CType(resources.GetObject("mnuPreferences.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPreferences.ShowShortcut = CType(resources.GetObject("mnuPreferences.ShowShortcut"), Boolean)
        Me.mnuPreferences.Text = resources.GetString("mnuPreferences.Text")
        Me.mnuPreferences.Visible = CType(resources.GetObject("mnuPreferences.Visible"), Boolean)
        '
        'mnuOther
        '
        Me.mnuOther.Enabled = CType(resources.GetObject("mnuOther.Enabled"), Boolean)
        Me.mnuOther.Index = 1
        Me.mnuOther.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSavePrefs, Me.mnuLoadPrefs})
        Me.mnuOther.Shortcut = CType(resources.GetObject("mnuOther.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOther.ShowShortcut = CType(resources.GetObject("mnuOther.ShowShortcut"), Boolean)
        Me.mnuOther.Text = resources.GetString("mnuOther.Text")
        Me.mnuOther.Visible = CType(resources.GetObject("mnuOther.Visible"), Boolean)
        '
        'mnuSavePrefs
        '
        Me.mnuSavePrefs.Enabled = CType(resources.GetObject("mnuSavePrefs.Enabled"), Boolean)
        Me.mnuSavePrefs.Index = 0
        Me.mnuSavePrefs.Shortcut = CType(resources.GetObject("mnuSavePrefs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSavePrefs.ShowShortcut = CType(resources.GetObject("mnuSavePrefs.ShowShortcut"), Boolean)
        Me.mnuSavePrefs.Text = resources.GetString("mnuSavePrefs.Text")
        Me.mnuSavePrefs.Visible = CType(resources.GetObject("mnuSavePrefs.Visible"), Boolean)
        '
        'mnuLoadPrefs
        '
        Me.mnuLoadPrefs.Enabled = CType(resources.GetObject("mnuLoadPrefs.Enabled"), Boolean)
        Me.mnuLoadPrefs.Index = 1
        Me.mnuLoadPrefs.Shortcut = CType(resources.GetObject("mnuLoadPrefs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLoadPrefs.ShowShortcut = CType(resources.GetObject("mnuLoadPrefs.ShowShortcut"), Boolean)
        Me.mnuLoadPrefs.Text = resources.GetString("mnuLoadPrefs.Text")
        Me.mnuLoadPrefs.Visible = CType(resources.GetObject("mnuLoadPrefs.Visible"), Boolean)
        '
        'MenuItem87
        '
        Me.MenuItem87.Enabled = CType(resources.GetObject("MenuItem87.Enabled"), Boolean)
        Me.MenuItem87.Index = 2
        Me.MenuItem87.Shortcut = CType(resources.GetObject("MenuItem87.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem87.ShowShortcut = CType(resources.GetObject("MenuItem87.ShowShortcut"), Boolean)
        Me.MenuItem87.Text = resources.GetString("MenuItem87.Text")
        Me.MenuItem87.Visible = CType(resources.GetObject("MenuItem87.Visible"), Boolean)
        '
        'MenuItem44
        '
        Me.MenuItem44.Enabled = CType(resources.GetObject("MenuItem44.Enabled"), Boolean)
        Me.MenuItem44.Index = 3
        Me.MenuItem44.Shortcut = CType(resources.GetObject("MenuItem44.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem44.ShowShortcut = CType(resources.GetObject("MenuItem44.ShowShortcut"), Boolean)
        Me.MenuItem44.Text = resources.GetString("MenuItem44.Text")
        Me.MenuItem44.Visible = CType(resources.GetObject("MenuItem44.Visible"), Boolean)
        '
        'mnuStartConsole
        '
        Me.mnuStartConsole.Enabled = CType(resources.GetObject("mnuStartConsole.Enabled"), Boolean)
        Me.mnuStartConsole.Index = 4
        Me.mnuStartConsole.Shortcut = CType(resources.GetObject("mnuStartConsole.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuStartConsole.ShowShortcut = CType(resources.GetObject("mnuStartConsole.ShowShortcut"), Boolean)
        Me.mnuStartConsole.Text = resources.GetString("mnuStartConsole.Text")
        Me.mnuStartConsole.Visible = CType(resources.GetObject("mnuStartConsole.Visible"), Boolean)
        '
        'MenuItem89
        '
        Me.MenuItem89.Enabled = CType(resources.GetObject("MenuItem89.Enabled"), Boolean)
        Me.MenuItem89.Index = 5
        Me.MenuItem89.Shortcut = CType(resources.GetObject("MenuItem89.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem89.ShowShortcut = CType(resources.GetObject("MenuItem89.ShowShortcut"), Boolean)
        Me.MenuItem89.Text = resources.GetString("MenuItem89.Text")
        Me.MenuItem89.Visible = CType(resources.GetObject("MenuItem89.Visible"), Boolean)
        '
        'mnuSaveResults
        '
        Me.mnuSaveResults.Enabled = CType(resources.GetObject("mnuSaveResults.Enabled"), Boolean)
        Me.mnuSaveResults.Index = 6
        Me.mnuSaveResults.Shortcut = CType(resources.GetObject("mnuSaveResults.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSaveResults.ShowShortcut = CType(resources.GetObject("mnuSaveResults.ShowShortcut"), Boolean)
        Me.mnuSaveResults.Text = resources.GetString("mnuSaveResults.Text")
        Me.mnuSaveResults.Visible = CType(resources.GetObject("mnuSaveResults.Visible"), Boolean)
        '
        'mnuAutoMem
        '
        Me.mnuAutoMem.Enabled = CType(resources.GetObject("mnuAutoMem.Enabled"), Boolean)
        Me.mnuAutoMem.Index = 7
        Me.mnuAutoMem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAM_RemOld, Me.mnuAM_RemAll})
        Me.mnuAutoMem.Shortcut = CType(resources.GetObject("mnuAutoMem.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuAutoMem.ShowShortcut = CType(resources.GetObject("mnuAutoMem.ShowShortcut"), Boolean)
        Me.mnuAutoMem.Text = resources.GetString("mnuAutoMem.Text")
        Me.mnuAutoMem.Visible = CType(resources.GetObject("mnuAutoMem.Visible"), Boolean)
        '
        'mnuAM_RemOld
        '
        Me.mnuAM_RemOld.Enabled = CType(resources.GetObject("mnuAM_RemOld.Enabled"), Boolean)
        Me.mnuAM_RemOld.Index = 0
        Me.mnuAM_RemOld.Shortcut = CType(resources.GetObject("mnuAM_RemOld.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuAM_RemOld.ShowShortcut = CType(resources.GetObject("mnuAM_RemOld.ShowShortcut"), Boolean)
        Me.mnuAM_RemOld.Text = resources.GetString("mnuAM_RemOld.Text")
        Me.mnuAM_RemOld.Visible = CType(resources.GetObject("mnuAM_RemOld.Visible"), Boolean)
        '
        'mnuAM_RemAll
        '
        Me.mnuAM_RemAll.Enabled = CType(resources.GetObject("mnuAM_RemAll.Enabled"), Boolean)
        Me.mnuAM_RemAll.Index = 1
        Me.mnuAM_RemAll.Shortcut = CType(resources.GetObject("mnuAM_RemAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuAM_RemAll.ShowShortcut = CType(resources.GetObject("mnuAM_RemAll.ShowShortcut"), Boolean)
        Me.mnuAM_RemAll.Text = resources.GetString("mnuAM_RemAll.Text")
        Me.mnuAM_RemAll.Visible = CType(resources.GetObject("mnuAM_RemAll.Visible"), Boolean)
        '
        'MenuItem82
        '
        Me.MenuItem82.Enabled = CType(resources.GetObject("MenuItem82.Enabled"), Boolean)
        Me.MenuItem82.Index = 8
        Me.MenuItem82.Shortcut = CType(resources.GetObject("MenuItem82.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem82.ShowShortcut = CType(resources.GetObject("MenuItem82.ShowShortcut"), Boolean)
        Me.MenuItem82.Text = resources.GetString("MenuItem82.Text")
        Me.MenuItem82.Visible = CType(resources.GetObject("MenuItem82.Visible"), Boolean)
        '
        'mnuLang
        '
        Me.mnuLang.Enabled = CType(resources.GetObject("mnuLang.Enabled"), Boolean)
        Me.mnuLang.Index = 9
        Me.mnuLang.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLang_BG, Me.mnuLang_Invariant})
        Me.mnuLang.Shortcut = CType(resources.GetObject("mnuLang.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLang.ShowShortcut = CType(resources.GetObject("mnuLang.ShowShortcut"), Boolean)
        Me.mnuLang.Text = resources.GetString("mnuLang.Text")
        Me.mnuLang.Visible = CType(resources.GetObject("mnuLang.Visible"), Boolean)
        '
        'mnuLang_BG
        '
        Me.mnuLang_BG.Enabled = CType(resources.GetObject("mnuLang_BG.Enabled"), Boolean)
        Me.mnuLang_BG.Index = 0
        Me.mnuLang_BG.RadioCheck = True
        Me.mnuLang_BG.Shortcut = CType(resources.GetObject("mnuLang_BG.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLang_BG.ShowShortcut = CType(resources.GetObject("mnuLang_BG.ShowShortcut"), Boolean)
        Me.mnuLang_BG.Text = resources.GetString("mnuLang_BG.Text")
        Me.mnuLang_BG.Visible = CType(resources.GetObject("mnuLang_BG.Visible"), Boolean)
        '
        'mnuLang_Invariant
        '
        Me.mnuLang_Invariant.Checked = True
        Me.mnuLang_Invariant.Enabled = CType(resources.GetObject("mnuLang_Invariant.Enabled"), Boolean)
        Me.mnuLang_Invariant.Index = 1
        Me.mnuLang_Invariant.RadioCheck = True
        Me.mnuLang_Invariant.Shortcut = CType(resources.GetObject("mnuLang_Invariant.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLang_Invariant.ShowShortcut = CType(resources.GetObject("mnuLang_Invariant.ShowShortcut"), Boolean)
        Me.mnuLang_Invariant.Text = resources.GetString("mnuLang_Invariant.Text")
        Me.mnuLang_Invariant.Visible = CType(resources.GetObject("mnuLang_Invariant.Visible"), Boolean)
        '
        'mnuHelp
        '
        Me.mnuHelp.Enabled = CType(resources.GetObject("mnuHelp.Enabled"), Boolean)
        Me.mnuHelp.Index = 4
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBGHELP, Me.mnuQT, Me.MenuItem2, Me.mnuFeedBack, Me.mnuLicense, Me.mnuWeb, Me.mnuCheckForUpdates, Me.MenuItem71, Me.mnuHelp_About})
        Me.mnuHelp.Shortcut = CType(resources.GetObject("mnuHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuHelp.ShowShortcut = CType(resources.GetObject("mnuHelp.ShowShortcut"), Boolean)
        Me.mnuHelp.Text = resources.GetString("mnuHelp.Text")
        Me.mnuHelp.Visible = CType(resources.GetObject("mnuHelp.Visible"), Boolean)
        '
        'mnuBGHELP
        '
        Me.mnuBGHELP.Enabled = CType(resources.GetObject("mnuBGHELP.Enabled"), Boolean)
        Me.mnuBGHELP.Index = 0
        Me.mnuBGHELP.Shortcut = CType(resources.GetObject("mnuBGHELP.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuBGHELP.ShowShortcut = CType(resources.GetObject("mnuBGHELP.ShowShortcut"), Boolean)
        Me.mnuBGHELP.Text = resources.GetString("mnuBGHELP.Text")
        Me.mnuBGHELP.Visible = CType(resources.GetObject("mnuBGHELP.Visible"), Boolean)
        '
        'mnuQT
        '
        Me.mnuQT.Enabled = CType(resources.GetObject("mnuQT.Enabled"), Boolean)
        Me.mnuQT.Index = 1
        Me.mnuQT.Shortcut = CType(resources.GetObject("mnuQT.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuQT.ShowShortcut = CType(resources.GetObject("mnuQT.ShowShortcut"), Boolean)
        Me.mnuQT.Text = resources.GetString("mnuQT.Text")
        Me.mnuQT.Visible = CType(resources.GetObject("mnuQT.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'mnuFeedBack
        '
        Me.mnuFeedBack.Enabled = CType(resources.GetObject("mnuFeedBack.Enabled"), Boolean)
        Me.mnuFeedBack.Index = 3
        Me.mnuFeedBack.Shortcut = CType(resources.GetObject("mnuFeedBack.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFeedBack.ShowShortcut = CType(resources.GetObject("mnuFeedBack.ShowShortcut"), Boolean)
        Me.mnuFeedBack.Text = resources.GetString("mnuFeedBack.Text")
        Me.mnuFeedBack.Visible = CType(resources.GetObject("mnuFeedBack.Visible"), Boolean)
        '
        'mnuLicense
        '
        Me.mnuLicense.Enabled = CType(resources.GetObject("mnuLicense.Enabled"), Boolean)
        Me.mnuLicense.Index = 4
        Me.mnuLicense.Shortcut = CType(resources.GetObject("mnuLicense.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLicense.ShowShortcut = CType(resources.GetObject("mnuLicense.ShowShortcut"), Boolean)
        Me.mnuLicense.Text = resources.GetString("mnuLicense.Text")
        Me.mnuLicense.Visible = CType(resources.GetObject("mnuLicense.Visible"), Boolean)
        '
        'mnuWeb
        '
        Me.mnuWeb.Enabled = CType(resources.GetObject("mnuWeb.Enabled"), Boolean)
        Me.mnuWeb.Index = 5
        Me.mnuWeb.Shortcut = CType(resources.GetObject("mnuWeb.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuWeb.ShowShortcut = CType(resources.GetObject("mnuWeb.ShowShortcut"), Boolean)
        Me.mnuWeb.Text = resources.GetString("mnuWeb.Text")
        Me.mnuWeb.Visible = CType(resources.GetObject("mnuWeb.Visible"), Boolean)
        '
        'mnuCheckForUpdates
        '
        Me.mnuCheckForUpdates.Enabled = CType(resources.GetObject("mnuCheckForUpdates.Enabled"), Boolean)
        Me.mnuCheckForUpdates.Index = 6
        Me.mnuCheckForUpdates.Shortcut = CType(resources.GetObject("mnuCheckForUpdates.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCheckForUpdates.ShowShortcut = CType(resources.GetObject("mnuCheckForUpdates.ShowShortcut"), Boolean)
        Me.mnuCheckForUpdates.Text = resources.GetString("mnuCheckForUpdates.Text")
        Me.mnuCheckForUpdates.Visible = CType(resources.GetObject("mnuCheckForUpdates.Visible"), Boolean)
        '
        'MenuItem71
        '
        Me.MenuItem71.Enabled = CType(resources.GetObject("MenuItem71.Enabled"), Boolean)
        Me.MenuItem71.Index = 7
        Me.MenuItem71.Shortcut = CType(resources.GetObject("MenuItem71.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem71.ShowShortcut = CType(resources.GetObject("MenuItem71.ShowShortcut"), Boolean)
        Me.MenuItem71.Text = resources.GetString("MenuItem71.Text")
        Me.MenuItem71.Visible = CType(resources.GetObject("MenuItem71.Visible"), Boolean)
        '
        'mnuHelp_About
        '
        Me.mnuHelp_About.Enabled = CType(resources.GetObject("mnuHelp_About.Enabled"), Boolean)
        Me.mnuHelp_About.Index = 8
        Me.mnuHelp_About.Shortcut = CType(resources.GetObject("mnuHelp_About.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuHelp_About.ShowShortcut = CType(resources.GetObject("mnuHelp_About.ShowShortcut"), Boolean)
        Me.mnuHelp_About.Text = resources.GetString("mnuHelp_About.Text")
        Me.mnuHelp_About.Visible = CType(resources.GetObject("mnuHelp_About.Visible"), Boolean)
        '
        'MenuItem18
        '
        Me.MenuItem18.Enabled = CType(resources.GetObject("MenuItem18.Enabled"), Boolean)
        Me.MenuItem18.Index = 5
        Me.MenuItem18.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem20, Me.MenuItem72, Me.MenuItem3, Me.MenuItem86, Me.cdd, Me.cdc, Me.mnuImgInfo})
        Me.MenuItem18.Shortcut = CType(resources.GetObject("MenuItem18.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem18.ShowShortcut = CType(resources.GetObject("MenuItem18.ShowShortcut"), Boolean)
        Me.MenuItem18.Text = resources.GetString("MenuItem18.Text")
        Me.MenuItem18.Visible = CType(resources.GetObject("MenuItem18.Visible"), Boolean)
        '
        'MenuItem20
        '
        Me.MenuItem20.Enabled = CType(resources.GetObject("MenuItem20.Enabled"), Boolean)
        Me.MenuItem20.Index = 0
        Me.MenuItem20.Shortcut = CType(resources.GetObject("MenuItem20.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem20.ShowShortcut = CType(resources.GetObject("MenuItem20.ShowShortcut"), Boolean)
        Me.MenuItem20.Text = resources.GetString("MenuItem20.Text")
        Me.MenuItem20.Visible = CType(resources.GetObject("MenuItem20.Visible"), Boolean)
        '
        'MenuItem72
        '
        Me.MenuItem72.Enabled = CType(resources.GetObject("MenuItem72.Enabled"), Boolean)
        Me.MenuItem72.Index = 1
        Me.MenuItem72.Shortcut = CType(resources.GetObject("MenuItem72.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem72.ShowShortcut = CType(resources.GetObject("MenuItem72.ShowShortcut"), Boolean)
        Me.MenuItem72.Text = resources.GetString("MenuItem72.Text")
        Me.MenuItem72.Visible = CType(resources.GetObject("MenuItem72.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'MenuItem86
        '
        Me.MenuItem86.Enabled = CType(resources.GetObject("MenuItem86.Enabled"), Boolean)
        Me.MenuItem86.Index = 3
        Me.MenuItem86.Shortcut = CType(resources.GetObject("MenuItem86.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem86.ShowShortcut = CType(resources.GetObject("MenuItem86.ShowShortcut"), Boolean)
        Me.MenuItem86.Text = resources.GetString("MenuItem86.Text")
        Me.MenuItem86.Visible = CType(resources.GetObject("MenuItem86.Visible"), Boolean)
        '
        'cdd
        '
        Me.cdd.Enabled = CType(resources.GetObject("cdd.Enabled"), Boolean)
        Me.cdd.Index = 4
        Me.cdd.Shortcut = CType(resources.GetObject("cdd.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cdd.ShowShortcut = CType(resources.GetObject("cdd.ShowShortcut"), Boolean)
        Me.cdd.Text = resources.GetString("cdd.Text")
        Me.cdd.Visible = CType(resources.GetObject("cdd.Visible"), Boolean)
        '
        'cdc
        '
        Me.cdc.Enabled = CType(resources.GetObject("cdc.Enabled"), Boolean)
        Me.cdc.Index = 5
        Me.cdc.Shortcut = CType(resources.GetObject("cdc.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cdc.ShowShortcut = CType(resources.GetObject("cdc.ShowShortcut"), Boolean)
        Me.cdc.Text = resources.GetString("cdc.Text")
        Me.cdc.Visible = CType(resources.GetObject("cdc.Visible"), Boolean)
        '
        'mnuImgInfo
        '
        Me.mnuImgInfo.Enabled = CType(resources.GetObject("mnuImgInfo.Enabled"), Boolean)
        Me.mnuImgInfo.Index = 6
        Me.mnuImgInfo.Shortcut = CType(resources.GetObject("mnuImgInfo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuImgInfo.ShowShortcut = CType(resources.GetObject("mnuImgInfo.ShowShortcut"), Boolean)
        Me.mnuImgInfo.Text = resources.GetString("mnuImgInfo.Text")
        Me.mnuImgInfo.Visible = CType(resources.GetObject("mnuImgInfo.Visible"), Boolean)
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = resources.GetString("Button1.AccessibleDescription")
        Me.Button1.AccessibleName = resources.GetString("Button1.AccessibleName")
        Me.Button1.Anchor = CType(resources.GetObject("Button1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Dock = CType(resources.GetObject("Button1.Dock"), System.Windows.Forms.DockStyle)
        Me.Button1.Enabled = CType(resources.GetObject("Button1.Enabled"), Boolean)
        Me.Button1.FlatStyle = CType(resources.GetObject("Button1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button1.Font = CType(resources.GetObject("Button1.Font"), System.Drawing.Font)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = CType(resources.GetObject("Button1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button1.ImageIndex = CType(resources.GetObject("Button1.ImageIndex"), Integer)
        Me.Button1.ImeMode = CType(resources.GetObject("Button1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button1.Location = CType(resources.GetObject("Button1.Location"), System.Drawing.Point)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = CType(resources.GetObject("Button1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button1.Size = CType(resources.GetObject("Button1.Size"), System.Drawing.Size)
        Me.Button1.TabIndex = CType(resources.GetObject("Button1.TabIndex"), Integer)
        Me.Button1.Text = resources.GetString("Button1.Text")
        Me.Button1.TextAlign = CType(resources.GetObject("Button1.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.Button1, resources.GetString("Button1.ToolTip"))
        Me.Button1.Visible = CType(resources.GetObject("Button1.Visible"), Boolean)
        '
        'cmFileActions
        '
        Me.cmFileActions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuViewFile, Me.cmnuDecrypt, Me.cmnuFile_PreviewImage, Me.cmnuOpenWith, Me.cmnuViewFolder, Me.MenuItem9, Me.mnuGrid, Me.cmnuMoveSingle, Me.cmnuCopySingle, Me.cmnuRenameSingle, Me.cmnuDelSingle, Me.MenuItem25, Me.cmnuTools, Me.cmnuAtrrSingle})
        Me.cmFileActions.RightToLeft = CType(resources.GetObject("cmFileActions.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'cmnuViewFile
        '
        Me.cmnuViewFile.Enabled = CType(resources.GetObject("cmnuViewFile.Enabled"), Boolean)
        Me.cmnuViewFile.Index = 0
        Me.cmnuViewFile.Shortcut = CType(resources.GetObject("cmnuViewFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuViewFile.ShowShortcut = CType(resources.GetObject("cmnuViewFile.ShowShortcut"), Boolean)
        Me.cmnuViewFile.Text = resources.GetString("cmnuViewFile.Text")
        Me.cmnuViewFile.Visible = CType(resources.GetObject("cmnuViewFile.Visible"), Boolean)
        '
        'cmnuDecrypt
        '
        Me.cmnuDecrypt.Enabled = CType(resources.GetObject("cmnuDecrypt.Enabled"), Boolean)
        Me.cmnuDecrypt.Index = 1
        Me.cmnuDecrypt.Shortcut = CType(resources.GetObject("cmnuDecrypt.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuDecrypt.ShowShortcut = CType(resources.GetObject("cmnuDecrypt.ShowShortcut"), Boolean)
        Me.cmnuDecrypt.Text = resources.GetString("cmnuDecrypt.Text")
        Me.cmnuDecrypt.Visible = CType(resources.GetObject("cmnuDecrypt.Visible"), Boolean)
        '
        'cmnuFile_PreviewImage
        '
        Me.cmnuFile_PreviewImage.Enabled = CType(resources.GetObject("cmnuFile_PreviewImage.Enabled"), Boolean)
        Me.cmnuFile_PreviewImage.Index = 2
        Me.cmnuFile_PreviewImage.Shortcut = CType(resources.GetObject("cmnuFile_PreviewImage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuFile_PreviewImage.ShowShortcut = CType(resources.GetObject("cmnuFile_PreviewImage.ShowShortcut"), Boolean)
        Me.cmnuFile_PreviewImage.Text = resources.GetString("cmnuFile_PreviewImage.Text")
        Me.cmnuFile_PreviewImage.Visible = CType(resources.GetObject("cmnuFile_PreviewImage.Visible"), Boolean)
        '
        'cmnuOpenWith
        '
        Me.cmnuOpenWith.Enabled = CType(resources.GetObject("cmnuOpenWith.Enabled"), Boolean)
        Me.cmnuOpenWith.Index = 3
        Me.cmnuOpenWith.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenW_1, Me.mnuOpenW_2, Me.mnuOpenW_3, Me.mnuOpenW_4, Me.mnuOpenW_5, Me.mnuOpenW_6, Me.mnuOpenW_7, Me.mnuOpenW_8, Me.mnuOpenW_9, Me.mnuOpenW_10, Me.mnuSep, Me.cmnuOW_Editor})
        Me.cmnuOpenWith.Shortcut = CType(resources.GetObject("cmnuOpenWith.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuOpenWith.ShowShortcut = CType(resources.GetObject("cmnuOpenWith.ShowShortcut"), Boolean)
        Me.cmnuOpenWith.Text = resources.GetString("cmnuOpenWith.Text")
        Me.cmnuOpenWith.Visible = CType(resources.GetObject("cmnuOpenWith.Visible"), Boolean)
        '
        'mnuOpenW_1
        '
        Me.mnuOpenW_1.Enabled = CType(resources.GetObject("mnuOpenW_1.Enabled"), Boolean)
        Me.mnuOpenW_1.Index = 0
        Me.mnuOpenW_1.Shortcut = CType(resources.GetObject("mnuOpenW_1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_1.ShowShortcut = CType(resources.GetObject("mnuOpenW_1.ShowShortcut"), Boolean)
        Me.mnuOpenW_1.Text = resources.GetString("mnuOpenW_1.Text")
        Me.mnuOpenW_1.Visible = CType(resources.GetObject("mnuOpenW_1.Visible"), Boolean)
        '
        'mnuOpenW_2
        '
        Me.mnuOpenW_2.Enabled = CType(resources.GetObject("mnuOpenW_2.Enabled"), Boolean)
        Me.mnuOpenW_2.Index = 1
        Me.mnuOpenW_2.Shortcut = CType(resources.GetObject("mnuOpenW_2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_2.ShowShortcut = CType(resources.GetObject("mnuOpenW_2.ShowShortcut"), Boolean)
        Me.mnuOpenW_2.Text = resources.GetString("mnuOpenW_2.Text")
        Me.mnuOpenW_2.Visible = CType(resources.GetObject("mnuOpenW_2.Visible"), Boolean)
        '
        'mnuOpenW_3
        '
        Me.mnuOpenW_3.Enabled = CType(resources.GetObject("mnuOpenW_3.Enabled"), Boolean)
        Me.mnuOpenW_3.Index = 2
        Me.mnuOpenW_3.Shortcut = CType(resources.GetObject("mnuOpenW_3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_3.ShowShortcut = CType(resources.GetObject("mnuOpenW_3.ShowShortcut"), Boolean)
        Me.mnuOpenW_3.Text = resources.GetString("mnuOpenW_3.Text")
        Me.mnuOpenW_3.Visible = CType(resources.GetObject("mnuOpenW_3.Visible"), Boolean)
        '
        'mnuOpenW_4
        '
        Me.mnuOpenW_4.Enabled = CType(resources.GetObject("mnuOpenW_4.Enabled"), Boolean)
        Me.mnuOpenW_4.Index = 3
        Me.mnuOpenW_4.Shortcut = CType(resources.GetObject("mnuOpenW_4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_4.ShowShortcut = CType(resources.GetObject("mnuOpenW_4.ShowShortcut"), Boolean)
        Me.mnuOpenW_4.Text = resources.GetString("mnuOpenW_4.Text")
        Me.mnuOpenW_4.Visible = CType(resources.GetObject("mnuOpenW_4.Visible"), Boolean)
        '
        'mnuOpenW_5
        '
        Me.mnuOpenW_5.Enabled = CType(resources.GetObject("mnuOpenW_5.Enabled"), Boolean)
        Me.mnuOpenW_5.Index = 4
        Me.mnuOpenW_5.Shortcut = CType(resources.GetObject("mnuOpenW_5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_5.ShowShortcut = CType(resources.GetObject("mnuOpenW_5.ShowShortcut"), Boolean)
        Me.mnuOpenW_5.Text = resources.GetString("mnuOpenW_5.Text")
        Me.mnuOpenW_5.Visible = CType(resources.GetObject("mnuOpenW_5.Visible"), Boolean)
        '
        'mnuOpenW_6
        '
        Me.mnuOpenW_6.Enabled = CType(resources.GetObject("mnuOpenW_6.Enabled"), Boolean)
        Me.mnuOpenW_6.Index = 5
        Me.mnuOpenW_6.Shortcut = CType(resources.GetObject("mnuOpenW_6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_6.ShowShortcut = CType(resources.GetObject("mnuOpenW_6.ShowShortcut"), Boolean)
        Me.mnuOpenW_6.Text = resources.GetString("mnuOpenW_6.Text")
        Me.mnuOpenW_6.Visible = CType(resources.GetObject("mnuOpenW_6.Visible"), Boolean)
        '
        'mnuOpenW_7
        '
        Me.mnuOpenW_7.Enabled = CType(resources.GetObject("mnuOpenW_7.Enabled"), Boolean)
        Me.mnuOpenW_7.Index = 6
        Me.mnuOpenW_7.Shortcut = CType(resources.GetObject("mnuOpenW_7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_7.ShowShortcut = CType(resources.GetObject("mnuOpenW_7.ShowShortcut"), Boolean)
        Me.mnuOpenW_7.Text = resources.GetString("mnuOpenW_7.Text")
        Me.mnuOpenW_7.Visible = CType(resources.GetObject("mnuOpenW_7.Visible"), Boolean)
        '
        'mnuOpenW_8
        '
        Me.mnuOpenW_8.Enabled = CType(resources.GetObject("mnuOpenW_8.Enabled"), Boolean)
        Me.mnuOpenW_8.Index = 7
        Me.mnuOpenW_8.Shortcut = CType(resources.GetObject("mnuOpenW_8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_8.ShowShortcut = CType(resources.GetObject("mnuOpenW_8.ShowShortcut"), Boolean)
        Me.mnuOpenW_8.Text = resources.GetString("mnuOpenW_8.Text")
        Me.mnuOpenW_8.Visible = CType(resources.GetObject("mnuOpenW_8.Visible"), Boolean)
        '
        'mnuOpenW_9
        '
        Me.mnuOpenW_9.Enabled = CType(resources.GetObject("mnuOpenW_9.Enabled"), Boolean)
        Me.mnuOpenW_9.Index = 8
        Me.mnuOpenW_9.Shortcut = CType(resources.GetObject("mnuOpenW_9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_9.ShowShortcut = CType(resources.GetObject("mnuOpenW_9.ShowShortcut"), Boolean)
        Me.mnuOpenW_9.Text = resources.GetString("mnuOpenW_9.Text")
        Me.mnuOpenW_9.Visible = CType(resources.GetObject("mnuOpenW_9.Visible"), Boolean)
        '
        'mnuOpenW_10
        '
        Me.mnuOpenW_10.Enabled = CType(resources.GetObject("mnuOpenW_10.Enabled"), Boolean)
        Me.mnuOpenW_10.Index = 9
        Me.mnuOpenW_10.Shortcut = CType(resources.GetObject("mnuOpenW_10.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenW_10.ShowShortcut = CType(resources.GetObject("mnuOpenW_10.ShowShortcut"), Boolean)
        Me.mnuOpenW_10.Text = resources.GetString("mnuOpenW_10.Text")
        Me.mnuOpenW_10.Visible = CType(resources.GetObject("mnuOpenW_10.Visible"), Boolean)
        '
        'mnuSep
        '
        Me.mnuSep.Enabled = CType(resources.GetObject("mnuSep.Enabled"), Boolean)
        Me.mnuSep.Index = 10
        Me.mnuSep.Shortcut = CType(resources.GetObject("mnuSep.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSep.ShowShortcut = CType(resources.GetObject("mnuSep.ShowShortcut"), Boolean)
        Me.mnuSep.Text = resources.GetString("mnuSep.Text")
        Me.mnuSep.Visible = CType(resources.GetObject("mnuSep.Visible"), Boolean)
        '
        'cmnuOW_Editor
        '
        Me.cmnuOW_Editor.Enabled = CType(resources.GetObject("cmnuOW_Editor.Enabled"), Boolean)
        Me.cmnuOW_Editor.Index = 11
        Me.cmnuOW_Editor.Shortcut = CType(resources.GetObject("cmnuOW_Editor.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuOW_Editor.ShowShortcut = CType(resources.GetObject("cmnuOW_Editor.ShowShortcut"), Boolean)
        Me.cmnuOW_Editor.Text = resources.GetString("cmnuOW_Editor.Text")
        Me.cmnuOW_Editor.Visible = CType(resources.GetObject("cmnuOW_Editor.Visible"), Boolean)
        '
        'cmnuViewFolder
        '
        Me.cmnuViewFolder.Enabled = CType(resources.GetObject("cmnuViewFolder.Enabled"), Boolean)
        Me.cmnuViewFolder.Index = 4
        Me.cmnuViewFolder.Shortcut = CType(resources.GetObject("cmnuViewFolder.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuViewFolder.ShowShortcut = CType(resources.GetObject("cmnuViewFolder.ShowShortcut"), Boolean)
        Me.cmnuViewFolder.Text = resources.GetString("cmnuViewFolder.Text")
        Me.cmnuViewFolder.Visible = CType(resources.GetObject("cmnuViewFolder.Visible"), Boolean)
        '
        'MenuItem9
        '
        Me.MenuItem9.Enabled = CType(resources.GetObject("MenuItem9.Enabled"), Boolean)
        Me.MenuItem9.Index = 5
        Me.MenuItem9.Shortcut = CType(resources.GetObject("MenuItem9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem9.ShowShortcut = CType(resources.GetObject("MenuItem9.ShowShortcut"), Boolean)
        Me.MenuItem9.Text = resources.GetString("MenuItem9.Text")
        Me.MenuItem9.Visible = CType(resources.GetObject("MenuItem9.Visible"), Boolean)
        '
        'mnuGrid
        '
        Me.mnuGrid.Enabled = CType(resources.GetObject("mnuGrid.Enabled"), Boolean)
        Me.mnuGrid.Index = 6
        Me.mnuGrid.Shortcut = CType(resources.GetObject("mnuGrid.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuGrid.ShowShortcut = CType(resources.GetObject("mnuGrid.ShowShortcut"), Boolean)
        Me.mnuGrid.Text = resources.GetString("mnuGrid.Text")
        Me.mnuGrid.Visible = CType(resources.GetObject("mnuGrid.Visible"), Boolean)
        '
        'cmnuMoveSingle
        '
        Me.cmnuMoveSingle.Enabled = CType(resources.GetObject("cmnuMoveSingle.Enabled"), Boolean)
        Me.cmnuMoveSingle.Index = 7
        Me.cmnuMoveSingle.Shortcut = CType(resources.GetObject("cmnuMoveSingle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuMoveSingle.ShowShortcut = CType(resources.GetObject("cmnuMoveSingle.ShowShortcut"), Boolean)
        Me.cmnuMoveSingle.Text = resources.GetString("cmnuMoveSingle.Text")
        Me.cmnuMoveSingle.Visible = CType(resources.GetObject("cmnuMoveSingle.Visible"), Boolean)
        '
        'cmnuCopySingle
        '
        Me.cmnuCopySingle.Enabled = CType(resources.GetObject("cmnuCopySingle.Enabled"), Boolean)
        Me.cmnuCopySingle.Index = 8
        Me.cmnuCopySingle.Shortcut = CType(resources.GetObject("cmnuCopySingle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuCopySingle.ShowShortcut = CType(resources.GetObject("cmnuCopySingle.ShowShortcut"), Boolean)
        Me.cmnuCopySingle.Text = resources.GetString("cmnuCopySingle.Text")
        Me.cmnuCopySingle.Visible = CType(resources.GetObject("cmnuCopySingle.Visible"), Boolean)
        '
        'cmnuRenameSingle
        '
        Me.cmnuRenameSingle.Enabled = CType(resources.GetObject("cmnuRenameSingle.Enabled"), Boolean)
        Me.cmnuRenameSingle.Index = 9
        Me.cmnuRenameSingle.Shortcut = CType(resources.GetObject("cmnuRenameSingle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuRenameSingle.ShowShortcut = CType(resources.GetObject("cmnuRenameSingle.ShowShortcut"), Boolean)
        Me.cmnuRenameSingle.Text = resources.GetString("cmnuRenameSingle.Text")
        Me.cmnuRenameSingle.Visible = CType(resources.GetObject("cmnuRenameSingle.Visible"), Boolean)
        '
        'cmnuDelSingle
        '
        Me.cmnuDelSingle.Enabled = CType(resources.GetObject("cmnuDelSingle.Enabled"), Boolean)
        Me.cmnuDelSingle.Index = 10
        Me.cmnuDelSingle.Shortcut = CType(resources.GetObject("cmnuDelSingle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuDelSingle.ShowShortcut = CType(resources.GetObject("cmnuDelSingle.ShowShortcut"), Boolean)
        Me.cmnuDelSingle.Text = resources.GetString("cmnuDelSingle.Text")
        Me.cmnuDelSingle.Visible = CType(resources.GetObject("cmnuDelSingle.Visible"), Boolean)
        '
        'MenuItem25
        '
        Me.MenuItem25.Enabled = CType(resources.GetObject("MenuItem25.Enabled"), Boolean)
        Me.MenuItem25.Index = 11
        Me.MenuItem25.Shortcut = CType(resources.GetObject("MenuItem25.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem25.ShowShortcut = CType(resources.GetObject("MenuItem25.ShowShortcut"), Boolean)
        Me.MenuItem25.Text = resources.GetString("MenuItem25.Text")
        Me.MenuItem25.Visible = CType(resources.GetObject("MenuItem25.Visible"), Boolean)
        '
        'cmnuTools
        '
        Me.cmnuTools.Enabled = CType(resources.GetObject("cmnuTools.Enabled"), Boolean)
        Me.cmnuTools.Index = 12
        Me.cmnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuCFP, Me.MenuItem85, Me.cmnuStartConsole, Me.mnuSplit, Me.cmnuSearchFile, Me.mnuEncryptH, Me.MenuItem88})
        Me.cmnuTools.Shortcut = CType(resources.GetObject("cmnuTools.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuTools.ShowShortcut = CType(resources.GetObject("cmnuTools.ShowShortcut"), Boolean)
        Me.cmnuTools.Text = resources.GetString("cmnuTools.Text")
        Me.cmnuTools.Visible = CType(resources.GetObject("cmnuTools.Visible"), Boolean)
        '
        'cmnuCFP
        '
        Me.cmnuCFP.Enabled = CType(resources.GetObject("cmnuCFP.Enabled"), Boolean)
        Me.cmnuCFP.Index = 0
        Me.cmnuCFP.Shortcut = CType(resources.GetObject("cmnuCFP.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuCFP.ShowShortcut = CType(resources.GetObject("cmnuCFP.ShowShortcut"), Boolean)
        Me.cmnuCFP.Text = resources.GetString("cmnuCFP.Text")
        Me.cmnuCFP.Visible = CType(resources.GetObject("cmnuCFP.Visible"), Boolean)
        '
        'MenuItem85
        '
        Me.MenuItem85.Enabled = CType(resources.GetObject("MenuItem85.Enabled"), Boolean)
        Me.MenuItem85.Index = 1
        Me.MenuItem85.Shortcut = CType(resources.GetObject("MenuItem85.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem85.ShowShortcut = CType(resources.GetObject("MenuItem85.ShowShortcut"), Boolean)
        Me.MenuItem85.Text = resources.GetString("MenuItem85.Text")
        Me.MenuItem85.Visible = CType(resources.GetObject("MenuItem85.Visible"), Boolean)
        '
        'cmnuStartConsole
        '
        Me.cmnuStartConsole.Enabled = CType(resources.GetObject("cmnuStartConsole.Enabled"), Boolean)
        Me.cmnuStartConsole.Index = 2
        Me.cmnuStartConsole.Shortcut = CType(resources.GetObject("cmnuStartConsole.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuStartConsole.ShowShortcut = CType(resources.GetObject("cmnuStartConsole.ShowShortcut"), Boolean)
        Me.cmnuStartConsole.Text = resources.GetString("cmnuStartConsole.Text")
        Me.cmnuStartConsole.Visible = CType(resources.GetObject("cmnuStartConsole.Visible"), Boolean)
        '
        'mnuSplit
        '
        Me.mnuSplit.Enabled = CType(resources.GetObject("mnuSplit.Enabled"), Boolean)
        Me.mnuSplit.Index = 3
        Me.mnuSplit.Shortcut = CType(resources.GetObject("mnuSplit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSplit.ShowShortcut = CType(resources.GetObject("mnuSplit.ShowShortcut"), Boolean)
        Me.mnuSplit.Text = resources.GetString("mnuSplit.Text")
        Me.mnuSplit.Visible = CType(resources.GetObject("mnuSplit.Visible"), Boolean)
        '
        'cmnuSearchFile
        '
        Me.cmnuSearchFile.Enabled = CType(resources.GetObject("cmnuSearchFile.Enabled"), Boolean)
        Me.cmnuSearchFile.Index = 4
        Me.cmnuSearchFile.Shortcut = CType(resources.GetObject("cmnuSearchFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuSearchFile.ShowShortcut = CType(resources.GetObject("cmnuSearchFile.ShowShortcut"), Boolean)
        Me.cmnuSearchFile.Text = resources.GetString("cmnuSearchFile.Text")
        Me.cmnuSearchFile.Visible = CType(resources.GetObject("cmnuSearchFile.Visible"), Boolean)
        '
        'mnuEncryptH
        '
        Me.mnuEncryptH.Enabled = CType(resources.GetObject("mnuEncryptH.Enabled"), Boolean)
        Me.mnuEncryptH.Index = 5
        Me.mnuEncryptH.Shortcut = CType(resources.GetObject("mnuEncryptH.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEncryptH.ShowShortcut = CType(resources.GetObject("mnuEncryptH.ShowShortcut"), Boolean)
        Me.mnuEncryptH.Text = resources.GetString("mnuEncryptH.Text")
        Me.mnuEncryptH.Visible = CType(resources.GetObject("mnuEncryptH.Visible"), Boolean)
        '
        'MenuItem88
        '
        Me.MenuItem88.Enabled = CType(resources.GetObject("MenuItem88.Enabled"), Boolean)
        Me.MenuItem88.Index = 6
        Me.MenuItem88.Shortcut = CType(resources.GetObject("MenuItem88.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem88.ShowShortcut = CType(resources.GetObject("MenuItem88.ShowShortcut"), Boolean)
        Me.MenuItem88.Text = resources.GetString("MenuItem88.Text")
        Me.MenuItem88.Visible = CType(resources.GetObject("MenuItem88.Visible"), Boolean)
        '
        'cmnuAtrrSingle
        '
        Me.cmnuAtrrSingle.Enabled = CType(resources.GetObject("cmnuAtrrSingle.Enabled"), Boolean)
        Me.cmnuAtrrSingle.Index = 13
        Me.cmnuAtrrSingle.Shortcut = CType(resources.GetObject("cmnuAtrrSingle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuAtrrSingle.ShowShortcut = CType(resources.GetObject("cmnuAtrrSingle.ShowShortcut"), Boolean)
        Me.cmnuAtrrSingle.Text = resources.GetString("cmnuAtrrSingle.Text")
        Me.cmnuAtrrSingle.Visible = CType(resources.GetObject("cmnuAtrrSingle.Visible"), Boolean)
        '
        'ckbInclude
        '
        Me.ckbInclude.AccessibleDescription = resources.GetString("ckbInclude.AccessibleDescription")
        Me.ckbInclude.AccessibleName = resources.GetString("ckbInclude.AccessibleName")
        Me.ckbInclude.Anchor = CType(resources.GetObject("ckbInclude.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ckbInclude.Appearance = CType(resources.GetObject("ckbInclude.Appearance"), System.Windows.Forms.Appearance)
        Me.ckbInclude.BackColor = System.Drawing.SystemColors.Control
        Me.ckbInclude.BackgroundImage = CType(resources.GetObject("ckbInclude.BackgroundImage"), System.Drawing.Image)
        Me.ckbInclude.CheckAlign = CType(resources.GetObject("ckbInclude.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ckbInclude.Checked = True
        Me.ckbInclude.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbInclude.Dock = CType(resources.GetObject("ckbInclude.Dock"), System.Windows.Forms.DockStyle)
        Me.ckbInclude.Enabled = CType(resources.GetObject("ckbInclude.Enabled"), Boolean)
        Me.ckbInclude.FlatStyle = CType(resources.GetObject("ckbInclude.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ckbInclude.Font = CType(resources.GetObject("ckbInclude.Font"), System.Drawing.Font)
        Me.ckbInclude.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ckbInclude.Image = CType(resources.GetObject("ckbInclude.Image"), System.Drawing.Image)
        Me.ckbInclude.ImageAlign = CType(resources.GetObject("ckbInclude.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ckbInclude.ImageIndex = CType(resources.GetObject("ckbInclude.ImageIndex"), Integer)
        Me.ckbInclude.ImeMode = CType(resources.GetObject("ckbInclude.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ckbInclude.Location = CType(resources.GetObject("ckbInclude.Location"), System.Drawing.Point)
        Me.ckbInclude.Name = "ckbInclude"
        Me.ckbInclude.RightToLeft = CType(resources.GetObject("ckbInclude.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ckbInclude.Size = CType(resources.GetObject("ckbInclude.Size"), System.Drawing.Size)
        Me.ckbInclude.TabIndex = CType(resources.GetObject("ckbInclude.TabIndex"), Integer)
        Me.ckbInclude.Text = resources.GetString("ckbInclude.Text")
        Me.ckbInclude.TextAlign = CType(resources.GetObject("ckbInclude.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.ckbInclude, resources.GetString("ckbInclude.ToolTip"))
        Me.ckbInclude.Visible = CType(resources.GetObject("ckbInclude.Visible"), Boolean)
        '
        'BrowseF
        '
        Me.BrowseF.Description = resources.GetString("BrowseF.Description")
        Me.BrowseF.SelectedPath = resources.GetString("BrowseF.SelectedPath")
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.cboFindStr)
        Me.GroupBox1.Controls.Add(Me.lblNum)
        Me.GroupBox1.Controls.Add(Me.cboCreated)
        Me.GroupBox1.Controls.Add(Me.ckbInclude)
        Me.GroupBox1.Controls.Add(Me.lblSpath)
        Me.GroupBox1.Controls.Add(Me.ckbOptimize)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnFind)
        Me.GroupBox1.Controls.Add(Me.btnStop)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.TTip.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'cboFindStr
        '
        Me.cboFindStr.AccessibleDescription = resources.GetString("cboFindStr.AccessibleDescription")
        Me.cboFindStr.AccessibleName = resources.GetString("cboFindStr.AccessibleName")
        Me.cboFindStr.Anchor = CType(resources.GetObject("cboFindStr.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboFindStr.BackgroundImage = CType(resources.GetObject("cboFindStr.BackgroundImage"), System.Drawing.Image)
        Me.cboFindStr.Dock = CType(resources.GetObject("cboFindStr.Dock"), System.Windows.Forms.DockStyle)
        Me.cboFindStr.Enabled = CType(resources.GetObject("cboFindStr.Enabled"), Boolean)
        Me.cboFindStr.Font = CType(resources.GetObject("cboFindStr.Font"), System.Drawing.Font)
        Me.cboFindStr.ImeMode = CType(resources.GetObject("cboFindStr.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboFindStr.IntegralHeight = CType(resources.GetObject("cboFindStr.IntegralHeight"), Boolean)
        Me.cboFindStr.ItemHeight = CType(resources.GetObject("cboFindStr.ItemHeight"), Integer)
        Me.cboFindStr.Location = CType(resources.GetObject("cboFindStr.Location"), System.Drawing.Point)
        Me.cboFindStr.MaxDropDownItems = CType(resources.GetObject("cboFindStr.MaxDropDownItems"), Integer)
        Me.cboFindStr.MaxLength = CType(resources.GetObject("cboFindStr.MaxLength"), Integer)
        Me.cboFindStr.Name = "cboFindStr"
        Me.cboFindStr.RightToLeft = CType(resources.GetObject("cboFindStr.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboFindStr.Size = CType(resources.GetObject("cboFindStr.Size"), System.Drawing.Size)
        Me.cboFindStr.TabIndex = CType(resources.GetObject("cboFindStr.TabIndex"), Integer)
        Me.cboFindStr.Text = resources.GetString("cboFindStr.Text")
        Me.TTip.SetToolTip(Me.cboFindStr, resources.GetString("cboFindStr.ToolTip"))
        Me.cboFindStr.Visible = CType(resources.GetObject("cboFindStr.Visible"), Boolean)
        '
        'lblNum
        '
        Me.lblNum.AccessibleDescription = resources.GetString("lblNum.AccessibleDescription")
        Me.lblNum.AccessibleName = resources.GetString("lblNum.AccessibleName")
        Me.lblNum.Anchor = CType(resources.GetObject("lblNum.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNum.AutoSize = CType(resources.GetObject("lblNum.AutoSize"), Boolean)
        Me.lblNum.BackColor = System.Drawing.SystemColors.Window
        Me.lblNum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNum.Dock = CType(resources.GetObject("lblNum.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNum.Enabled = CType(resources.GetObject("lblNum.Enabled"), Boolean)
        Me.lblNum.Font = CType(resources.GetObject("lblNum.Font"), System.Drawing.Font)
        Me.lblNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNum.Image = CType(resources.GetObject("lblNum.Image"), System.Drawing.Image)
        Me.lblNum.ImageAlign = CType(resources.GetObject("lblNum.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNum.ImageIndex = CType(resources.GetObject("lblNum.ImageIndex"), Integer)
        Me.lblNum.ImeMode = CType(resources.GetObject("lblNum.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNum.Location = CType(resources.GetObject("lblNum.Location"), System.Drawing.Point)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.RightToLeft = CType(resources.GetObject("lblNum.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNum.Size = CType(resources.GetObject("lblNum.Size"), System.Drawing.Size)
        Me.lblNum.TabIndex = CType(resources.GetObject("lblNum.TabIndex"), Integer)
        Me.lblNum.Text = resources.GetString("lblNum.Text")
        Me.lblNum.TextAlign = CType(resources.GetObject("lblNum.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.lblNum, resources.GetString("lblNum.ToolTip"))
        Me.lblNum.Visible = CType(resources.GetObject("lblNum.Visible"), Boolean)
        '
        'cboCreated
        '
        Me.cboCreated.AccessibleDescription = resources.GetString("cboCreated.AccessibleDescription")
        Me.cboCreated.AccessibleName = resources.GetString("cboCreated.AccessibleName")
        Me.cboCreated.Anchor = CType(resources.GetObject("cboCreated.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboCreated.BackgroundImage = CType(resources.GetObject("cboCreated.BackgroundImage"), System.Drawing.Image)
        Me.cboCreated.Dock = CType(resources.GetObject("cboCreated.Dock"), System.Windows.Forms.DockStyle)
        Me.cboCreated.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCreated.Enabled = CType(resources.GetObject("cboCreated.Enabled"), Boolean)
        Me.cboCreated.Font = CType(resources.GetObject("cboCreated.Font"), System.Drawing.Font)
        Me.cboCreated.ImeMode = CType(resources.GetObject("cboCreated.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboCreated.IntegralHeight = CType(resources.GetObject("cboCreated.IntegralHeight"), Boolean)
        Me.cboCreated.ItemHeight = CType(resources.GetObject("cboCreated.ItemHeight"), Integer)
        Me.cboCreated.Items.AddRange(New Object() {resources.GetString("cboCreated.Items"), resources.GetString("cboCreated.Items1"), resources.GetString("cboCreated.Items2"), resources.GetString("cboCreated.Items3"), resources.GetString("cboCreated.Items4"), resources.GetString("cboCreated.Items5")})
        Me.cboCreated.Location = CType(resources.GetObject("cboCreated.Location"), System.Drawing.Point)
        Me.cboCreated.MaxDropDownItems = CType(resources.GetObject("cboCreated.MaxDropDownItems"), Integer)
        Me.cboCreated.MaxLength = CType(resources.GetObject("cboCreated.MaxLength"), Integer)
        Me.cboCreated.Name = "cboCreated"
        Me.cboCreated.RightToLeft = CType(resources.GetObject("cboCreated.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboCreated.Size = CType(resources.GetObject("cboCreated.Size"), System.Drawing.Size)
        Me.cboCreated.TabIndex = CType(resources.GetObject("cboCreated.TabIndex"), Integer)
        Me.cboCreated.Text = resources.GetString("cboCreated.Text")
        Me.TTip.SetToolTip(Me.cboCreated, resources.GetString("cboCreated.ToolTip"))
        Me.cboCreated.Visible = CType(resources.GetObject("cboCreated.Visible"), Boolean)
        '
        'lblSpath
        '
        Me.lblSpath.AccessibleDescription = resources.GetString("lblSpath.AccessibleDescription")
        Me.lblSpath.AccessibleName = resources.GetString("lblSpath.AccessibleName")
        Me.lblSpath.Anchor = CType(resources.GetObject("lblSpath.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSpath.AutoSize = CType(resources.GetObject("lblSpath.AutoSize"), Boolean)
        Me.lblSpath.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpath.ContextMenu = Me.cmPaths
        Me.lblSpath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSpath.Dock = CType(resources.GetObject("lblSpath.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSpath.Enabled = CType(resources.GetObject("lblSpath.Enabled"), Boolean)
        Me.lblSpath.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblSpath.Font = CType(resources.GetObject("lblSpath.Font"), System.Drawing.Font)
        Me.lblSpath.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblSpath.Image = CType(resources.GetObject("lblSpath.Image"), System.Drawing.Image)
        Me.lblSpath.ImageAlign = CType(resources.GetObject("lblSpath.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSpath.ImageIndex = CType(resources.GetObject("lblSpath.ImageIndex"), Integer)
        Me.lblSpath.ImeMode = CType(resources.GetObject("lblSpath.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSpath.Location = CType(resources.GetObject("lblSpath.Location"), System.Drawing.Point)
        Me.lblSpath.Name = "lblSpath"
        Me.lblSpath.RightToLeft = CType(resources.GetObject("lblSpath.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSpath.Size = CType(resources.GetObject("lblSpath.Size"), System.Drawing.Size)
        Me.lblSpath.TabIndex = CType(resources.GetObject("lblSpath.TabIndex"), Integer)
        Me.lblSpath.Text = resources.GetString("lblSpath.Text")
        Me.lblSpath.TextAlign = CType(resources.GetObject("lblSpath.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.lblSpath, resources.GetString("lblSpath.ToolTip"))
        Me.lblSpath.Visible = CType(resources.GetObject("lblSpath.Visible"), Boolean)
        '
        'cmPaths
        '
        Me.cmPaths.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCD_C, Me.mnuCD_D, Me.mnuCD_ClipB, Me.MenuItem28, Me.MenuItem43, Me.mnuOneLev, Me.MenuItem78, Me.cmnuFavAdd, Me.cmnuFavFolders})
        Me.cmPaths.RightToLeft = CType(resources.GetObject("cmPaths.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'mnuCD_C
        '
        Me.mnuCD_C.Enabled = CType(resources.GetObject("mnuCD_C.Enabled"), Boolean)
        Me.mnuCD_C.Index = 0
        Me.mnuCD_C.Shortcut = CType(resources.GetObject("mnuCD_C.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCD_C.ShowShortcut = CType(resources.GetObject("mnuCD_C.ShowShortcut"), Boolean)
        Me.mnuCD_C.Text = resources.GetString("mnuCD_C.Text")
        Me.mnuCD_C.Visible = CType(resources.GetObject("mnuCD_C.Visible"), Boolean)
        '
        'mnuCD_D
        '
        Me.mnuCD_D.Enabled = CType(resources.GetObject("mnuCD_D.Enabled"), Boolean)
        Me.mnuCD_D.Index = 1
        Me.mnuCD_D.Shortcut = CType(resources.GetObject("mnuCD_D.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCD_D.ShowShortcut = CType(resources.GetObject("mnuCD_D.ShowShortcut"), Boolean)
        Me.mnuCD_D.Text = resources.GetString("mnuCD_D.Text")
        Me.mnuCD_D.Visible = CType(resources.GetObject("mnuCD_D.Visible"), Boolean)
        '
        'mnuCD_ClipB
        '
        Me.mnuCD_ClipB.Enabled = CType(resources.GetObject("mnuCD_ClipB.Enabled"), Boolean)
        Me.mnuCD_ClipB.Index = 2
        Me.mnuCD_ClipB.Shortcut = CType(resources.GetObject("mnuCD_ClipB.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCD_ClipB.ShowShortcut = CType(resources.GetObject("mnuCD_ClipB.ShowShortcut"), Boolean)
        Me.mnuCD_ClipB.Text = resources.GetString("mnuCD_ClipB.Text")
        Me.mnuCD_ClipB.Visible = CType(resources.GetObject("mnuCD_ClipB.Visible"), Boolean)
        '
        'MenuItem28
        '
        Me.MenuItem28.Enabled = CType(resources.GetObject("MenuItem28.Enabled"), Boolean)
        Me.MenuItem28.Index = 3
        Me.MenuItem28.Shortcut = CType(resources.GetObject("MenuItem28.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem28.ShowShortcut = CType(resources.GetObject("MenuItem28.ShowShortcut"), Boolean)
        Me.MenuItem28.Text = resources.GetString("MenuItem28.Text")
        Me.MenuItem28.Visible = CType(resources.GetObject("MenuItem28.Visible"), Boolean)
        '
        'MenuItem43
        '
        Me.MenuItem43.Enabled = CType(resources.GetObject("MenuItem43.Enabled"), Boolean)
        Me.MenuItem43.Index = 4
        Me.MenuItem43.Shortcut = CType(resources.GetObject("MenuItem43.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem43.ShowShortcut = CType(resources.GetObject("MenuItem43.ShowShortcut"), Boolean)
        Me.MenuItem43.Text = resources.GetString("MenuItem43.Text")
        Me.MenuItem43.Visible = CType(resources.GetObject("MenuItem43.Visible"), Boolean)
        '
        'mnuOneLev
        '
        Me.mnuOneLev.Enabled = CType(resources.GetObject("mnuOneLev.Enabled"), Boolean)
        Me.mnuOneLev.Index = 5
        Me.mnuOneLev.Shortcut = CType(resources.GetObject("mnuOneLev.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOneLev.ShowShortcut = CType(resources.GetObject("mnuOneLev.ShowShortcut"), Boolean)
        Me.mnuOneLev.Text = resources.GetString("mnuOneLev.Text")
        Me.mnuOneLev.Visible = CType(resources.GetObject("mnuOneLev.Visible"), Boolean)
        '
        'MenuItem78
        '
        Me.MenuItem78.Enabled = CType(resources.GetObject("MenuItem78.Enabled"), Boolean)
        Me.MenuItem78.Index = 6
        Me.MenuItem78.Shortcut = CType(resources.GetObject("MenuItem78.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem78.ShowShortcut = CType(resources.GetObject("MenuItem78.ShowShortcut"), Boolean)
        Me.MenuItem78.Text = resources.GetString("MenuItem78.Text")
        Me.MenuItem78.Visible = CType(resources.GetObject("MenuItem78.Visible"), Boolean)
        '
        'cmnuFavAdd
        '
        Me.cmnuFavAdd.Enabled = CType(resources.GetObject("cmnuFavAdd.Enabled"), Boolean)
        Me.cmnuFavAdd.Index = 7
        Me.cmnuFavAdd.Shortcut = CType(resources.GetObject("cmnuFavAdd.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuFavAdd.ShowShortcut = CType(resources.GetObject("cmnuFavAdd.ShowShortcut"), Boolean)
        Me.cmnuFavAdd.Text = resources.GetString("cmnuFavAdd.Text")
        Me.cmnuFavAdd.Visible = CType(resources.GetObject("cmnuFavAdd.Visible"), Boolean)
        '
        'cmnuFavFolders
        '
        Me.cmnuFavFolders.Enabled = CType(resources.GetObject("cmnuFavFolders.Enabled"), Boolean)
        Me.cmnuFavFolders.Index = 8
        Me.cmnuFavFolders.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuManageFav, Me.MenuItem73})
        Me.cmnuFavFolders.Shortcut = CType(resources.GetObject("cmnuFavFolders.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuFavFolders.ShowShortcut = CType(resources.GetObject("cmnuFavFolders.ShowShortcut"), Boolean)
        Me.cmnuFavFolders.Text = resources.GetString("cmnuFavFolders.Text")
        Me.cmnuFavFolders.Visible = CType(resources.GetObject("cmnuFavFolders.Visible"), Boolean)
        '
        'mnuManageFav
        '
        Me.mnuManageFav.Enabled = CType(resources.GetObject("mnuManageFav.Enabled"), Boolean)
        Me.mnuManageFav.Index = 0
        Me.mnuManageFav.Shortcut = CType(resources.GetObject("mnuManageFav.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuManageFav.ShowShortcut = CType(resources.GetObject("mnuManageFav.ShowShortcut"), Boolean)
        Me.mnuManageFav.Text = resources.GetString("mnuManageFav.Text")
        Me.mnuManageFav.Visible = CType(resources.GetObject("mnuManageFav.Visible"), Boolean)
        '
        'MenuItem73
        '
        Me.MenuItem73.Enabled = CType(resources.GetObject("MenuItem73.Enabled"), Boolean)
        Me.MenuItem73.Index = 1
        Me.MenuItem73.Shortcut = CType(resources.GetObject("MenuItem73.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem73.ShowShortcut = CType(resources.GetObject("MenuItem73.ShowShortcut"), Boolean)
        Me.MenuItem73.Text = resources.GetString("MenuItem73.Text")
        Me.MenuItem73.Visible = CType(resources.GetObject("MenuItem73.Visible"), Boolean)
        '
        'ckbOptimize
        '
        Me.ckbOptimize.AccessibleDescription = resources.GetString("ckbOptimize.AccessibleDescription")
        Me.ckbOptimize.AccessibleName = resources.GetString("ckbOptimize.AccessibleName")
        Me.ckbOptimize.Anchor = CType(resources.GetObject("ckbOptimize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ckbOptimize.Appearance = CType(resources.GetObject("ckbOptimize.Appearance"), System.Windows.Forms.Appearance)
        Me.ckbOptimize.BackColor = System.Drawing.SystemColors.Control
        Me.ckbOptimize.BackgroundImage = CType(resources.GetObject("ckbOptimize.BackgroundImage"), System.Drawing.Image)
        Me.ckbOptimize.CheckAlign = CType(resources.GetObject("ckbOptimize.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ckbOptimize.Checked = True
        Me.ckbOptimize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbOptimize.Dock = CType(resources.GetObject("ckbOptimize.Dock"), System.Windows.Forms.DockStyle)
        Me.ckbOptimize.Enabled = CType(resources.GetObject("ckbOptimize.Enabled"), Boolean)
        Me.ckbOptimize.FlatStyle = CType(resources.GetObject("ckbOptimize.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ckbOptimize.Font = CType(resources.GetObject("ckbOptimize.Font"), System.Drawing.Font)
        Me.ckbOptimize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ckbOptimize.Image = CType(resources.GetObject("ckbOptimize.Image"), System.Drawing.Image)
        Me.ckbOptimize.ImageAlign = CType(resources.GetObject("ckbOptimize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ckbOptimize.ImageIndex = CType(resources.GetObject("ckbOptimize.ImageIndex"), Integer)
        Me.ckbOptimize.ImeMode = CType(resources.GetObject("ckbOptimize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ckbOptimize.Location = CType(resources.GetObject("ckbOptimize.Location"), System.Drawing.Point)
        Me.ckbOptimize.Name = "ckbOptimize"
        Me.ckbOptimize.RightToLeft = CType(resources.GetObject("ckbOptimize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ckbOptimize.Size = CType(resources.GetObject("ckbOptimize.Size"), System.Drawing.Size)
        Me.ckbOptimize.TabIndex = CType(resources.GetObject("ckbOptimize.TabIndex"), Integer)
        Me.ckbOptimize.Text = resources.GetString("ckbOptimize.Text")
        Me.ckbOptimize.TextAlign = CType(resources.GetObject("ckbOptimize.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.ckbOptimize, resources.GetString("ckbOptimize.ToolTip"))
        Me.ckbOptimize.Visible = CType(resources.GetObject("ckbOptimize.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'btnFind
        '
        Me.btnFind.AccessibleDescription = resources.GetString("btnFind.AccessibleDescription")
        Me.btnFind.AccessibleName = resources.GetString("btnFind.AccessibleName")
        Me.btnFind.Anchor = CType(resources.GetObject("btnFind.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnFind.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnFind.BackgroundImage = CType(resources.GetObject("btnFind.BackgroundImage"), System.Drawing.Image)
        Me.btnFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFind.Dock = CType(resources.GetObject("btnFind.Dock"), System.Windows.Forms.DockStyle)
        Me.btnFind.Enabled = CType(resources.GetObject("btnFind.Enabled"), Boolean)
        Me.btnFind.FlatStyle = CType(resources.GetObject("btnFind.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnFind.Font = CType(resources.GetObject("btnFind.Font"), System.Drawing.Font)
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.ImageAlign = CType(resources.GetObject("btnFind.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnFind.ImageIndex = CType(resources.GetObject("btnFind.ImageIndex"), Integer)
        Me.btnFind.ImeMode = CType(resources.GetObject("btnFind.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnFind.Location = CType(resources.GetObject("btnFind.Location"), System.Drawing.Point)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.RightToLeft = CType(resources.GetObject("btnFind.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnFind.Size = CType(resources.GetObject("btnFind.Size"), System.Drawing.Size)
        Me.btnFind.TabIndex = CType(resources.GetObject("btnFind.TabIndex"), Integer)
        Me.btnFind.Text = resources.GetString("btnFind.Text")
        Me.btnFind.TextAlign = CType(resources.GetObject("btnFind.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.btnFind, resources.GetString("btnFind.ToolTip"))
        Me.btnFind.Visible = CType(resources.GetObject("btnFind.Visible"), Boolean)
        '
        'btnStop
        '
        Me.btnStop.AccessibleDescription = resources.GetString("btnStop.AccessibleDescription")
        Me.btnStop.AccessibleName = resources.GetString("btnStop.AccessibleName")
        Me.btnStop.Anchor = CType(resources.GetObject("btnStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnStop.BackgroundImage = CType(resources.GetObject("btnStop.BackgroundImage"), System.Drawing.Image)
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnStop.Dock = CType(resources.GetObject("btnStop.Dock"), System.Windows.Forms.DockStyle)
        Me.btnStop.Enabled = CType(resources.GetObject("btnStop.Enabled"), Boolean)
        Me.btnStop.FlatStyle = CType(resources.GetObject("btnStop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnStop.Font = CType(resources.GetObject("btnStop.Font"), System.Drawing.Font)
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.ImageAlign = CType(resources.GetObject("btnStop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnStop.ImageIndex = CType(resources.GetObject("btnStop.ImageIndex"), Integer)
        Me.btnStop.ImeMode = CType(resources.GetObject("btnStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnStop.Location = CType(resources.GetObject("btnStop.Location"), System.Drawing.Point)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.RightToLeft = CType(resources.GetObject("btnStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnStop.Size = CType(resources.GetObject("btnStop.Size"), System.Drawing.Size)
        Me.btnStop.TabIndex = CType(resources.GetObject("btnStop.TabIndex"), Integer)
        Me.btnStop.Text = resources.GetString("btnStop.Text")
        Me.btnStop.TextAlign = CType(resources.GetObject("btnStop.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.btnStop, resources.GetString("btnStop.ToolTip"))
        Me.btnStop.Visible = CType(resources.GetObject("btnStop.Visible"), Boolean)
        '
        'lblTime
        '
        Me.lblTime.AccessibleDescription = resources.GetString("lblTime.AccessibleDescription")
        Me.lblTime.AccessibleName = resources.GetString("lblTime.AccessibleName")
        Me.lblTime.Anchor = CType(resources.GetObject("lblTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTime.AutoSize = CType(resources.GetObject("lblTime.AutoSize"), Boolean)
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Dock = CType(resources.GetObject("lblTime.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTime.Enabled = CType(resources.GetObject("lblTime.Enabled"), Boolean)
        Me.lblTime.Font = CType(resources.GetObject("lblTime.Font"), System.Drawing.Font)
        Me.lblTime.Image = CType(resources.GetObject("lblTime.Image"), System.Drawing.Image)
        Me.lblTime.ImageAlign = CType(resources.GetObject("lblTime.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTime.ImageIndex = CType(resources.GetObject("lblTime.ImageIndex"), Integer)
        Me.lblTime.ImeMode = CType(resources.GetObject("lblTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.Point)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = CType(resources.GetObject("lblTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTime.Size = CType(resources.GetObject("lblTime.Size"), System.Drawing.Size)
        Me.lblTime.TabIndex = CType(resources.GetObject("lblTime.TabIndex"), Integer)
        Me.lblTime.Text = resources.GetString("lblTime.Text")
        Me.lblTime.TextAlign = CType(resources.GetObject("lblTime.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.lblTime, resources.GetString("lblTime.ToolTip"))
        Me.lblTime.Visible = CType(resources.GetObject("lblTime.Visible"), Boolean)
        '
        'ofd
        '
        Me.ofd.DefaultExt = "exe"
        Me.ofd.Filter = resources.GetString("ofd.Filter")
        Me.ofd.RestoreDirectory = True
        Me.ofd.Title = resources.GetString("ofd.Title")
        '
        'lblsize
        '
        Me.lblsize.AccessibleDescription = resources.GetString("lblsize.AccessibleDescription")
        Me.lblsize.AccessibleName = resources.GetString("lblsize.AccessibleName")
        Me.lblsize.Anchor = CType(resources.GetObject("lblsize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblsize.AutoSize = CType(resources.GetObject("lblsize.AutoSize"), Boolean)
        Me.lblsize.Dock = CType(resources.GetObject("lblsize.Dock"), System.Windows.Forms.DockStyle)
        Me.lblsize.Enabled = CType(resources.GetObject("lblsize.Enabled"), Boolean)
        Me.lblsize.Font = CType(resources.GetObject("lblsize.Font"), System.Drawing.Font)
        Me.lblsize.Image = CType(resources.GetObject("lblsize.Image"), System.Drawing.Image)
        Me.lblsize.ImageAlign = CType(resources.GetObject("lblsize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblsize.ImageIndex = CType(resources.GetObject("lblsize.ImageIndex"), Integer)
        Me.lblsize.ImeMode = CType(resources.GetObject("lblsize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblsize.Location = CType(resources.GetObject("lblsize.Location"), System.Drawing.Point)
        Me.lblsize.Name = "lblsize"
        Me.lblsize.RightToLeft = CType(resources.GetObject("lblsize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblsize.Size = CType(resources.GetObject("lblsize.Size"), System.Drawing.Size)
        Me.lblsize.TabIndex = CType(resources.GetObject("lblsize.TabIndex"), Integer)
        Me.lblsize.Text = resources.GetString("lblsize.Text")
        Me.lblsize.TextAlign = CType(resources.GetObject("lblsize.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.lblsize, resources.GetString("lblsize.ToolTip"))
        Me.lblsize.Visible = CType(resources.GetObject("lblsize.Visible"), Boolean)
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.lvFiles)
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.TTip.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'lvFiles
        '
        Me.lvFiles.AccessibleDescription = resources.GetString("lvFiles.AccessibleDescription")
        Me.lvFiles.AccessibleName = resources.GetString("lvFiles.AccessibleName")
        Me.lvFiles.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.lvFiles.Alignment = CType(resources.GetObject("lvFiles.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lvFiles.AllowColumnReorder = True
        Me.lvFiles.AllowDrop = True
        Me.lvFiles.Anchor = CType(resources.GetObject("lvFiles.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lvFiles.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lvFiles.BackgroundImage = CType(resources.GetObject("lvFiles.BackgroundImage"), System.Drawing.Image)
        Me.lvFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFileName, Me.chFullPath, Me.chSize, Me.chModif})
        Me.lvFiles.Dock = CType(resources.GetObject("lvFiles.Dock"), System.Windows.Forms.DockStyle)
        Me.lvFiles.Enabled = CType(resources.GetObject("lvFiles.Enabled"), Boolean)
        Me.lvFiles.Font = CType(resources.GetObject("lvFiles.Font"), System.Drawing.Font)
        Me.lvFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvFiles.FullRowSelect = True
        Me.lvFiles.GridLines = True
        Me.lvFiles.HideSelection = False
        Me.lvFiles.ImeMode = CType(resources.GetObject("lvFiles.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lvFiles.LabelWrap = CType(resources.GetObject("lvFiles.LabelWrap"), Boolean)
        Me.lvFiles.Location = CType(resources.GetObject("lvFiles.Location"), System.Drawing.Point)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.RightToLeft = CType(resources.GetObject("lvFiles.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lvFiles.Size = CType(resources.GetObject("lvFiles.Size"), System.Drawing.Size)
        Me.lvFiles.TabIndex = CType(resources.GetObject("lvFiles.TabIndex"), Integer)
        Me.lvFiles.Text = resources.GetString("lvFiles.Text")
        Me.TTip.SetToolTip(Me.lvFiles, resources.GetString("lvFiles.ToolTip"))
        Me.lvFiles.View = System.Windows.Forms.View.Details
        Me.lvFiles.Visible = CType(resources.GetObject("lvFiles.Visible"), Boolean)
        '
        'chFileName
        '
        Me.chFileName.Text = resources.GetString("chFileName.Text")
        Me.chFileName.TextAlign = CType(resources.GetObject("chFileName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.chFileName.Width = CType(resources.GetObject("chFileName.Width"), Integer)
        '
        'chFullPath
        '
        Me.chFullPath.Text = resources.GetString("chFullPath.Text")
        Me.chFullPath.TextAlign = CType(resources.GetObject("chFullPath.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.chFullPath.Width = CType(resources.GetObject("chFullPath.Width"), Integer)
        '
        'chSize
        '
        Me.chSize.Text = resources.GetString("chSize.Text")
        Me.chSize.TextAlign = CType(resources.GetObject("chSize.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.chSize.Width = CType(resources.GetObject("chSize.Width"), Integer)
        '
        'chModif
        '
        Me.chModif.Text = resources.GetString("chModif.Text")
        Me.chModif.TextAlign = CType(resources.GetObject("chModif.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.chModif.Width = CType(resources.GetObject("chModif.Width"), Integer)
        '
        'TTip
        '
        Me.TTip.AutoPopDelay = 4000
        Me.TTip.InitialDelay = 400
        Me.TTip.ReshowDelay = 50
        '
        'pb
        '
        Me.pb.AccessibleDescription = resources.GetString("pb.AccessibleDescription")
        Me.pb.AccessibleName = resources.GetString("pb.AccessibleName")
        Me.pb.Anchor = CType(resources.GetObject("pb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pb.BackgroundImage = CType(resources.GetObject("pb.BackgroundImage"), System.Drawing.Image)
        Me.pb.Dock = CType(resources.GetObject("pb.Dock"), System.Windows.Forms.DockStyle)
        Me.pb.Enabled = CType(resources.GetObject("pb.Enabled"), Boolean)
        Me.pb.Font = CType(resources.GetObject("pb.Font"), System.Drawing.Font)
        Me.pb.ImeMode = CType(resources.GetObject("pb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pb.Location = CType(resources.GetObject("pb.Location"), System.Drawing.Point)
        Me.pb.Maximum = 260
        Me.pb.Name = "pb"
        Me.pb.RightToLeft = CType(resources.GetObject("pb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pb.Size = CType(resources.GetObject("pb.Size"), System.Drawing.Size)
        Me.pb.TabIndex = CType(resources.GetObject("pb.TabIndex"), Integer)
        Me.pb.Tag = ""
        Me.pb.Text = resources.GetString("pb.Text")
        Me.TTip.SetToolTip(Me.pb, resources.GetString("pb.ToolTip"))
        Me.pb.Visible = CType(resources.GetObject("pb.Visible"), Boolean)
        '
        'btnCancelTransf
        '
        Me.btnCancelTransf.AccessibleDescription = resources.GetString("btnCancelTransf.AccessibleDescription")
        Me.btnCancelTransf.AccessibleName = resources.GetString("btnCancelTransf.AccessibleName")
        Me.btnCancelTransf.Anchor = CType(resources.GetObject("btnCancelTransf.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancelTransf.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancelTransf.BackgroundImage = CType(resources.GetObject("btnCancelTransf.BackgroundImage"), System.Drawing.Image)
        Me.btnCancelTransf.Dock = CType(resources.GetObject("btnCancelTransf.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancelTransf.Enabled = CType(resources.GetObject("btnCancelTransf.Enabled"), Boolean)
        Me.btnCancelTransf.FlatStyle = CType(resources.GetObject("btnCancelTransf.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancelTransf.Font = CType(resources.GetObject("btnCancelTransf.Font"), System.Drawing.Font)
        Me.btnCancelTransf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancelTransf.Image = CType(resources.GetObject("btnCancelTransf.Image"), System.Drawing.Image)
        Me.btnCancelTransf.ImageAlign = CType(resources.GetObject("btnCancelTransf.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancelTransf.ImageIndex = CType(resources.GetObject("btnCancelTransf.ImageIndex"), Integer)
        Me.btnCancelTransf.ImeMode = CType(resources.GetObject("btnCancelTransf.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancelTransf.Location = CType(resources.GetObject("btnCancelTransf.Location"), System.Drawing.Point)
        Me.btnCancelTransf.Name = "btnCancelTransf"
        Me.btnCancelTransf.RightToLeft = CType(resources.GetObject("btnCancelTransf.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCancelTransf.Size = CType(resources.GetObject("btnCancelTransf.Size"), System.Drawing.Size)
        Me.btnCancelTransf.TabIndex = CType(resources.GetObject("btnCancelTransf.TabIndex"), Integer)
        Me.btnCancelTransf.Text = resources.GetString("btnCancelTransf.Text")
        Me.btnCancelTransf.TextAlign = CType(resources.GetObject("btnCancelTransf.TextAlign"), System.Drawing.ContentAlignment)
        Me.TTip.SetToolTip(Me.btnCancelTransf, resources.GetString("btnCancelTransf.ToolTip"))
        Me.btnCancelTransf.Visible = CType(resources.GetObject("btnCancelTransf.Visible"), Boolean)
        '
        'sfd
        '
        Me.sfd.DefaultExt = "txt"
        Me.sfd.FileName = "Export"
        Me.sfd.Filter = resources.GetString("sfd.Filter")
        Me.sfd.RestoreDirectory = True
        Me.sfd.Title = resources.GetString("sfd.Title")
        '
        'cmMSelect
        '
        Me.cmMSelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuMoveMulti, Me.cmnuCopyMulti, Me.cmnuDelMulti, Me.MenuItem4, Me.cmnuJoinMulti, Me.cmnuOpenWithMulti, Me.cmnuContainingM, Me.MenuItem65, Me.cmnuAtrrMulti})
        Me.cmMSelect.RightToLeft = CType(resources.GetObject("cmMSelect.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'cmnuMoveMulti
        '
        Me.cmnuMoveMulti.Enabled = CType(resources.GetObject("cmnuMoveMulti.Enabled"), Boolean)
        Me.cmnuMoveMulti.Index = 0
        Me.cmnuMoveMulti.Shortcut = CType(resources.GetObject("cmnuMoveMulti.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuMoveMulti.ShowShortcut = CType(resources.GetObject("cmnuMoveMulti.ShowShortcut"), Boolean)
        Me.cmnuMoveMulti.Text = resources.GetString("cmnuMoveMulti.Text")
        Me.cmnuMoveMulti.Visible = CType(resources.GetObject("cmnuMoveMulti.Visible"), Boolean)
        '
        'cmnuCopyMulti
        '
        Me.cmnuCopyMulti.Enabled = CType(resources.GetObject("cmnuCopyMulti.Enabled"), Boolean)
        Me.cmnuCopyMulti.Index = 1
        Me.cmnuCopyMulti.Shortcut = CType(resources.GetObject("cmnuCopyMulti.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuCopyMulti.ShowShortcut = CType(resources.GetObject("cmnuCopyMulti.ShowShortcut"), Boolean)
        Me.cmnuCopyMulti.Text = resources.GetString("cmnuCopyMulti.Text")
        Me.cmnuCopyMulti.Visible = CType(resources.GetObject("cmnuCopyMulti.Visible"), Boolean)
        '
        'cmnuDelMulti
        '
        Me.cmnuDelMulti.Enabled = CType(resources.GetObject("cmnuDelMulti.Enabled"), Boolean)
        Me.cmnuDelMulti.Index = 2
        Me.cmnuDelMulti.Shortcut = CType(resources.GetObject("cmnuDelMulti.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuDelMulti.ShowShortcut = CType(resources.GetObject("cmnuDelMulti.ShowShortcut"), Boolean)
        Me.cmnuDelMulti.Text = resources.GetString("cmnuDelMulti.Text")
        Me.cmnuDelMulti.Visible = CType(resources.GetObject("cmnuDelMulti.Visible"), Boolean)
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
        Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
        Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
        '
        'cmnuJoinMulti
        '
        Me.cmnuJoinMulti.Enabled = CType(resources.GetObject("cmnuJoinMulti.Enabled"), Boolean)
        Me.cmnuJoinMulti.Index = 4
        Me.cmnuJoinMulti.Shortcut = CType(resources.GetObject("cmnuJoinMulti.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuJoinMulti.ShowShortcut = CType(resources.GetObject("cmnuJoinMulti.ShowShortcut"), Boolean)
        Me.cmnuJoinMulti.Text = resources.GetString("cmnuJoinMulti.Text")
        Me.cmnuJoinMulti.Visible = CType(resources.GetObject("cmnuJoinMulti.Visible"), Boolean)
        '
        'cmnuOpenWithMulti
        '
        Me.cmnuOpenWithMulti.Enabled = CType(resources.GetObject("cmnuOpenWithMulti.Enabled"), Boolean)
        Me.cmnuOpenWithMulti.Index = 5
        Me.cmnuOpenWithMulti.Shortcut = CType(resources.GetObject("cmnuOpenWithMulti.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuOpenWithMulti.ShowShortcut = CType(resources.GetObject("cmnuOpenWithMulti.ShowShortcut"), Boolean)
        Me.cmnuOpenWithMulti.Text = resources.GetString("cmnuOpenWithMulti.Text")
        Me.cmnuOpenWithMulti.Visible = CType(resources.GetObject("cmnuOpenWithMulti.Visible"), Boolean)
        '
        'cmnuContainingM
        '
        Me.cmnuContainingM.Enabled = CType(resources.GetObject("cmnuContainingM.Enabled"), Boolean)
        Me.cmnuContainingM.Index = 6
        Me.cmnuContainingM.Shortcut = CType(resources.GetObject("cmnuContainingM.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuContainingM.ShowShortcut = CType(resources.GetObject("cmnuContainingM.ShowShortcut"), Boolean)
        Me.cmnuContainingM.Text = resources.GetString("cmnuContainingM.Text")
        Me.cmnuContainingM.Visible = CType(resources.GetObject("cmnuContainingM.Visible"), Boolean)
        '
        'MenuItem65
        '
        Me.MenuItem65.Enabled = CType(resources.GetObject("MenuItem65.Enabled"), Boolean)
        Me.MenuItem65.Index = 7
        Me.MenuItem65.Shortcut = CType(resources.GetObject("MenuItem65.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem65.ShowShortcut = CType(resources.GetObject("MenuItem65.ShowShortcut"), Boolean)
        Me.MenuItem65.Text = resources.GetString("MenuItem65.Text")
        Me.MenuItem65.Visible = CType(resources.GetObject("MenuItem65.Visible"), Boolean)
        '
        'cmnuAtrrMulti
        '
        Me.cmnuAtrrMulti.Enabled = CType(resources.GetObject("cmnuAtrrMulti.Enabled"), Boolean)
        Me.cmnuAtrrMulti.Index = 8
        Me.cmnuAtrrMulti.Shortcut = CType(resources.GetObject("cmnuAtrrMulti.Shortcut"), System.Windows.Forms.Shortcut)
        Me.cmnuAtrrMulti.ShowShortcut = CType(resources.GetObject("cmnuAtrrMulti.ShowShortcut"), Boolean)
        Me.cmnuAtrrMulti.Text = resources.GetString("cmnuAtrrMulti.Text")
        Me.cmnuAtrrMulti.Visible = CType(resources.GetObject("cmnuAtrrMulti.Visible"), Boolean)
        '
        'tClearSpath
        '
        Me.tClearSpath.Interval = 300
        '
        'sfSett
        '
        Me.sfSett.DefaultExt = "ffpset"
        Me.sfSett.FileName = "General.ffpset"
        Me.sfSett.Filter = resources.GetString("sfSett.Filter")
        Me.sfSett.Title = resources.GetString("sfSett.Title")
        '
        'ofSett
        '
        Me.ofSett.DefaultExt = "ffpset"
        Me.ofSett.Filter = resources.GetString("ofSett.Filter")
        Me.ofSett.RestoreDirectory = True
        Me.ofSett.Title = resources.GetString("ofSett.Title")
        '
        'Form1
        '
        Me.AcceptButton = Me.btnFind
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnStop
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCancelTransf)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblsize)
        Me.Controls.Add(Me.lblTime)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Form1"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
