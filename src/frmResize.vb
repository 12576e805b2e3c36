Imports System.IO
Imports System.Globalization
Imports System.Resources
Imports System.Drawing.Imaging

''' <summary>
''' The image preview: shows an image file with its size, dimensions, resolution and formats.
''' </summary>
Public Class frmResize

    Private c As CultureInfo
    Private mFile As String

    Public Sub New(ByVal culture As CultureInfo, ByVal path As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        c = culture
        mFile = path
        TranslateUI(culture)
        Me.Text = Me.Text & " - " & IO.Path.GetFileName(path)
        ShowImage()
    End Sub

    ''' <summary>
    ''' Loads the image and fills the information list. A file that cannot be read or is no image
    ''' gives an empty picture and the error in the list.
    ''' </summary>
    Private Sub ShowImage()
        AddInfo("ImageInfo.File", mFile)
        Try
            AddInfo("ImageInfo.Size", Form1.FormatSize(New FileInfo(mFile).Length))
            ' Read from a copy in memory, so the file is not locked while the window is open.
            Dim img As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(mFile)))
            pbImage.Image = img
            ' Images larger than the box are shrunk to fit; smaller ones keep their own size.
            If img.Width > pbImage.ClientSize.Width OrElse img.Height > pbImage.ClientSize.Height Then
                pbImage.SizeMode = PictureBoxSizeMode.Zoom
            Else
                pbImage.SizeMode = PictureBoxSizeMode.CenterImage
            End If
            AddInfo("ImageInfo.Dimensions", img.Width.ToString & " x " & img.Height.ToString)
            AddInfo("ImageInfo.Resolution", img.HorizontalResolution.ToString("0.##") & " x " & img.VerticalResolution.ToString("0.##") & " dpi")
            AddInfo("ImageInfo.Format", FormatName(img.RawFormat))
            AddInfo("ImageInfo.PixelFormat", img.PixelFormat.ToString)
        Catch ex As Exception
            AddInfo("ImageInfo.Error", ex.Message)
        End Try
    End Sub

    ''' <summary>The name of a known format, e.g. "Png"; RawFormat itself may only print its Guid.</summary>
    Private Shared Function FormatName(ByVal format As ImageFormat) As String
        For Each known As ImageFormat In New ImageFormat() {ImageFormat.Png, ImageFormat.Jpeg, ImageFormat.Gif, ImageFormat.Bmp, _
                ImageFormat.Tiff, ImageFormat.Icon, ImageFormat.Emf, ImageFormat.Wmf, ImageFormat.Exif, ImageFormat.MemoryBmp}
            If known.Guid.Equals(format.Guid) Then Return known.ToString
        Next
        Return format.ToString
    End Function

    Private Sub AddInfo(ByVal key As String, ByVal value As String)
        Dim lvi As New ListViewItem(GetString(key, c))
        lvi.SubItems.Add(value)
        lvInfo.Items.Add(lvi)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub TranslateUI(ByVal culture As CultureInfo)
        Dim rs As ResourceSet = New ResourceManager(Me.GetType).GetResourceSet(culture, True, True)
        Me.Text = rs.GetString("$this.Text")
        chProperty.Text = rs.GetString("chProperty.Text")
        chValue.Text = rs.GetString("chValue.Text")
        btnClose.Text = rs.GetString("btnClose.Text")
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
