''' <summary>
''' The orders in which the optimized search releases its tasks. The values are the items of
''' frmPref's cboMethod, stored in Preferences.Algoritm.
''' </summary>
Public Class ThreadMethods
    Public Const v_Norm As String = "Normal"
    Public Const v_Reverced As String = "Reversed"
    Public Const v_Mixed_A As String = "Mixed A"
    Public Const v_Mixed_B As String = "Mixed B"
End Class
