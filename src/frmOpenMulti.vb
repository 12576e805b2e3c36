' A dialog that collects an application path and an argument string for opening a set of files,
' then raises OpenMulti for a handler to act on. The constructor localizes captions and layout,
' seeds the arguments with the $files placeholder and keeps the file list in LFI. OK insists on an
' application path and makes sure the placeholder is in the arguments before raising the event and
' closing. FileName, FileArguments and LFI expose the collected values.
Option Explicit On

Public Class frmOpenMulti
    Public Event OpenMulti As System.EventHandler

    Public Const FilesPattern As String = "$files"
    Public LFI() As ListFileInfo

    Public Sub New(ByRef LFIn() As ListFileInfo, ByVal aCulture As System.Globalization.CultureInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' TranslateUI must follow InitializeComponent, because it relabels controls that the
        ' designer code creates.
        TranslateUI(aCulture)
        'Add any initialization after the InitializeComponent() call

        txtArgs.Text = FilesPattern
        LFI = LFIn
    End Sub

    Public Property FileName() As String
        Get
            Return txtApp.Text
        End Get
        Set(ByVal Value As String)
            txtApp.Text = Value
            ' Focus moves to the arguments box with its text selected, so typing replaces the
            ' placeholder.
            txtArgs.Select()
            txtArgs.SelectAll()
        End Set
    End Property

    Public Property FileArguments() As String
        Get
            Return txtArgs.Text
        End Get
        Set(ByVal Value As String)
            txtArgs.Text = Value
        End Set
    End Property

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        'let the user navigate to the application they can to open the file(s) with
        If ofd.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            txtApp.Text = ofd.FileName
        End If

        btnOK.Select()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtApp.Text = String.Empty Then
            ' lblExtra's text is the prompt shown when no application is chosen, and the dialog
            ' stays open.
            MessageBox.Show(lblExtra.Text, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtApp.SelectAll()
        Else
            ' IndexOf gives -1 when the placeholder is absent, so "-v" becomes "-v $files" while
            ' "$files -v" is left unchanged.
            If txtArgs.Text.IndexOf(FilesPattern) = -1 Then
                'Add the $files placeholder so the user does not have to
                txtArgs.Text &= " " & FilesPattern
            End If

            'got what we need (the app at least), show the main form to handle the rest
            RaiseEvent OpenMulti(Me, EventArgs.Empty)

            ' RaiseEvent runs its handlers synchronously, so they read the final arguments before
            ' the form closes.
            Close()
        End If
    End Sub

    Private Sub TranslateUI(ByVal culture As System.Globalization.CultureInfo)
        Dim r As New System.Resources.ResourceManager(Me.GetType)
        ' Passing True for tryParents lets a specific culture fall back to its parent cultures'
        ' resources.
        Dim rs As System.Resources.ResourceSet = r.GetResourceSet(culture, True, True)

        Text = rs.GetString("$this.Text")

        btnBrowse.Text = rs.GetString("btnBrowse.Text")
        btnCancel.Text = rs.GetString("btnCancel.Text")
        btnOK.Text = rs.GetString("btnOK.Text")

        lblApp.Text = rs.GetString("lblApp.Text")
        lblArgs.Text = rs.GetString("lblArgs.Text")

        ' Sizes and locations are localized too, so translated text of other lengths still fits.
        lblArgs.Size = CType(rs.GetObject("lblArgs.Size"), System.Drawing.Size)
        txtApp.Size = CType(rs.GetObject("txtApp.Size"), System.Drawing.Size)
        txtArgs.Size = CType(rs.GetObject("txtArgs.Size"), System.Drawing.Size)
        btnBrowse.Location = CType(rs.GetObject("btnBrowse.Location"), System.Drawing.Point)
        btnBrowse.Size = CType(rs.GetObject("btnBrowse.Size"), System.Drawing.Size)

        lblExtra.Text = rs.GetString("lblExtra.Text")
    End Sub

End Class
