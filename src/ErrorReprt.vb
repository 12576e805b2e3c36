Imports System.Globalization
Imports System.Resources

''' <summary>
''' The error report: the title and message the caller gives, and the exception's details. It shows
''' itself without blocking, on the owner's thread when it is made on another one, and raises Closed.
''' </summary>
Public Class ErrorReprt
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal owner As Form, ByVal ex As Exception, ByVal title As String, ByVal culture As CultureInfo)
        Me.New(owner, ex, ex.Message, title, culture)
    End Sub

    Public Sub New(ByVal owner As Form, ByVal ex As Exception, ByVal message As String, ByVal title As String, ByVal culture As CultureInfo)
        MyBase.New()
        InitializeComponent()
        TranslateUI(culture)
        Me.Text = title
        lblMessage.Text = message
        txtDetails.Text = ex.ToString()
        If owner IsNot Nothing AndAlso Not owner.IsDisposed AndAlso owner.InvokeRequired Then
            owner.BeginInvoke(New MethodInvoker(AddressOf Show))
        Else
            Show()
        End If
    End Sub

    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim rs As ResourceSet = New ResourceManager(GetType(ErrorReprt)).GetResourceSet(culture, True, True)
        lblDetails.Text = rs.GetString("lblDetails.Text")
        btnClose.Text = rs.GetString("btnClose.Text")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
