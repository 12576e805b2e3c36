' Shows a pick list of favorite folders and reports the folder of the highlighted entry to any
' SetPath listener as the user moves through the list. The constructor fills the list with each
' favorite's PersetName and selects the first row. On load the first favorite's folder is also
' raised. OK and Cancel both only close the form, so listeners get each path as soon as it is
' selected rather than on confirmation.
Imports System.Globalization
Imports System.Resources

Public Class frmFavPick

    Public Event SetPath(ByVal sender As Object, ByVal Path As String)
    Dim Favorites1 As New ArrayList

#Region "Init"
    Public Sub New(ByVal aFavs As ArrayList, ByVal aCulture As CultureInfo)
        MyBase.New()
        Favorites1 = aFavs

        InitializeComponent()
        TranslateUI(aCulture)

        ' Row order matches the ArrayList order, but rows are later matched back to favorites by
        ' name rather than by row index.
        For Each Fav As Form1.FavoriteDir In Favorites1
            Me.lbFItems.Items.Add(Fav.PersetName)
        Next Fav

        Try
            'Select first item in listbox 
            If Me.lbFItems.Items.Count > 0 Then
                Me.lbFItems.SetSelected(0, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    Private Sub lbFItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbFItems.SelectedIndexChanged
        If Me.lbFItems.Items.Count > 0 Then
            If Me.lbFItems.SelectedIndex > -1 Then
                ' Perset returns the first favorite whose name equals the text, so with two
                ' presets both named "Home" either row yields the first one's Folder.
                Dim i As Integer = Perset(lbFItems.SelectedItems(0))
                If i > -1 Then
                    RaiseEvent SetPath(Me, Favorites1.Item(i).Folder)
                End If
            End If
        End If
    End Sub

    Private Function Perset(ByVal aText As String) As Integer
        For i As Integer = 0 To Favorites1.Count - 1
            If Favorites1.Item(i).PersetName.Equals(aText) Then
                Return i
            End If
        Next i
        ' -1 means no name matched, and the caller then raises nothing.
        Return -1
    End Function

#Region "Translations"

    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim resources As New ResourceManager(Me.GetType)
        ' Passing True for tryParents lets a culture such as fr-CA fall back to fr and then to the
        ' neutral resources.
        Dim rs As ResourceSet = resources.GetResourceSet(culture, True, True)

        Me.Text = rs.GetString("$this.Text")
        Me.btnCancel.Text = rs.GetString("btnCancel.Text")
    End Sub
#End Region

    Private Sub frmFavPick_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' With an empty list, Item(0) throws ArgumentOutOfRangeException, which is swallowed,
            ' so no SetPath is raised.
            RaiseEvent SetPath(Me, Favorites1.Item(0).Folder)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmFavPick_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.btnCancel.PerformClick()
        End If
    End Sub

    Private Sub lbFItems_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbFItems.DoubleClick
        ' Double-click confirms through OK, which only closes because the folder was already sent
        ' on selection.
        Me.btnOk.PerformClick()
    End Sub
End Class
