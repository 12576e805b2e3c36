Public Class Spalsh
    Inherits System.Windows.Forms.Form
End Class
