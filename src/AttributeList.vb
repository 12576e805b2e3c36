Public Class AttributeList
    Inherits System.Collections.ObjectModel.Collection(Of AttributeItem)
End Class
Public Class AttributeItem
    Public Sub New(ByVal attr As IO.FileAttributes, ByVal count As Integer)
    End Sub
End Class
