Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports Microsoft.Win32
Partial Public Class Form1
   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
