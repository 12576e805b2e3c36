Option Explicit On 
Imports Microsoft.Win32
Imports PrtLib.WinHelpers
Imports System.Diagnostics.FileVersionInfo

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "W_2"



#End Region

#Region "W_3"

#End Region

#Region "W_4"

#End Region

#Region "W_5"

#End Region

#Region "W_6"

#End Region

#Region "W_7"

#End Region

#Region "W_8"

#End Region

#Region "W_9"

#End Region

#Region "W_10"

#End Region

#Region "New Features"

    ''' <summary>
    ''' btnFind, btnStop and GroupBox1 are Public rather than Friend, so code outside this assembly
    ''' can reach them. Narrowing their access would break any such callers.
    ''' </summary>
    Public WithEvents btnFind As System.Windows.Forms.Button
    Public WithEvents btnStop As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
#End Region

End Class
