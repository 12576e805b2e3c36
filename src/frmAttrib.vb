Public Class frmAttrib
    Inherits System.Windows.Forms.Form
    Public Event NewDate(ByVal NewData As String)
    Public Event On_Hidden_Change(ByVal Hidden As Boolean, ByVal ItemIndex As Integer)
    Public Event On_System_Change(ByVal system As Boolean, ByVal ItemIndex As Integer)
    Public Starting, Sys As Boolean
    Public FullPath As String
    Public NameInd As Integer
    Friend dtCreated, dtMod, dtAcc As New DateTimePicker
    Friend chbHidden, chbROnly, chbArc As New CheckBox
    Friend lbElse As New ListBox
    Friend rbSysFile, rbNormFile As New RadioButton
    Public Sub New(ByVal culture As Globalization.CultureInfo)
    End Sub
End Class
