Public Class frmMissingFiles
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal culture As Globalization.CultureInfo)
    End Sub
    Public Sub AddFiles(ByVal files As ArrayList)
    End Sub
End Class
