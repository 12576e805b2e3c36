#Region "Imports"
Imports System
Imports Microsoft.Win32
Imports System.Threading
Imports System.Management
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' PLACEHOLDER (search helper fills these)
    Private Sub Switch(ByVal state As Object, ByVal timedOut As Boolean)
    End Sub
    Friend Sub EnableGUI()
    End Sub
    Friend Sub EnableGUI_OneThread()
    End Sub
    Private Sub FillThreadPool10()
    End Sub
    Private Sub FillThreadPool15()
    End Sub
    Private Sub FillThreadPool20()
    End Sub
    Private Sub FillThreadPool25()
    End Sub
    Private Sub MenuItem21_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    ' PLACEHOLDER (actions helper)
    Friend Sub CalculateTotalSize()
    End Sub
    Friend Sub FillOpenWithMenu()
    End Sub
    ' PLACEHOLDER (prefs helper)
    Private Sub refreshForm()
    End Sub
End Class
