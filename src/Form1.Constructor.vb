Imports System.IO
Imports System.Globalization
Imports System.Collections.Specialized

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The splash form is shown before InitializeComponent and the loading steps, and closed only
    ''' after all of them. Refresh paints it right away, since no message loop runs yet to paint it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        spla = New Spalsh
        spla.Show()
        spla.Refresh()

        InitializeComponent()
        AddHandler Me.Closing, AddressOf Form1_Closing
        AddHandler Button1.Click, AddressOf Button1_Click

        Paths = New StringCollection
        UsedPaths = New StringCollection
        FoundFiles = New StringCollection
        mUserPatterns = New StringCollection
        NameInds = New ArrayList
        Favorites = New ArrayList
        ' Ten slots, one for each pair of Open With menu items that FillOpenWithMenu fills from
        ' RProgs(0) to RProgs(9).
        RProgs = New RecentProgram(9) {}
        TaskInfos = New TaskInfo(ThreadNum - 1) {}
        TaskInfos_3 = New TaskInfo(ThreadNum_3 - 1) {}
        TaskInfos_10 = New TaskInfo(ThreadNum_10 - 1) {}
        TaskInfos_15 = New TaskInfo(ThreadNum_15 - 1) {}
        TaskInfos_20 = New TaskInfo(ThreadNum_20 - 1) {}
        TaskInfos_25 = New TaskInfo(ThreadNum_25 - 1) {}
        TaskInfos_30 = New TaskInfo(ThreadNum_30 - 1) {}
        TaskInfos_35 = New TaskInfo(ThreadNum_35 - 1) {}
        TM = New ThreadMethods
        BG = New CultureInfo("bg-BG")
        currentCulture = CultureInfo.InvariantCulture

        Dim dataDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Find File")
        ' CreateDirectory does nothing when the folder exists. It creates the folder before any
        ' data file below is read or written.
        Directory.CreateDirectory(dataDir)
        PrefsPath = Path.Combine(dataDir, "prefs.dat")
        settPath = Path.Combine(dataDir, "openwith.dat")
        FavoritesPath = Path.Combine(dataDir, "favorites.dat")
        HoldPath = Path.Combine(dataDir, "hold.dat")
        IndexPath = Path.Combine(dataDir, "index.dat")
        ItemsPath = Path.Combine(dataDir, "items.dat")
        FormLocPath = Path.Combine(dataDir, "formloc.dat")
        SettingsExt = ".ffpset"
        FoundPattern = "#,##0"

        ' LoadPrefs must run first, because GP supplies MaxThreads and the language. The UI stays
        ' invariant unless GP.Language names Bulgarian.
        LoadPrefs()
        MaxThreads = GP.MaxThreads
        If GP.Language = CStr(Language.Bulgarian) Then currentCulture = BG
        TranslateUI(currentCulture)
        Threading.Thread.CurrentThread.CurrentUICulture = currentCulture
        Threading.Thread.CurrentThread.CurrentCulture = currentCulture
        mnuLang_BG.Checked = (currentCulture Is BG)
        mnuLang_Invariant.Checked = Not mnuLang_BG.Checked
        LoadFavorites()
        LoadWebSettings()
        LoadOpenWithData()
        ' This comes after LoadOpenWithData, since it reads RProgs and NumOfResent.
        FillOpenWithMenu()
        cboCreated.SelectedIndex = cboCreated.Items.Count - 1

        spla.Close()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
