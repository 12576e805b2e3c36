' Shows a modal one-line input prompt entirely inside its constructor: it builds a form with a
' message label, a text box, and OK and Cancel buttons, then blocks in ShowDialog until the user
' closes it. The caller reads the entered text from UserValue once the constructor returns. Text
' is captured only when the dialog closes with OK. The second constructor repeats the same layout
' and also pre-fills the text box.
Option Strict On
Option Explicit On 

Imports System.Windows.Forms
Imports System.Drawing

Public Class DlgBox
    Private dlg As Form
    Private result As String
    Private txt As New TextBox

    ''' <summary>
    ''' Nothing unless the dialog was confirmed with OK; an empty string means OK was pressed with
    ''' an empty box.
    ''' </summary>
    Public ReadOnly Property UserValue() As String
        Get
            Return result
        End Get
    End Property

    Public Sub New(ByVal Message As String, ByVal Caption As String)
        MyBase.New()
        'create form controls
        dlg = New Form
        Dim OK As New Button
        Dim Cancel As New Button
        Dim lblMessage As New Label
        OK.FlatStyle = FlatStyle.System
        Cancel.FlatStyle = FlatStyle.System

        'set text values
        dlg.Text = Caption
        lblMessage.Text = Message

        'set control locations & sizes
        lblMessage.Location = New Point(10, 10)
        lblMessage.Width = 200
        lblMessage.Height = 60

        ' The text box sits 10 pixels below the label, at top 10 + 60 + 10 = 80, with its left
        ' edge aligned to the label at 10.
        txt.Location = New Point(lblMessage.Left, lblMessage.Top + lblMessage.Height + 10)

        OK.Text = "OK"
        OK.Location = New Point(lblMessage.Left + lblMessage.Width + 10, 10)

        Cancel.Text = "Cancel"
        ' Cancel shares OK's column and sits 10 pixels below OK's bottom edge.
        Cancel.Location = New Point(OK.Left, OK.Height + OK.Top + 10)

        'set form properties
        OK.DialogResult = DialogResult.OK
        Cancel.DialogResult = DialogResult.Cancel

        ' add controls to form 
        dlg.FormBorderStyle = FormBorderStyle.FixedDialog
        dlg.AcceptButton = OK
        dlg.CancelButton = Cancel
        dlg.StartPosition = FormStartPosition.CenterScreen
        ' A width of 210 + OK.Width ends the box at 220 + OK.Width, the same right edge as OK,
        ' which starts at x = 220.
        txt.Width = lblMessage.Width + 10 + OK.Width
        ' An outer form width of 240 + OK.Width leaves 20 pixels beyond the OK button's right
        ' edge.
        dlg.Width = 10 + lblMessage.Width + 10 + OK.Width + 20
        dlg.Height = OK.Height + txt.Height + Cancel.Height + 70
        dlg.Controls.Add(OK)
        dlg.Controls.Add(Cancel)
        dlg.Controls.Add(lblMessage)
        dlg.Controls.Add(txt)
        dlg.MaximizeBox = False
        dlg.MinimizeBox = False
        dlg.ShowInTaskbar = False

        'show dialog
        dlg.ActiveControl = txt
        txt.SelectAll()
        ' Blocks until OK, Cancel, Enter, Esc or the close box ends the modal loop; the close box
        ' yields Cancel, so no text is kept.
        dlg.ShowDialog()
        If dlg.DialogResult = DialogResult.OK Then
            result = txt.Text
            dlg.Dispose()
        Else
            dlg.Dispose()
        End If
    End Sub

    'Overload sub with string value
    Public Sub New(ByVal Message As String, ByVal Caption As String, ByVal TextValue As String)
        MyBase.New()
        'create form controls
        dlg = New Form
        Dim OK As New Button
        Dim Cancel As New Button
        Dim lblMessage As New Label
        OK.FlatStyle = FlatStyle.System
        Cancel.FlatStyle = FlatStyle.System

        'set text values
        dlg.Text = Caption
        lblMessage.Text = Message

        'set control locations & sizes
        lblMessage.Location = New Point(10, 10)
        lblMessage.Width = 200
        lblMessage.Height = 60

        txt.Location = New Point(lblMessage.Left, lblMessage.Top + lblMessage.Height + 10)

        OK.Text = "OK"
        OK.Location = New Point(lblMessage.Left + lblMessage.Width + 10, 10)

        Cancel.Text = "Cancel"
        Cancel.Location = New Point(OK.Left, OK.Height + OK.Top + 10)
        'set form properties
        OK.DialogResult = DialogResult.OK
        Cancel.DialogResult = DialogResult.Cancel

        ' add controls to form 
        dlg.FormBorderStyle = FormBorderStyle.FixedDialog
        dlg.AcceptButton = OK
        dlg.CancelButton = Cancel
        dlg.StartPosition = FormStartPosition.CenterScreen
        txt.Width = lblMessage.Width + 10 + OK.Width
        ' SelectAll below selects this pre-filled value, so typing replaces it unless the user
        ' moves the caret first.
        txt.Text = TextValue
        txt.Focus()
        dlg.Width = 10 + lblMessage.Width + 10 + OK.Width + 20
        dlg.Height = OK.Height + txt.Height + Cancel.Height + 70
        dlg.Controls.Add(OK)
        dlg.Controls.Add(Cancel)
        dlg.Controls.Add(lblMessage)
        dlg.Controls.Add(txt)
        dlg.MaximizeBox = False
        dlg.MinimizeBox = False
        dlg.ShowInTaskbar = False

        'show dialog
        dlg.ActiveControl = txt
        txt.SelectAll()
        dlg.ShowDialog()
        If dlg.DialogResult = DialogResult.OK Then
            result = txt.Text
            dlg.Dispose()
        Else
            dlg.Dispose()
        End If
    End Sub
End Class
