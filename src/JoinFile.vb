Imports System.IO

''' <summary>
''' Puts parts made by SplitFile (or any files) back together, in the order given.
''' </summary>
Public Class JoinFile
    ''' <summary>Bytes read from a part at a time.</summary>
    Public Shared BufferSize As Integer = 2048
    ''' <summary>
    ''' The first report carries the total length of the parts, every later one the bytes written
    ''' since the last.
    ''' </summary>
    Public Shared Event Progress(ByVal sender As Object, ByVal p As Long)

    ''' <summary>Bytes copied between two progress reports.</summary>
    Private Const ReportStep As Long = 1048576

    ''' <summary>
    ''' Writes the files one after the other into output, which is created or overwritten. Empty
    ''' entries (frmJoin passes one at the end) are skipped. Errors are thrown to the caller, and
    ''' no part is deleted here.
    ''' </summary>
    Public Shared Sub Join(ByVal output As String, ByVal files() As String)
        Dim total As Long = 0
        ' A missing part throws here, before the output is touched.
        For Each f As String In files
            If f <> "" Then total += New FileInfo(f).Length
        Next
        RaiseEvent Progress(Nothing, total)

        Dim buffer(BufferSize - 1) As Byte
        Dim pending As Long = 0
        Using dst As New FileStream(output, FileMode.Create, FileAccess.Write)
            For Each f As String In files
                If f = "" Then Continue For
                Using src As FileStream = File.OpenRead(f)
                    Dim read As Integer = src.Read(buffer, 0, buffer.Length)
                    Do While read > 0
                        dst.Write(buffer, 0, read)
                        pending += read
                        If pending >= ReportStep Then
                            RaiseEvent Progress(Nothing, pending)
                            pending = 0
                        End If
                        read = src.Read(buffer, 0, buffer.Length)
                    Loop
                End Using
            Next
        End Using
        If pending > 0 Then RaiseEvent Progress(Nothing, pending)
    End Sub
End Class
