Public Class frmResize
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal culture As Globalization.CultureInfo, ByVal path As String)
    End Sub
End Class
