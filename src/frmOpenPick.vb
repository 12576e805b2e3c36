Option Explicit On
Imports System.Globalization
Imports System.IO

''' <summary>
''' Lets the user pick a program for a file that has no associated program: one of the main
''' window's recent programs, or another one found with Browse. OK opens the file with it.
''' </summary>
Public Class frmOpenPick

    Private mOwner As Form1
    Private mFile As String
    ''' <summary>The program paths, in the order of lbProgs.</summary>
    Private mPaths As New ArrayList

    ''' <param name="owner">The main window: its recent programs are offered and it opens the file.</param>
    ''' <param name="aFile">The file to open; the owner's ManagePath when omitted.</param>
    ''' <param name="aProgram">A program to offer first and select.</param>
    Public Sub New(ByVal owner As Form1, Optional ByVal aFile As String = "", Optional ByVal aProgram As String = "", Optional ByVal culture As CultureInfo = Nothing)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        If culture Is Nothing Then culture = CultureInfo.InvariantCulture
        TranslateUI(culture)

        mOwner = owner
        If aFile = "" Then aFile = owner.ManagePath
        mFile = aFile
        lblFile.Text = Path.GetFileName(mFile)
        If aProgram <> "" Then AddProgram(Path.GetFileNameWithoutExtension(aProgram), aProgram)
        For Each RP As Form1.RecentProgram In owner.RProgs
            If RP.Get_OpenPath <> "" AndAlso Not mPaths.Contains(RP.Get_OpenPath) Then
                AddProgram(RP.Get_ProgramName, RP.Get_OpenPath)
            End If
        Next
        If lbProgs.Items.Count > 0 Then lbProgs.SelectedIndex = 0
        btnOK.Enabled = (lbProgs.SelectedIndex >= 0)
    End Sub

    Private Sub AddProgram(ByVal aName As String, ByVal aPath As String)
        If aName = "" Then aName = Path.GetFileName(aPath)
        lbProgs.Items.Add(aName)
        mPaths.Add(aPath)
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If ofd.ShowDialog(Me) = DialogResult.OK Then
            If Not mPaths.Contains(ofd.FileName) Then AddProgram(Path.GetFileNameWithoutExtension(ofd.FileName), ofd.FileName)
            lbProgs.SelectedIndex = mPaths.IndexOf(ofd.FileName)
            btnOK.Select()
        End If
    End Sub

    Private Sub lbProgs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbProgs.SelectedIndexChanged
        btnOK.Enabled = (lbProgs.SelectedIndex >= 0)
    End Sub

    Private Sub lbProgs_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbProgs.DoubleClick
        If lbProgs.SelectedIndex >= 0 Then btnOK.PerformClick()
    End Sub

    ''' <summary>
    ''' The owner opens the file; a program picked with Browse joins its recent programs.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If lbProgs.SelectedIndex < 0 Then Exit Sub
        mOwner.OpenWithNewProgram(CStr(mPaths(lbProgs.SelectedIndex)), mFile)
    End Sub

    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim rs As System.Resources.ResourceSet
        Dim resources As New System.Resources.ResourceManager(Me.GetType)
        rs = resources.GetResourceSet(culture, True, True)

        Me.Text = rs.GetString("$this.Text")
        Me.lblText.Text = rs.GetString("lblText.Text")
        Me.btnBrowse.Text = rs.GetString("btnBrowse.Text")
        Me.btnOK.Text = rs.GetString("btnOK.Text")
        Me.btnCancel.Text = rs.GetString("btnCancel.Text")
        Me.ofd.Filter = rs.GetString("ofd.Filter")
        Me.ofd.Title = rs.GetString("ofd.Title")
    End Sub

End Class
