' Splits one file into parts of a chosen size, written to a chosen output folder, with options to
' write a batch file and to delete the source. Setting FileToSplit reads the file length into the
' part-size and part-count spinners, which recompute each other, and then shows the dialog. The
' split button copies the settings into a ThreadData and signals a wait handle so that SplitPROC
' runs on the thread pool. SplitPROC calls SplitFile.Split, and progress, errors and the result
' come back to the dialog's thread through Invoke. The split flag keeps the dialog from closing
' while a split runs.
Imports System.IO
Imports PrtLib
Imports System.Threading
Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources

Public Class frmSplitFile

    ''' <summary>
    ''' Culture used by GetString for titles and messages.
    ''' </summary>
    Private c As CultureInfo

    Public Sub New(ByVal culture As CultureInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' TranslateUI takes the culture as an argument, so it can run before c is assigned.
        TranslateUI(culture)
        c = culture

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        fbd.SelectedPath = txtOut.Text
        If fbd.ShowDialog = DialogResult.OK Then
            txtOut.Text = fbd.SelectedPath
        End If
    End Sub

    Private mFile As String
    ''' <summary>
    ''' Zero means the next progress report is the first one, which carries the total.
    ''' </summary>
    Private pCount As Byte = 0
    ''' <summary>
    ''' Untyped, so it holds an Object; setting it loads the file and shows the dialog.
    ''' </summary>
    Property FileToSplit()
        Get
            Return mFile
        End Get
        Set(ByVal Value)
            mFile = Value
            FormFilename(mFile)
        End Set
    End Property

    Public Event SplitCompleted()
    Public Event DeleteSource()
    ''' <summary>
    ''' True from the start of SplitPROC until SplitDone; the Closing handler reads it.
    ''' </summary>
    Dim split As Boolean = False
    Dim sys As Boolean = False
    Property IsSystem() As Boolean
        Get
            Return sys
        End Get
        Set(ByVal Value As Boolean)
            sys = Value
            ' For a system file, deleting the source is disabled and unchecked; otherwise it is
            ' offered and checked by default.
            If sys Then
                Me.ckbDel.Enabled = False
                Me.ckbDel.Checked = False
            Else
                Me.ckbDel.Enabled = True
                Me.ckbDel.Checked = True
            End If
        End Set
    End Property

    Dim errsize As Boolean = False
    ''' <summary>
    ''' True while FormFilename fills the spinners, or while a handler corrects nudParts, so the
    ''' fallback branches of the ValueChanged handlers exit instead of correcting again.
    ''' </summary>
    Dim loadf As Boolean = False
    Private Sub FormFilename(ByVal aName As String)
        loadf = True
        Dim fi As New IO.FileInfo(aName)
        Try
            ' A file of 400 bytes or less is refused; the dialog raises SplitCompleted and
            ' disposes itself without ever being shown.
            If fi.Length <= 400 Then
                MessageBox.Show(GetString("Split.LargerFile", c), GetString("Split.Split", c), MessageBoxButtons.OK, MessageBoxIcon.Error)
                RaiseEvent SplitCompleted()
                Me.Dispose(True)
                Exit Sub
            End If
            Application.DoEvents()
            nudPsize.Maximum = fi.Length

            ' The most parts allowed is the length divided by the minimum part size, for example
            ' 10000 / 100 = 100; the part limit is only ever lowered. Part size then becomes
            ' length / parts.
            Dim tres As Integer = nudPsize.Maximum / nudPsize.Minimum
            If tres < Me.nudParts.Maximum Then nudParts.Maximum = tres
            nudPsize.Value = nudPsize.Maximum / nudParts.Value
        Catch ex As Exception
            nudPsize.Maximum = fi.Length
            nudPsize.Value = nudPsize.Maximum / 2
            nudParts.Value = 2
        End Try
        txtOut.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "Parts")
        Me.Text &= " - " & fi.Name
        lblSize.Text = Form1.FormatSize(fi.Length)
        ' The %1 in the translated checkbox text becomes the file name.
        ckbDel.Text = ckbDel.Text.Replace("%1", fi.Name)

        Me.Show()
        loadf = False
    End Sub

    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        If txtOut.Text = "" Then
            MessageBox.Show("Enter valid Output directory!", "Warning")
            Exit Sub
        End If
        ' Checked again because the source may have gone since the dialog opened.
        If Not IO.File.Exists(mFile) Then
            MessageBox.Show("The file to split has been deleted meanwhile! The split dialog will close.", "File missing", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            RaiseEvent SplitCompleted()
            Me.Close()
            Exit Sub
        End If
        ' Auto-reset and registered with an infinite timeout, so Set fires SplitPROC once on a
        ' pool thread with timedout False.
        Dim AllDone As New AutoResetEvent(False)

        Dim dat As New ThreadData

        ' Locked until SplitDone turns them on again.
        ckbDel.Enabled = False
        chbBatch.Enabled = False

        ' The settings are copied here, on the dialog's thread, so the pool thread never reads the
        ' controls.
        dat.DeleteSource = Me.ckbDel.Checked
        dat.CreateBatch = Me.chbBatch.Checked
        dat.File = mFile
        dat.Output = txtOut.Text
        Dim tmp As Decimal
        Try
            tmp = nudPsize.Value
            ' Part size is recomputed from the part count so the two spinners agree. An
            ' out-of-range value resets the count to its minimum and cancels this click.
            nudPsize.Value = nudPsize.Maximum / nudParts.Value
        Catch dbz As DivideByZeroException
            nudParts.Value = 2
        Catch ex As Exception
            nudParts.Value = nudParts.Minimum
            Exit Sub
        End Try
        ' Rounded up, so the parts never outnumber nudParts.
        dat.PartSize = Decimal.Ceiling(nudPsize.Value)
        ' A second split in the same dialog starts its progress from the total again.
        pCount = 0
        pb.Value = 0
        ' The handle is stored before Set below, so SplitPROC can unregister it; without that, the
        ' registration (not once-only) would stay.
        dat.Handle = ThreadPool.RegisterWaitForSingleObject(AllDone, AddressOf SplitPROC, dat, Timeout.Infinite, False)
        AllDone.Set()

    End Sub

    Private Sub SplitPROC(ByVal sender As Object, ByVal timedout As Boolean)

        Dim dat As ThreadData
        dat = CType(sender, ThreadData)

        split = True
        ' This runs on a pool thread, so the dialog is changed only through Invoke, on its own
        ' thread (SetTitle, ReportError, SplitDone, Split_Progress).
        Me.Invoke(New SplitStepHandler(AddressOf SetTitle), "Split.Splitting", False)
        ' The batch option and the progress handler are set on SplitFile for each split, and the
        ' handler is removed afterwards so a later split does not attach it twice.
        SplitFile.WriteBatchFile = dat.CreateBatch
        AddHandler SplitFile.Progress, AddressOf Split_Progress
        Dim done As Boolean = False
        Try
            SplitFile.Split(dat.File, dat.Output, dat.PartSize)
            ' Set only once Split returns, so a failed delete still counts as a finished split,
            ' while a failed split leaves it False.
            done = True
            If dat.DeleteSource Then
                IO.File.Delete(dat.File)
            End If
        Catch ex As Exception
            ' A failed split or delete is reported, not rethrown, so the dialog still resets below.
            ' After a failed split the source is kept.
            Me.Invoke(New ErrorHandler(AddressOf ReportError), ex)
        End Try

        RemoveHandler SplitFile.Progress, AddressOf Split_Progress

        ' With an infinite timeout timedout is False here; unregistering stops the wait, then
        ' SplitDone runs on the dialog's thread.
        If timedout = False AndAlso dat.Handle IsNot Nothing Then
            dat.Handle.Unregister(Nothing)
            Me.Invoke(New SplitStepHandler(AddressOf SplitDone), "Split.OK", done)
        End If
    End Sub

    ''' <summary>
    ''' Signatures for the Invoke calls; SetTitle ignores done.
    ''' </summary>
    Private Delegate Sub SplitStepHandler(ByVal key As String, ByVal done As Boolean)
    Private Delegate Sub ErrorHandler(ByVal ex As Exception)

    Private Sub SetTitle(ByVal key As String, ByVal done As Boolean)
        Me.Text = GetString(key, c)
    End Sub

    Private Sub ReportError(ByVal ex As Exception)
        Dim er As New ErrorReprt(Me, ex, GetString("msgUnexpectedError", c), c)
    End Sub

    ''' <summary>
    ''' The end of a split, on the dialog's thread. done is False when the split itself failed.
    ''' </summary>
    Private Sub SplitDone(ByVal key As String, ByVal done As Boolean)
        If done Then
            MessageBox.Show(Me, GetString(key, c), GetString("Split.Split", c), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        btnCancel.Enabled = True
        ckbDel.Enabled = True
        chbBatch.Enabled = True
        split = False
        ' If deletion was asked for and the source is now gone, splitting again is blocked and
        ' DeleteSource tells the owner.
        If Not ckbDel.Checked OrElse IO.File.Exists(mFile) Then
            btnSplit.Enabled = True
        Else
            btnSplit.Enabled = False
            RaiseEvent DeleteSource()
        End If
        Me.Text = GetString("Split.Split", c)
    End Sub

    Private Sub Split_Progress(ByVal sender As Object, ByVal p As Long)
        ' Reports raised on the pool thread are passed back to this same method on the dialog's
        ' thread.
        If Me.InvokeRequired Then
            Me.Invoke(New SplitFile.ProgressEventHandler(AddressOf Split_Progress), sender, p)
            Return
        End If
        ' The first report carries the total for the progress bar, and later reports are added to
        ' it, both in whole KB, rounded up, so a file over 2 GB fits the bar and the reports fill it.
        ' The buttons go off from the first report on.
        If pCount = 0 Then
            ' For example, a total of 5,000,000 bytes gives (5,000,000 + 1023) \ 1024 = 4883 as
            ' the bar maximum.
            pb.Maximum = (p + 1023) \ 1024
            pCount = 1
            btnSplit.Enabled = False
            btnCancel.Enabled = False
        Else
            pb.Increment((p + 1023) \ 1024)
        End If

    End Sub

    ''' <summary>
    ''' The part count follows the part size, for example 1000 / 300 = 3.33. NumericUpDown raises
    ''' ValueChanged only when the value changes, so the two handlers that set each other come to
    ''' rest.
    ''' </summary>
    Private Sub nudPsize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPsize.ValueChanged
        Try
            nudParts.Value = nudPsize.Maximum / nudPsize.Value
        Catch dbz As DivideByZeroException
            ' A part size of zero is replaced by 10.
            nudPsize.Value = 10
        Catch ex As Exception
            If loadf Then Exit Sub
            loadf = True
            ' When the computed count is out of range, the count drops by one, which in turn fires
            ' nudParts_ValueChanged with a new size.
            nudParts.Value = Decimal.Truncate(nudParts.Value - 1)
            loadf = False
        End Try
    End Sub

    Private Sub nudParts_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudParts.ValueChanged
        Try
            ' The part size follows the part count, for example 1000 / 4 = 250.
            nudPsize.Value = nudPsize.Maximum / nudParts.Value
        Catch dbz As DivideByZeroException
            nudParts.Value = 2
        Catch ex As Exception
            If loadf Then Exit Sub
            loadf = True
            nudParts.Value = Decimal.Truncate(nudParts.Value - 1)
            loadf = False
        End Try
    End Sub


    Private Sub frmSplitFile_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' During a split the close is refused and the dialog is minimized instead.
        If split Then
            e.Cancel = True
            Me.WindowState = FormWindowState.Minimized
        Else
            RaiseEvent SplitCompleted()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        RaiseEvent SplitCompleted()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The part size is brought in line with the part count before the calculator opens with it.
    ''' </summary>
    Private Sub llCompare_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCompare.LinkClicked
        Try
            nudPsize.Value = nudPsize.Maximum / nudParts.Value
        Catch dbz As DivideByZeroException
            nudParts.Value = 2
        Catch ex As Exception
        End Try
        Dim nd As New frmSizeCalculator(Me.nudPsize.Value, c)
        nd.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The settings for one split, handed to SplitPROC as the state of its wait registration.
    ''' </summary>
    Private Class ThreadData
        Public File As String
        Public Output As String

        Public PartSize As Long
        Public DeleteSource As Boolean
        Public Handle As RegisteredWaitHandle = Nothing
        Public CreateBatch As Boolean

    End Class


    ''' <summary>
    ''' Reads texts, and the browse button's position and size and the text box's size, from the
    ''' form's resources for the culture, falling back to parent cultures.
    ''' </summary>
    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim resMgr = New System.Resources.ResourceManager(Me.GetType)
        Dim resSet = resMgr.GetResourceSet(culture, True, True)
        Me.Text = resSet.GetString("$this.Text")
        gbOutput.Text = resSet.GetString("gbOutput.Text")
        gbOptions.Text = resSet.GetString("gbOptions.Text")
        btnBrowse.Text = resSet.GetString("btnBrowse.Text")
        btnBrowse.Location = resSet.GetObject("btnBrowse.Location")
        btnBrowse.Size = resSet.GetObject("btnBrowse.Size")
        txtOut.Size = resSet.GetObject("txtOut.Size")
        btnSplit.Text = resSet.GetString("btnSplit.Text")
        btnCancel.Text = resSet.GetString("btnCancel.Text")
        lblPartSize.Text = resSet.GetString("lblPartSize.Text")
        lblParts.Text = resSet.GetString("lblParts.Text")
        llCompare.Text = resSet.GetString("llCompare.Text")
        ckbDel.Text = resSet.GetString("ckbDel.Text")
        fbd.Description = resSet.GetString("fbd.Description")
        lblTotSize.Text = resSet.GetString("lblTotSize.Text")
        chbBatch.Text = resSet.GetString("chbBatch.Text")
    End Sub

    ''' <summary>
    ''' Looks up a message by key in the misc resources for Bulgarian or "iv" only. Any other
    ''' language, a missing key or any failure gives an empty string.
    ''' </summary>
    Function GetString(ByVal aKey As String, ByVal aCulture As CultureInfo) As String
        If aCulture.Equals(Nothing) Then Return ""
        Dim mSync As New Object
        Dim rs As System.IO.Stream, rr As ResourceReader
        Dim de As DictionaryEntry
        Dim cn As String
        SyncLock mSync
            cn = aCulture.TwoLetterISOLanguageName
            Try
                Select Case cn
                    Case "bg"
                        rs = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType, "bg.misc.resources")
                    Case "iv"
                        rs = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType, "iv.misc.resources")
                    Case Else
                        Return ""
                End Select
                rr = New ResourceReader(rs)

                ' Entries are scanned in order and the first one whose key matches is returned as
                ' text.
                For Each de In rr
                    If de.Key = aKey Then
                        Return de.Value.ToString
                    End If
                Next
                rr.Close()
            Catch ex As Exception
                Return ""
            End Try
        End SyncLock
    End Function

End Class
