''' <summary>
''' How many of the selected files carry each attribute, handed to frmChAttribMulty.
''' </summary>
Public Class AttributeList
    Inherits System.Collections.ObjectModel.Collection(Of AttributeItem)

    ''' <summary>
    ''' The count for one attribute, or 0 when the list has no item for it.
    ''' </summary>
    Public Function CountOf(ByVal attr As IO.FileAttributes) As Integer
        For Each item As AttributeItem In Me
            If item.Attribute = attr Then Return item.Count
        Next
        Return 0
    End Function
End Class

''' <summary>
''' One attribute and the number of selected files that have it.
''' </summary>
Public Class AttributeItem
    Public ReadOnly Attribute As IO.FileAttributes
    Public ReadOnly Count As Integer

    Public Sub New(ByVal attr As IO.FileAttributes, ByVal count As Integer)
        Attribute = attr
        Me.Count = count
    End Sub
End Class
