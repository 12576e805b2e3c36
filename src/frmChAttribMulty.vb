Imports System.IO

''' <summary>
''' Dates and attributes of several files at once. FullPaths and Indeces are filled in the same
''' order, so the n-th path belongs to the n-th list row. Each change is written to every file at
''' once, and the events tell Form1 which rows must follow.
''' </summary>
Public Class frmChAttribMulty

    Public Event HiddenFile(ByVal TrueOrFalse As Boolean, ByVal ItemIndex As Integer)
    ''' <summary>NewData is the new modified date as the list's date column shows it.</summary>
    Public Event NewData(ByVal NewData As String, ByVal Index As Integer)

    ''' <summary>
    ''' True while the caller fills the controls; changes made then are not written.
    ''' </summary>
    Public Starting As Boolean
    ''' <summary>
    ''' True when every file is read-only. Windows does not let the dates of a read-only file be
    ''' changed, so the dates are locked while this holds.
    ''' </summary>
    Public ReadOnlyAll As Boolean
    Public FullPaths As New ArrayList
    Public Indeces As New ArrayList

    Private mAttributeList As AttributeList
    ''' <summary>
    ''' Names for the counts list, read with the rest of the texts.
    ''' </summary>
    Private CountFormat, SystemName, TempName, CompressedName, EncryptedName As String

    Public Sub New(ByVal culture As Globalization.CultureInfo)
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

        TranslateUI(culture)

    End Sub

    ''' <summary>
    ''' How many of the files have each attribute. An attribute that only some of the files have
    ''' shows its box in the mixed state, and every count is listed.
    ''' </summary>
    Public Property AttributeList() As AttributeList
        Get
            Return mAttributeList
        End Get
        Set(ByVal Value As AttributeList)
            mAttributeList = Value
            Dim total As Integer = FullPaths.Count
            ShowMixed(chbHidden, Value.CountOf(FileAttributes.Hidden), total)
            ShowMixed(chbROnly, Value.CountOf(FileAttributes.ReadOnly), total)
            ShowMixed(chbArc, Value.CountOf(FileAttributes.Archive), total)
            lbElse.Items.Clear()
            AddCount(chbHidden.Text, FileAttributes.Hidden, total)
            AddCount(chbROnly.Text, FileAttributes.ReadOnly, total)
            AddCount(chbArc.Text, FileAttributes.Archive, total)
            AddCount(SystemName, FileAttributes.System, total)
            AddCount(TempName, FileAttributes.Temporary, total)
            AddCount(CompressedName, FileAttributes.Compressed, total)
            AddCount(EncryptedName, FileAttributes.Encrypted, total)
        End Set
    End Property

    Private Sub ShowMixed(ByVal chb As CheckBox, ByVal count As Integer, ByVal total As Integer)
        If count > 0 AndAlso count < total Then
            chb.CheckState = CheckState.Indeterminate
        End If
    End Sub

    Private Sub AddCount(ByVal name As String, ByVal attr As FileAttributes, ByVal total As Integer)
        lbElse.Items.Add(String.Format(CountFormat, name, mAttributeList.CountOf(attr), total))
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gbDates.Enabled = Not ReadOnlyAll
    End Sub

    Private Sub ShowFailure(ByVal ex As Exception)
        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Sets or clears one attribute bit on every file and keeps their other bits. The mixed state
    ''' is only shown, never chosen: a click leaves it for all or none.
    ''' </summary>
    Private Sub ChangeAttribute(ByVal chb As CheckBox, ByVal attr As FileAttributes)
        If Starting Then Exit Sub
        If chb.CheckState = CheckState.Indeterminate Then
            ' Setting the state runs this handler again with Unchecked.
            chb.CheckState = CheckState.Unchecked
            Exit Sub
        End If
        Dim OnOff As Boolean = (chb.CheckState = CheckState.Checked)
        Try
            For i As Integer = 0 To FullPaths.Count - 1
                Dim current As FileAttributes = File.GetAttributes(FullPaths(i))
                If OnOff Then
                    File.SetAttributes(FullPaths(i), current Or attr)
                Else
                    File.SetAttributes(FullPaths(i), current And Not attr)
                End If
                ' A system file keeps the system colour in the list.
                If attr = FileAttributes.Hidden AndAlso (current And FileAttributes.System) = 0 Then
                    RaiseEvent HiddenFile(OnOff, Indeces(i))
                End If
            Next
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub chbHidden_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbHidden.CheckStateChanged
        ChangeAttribute(chbHidden, FileAttributes.Hidden)
    End Sub

    Private Sub chbROnly_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbROnly.CheckStateChanged
        ChangeAttribute(chbROnly, FileAttributes.ReadOnly)
        If Starting Then Exit Sub
        ReadOnlyAll = (chbROnly.CheckState = CheckState.Checked)
        gbDates.Enabled = Not ReadOnlyAll
    End Sub

    Private Sub chbArc_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbArc.CheckStateChanged
        ChangeAttribute(chbArc, FileAttributes.Archive)
    End Sub

    Private Sub dtCre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtCre.ValueChanged
        If Starting Then Exit Sub
        Try
            For Each aFile As String In FullPaths
                File.SetCreationTime(aFile, dtCre.Value)
            Next
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub dtMod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtMod.ValueChanged
        If Starting Then Exit Sub
        Try
            For i As Integer = 0 To FullPaths.Count - 1
                File.SetLastWriteTime(FullPaths(i), dtMod.Value)
                RaiseEvent NewData(dtMod.Value.ToLongDateString, Indeces(i))
            Next
        Catch ex As Exception
            ShowFailure(ex)
        End Try
    End Sub

    Private Sub dtAcc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtAcc.ValueChanged
        If Starting Then Exit Sub
        Try
            For Each aFile As String In FullPaths
                File.SetLastAccessTime(aFile, dtAcc.Value)
            Next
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
        Me.lblElse.Text = rs.GetString("lblElse.Text")
        Me.btnClose.Text = rs.GetString("btnClose.Text")
        CountFormat = rs.GetString("CountFormat")
        SystemName = rs.GetString("SystemName")
        TempName = rs.GetString("TempName")
        CompressedName = rs.GetString("CompressedName")
        EncryptedName = rs.GetString("EncryptedName")

    End Sub

End Class
