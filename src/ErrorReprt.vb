Public Class ErrorReprt
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal owner As Form, ByVal ex As Exception, ByVal title As String, ByVal culture As Globalization.CultureInfo)
    End Sub
    Public Sub New(ByVal owner As Form, ByVal ex As Exception, ByVal message As String, ByVal title As String, ByVal culture As Globalization.CultureInfo)
    End Sub
End Class
