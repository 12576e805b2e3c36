' A text-entry dialog: the caller fills in the prompt, caption, starting text and width with
' SetNew, can translate the button and warning labels with SetNewCulture, and then reads the
' entered text from DialogTextResult. The Enter key starts on Cancel and moves to OK once the text
' changes; ActiveButton reads or sets that choice. When ValidateFileName is on, the text box's
' Validating handler rejects file-name characters and keeps focus in the box. Mouse handlers on
' the Cancel button turn that check off while the pointer is over Cancel and put it back
' afterwards, sharing the val and val2 flags.
Imports System.Globalization
Public Class frmDlgBoxv2
    Inherits System.Windows.Forms.Form

#Region " Variables and properties "
    ''' <summary>
    ''' Turns the character check in txtText_Validating on or off; set through ValidateFileName and
    ''' cleared for a while by btnCancel_MouseEnter.
    ''' </summary>
    Private val As Boolean = False
    ''' <summary>
    ''' Saved copy of val, restored into val by btnCancel_MouseLeave.
    ''' </summary>
    Private val2 As Boolean = False
    ''' <summary>
    ''' Only shown to the user in the warning message; the checks test each character on its own.
    ''' The doubled quote is one character, so the list has nine characters.
    ''' </summary>
    Private invalid As String = "\/:*?""<>|" 'Invalid chars


    ''' <summary>
    ''' Starts with an empty text box, so AutoSize picks the 248-pixel width.
    ''' </summary>
    Public Overloads Sub SetNew(ByVal aMessage As String, ByVal aCaption As String, _
    ByVal aSize As DialogSize)
        SetNew(aMessage, aCaption, "", aSize)
    End Sub

    ''' <summary>
    ''' The default button is set after the text, because filling the box can raise TextChanged,
    ''' which would otherwise leave OK as the default.
    ''' </summary>
    Public Overloads Sub SetNew(ByVal aMessage As String, ByVal aCaption As String, _
    ByVal aText As String, ByVal aSize As DialogSize)

        Me.Text = aCaption
        Me.lblText.Text = aMessage
        Me.txtText.Text = aText
        Me.AcceptButton = Me.btnCancel
        ' Any value outside the enum leaves the form size as it is.
        If aSize = DialogSize.VerySmall Then
            Me.Size = New System.Drawing.Size(184, 176)
        ElseIf aSize = DialogSize.Small Then
            Me.Size = New System.Drawing.Size(248, 176)
        ElseIf aSize = DialogSize.Big Then
            Me.Size = New System.Drawing.Size(432, 176)
        ElseIf aSize = DialogSize.VeryBig Then
            Me.Size = New System.Drawing.Size(648, 176)
        ElseIf aSize = DialogSize.AutoSize Then
            ' Width follows the length of aText: up to 20 chars gives 248, 21 to 90 gives 432,
            ' over 90 gives 648. Height is 176 for every size.
            If aText.Length <= 20 Then
                Me.Size = New System.Drawing.Size(248, 176)
            ElseIf aText.Length > 20 And aText.Length <= 90 Then
                Me.Size = New System.Drawing.Size(432, 176)
            ElseIf aText.Length > 90 Then
                Me.Size = New System.Drawing.Size(648, 176)
            End If
        End If
        ' Puts focus in the text box so the user can type at once.
        Me.txtText.Select()
    End Sub

    Public Overloads Sub SetNewCulture(ByVal aCulture As CultureInfo) 'Use this to translate strings on runtime
        TranslateUI(aCulture)
    End Sub

    Public Enum DialogSize
        VerySmall = 1
        Small = 2
        AutoSize = 3
        Big = 4
        VeryBig = 5
    End Enum

    Public Enum Button
        OK = 0
        Cancel = 1
    End Enum

    Public ReadOnly Property DialogTextResult() As String
        'This property returns the text from the text box. It should be used when some text is input on the form
        Get
            Return Me.txtText.Text
        End Get
    End Property

#End Region

#Region " Fix bug! track currentculture - TranslateUI "
    ''' <summary>
    ''' Gets the resource set for aCulture, falling back to parent cultures, and replaces only the
    ''' Cancel caption and lblChars; lblChars also heads the invalid-character message.
    ''' </summary>
    Private Sub TranslateUI(ByVal aCulture As CultureInfo)
        Dim rs As Resources.ResourceSet
        Dim rm As New Resources.ResourceManager(Me.GetType)
        rs = rm.GetResourceSet(aCulture, True, True)
        Me.btnCancel.Text = rs.GetString("btnCancel.Text")
        Me.lblChars.Text = rs.GetString("lblChars.Text")
    End Sub
#End Region

    Private Sub txtText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtText.TextChanged
        'This sub changes the default Cancel button to OK if text in the text box is changed
        Me.AcceptButton = Me.btnOK
    End Sub

    Public Property ActiveButton() As Button
        Get
            ' Depends on AcceptButton being set, as SetNew does; any result other than OK is
            ' reported as Cancel.
            If Me.AcceptButton.DialogResult = DialogResult.OK Then
                Return CType(Button.OK, Button)
            Else
                Return CType(Button.Cancel, Button)
            End If
        End Get
        Set(ByVal Value As Button)
            ' Values other than OK and Cancel leave the default button unchanged.
            Select Case Value
                Case Button.OK : Me.AcceptButton = Me.btnOK
                Case Button.Cancel : Me.AcceptButton = Me.btnCancel
            End Select
        End Set
    End Property

    Public Property ValidateFileName() As Boolean
        Get
            Return val
        End Get
        Set(ByVal Value As Boolean)
            ' Also copying into val2 keeps the new setting when the mouse later leaves Cancel.
            val = Value
            val2 = val 'This variable is used because personal version of the program has a bug
        End Set
    End Property

#Region " Fix bug! - txtText_Validating "
    <BugFix("J.Smith", "Check correctly for invalid chars")> _
    Private Sub txtText_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles txtText.Validating
        ' The characters are tested in a fixed order and the first match wins: for "a:b", the
        ' backslash and slash tests fail and the colon test cancels the event. This keeps focus in
        ' the box and shows lblChars above the list of forbidden characters.
        If val Then
            Try
                Dim temp As String = txtText.Text
                If temp <> "" Then
                    temp = String.Intern(temp)
                End If
                If temp.IndexOf("\") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf("/") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf(":") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf("*") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf("?") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf("""") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf("<") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf(">") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf temp.IndexOf("|") > -1 Then
                    e.Cancel = True
                    MessageBox.Show(Me.lblChars.Text & ControlChars.NewLine & invalid, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
            ' No forbidden character was found, so focus may leave the text box.
            e.Cancel = False
        End If
    End Sub
#End Region

    Private Sub btnCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseLeave
        ' The two handlers must run in pairs: leave restores what enter saved, so validation is
        ' skipped only while the pointer is over Cancel.
        val = val2 'Divert val to it's original state
    End Sub

    ''' <summary>
    ''' With val cleared, clicking Cancel moves focus without triggering the character check, so the
    ''' dialog can be dismissed even when the text holds forbidden characters.
    ''' </summary>
    Private Sub btnCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseEnter
        val2 = val 'Save the original state of val
        val = False 'Divert the val. Otherwise the program won't let the cancel button to be pressed... weird bug
    End Sub

    ''' <summary>
    ''' Has no body, so clicking OK runs no extra code from this form.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    End Sub

End Class
