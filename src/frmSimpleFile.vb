Imports System.IO
Imports System.Globalization
Imports System.Resources
Imports System.Security.Cryptography

''' <summary>
''' Encrypts a file with a password into "name.cryptos" and deletes the original, or decrypts a
''' ".cryptos" file back to its name without that extension and deletes the encrypted file.
''' </summary>
''' <remarks>
''' File layout: "CRYPTOS1", a random 16-byte salt, the 16-byte IV, a 32-byte password check, then
''' the file encrypted with AES (Rijndael, 128-bit blocks, CBC). The key and the check both come
''' from Rfc2898DeriveBytes(password, salt), so a wrong password is recognised before anything is
''' written.
''' </remarks>
Public Class frmSimpleFile

    Public Event EncryptOK()
    Public Event DecryptOK()

    Private Const Extension As String = ".cryptos"
    Private Shared ReadOnly Magic() As Byte = System.Text.Encoding.ASCII.GetBytes("CRYPTOS1")
    Private Const Iterations As Integer = 10000

    Private c As CultureInfo
    Private mEncrypt As Boolean
    Private mFile As String

    Public Sub New(ByVal isEncrypt As Boolean, ByVal path As String, ByVal culture As CultureInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        c = culture
        mEncrypt = isEncrypt
        mFile = path
        TranslateUI(culture)
        If isEncrypt Then
            Me.Text = GetString("SimpleFile.EncryptTitle", c)
            btnOK.Text = GetString("SimpleFile.Encrypt", c)
        Else
            Me.Text = GetString("SimpleFile.DecryptTitle", c)
            btnOK.Text = GetString("SimpleFile.Decrypt", c)
            ' The password is asked for once only when decrypting.
            lblConfirm.Visible = False
            txtConfirm.Visible = False
        End If
        lblFile.Text = IO.Path.GetFileName(path)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPassword.Text = "" Then
            MessageBox.Show(Me, GetString("SimpleFile.NoPassword", c), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If mEncrypt AndAlso txtPassword.Text <> txtConfirm.Text Then
            MessageBox.Show(Me, GetString("SimpleFile.Mismatch", c), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            If mEncrypt Then
                EncryptFile(mFile, mFile & Extension, txtPassword.Text)
                File.Delete(mFile)
                Me.Cursor = Cursors.Default
                RaiseEvent EncryptOK()
            Else
                ' "a.txt.cryptos" gives back "a.txt", the name Form1's DecryptOK shows.
                If Not DecryptFile(mFile, Path.ChangeExtension(mFile, Nothing), txtPassword.Text) Then
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(Me, GetString("SimpleFile.WrongPassword", c), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtPassword.SelectAll()
                    txtPassword.Focus()
                    Exit Sub
                End If
                File.Delete(mFile)
                Me.Cursor = Cursors.Default
                RaiseEvent DecryptOK()
            End If
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Dim er As New ErrorReprt(Me, ex, GetString("msgUnexpectedError", c), c)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes target (which must not exist yet) as the encrypted copy of source. A target left
    ''' half written by an error is removed.
    ''' </summary>
    Private Shared Sub EncryptFile(ByVal source As String, ByVal target As String, ByVal password As String)
        Dim salt(15) As Byte
        Dim rng As New RNGCryptoServiceProvider
        rng.GetBytes(salt)
        Dim kdf As New Rfc2898DeriveBytes(password, salt, Iterations)
        Dim key() As Byte = kdf.GetBytes(32)
        Dim check() As Byte = kdf.GetBytes(32)

        Dim created As Boolean = False
        Try
            Using aes As New RijndaelManaged
                aes.GenerateIV()
                Using src As FileStream = File.OpenRead(source)
                    Using dst As New FileStream(target, FileMode.CreateNew, FileAccess.Write)
                        created = True
                        dst.Write(Magic, 0, Magic.Length)
                        dst.Write(salt, 0, salt.Length)
                        dst.Write(aes.IV, 0, aes.IV.Length)
                        dst.Write(check, 0, check.Length)
                        Using cs As New CryptoStream(dst, aes.CreateEncryptor(key, aes.IV), CryptoStreamMode.Write)
                            src.CopyTo(cs)
                        End Using
                    End Using
                End Using
            End Using
        Catch
            If created Then File.Delete(target)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes target (which must not exist yet) as the decrypted copy of source. Returns False,
    ''' writing nothing, when the password is wrong or source is not a file this dialog encrypted.
    ''' </summary>
    Private Shared Function DecryptFile(ByVal source As String, ByVal target As String, ByVal password As String) As Boolean
        Using src As FileStream = File.OpenRead(source)
            Dim head(Magic.Length - 1) As Byte, salt(15) As Byte, iv(15) As Byte, check(31) As Byte
            If Not (ReadBlock(src, head) AndAlso ReadBlock(src, salt) AndAlso ReadBlock(src, iv) AndAlso ReadBlock(src, check)) Then Return False
            If Not SameBytes(head, Magic) Then Return False
            Dim kdf As New Rfc2898DeriveBytes(password, salt, Iterations)
            Dim key() As Byte = kdf.GetBytes(32)
            If Not SameBytes(kdf.GetBytes(32), check) Then Return False

            Dim created As Boolean = False
            Try
                Using aes As New RijndaelManaged
                    Using dst As New FileStream(target, FileMode.CreateNew, FileAccess.Write)
                        created = True
                        Using cs As New CryptoStream(src, aes.CreateDecryptor(key, iv), CryptoStreamMode.Read)
                            cs.CopyTo(dst)
                        End Using
                    End Using
                End Using
            Catch
                If created Then File.Delete(target)
                Throw
            End Try
        End Using
        Return True
    End Function

    Private Shared Function ReadBlock(ByVal s As Stream, ByVal buffer() As Byte) As Boolean
        Return s.Read(buffer, 0, buffer.Length) = buffer.Length
    End Function

    Private Shared Function SameBytes(ByVal a() As Byte, ByVal b() As Byte) As Boolean
        If a.Length <> b.Length Then Return False
        For i As Integer = 0 To a.Length - 1
            If a(i) <> b(i) Then Return False
        Next
        Return True
    End Function

    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim rs As ResourceSet = New ResourceManager(Me.GetType).GetResourceSet(culture, True, True)
        lblPassword.Text = rs.GetString("lblPassword.Text")
        lblConfirm.Text = rs.GetString("lblConfirm.Text")
        btnCancel.Text = rs.GetString("btnCancel.Text")
    End Sub

    ''' <summary>A message from the misc resources: "bg" or the invariant culture ("iv").</summary>
    Function GetString(ByVal aKey As String, ByVal aCulture As CultureInfo) As String
        If aCulture Is Nothing Then Return ""
        Dim rs As System.IO.Stream
        Select Case aCulture.TwoLetterISOLanguageName
            Case "bg"
                rs = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType, "bg.misc.resources")
            Case "iv"
                rs = Me.GetType.Assembly.GetManifestResourceStream(Me.GetType, "iv.misc.resources")
            Case Else
                Return ""
        End Select
        Try
            Using rr As New ResourceReader(rs)
                For Each de As DictionaryEntry In rr
                    If de.Key = aKey Then Return de.Value.ToString
                Next
            End Using
        Catch ex As Exception
        End Try
        Return ""
    End Function
End Class
