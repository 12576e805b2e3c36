''' <summary>
''' An About dialog whose constructor builds the controls and then relabels them from the form's
''' resources for the culture the caller passes, adding the application and runtime versions; the
''' button closes it.
''' </summary>
Public Class frmAbout
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' TranslateUI must follow InitializeComponent, since it writes to controls that call creates.
	''' </summary>
	Public Sub New(ByVal culture As Globalization.CultureInfo)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
        TranslateUI(culture)
	End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    Private Sub TranslateUI(ByVal culture As Globalization.CultureInfo)
        Dim Rm As New Resources.ResourceManager(Me.GetType)
        ' Both flags True: the set is loaded if not already cached, and parent cultures are used
        ' as fallback when the exact culture has none.
        Dim Rs As Resources.ResourceSet = Rm.GetResourceSet(culture, True, True)


        Me.Text = Rs.GetString("$this.Text")
        Button1.Text = Rs.GetString("Button1.Text")
        Label3.Text = Rs.GetString("Label3.Text")
        Label3.Size = CType(Rs.GetObject("Label3.Size"), System.Drawing.Size)
        lblVer.Text = CType(Rs.GetObject("lblVer.Text"), String)
        lblTeam.Text = CType(Rs.GetObject("lblTeam.Text"), String)
        txtContributors.Text = CType(Rs.GetObject("Contributors"), String)

        lblVer.Text &= " " & Application.ProductVersion.ToString
        ' lblNET is not loaded from resources; only the runtime's major and minor numbers are
        ' appended, so runtime 4.0.30319 adds " 4.0".
        lblNET.Text &= " " & Environment.Version.Major.ToString & "." & Environment.Version.Minor.ToString
    End Sub

    Private Sub lblTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTeam.Click

    End Sub
End Class
