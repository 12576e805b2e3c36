''' <summary>
''' One task of the optimized search: the inclusive range of indices into Form1.Paths that one pool
''' thread searches, and the registration of its wait handle. A class, so the callback state and the
''' array element are the same object.
''' </summary>
Public Class TaskInfo
    Public iStartPIndex As Integer
    Public iEndPIndex As Integer
    Public Handle As System.Threading.RegisteredWaitHandle
End Class
