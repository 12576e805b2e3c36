''' <summary>
''' The index of finished searches: for each key (GetKey: "pattern||folder") the full paths of the
''' files that search found. Form1 lists a stored search first when the same search runs again, and
''' keeps the index in IndexPath with a BinaryFormatter, so the class and its fields must stay
''' serializable. At most MaximumCount searches are kept; adding one more drops the oldest.
''' </summary>
<Serializable()> Public Class IndexService
    Private mMaximumCount As Integer
    ''' <summary>Key -> String() of full file paths.</summary>
    Private mSearches As Hashtable
    ''' <summary>The keys from the oldest stored search to the newest.</summary>
    Private mOrder As ArrayList

    Public Sub New(ByVal max As Integer)
        mMaximumCount = max
        mSearches = New Hashtable
        mOrder = New ArrayList
    End Sub

    ''' <summary>
    ''' The number of searches kept. Lowering it drops the oldest searches at once.
    ''' </summary>
    Public Property MaximumCount() As Integer
        Get
            Return mMaximumCount
        End Get
        Set(ByVal Value As Integer)
            mMaximumCount = Value
            RemoveOldest()
        End Set
    End Property

    Public Function ContainsSearch(ByVal key As String) As Boolean
        Return mSearches.ContainsKey(key)
    End Function

    ''' <summary>
    ''' The stored files of a search, or Nothing when the key is not in the index.
    ''' </summary>
    Public Function Find(ByVal key As String) As String()
        Return CType(mSearches(key), String())
    End Function

    ''' <summary>
    ''' Stores the files a finished search found. A search stored before is replaced and becomes the
    ''' newest.
    ''' </summary>
    Public Sub Add(ByVal key As String, ByVal files() As String)
        If mSearches.ContainsKey(key) Then mOrder.Remove(key)
        mSearches(key) = files
        mOrder.Add(key)
        RemoveOldest()
    End Sub

    Private Sub RemoveOldest()
        While mOrder.Count > mMaximumCount AndAlso mOrder.Count > 0
            mSearches.Remove(mOrder(0))
            mOrder.RemoveAt(0)
        End While
    End Sub
End Class
