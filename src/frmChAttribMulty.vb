Public Class frmChAttribMulty
    Inherits System.Windows.Forms.Form
    Public Event HiddenFile(ByVal TrueOrFalse As Boolean, ByVal ItemIndex As Integer)
    Public Event NewData(ByVal NewData As String, ByVal Index As Integer)
    Public Starting, ReadOnlyAll As Boolean
    Friend chbHidden, chbROnly, chbArc As New CheckBox
    Public FullPaths As New ArrayList, Indeces As New ArrayList
    Friend dtCre, dtAcc, dtMod As New DateTimePicker
    Public AttributeList As AttributeList
    Public Sub New(ByVal culture As Globalization.CultureInfo)
    End Sub
End Class
