Public Class JoinFile
    Public Shared BufferSize As Integer
    Public Shared Event Progress(ByVal sender As Object, ByVal p As Long)
    Public Shared Sub Join(ByVal output As String, ByVal files() As String)
    End Sub
End Class
