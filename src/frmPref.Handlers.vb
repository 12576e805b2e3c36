Imports System.Globalization.CultureInfo
Imports System.Globalization
Imports System.Resources

Partial Public Class frmPref
    Inherits System.Windows.Forms.Form

    Public Delegate Sub HasChangesEventHandler(ByVal YesNo As [Boolean])

    ''' <summary>
    ''' Returns the text stored under aKey in the embedded resource file for the culture's language.
    ''' Cultures other than Bulgarian or invariant, a missing key and a failed read all give an
    ''' empty string.
    ''' </summary>
    Public Function GetString(ByVal aKey As [String], ByVal aCulture As System.Globalization.CultureInfo) As [String]

        If aCulture.Equals(Nothing) Then Return ""
        Dim tmp As New Object()
        Dim fname As String

        SyncLock (tmp)
            fname = aCulture.TwoLetterISOLanguageName

            Try

                Dim str As System.IO.Stream

                Select Case fname

                    Case "bg"
                        str = [GetType]().Assembly.GetManifestResourceStream([GetType](), "bg.misc.resources")
                    ' The invariant culture reports "iv" as its two-letter language name.
                    Case "iv"
                        str = [GetType]().Assembly.GetManifestResourceStream([GetType](), "iv.misc.resources")

                    Case Else
                        Return ""

                End Select

                Dim rr As New ResourceReader(str)

                Dim dict As System.Collections.IDictionaryEnumerator = rr.GetEnumerator

                ' Scans every entry in order and returns the first matching key.
                While dict.MoveNext()
                    Dim i As DictionaryEntry = CType(dict.Current, DictionaryEntry)
                    If i.Key = aKey Then
                        Return i.Value.ToString
                    End If
                End While


                rr.Close()

            Catch ex As Exception

                Return ""

            End Try
        End SyncLock


    End Function

    Private Sub rbAutoT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAutoT.CheckedChanged
        If rbAutoT.Checked = True Then
            ' An automatic thread count makes the manual slider irrelevant.
            tbThreads.Enabled = False
        Else
            tbThreads.Enabled = True
        End If
    End Sub

    Private Sub chbIndex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbIndex.CheckedChanged
        If chbIndex.Checked = True Then
            ' The size limit only applies while indexing is on.
            nudMaxIndexed.Enabled = True
        Else
            nudMaxIndexed.Enabled = False
        End If
    End Sub

    Private Sub chbAutoHelp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAutoHelp.CheckedChanged
        If chbAutoHelp.Checked = True Then
            ' Help-text filtering only matters while automatic help is on.
            chbOnlyNStext.Enabled = True
        Else
            chbOnlyNStext.Enabled = False
        End If
    End Sub

End Class
Partial Public Class frmPref

#Region " TranslateUI "
    ''' <summary>
    ''' Reads the window's texts from the resource set of culture. A resource set does not fall
    ''' back key by key, so each culture's resource file must hold every key read here.
    ''' </summary>
    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim rm As New ResourceManager(Me.GetType)
        Dim rs As ResourceSet = rm.GetResourceSet(culture, True, True)
        Me.Text = rs.GetString("$this.Text")
        TabPage1.Text = rs.GetString("TabPage1.Text")
        TabPage1.ToolTipText = rs.GetString("TabPage1.ToolTipText")
        TabPage2.Text = rs.GetString("TabPage2.Text")
        TabPage2.ToolTipText = rs.GetString("TabPage2.ToolTipText")
        TabPage3.Text = rs.GetString("TabPage3.Text")
        TabPage3.ToolTipText = rs.GetString("TabPage3.ToolTipText")
        btnOK.Text = rs.GetString("btnOK.Text")
        btnCancel.Text = rs.GetString("btnCancel.Text")
        btnDefaultSet.Text = rs.GetString("btnDefaultSet.Text")
        MenuItem1.Text = rs.GetString("MenuItem1.Text")
        MenuItem3.Text = rs.GetString("MenuItem3.Text")
        gbLV.Text = rs.GetString("gbLV.Text")
        lblD.Text = rs.GetString("lblD.Text")
        lblBG.Text = rs.GetString("lblBG.Text")
        lblText.Text = rs.GetString("lblText.Text")
        lblHidden.Text = rs.GetString("lblHidden.Text")
        lblSysF.Text = rs.GetString("lblSysF.Text")
        lblBG2.Text = rs.GetString("lblBG2.Text")
        chbCBo.Text = rs.GetString("chbCBo.Text")
        chbGrid.Text = rs.GetString("chbGrid.Text")
        lbLFont.Text = rs.GetString("lbLFont.Text")
        lblPreview.Text = rs.GetString("lblPreview.Text")
        Filename.Text = rs.GetString("Filename.Text")
        FileFolder.Text = rs.GetString("FileFolder.Text")
        gbGeneral.Text = rs.GetString("gbGeneral.Text")
        chbTips.Text = rs.GetString("chbTips.Text")
        chbSng.Text = rs.GetString("chbSng.Text")
        chbTakeBuf.Text = rs.GetString("chbTakeBuf.Text")
        chbWeb.Text = rs.GetString("chbWeb.Text")
        gbThreads.Text = rs.GetString("gbThreads.Text")
        rbAutoT.Text = rs.GetString("rbAutoT.Text")
        rbCustT.Text = rs.GetString("rbCustT.Text")
        lblCount.Text = rs.GetString("lblCount.Text")
        gbMisc.Text = rs.GetString("gbMisc.Text")
        lblAlgorithm.Text = rs.GetString("lblAlgorithm.Text")
        chbUseBuffs.Text = rs.GetString("chbUseBuffs.Text")
        chbIndex.Text = rs.GetString("chbIndex.Text")
        lblIndexMax.Text = rs.GetString("lblIndexMax.Text")
        GroupBox1.Text = rs.GetString("GroupBox1.Text")
        chbAutoHelp.Text = rs.GetString("chbAutoHelp.Text")
        chbOnlyNStext.Text = rs.GetString("chbOnlyNStext.Text")
        gbDialogs.Text = rs.GetString("gbDialogs.Text")
        chbActivateMain.Text = rs.GetString("chbActivateMain.Text")
    End Sub
#End Region

#Region " Threads "
    ''' <summary>
    ''' Shows n on the slider, rounded to its step of 5 and kept within 5..35, so a count from an
    ''' old preferences file (0 or 3, say) cannot throw.
    ''' </summary>
    Public Sub SetMaxThreads(ByVal n As Byte)
        tbThreads.Value = ThreadStep(n)
    End Sub
    ''' <summary>
    ''' The slider's value, rounded to its step of 5 (a mouse drag can stop between ticks).
    ''' </summary>
    Public Function GetMaxThreads() As Byte
        Return CByte(ThreadStep(tbThreads.Value))
    End Function
    Private Function ThreadStep(ByVal n As Integer) As Integer
        Dim v As Integer = CInt(Math.Round(n / 5.0)) * 5
        If v < tbThreads.Minimum Then v = tbThreads.Minimum
        If v > tbThreads.Maximum Then v = tbThreads.Maximum
        Return v
    End Function
#End Region

#Region " Buttons "
    ''' <summary>
    ''' Form1 applies and saves the choices, then closes this window. If applying fails, Form1
    ''' shows the error and the window stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        RaiseEvent HasChanges(True)
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        RaiseEvent HasChanges(False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Puts the defaults LoadPrefs starts from into the controls. Nothing is applied before OK.
    ''' </summary>
    Private Sub btnDefaultSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultSet.Click
        lblBG.BackColor = Color.White
        lblText.BackColor = Color.Black
        lblHidden.BackColor = Color.Gray
        lblSysF.BackColor = Color.Red
        lblBG2.BackColor = Color.WhiteSmoke
        cboFon.Text = "Microsoft Sans Serif"
        cboSize.Text = "8"
        chbCBo.Checked = True
        chbGrid.Checked = True
        chbTips.Checked = True
        chbSng.Checked = True
        chbTakeBuf.Checked = False
        chbOnlyNStext.Checked = False
        SetMaxThreads(30)
        rbAutoT.Checked = True
        cboMethod.Text = ThreadMethods.v_Norm
        chbUseBuffs.Checked = True
        chbIndex.Checked = True
        nudMaxIndexed.Value = 250
        chbAutoHelp.Checked = True
        chbActivateMain.Checked = False
        RefreshPreview()
    End Sub
#End Region

#Region " Colours and preview "
    ''' <summary>
    ''' Shows the chosen colours, font and grid in the preview list as Form1 applies them to the
    ''' result list: row 1 stands for a hidden file and row 3 for a system file, and the odd rows
    ''' take the checker colour while checker rows are on.
    ''' </summary>
    Private Sub RefreshPreview()
        Prev.BackColor = lblBG.BackColor
        Prev.ForeColor = lblText.BackColor
        Prev.GridLines = chbGrid.Checked
        lblBG2.Enabled = chbCBo.Checked
        For I As Integer = 0 To Prev.Items.Count - 1
            If chbCBo.Checked AndAlso I Mod 2 = 1 Then
                Prev.Items(I).BackColor = lblBG2.BackColor
            Else
                Prev.Items(I).BackColor = lblBG.BackColor
            End If
            Prev.Items(I).ForeColor = lblText.BackColor
        Next
        Prev.Items(1).ForeColor = lblHidden.BackColor
        Prev.Items(3).ForeColor = lblSysF.BackColor
        PreviewFont()
        ' Each swatch writes its name in black or white, whichever reads on its colour.
        For Each lbl As Label In New Label() {lblBG, lblText, lblHidden, lblSysF, lblBG2}
            If lbl.BackColor.GetBrightness < 0.5 Then
                lbl.ForeColor = Color.White
            Else
                lbl.ForeColor = Color.Black
            End If
        Next
    End Sub
    Private Sub PreviewFont()
        If cboFon.Text <> "" AndAlso cboSize.Text <> "" Then
            Prev.Font = New Font(cboFon.Text, CSng(cboSize.Text))
        End If
    End Sub
    Private Sub ChooseColor(ByVal lbl As Label)
        cod.Color = lbl.BackColor
        If cod.ShowDialog(Me) = DialogResult.OK Then
            lbl.BackColor = cod.Color
            RefreshPreview()
        End If
    End Sub
    ''' <summary>
    ''' A left click opens the colour dialog; the right button is left to the swatch's context menu.
    ''' </summary>
    Private Sub Swatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBG.Click, lblBG2.Click, lblHidden.Click, lblSysF.Click, lblText.Click
        If TypeOf e Is MouseEventArgs AndAlso CType(e, MouseEventArgs).Button <> MouseButtons.Left Then Exit Sub
        ChooseColor(CType(sender, Label))
    End Sub
    Private Sub Swatch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBG.MouseEnter, lblBG2.MouseEnter, lblHidden.MouseEnter, lblSysF.MouseEnter, lblText.MouseEnter
        CType(sender, Label).Cursor = Cursors.Hand
    End Sub
    Private Sub Swatch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBG.MouseLeave, lblBG2.MouseLeave, lblHidden.MouseLeave, lblSysF.MouseLeave, lblText.MouseLeave
        CType(sender, Label).Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' "Choose colour..." in the context menu of the hidden and system swatches.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ChooseColor(CType(cmChooseColor.SourceControl, Label))
    End Sub
    ''' <summary>
    ''' "Default colour": gray for hidden files and red for system files, as LoadPrefs starts.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If cmChooseColor.SourceControl Is lblHidden Then
            lblHidden.BackColor = Color.Gray
        ElseIf cmChooseColor.SourceControl Is lblSysF Then
            lblSysF.BackColor = Color.Red
        End If
        RefreshPreview()
    End Sub
    Private Sub chbCBo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCBo.CheckedChanged
        RefreshPreview()
    End Sub
    Private Sub chbGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbGrid.CheckedChanged
        Prev.GridLines = chbGrid.Checked
    End Sub
    ''' <summary>
    ''' Only the font: the constructor sets the size before Form1 puts any colour in the swatches.
    ''' </summary>
    Private Sub Font_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFon.SelectedIndexChanged, cboSize.SelectedIndexChanged
        PreviewFont()
    End Sub
    ''' <summary>
    ''' Form1 sets every control before the window shows, so the preview is drawn once more here.
    ''' </summary>
    Private Sub frmPref_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshPreview()
    End Sub
    Private Sub cboMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMethod.SelectedIndexChanged
        ' The release order has no preview; Form1 reads cboMethod.Text on OK.
    End Sub
    Private Sub chbWeb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbWeb.CheckedChanged
        ' No preference stores this box (Preferences has no field for it), so it stays hidden.
    End Sub
#End Region

End Class
