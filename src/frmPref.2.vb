Imports System.Globalization.CultureInfo
Imports System.Globalization
Imports System.Resources

Partial Public Class frmPref
    Inherits System.Windows.Forms.Form

    Public Delegate Sub HasChangesEventHandler(ByVal YesNo As [Boolean])

    ''' <summary>
    ''' Returns the text stored under aKey in the embedded resource file for the culture's language.
    ''' Cultures other than Bulgarian or invariant, a missing key and a failed read all give an
    ''' empty string.
    ''' </summary>
    Public Function GetString(ByVal aKey As [String], ByVal aCulture As System.Globalization.CultureInfo) As [String]

        If aCulture.Equals(Nothing) Then Return ""
        Dim tmp As New Object()
        Dim fname As String

        SyncLock (tmp)
            fname = aCulture.TwoLetterISOLanguageName

            Try

                Dim str As System.IO.Stream

                Select Case fname

                    Case "bg"
                        str = [GetType]().Assembly.GetManifestResourceStream([GetType](), "bg.misc.resources")
                    ' The invariant culture reports "iv" as its two-letter language name.
                    Case "iv"
                        str = [GetType]().Assembly.GetManifestResourceStream([GetType](), "iv.misc.resources")

                    Case Else
                        Return ""

                End Select

                Dim rr As New ResourceReader(str)

                Dim dict As System.Collections.IDictionaryEnumerator = rr.GetEnumerator

                ' Scans every entry in order and returns the first matching key.
                While dict.MoveNext()
                    Dim i As DictionaryEntry = CType(dict.Current, DictionaryEntry)
                    If i.Key = aKey Then
                        Return i.Value.ToString
                    End If
                End While


                rr.Close()

            Catch ex As Exception

                Return ""

            End Try
        End SyncLock


    End Function

    Private Sub rbAutoT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAutoT.CheckedChanged
        If rbAutoT.Checked = True Then
            ' An automatic thread count makes the manual slider irrelevant.
            tbThreads.Enabled = False
        Else
            tbThreads.Enabled = True
        End If
    End Sub

    Private Sub chbIndex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbIndex.CheckedChanged
        If chbIndex.Checked = True Then
            ' The size limit only applies while indexing is on.
            nudMaxIndexed.Enabled = True
        Else
            nudMaxIndexed.Enabled = False
        End If
    End Sub

    Private Sub chbAutoHelp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAutoHelp.CheckedChanged
        If chbAutoHelp.Checked = True Then
            ' Help-text filtering only matters while automatic help is on.
            chbOnlyNStext.Enabled = True
        Else
            chbOnlyNStext.Enabled = False
        End If
    End Sub

End Class
Partial Public Class frmPref
    ' PLACEHOLDER (prefs helper)
    Private Sub TranslateUI(ByVal culture As CultureInfo)
    End Sub
    Public Sub SetMaxThreads(ByVal n As Byte)
    End Sub
    Public Function GetMaxThreads() As Byte
        Return 30
    End Function
End Class
