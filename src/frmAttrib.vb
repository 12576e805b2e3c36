Imports System.IO

''' <summary>
''' Dates and attributes of one file. Each change is written to FullPath at once; the events tell
''' Form1 how the file's row must follow.
''' </summary>
Public Class frmAttrib

    ''' <summary>NewData is the new modified date as the list's date column shows it.</summary>
    Public Event NewDate(ByVal NewData As String)
    Public Event On_Hidden_Change(ByVal Hidden As Boolean, ByVal ItemIndex As Integer)
    Public Event On_System_Change(ByVal system As Boolean, ByVal ItemIndex As Integer)

    ''' <summary>
    ''' True while the caller fills the controls from the file; changes made then are not written.
    ''' </summary>
    Public Starting As Boolean
    ''' <summary>
    ''' True for a system file. Its row keeps the system colour when the hidden bit changes.
    ''' </summary>
    Public Sys As Boolean
    Public FullPath As String
    ''' <summary>The file's row in the result list.</summary>
    Public NameInd As Integer

    Public Sub New(ByVal culture As Globalization.CultureInfo)
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

        TranslateUI(culture)

    End Sub

    ''' <summary>
    ''' Sets or clears one attribute bit of the file and keeps the others.
    ''' </summary>
    Private Sub SetAttribute(ByVal attr As FileAttributes, ByVal OnOff As Boolean)
        Dim current As FileAttributes = File.GetAttributes(FullPath)
        If OnOff Then
            current = current Or attr
        Else
            current = current And Not attr
        End If
        File.SetAttributes(FullPath, current)
    End Sub

    Private Sub ShowFailure(ByVal ex As Exception)
        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub chbHidden_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbHidden.CheckedChanged
        If Starting Then Exit Sub
        Try
            SetAttribute(FileAttributes.Hidden, chbHidden.Checked)
            ' A system file keeps the system colour, as the list gives it when it is filled.
            If Not Sys Then
                RaiseEvent On_Hidden_Change(chbHidden.Checked, NameInd)
            End If
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub chbROnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbROnly.CheckedChanged
        If Starting Then Exit Sub
        Try
            SetAttribute(FileAttributes.ReadOnly, chbROnly.Checked)
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub chbArc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbArc.CheckedChanged
        If Starting Then Exit Sub
        Try
            SetAttribute(FileAttributes.Archive, chbArc.Checked)
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for both option buttons; only the change of rbSysFile is acted on.
    ''' </summary>
    Private Sub rbSysFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSysFile.CheckedChanged
        If Starting Then Exit Sub
        Try
            Sys = rbSysFile.Checked
            SetAttribute(FileAttributes.System, Sys)
            RaiseEvent On_System_Change(Sys, NameInd)
            ' Back to a normal file: a hidden one gets the hidden colour again.
            If Not Sys AndAlso chbHidden.Checked Then
                RaiseEvent On_Hidden_Change(True, NameInd)
            End If
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub dtCreated_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtCreated.ValueChanged
        If Starting Then Exit Sub
        Try
            File.SetCreationTime(FullPath, dtCreated.Value)
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub dtMod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtMod.ValueChanged
        If Starting Then Exit Sub
        Try
            File.SetLastWriteTime(FullPath, dtMod.Value)
            RaiseEvent NewDate(dtMod.Value.ToLongDateString)
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub dtAcc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtAcc.ValueChanged
        If Starting Then Exit Sub
        Try
            File.SetLastAccessTime(FullPath, dtAcc.Value)
        Catch ex As Exception
            ShowFailure(ex)
        End Try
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
        Me.gbDates.Text = rs.GetString("gbDates.Text")
        Me.lblCreated.Text = rs.GetString("lblCreated.Text")
        Me.lblMod.Text = rs.GetString("lblMod.Text")
        Me.lblAcc.Text = rs.GetString("lblAcc.Text")
        Me.gbAttr.Text = rs.GetString("gbAttr.Text")
        Me.chbHidden.Text = rs.GetString("chbHidden.Text")
        Me.chbROnly.Text = rs.GetString("chbROnly.Text")
        Me.chbArc.Text = rs.GetString("chbArc.Text")
        Me.gbType.Text = rs.GetString("gbType.Text")
        Me.rbNormFile.Text = rs.GetString("rbNormFile.Text")
        Me.rbSysFile.Text = rs.GetString("rbSysFile.Text")
        Me.lblElse.Text = rs.GetString("lblElse.Text")
        Me.btnClose.Text = rs.GetString("btnClose.Text")

    End Sub

End Class
