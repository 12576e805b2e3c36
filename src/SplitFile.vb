Public Class SplitFile
    Public Shared WriteBatchFile As Boolean
    Public Shared Event Progress(ByVal sender As Object, ByVal p As Long)
    Public Shared Sub Split(ByVal file As String, ByVal outputDir As String, ByVal partSize As Long)
    End Sub
End Class
