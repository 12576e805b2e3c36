Imports System.Globalization
Imports System.Resources
Partial Public Class frmNewVersion

	Public Sub New(ByVal sNewVersion As String, ByVal aSiteAddress As String, ByVal culture As CultureInfo)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		lblCurrent.Text = Application.ProductVersion
		lblNew.Text = sNewVersion
		TranslateUI(culture)
		address = aSiteAddress
	End Sub

    Private address As String
    Private Sub TranslateUI(ByVal culture As CultureInfo)
        'translate UI
        Dim resmng As ResourceManager
        Dim resset As ResourceSet
        resmng = New ResourceManager(Me.GetType)
        ' With tryParents True, a culture without translations falls back to its parent, then
        ' neutral resources.
        resset = resmng.GetResourceSet(culture, True, True)
        ' Keys are the designer's resource names, so renaming a control means renaming them here.
        Me.Text = resset.GetString("$this.Text")
		lblCurrentV.Text = resset.GetObject("lblCurrentV.Text")
		lblNewV.Text = resset.GetObject("lblNewV.Text")
		btnClose.Text = resset.GetObject("btnClose.Text")
		btnVisitSite.Text = resset.GetObject("btnVisitSite.Text")
	End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

	Private Sub btnVisitSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisitSite.Click
		Try
			' The designer makes this form TopMost; clear it so the browser opened next can come
			' to the front.
			Me.TopMost = False
			Form1.ShellOpen(address)
		Catch ex As Exception
			'we dont care about errors here, nothing will happen in this program...
		End Try
	End Sub
End Class
