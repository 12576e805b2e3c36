Public Class frmOpenPick
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal owner As Form1, Optional ByVal a As Object = Nothing, Optional ByVal b As Object = Nothing, Optional ByVal culture As Globalization.CultureInfo = Nothing)
    End Sub
End Class
