Public Class frmIntro
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal culture As Globalization.CultureInfo)
    End Sub
End Class
