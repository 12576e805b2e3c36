#Region "Imports"
Imports System
Imports Microsoft.Win32
Imports System.Threading
Imports System.Management
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
