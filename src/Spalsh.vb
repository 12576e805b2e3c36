''' <summary>The splash window that Form1 shows while it starts.</summary>
Public Class Spalsh
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        lblVersion.Text &= " " & Application.ProductVersion
    End Sub
End Class
