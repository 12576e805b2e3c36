Imports System.Globalization
Imports System.Resources

''' <summary>
''' The quick tour: a few pages about the main window, shown beside it without blocking it.
''' Back and Next turn the pages; Close closes the tour and raises Closed.
''' </summary>
Public Class frmIntro
    Inherits System.Windows.Forms.Form

    Private Const PageCount As Integer = 5
    Private Titles(PageCount - 1) As String
    Private Texts(PageCount - 1) As String
    Private PageOf As String
    Private mPage As Integer

    Public Sub New(ByVal culture As CultureInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        TranslateUI(culture)
        ShowPage(0)
    End Sub

    ''' <summary>
    ''' The page titles and texts are the keys Page0.Title, Page0.Text ... of the form's resources;
    ''' PageOf is the "page N of M" format.
    ''' </summary>
    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim rm As New ResourceManager(Me.GetType)
        Dim rs As ResourceSet = rm.GetResourceSet(culture, True, True)

        Me.Text = rs.GetString("$this.Text")
        btnBack.Text = rs.GetString("btnBack.Text")
        btnNext.Text = rs.GetString("btnNext.Text")
        btnClose.Text = rs.GetString("btnClose.Text")
        PageOf = rs.GetString("PageOf")
        For i As Integer = 0 To PageCount - 1
            Titles(i) = rs.GetString("Page" & i.ToString & ".Title")
            Texts(i) = rs.GetString("Page" & i.ToString & ".Text")
        Next
    End Sub

    Private Sub ShowPage(ByVal index As Integer)
        mPage = index
        lblTitle.Text = Titles(index)
        lblText.Text = Texts(index)
        lblPage.Text = String.Format(PageOf, index + 1, PageCount)
        btnBack.Enabled = index > 0
        btnNext.Enabled = index < PageCount - 1
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ShowPage(mPage - 1)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ShowPage(mPage + 1)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
