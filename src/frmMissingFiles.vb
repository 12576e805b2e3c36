Public Class frmMissingFiles

    Public Sub New(ByVal culture As Globalization.CultureInfo)
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

        TranslateUI(culture)

    End Sub

    ''' <summary>
    ''' Lists the full paths of the files that were gone; files holds them as strings.
    ''' </summary>
    Public Sub AddFiles(ByVal files As ArrayList)
        lbFiles.BeginUpdate()
        For Each aFile As String In files
            lbFiles.Items.Add(aFile)
        Next
        lbFiles.EndUpdate()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub TranslateUI(ByVal culture As System.Globalization.CultureInfo)

        Dim rs As System.Resources.ResourceSet
        Dim resources As System.Resources.ResourceManager
        resources = New System.Resources.ResourceManager(Me.GetType)
        rs = resources.GetResourceSet(culture, True, True)

        Me.Text = rs.GetString("$this.Text")
        Me.lblInfo.Text = rs.GetString("lblInfo.Text")
        Me.btnClose.Text = rs.GetString("btnClose.Text")

    End Sub

End Class
