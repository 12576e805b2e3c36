<Serializable()> Public Class IndexService
    Public Sub New(ByVal max As Integer)
    End Sub
    Public Property MaximumCount As Integer
    Public Function ContainsSearch(ByVal key As String) As Boolean
        Return False
    End Function
    Public Function Find(ByVal key As String) As String()
        Return Nothing
    End Function
End Class
