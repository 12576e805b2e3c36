Public Class frmSelectByAttr
    Inherits System.Windows.Forms.Form
    Public Event SelectI(ByVal src As frmSelectByAttr, ByVal Hidden As Boolean, ByVal ROnly As Boolean, ByVal Archive As Boolean, ByVal System As Boolean, ByVal Act As Byte)
    Public Sub New(ByVal culture As Globalization.CultureInfo)
    End Sub
    Public Sub DisableActions()
    End Sub
End Class
