' Provides the preferences dialog with tabbed pages, which is created for a given culture. Both
' constructors build the designer controls, set defaults for the size and method combo boxes, and
' pass the culture to TranslateUI before storing it in c. The second constructor also rebuilds the
' tab strip and opens on a chosen page. Dispose releases the designer's component container, and
' HasChanges is the event the form exposes to its owner.
Imports System.Globalization

Partial Public Class frmPref
    Inherits System.Windows.Forms.Form

#Region " Код, автоматически созданный конструктором форм Windows "

    Public Sub New(ByVal culture As CultureInfo)
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()
        cboSize.Text = 8
        cboMethod.Text = "Normal"
        ' The culture argument goes straight to TranslateUI, and c is assigned only afterwards, so
        ' c is still Nothing while that call runs.
        Call TranslateUI(culture)
        c = culture
    End Sub
    Public Sub New(ByVal culture As CultureInfo, ByVal aPageIndex As Integer)
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()
        cboSize.Text = 8
        cboMethod.Text = "Normal"
        Call TranslateUI(culture)
        c = culture
        ' Clearing and re-adding fixes the tab strip to exactly TabPage1, TabPage2, TabPage3 in
        ' that order, dropping any other page the designer placed on TabControl1.
        TabControl1.TabPages.Clear()
        TabControl1.TabPages.Add(TabPage1)
        TabControl1.TabPages.Add(TabPage2)
        TabControl1.TabPages.Add(TabPage3)

        ' Only 1 and 2 are matched explicitly; any other value falls to TabPage3, so for example
        ' 0, 3 or -1 all open the third page.
        Select Case aPageIndex
            Case 1
                TabControl1.SelectedTab = TabPage1
            Case 2
                TabControl1.SelectedTab = TabPage2
                ' Page 2 is the only case that also moves focus, putting it on the OK button.
                btnOK.Select()
            Case Else
                TabControl1.SelectedTab = TabPage3
        End Select

    End Sub

    'Форма переопределяет очистку списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True), not when the call
        ' comes from finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cod As System.Windows.Forms.ColorDialog
    Friend WithEvents HelpP As System.Windows.Forms.HelpProvider
    Friend WithEvents rb30 As System.Windows.Forms.RadioButton
    Friend WithEvents rb25 As System.Windows.Forms.RadioButton
    Friend WithEvents rb35 As System.Windows.Forms.RadioButton
    Friend WithEvents rb10 As System.Windows.Forms.RadioButton
    Friend WithEvents rb15 As System.Windows.Forms.RadioButton
    Friend WithEvents rb20 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The name is bracketed because Of is a Visual Basic keyword.
    ''' </summary>
    Friend WithEvents [of] As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmChooseColor As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents chbCBo As System.Windows.Forms.CheckBox
    Friend WithEvents chbTakeBuf As System.Windows.Forms.CheckBox
    Friend WithEvents chbSng As System.Windows.Forms.CheckBox
    Friend WithEvents chbGrid As System.Windows.Forms.CheckBox
    Friend WithEvents chbTips As System.Windows.Forms.CheckBox
    Friend WithEvents chbWeb As System.Windows.Forms.CheckBox
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents lblHidden As System.Windows.Forms.Label
    Friend WithEvents lblSysF As System.Windows.Forms.Label
    Friend WithEvents cboFon As System.Windows.Forms.ComboBox
    Friend WithEvents lblBG As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents cboSize As System.Windows.Forms.ComboBox
    Friend WithEvents Prev As System.Windows.Forms.ListView
    Friend WithEvents Filename As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileFolder As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblBG2 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents tbThreads As System.Windows.Forms.TrackBar
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox

#End Region

    Private TM As New ThreadMethods
    Public Start As Boolean = True
    Private c As CultureInfo

    Public Event HasChanges As HasChangesEventHandler

End Class
