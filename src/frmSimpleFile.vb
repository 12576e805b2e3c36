Public Class frmSimpleFile
    Inherits System.Windows.Forms.Form
    Public Event EncryptOK()
    Public Event DecryptOK()
    Public Sub New(ByVal isEncrypt As Boolean, ByVal path As String, ByVal culture As Globalization.CultureInfo)
    End Sub
End Class
