Imports System.IO
Imports System.Text

''' <summary>
''' Cuts a file into parts named "&lt;file name&gt;_&lt;n&gt;.prt" (n = 1, 2, ...), the names frmJoin
''' sorts and joins. Every part holds partSize bytes except the last, which holds the rest.
''' </summary>
Public Class SplitFile
    ''' <summary>
    ''' When set, Split also writes "&lt;name without extension&gt;.bat" beside the parts, which rebuilds
    ''' the file with "copy /b".
    ''' </summary>
    Public Shared WriteBatchFile As Boolean
    ''' <summary>
    ''' The first report carries the file's length, every later one the bytes written since the last.
    ''' </summary>
    Public Shared Event Progress(ByVal sender As Object, ByVal p As Long)

    ''' <summary>Bytes copied between two progress reports.</summary>
    Private Const ReportStep As Integer = 1048576

    ''' <summary>
    ''' Splits file into outputDir, which is created when missing. Errors are thrown to the caller.
    ''' </summary>
    Public Shared Sub Split(ByVal file As String, ByVal outputDir As String, ByVal partSize As Long)
        Dim fi As New FileInfo(file)
        Dim parts As New ArrayList
        Dim buffer(ReportStep - 1) As Byte
        Dim pending As Long = 0

        Directory.CreateDirectory(outputDir)
        RaiseEvent Progress(Nothing, fi.Length)

        Using src As FileStream = fi.OpenRead()
            Dim n As Integer = 0
            Do While src.Position < src.Length
                n += 1
                Dim partName As String = fi.Name & "_" & n.ToString & ".prt"
                parts.Add(partName)
                Using dst As New FileStream(Path.Combine(outputDir, partName), FileMode.Create, FileAccess.Write)
                    Dim left As Long = partSize
                    Do While left > 0
                        Dim read As Integer = src.Read(buffer, 0, CInt(Math.Min(buffer.Length, left)))
                        If read = 0 Then Exit Do
                        dst.Write(buffer, 0, read)
                        left -= read
                        pending += read
                        If pending >= ReportStep Then
                            RaiseEvent Progress(Nothing, pending)
                            pending = 0
                        End If
                    Loop
                End Using
            Loop
        End Using
        If pending > 0 Then RaiseEvent Progress(Nothing, pending)

        If WriteBatchFile Then
            ' copy /b part1+part2+... "name" run in the parts' folder gives the original back.
            Dim sb As New StringBuilder
            sb.Append("@echo off" & vbCrLf)
            sb.Append("copy /b ")
            For i As Integer = 0 To parts.Count - 1
                If i > 0 Then sb.Append("+")
                sb.Append("""" & parts(i) & """")
            Next
            sb.Append(" """ & fi.Name & """" & vbCrLf)
            IO.File.WriteAllText(Path.Combine(outputDir, Path.GetFileNameWithoutExtension(fi.Name) & ".bat"), sb.ToString, Encoding.Default)
        End If
    End Sub
End Class
