' Custom attribute that records an author string and a description string passed to its
' constructor and returns them unchanged through two read-only properties; no AttributeUsage
' restricts its targets here.
Option Strict On


Option Explicit On 


Public Class BugFixAttribute
    Inherits Attribute
    Private mAuthor As String
    Private mDescr As String


#Region "Construtors"
    Sub New(ByVal aAuthor As String, ByVal aDescription As String)
        Me.mAuthor = aAuthor
        Me.mDescr = aDescription
    End Sub
#End Region

#Region "Properties"
    Public ReadOnly Property GetAuthor() As String
        Get
            Return Me.mAuthor
        End Get
    End Property

    Public ReadOnly Property GetDescription() As String
        Get
            Return Me.mDescr
        End Get
    End Property
#End Region

End Class
