' A form that converts a byte count typed into a numeric box into KB, MB, GB and TB, dividing by
' powers of 1024. Each constructor seeds the box and computes once. Later edits recompute through
' ValueChanged or Button2. mPrecision sets the decimal places of every label. The culture
' constructor also reloads captions from the form's resources.
Imports System.Globalization
Imports System.Resources
Public Class frmSizeCalculator
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Both constructors overwrite this default before the first calculation.
    ''' </summary>
    Private mPrecision As Byte = 4


    Public Sub New(ByVal aBytes As Decimal, ByVal culture As System.Globalization.CultureInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Set before the first calculation, so the first display already uses it.
        mPrecision = 5
        Try
            ' A value outside the box's Minimum/Maximum throws here. The empty Catch swallows it,
            ' so the labels keep their designer text.
            nudSize.Value = aBytes
            ClaculateSizes(aBytes)
        Catch ex As Exception
        End Try

        TranslateUI(culture)

    End Sub


    Public Sub New(ByVal aBytes As Decimal, ByVal aDecimalPrecision As Byte)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        mPrecision = aDecimalPrecision
        Try
            nudSize.Value = aBytes
            ClaculateSizes(aBytes)
        Catch ex As Exception
        End Try


    End Sub


    Private Sub ClaculateSizes(ByVal aSize As Decimal)
        Dim lFormat As String
        Try
            ' With mPrecision 5 the format is "n5", so 1536 bytes gives 1536/1024 = 1.5, shown as
            ' "1.50000" with culture group separators.
            lFormat = "n" + mPrecision.ToString
            lblKB.Text = (aSize / 1024D).ToString(lFormat)
            lblMB.Text = (aSize / 1048576D).ToString(lFormat)
            lblGB.Text = (aSize / 1073741824D).ToString(lFormat)
            lblTB.Text = (aSize / 1099511627776D).ToString(lFormat)

        Catch ex As OverflowException
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Picks the unit from the range the value falls in, e.g. 1536 gives 1.5 KB, shown as "1.5 KB".
    ''' Negative values land in the first branch, where the "; " negative section prints only a
    ''' space.
    ''' </summary>
    Private Function FormatSize(ByVal Size As Long) As String
        If Size < 1024L Then
            FormatSize = Size.ToString("###,###,###,##0.##; ") + " Bytes"
        ElseIf Size >= 1024L And Size < 1048576L Then
            Dim dbl As Double = Size / 1024
            FormatSize = dbl.ToString("###,###,###,##0.##; ") + " KB"
        ElseIf Size >= 1048576L And Size < 1073741824L Then
            Dim dbl As Double = Size / 1048576
            FormatSize = dbl.ToString("###,###,###,##0.##; ") + " MB"
        ElseIf Size >= 1073741824L And Size < 1099511627776L Then
            Dim dbl As Double = Size / 1073741824

            FormatSize = dbl.ToString("###,###,###,##0.##; ") + " GB"
        ElseIf Size >= 1099511627776L And Size < 1125899906842624L Then
            FormatSize = (Size / 1099511627776L).ToString("###,###,###,##0.##; ") + " TB"
        ElseIf Size >= 1125899906842624L Then
            FormatSize = "Infinity"
        End If
    End Function

    Private Sub nudSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSize.ValueChanged
        ClaculateSizes(Me.nudSize.Value)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ClaculateSizes(Me.nudSize.Value)
    End Sub

    Private Sub nudSize_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSize.Enter
        ' While the box has focus, Enter must not press Button1, so the default button is detached
        ' here.
        Me.AcceptButton = Nothing

    End Sub

    Private Sub nudSize_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSize.Leave
        ' Focus has left the box, so Enter again triggers Button1.
        Me.AcceptButton = Button1
    End Sub

    Private Sub TranslateUI(ByVal culture As System.Globalization.CultureInfo)
        Dim rm As ResourceManager = New ResourceManager(Me.GetType)
        ' Both true flags let a missing culture fall back to parent cultures' resources rather
        ' than fail.
        Dim resourceSet As ResourceSet = rm.GetResourceSet(culture, True, True)

        MyBase.Text = resourceSet.GetString("$this.Text")
        Me.lBytes.Text = resourceSet.GetString("lBytes.Text")
        Me.lGB.Text = resourceSet.GetString("lGB.Text")
        Me.lKB.Text = resourceSet.GetString("lKB.Text")
        Me.lMB.Text = resourceSet.GetString("lMB.Text")
        Me.lTB.Text = resourceSet.GetString("lTB.Text")
        Me.Button1.Text = resourceSet.GetString("Button1.Text")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
