' Groups a file's path, name and size text with its list-view item and index.
Option Strict On


Option Explicit On 


Public Structure ListFileInfo
    Public FullName As String
    Public FileName As String
    ''Listview fonctions
    Public ListIndex As Integer
    Public Size As String
    Public item As System.Windows.Forms.ListViewItem

End Structure
