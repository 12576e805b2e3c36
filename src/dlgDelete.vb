' Confirmation dialog that sets its checkbox and button captions from culture-specific resources
' on construction, while SetDialog fills in the title and message and picks the height, and
' DontShow reads or sets the checkbox.
Partial Public Class dlgDelete

	Public Sub New(ByVal aCulture As System.Globalization.CultureInfo)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
		' Must follow InitializeComponent, since it writes to controls that call creates.
		TranslateUI(aCulture)

		Me.ResizeRedraw = True
	End Sub

	Public Enum DlgSize
		VerySmall = 130
		Small = 160
		Normal = 200
		AboveNormal = 300
		Big = 400
		VeryBig = 600
	End Enum
	Public Sub SetDialog(ByVal aTitle As String, ByVal aText As String, ByVal dlgSize As DlgSize)
		Me.Text = aTitle
		Label1.Text = aText
		' Enum values are pixel heights and the width is kept, so Big gives height 400.
		Me.Size = New Size(Me.Width, dlgSize)
		Me.Refresh()
	End Sub

	Public Property DontShow() As Boolean
		Get
			Return Me.ckbDontShow.Checked
		End Get
		Set(ByVal Value As Boolean)
			Me.ckbDontShow.Checked = Value
		End Set
	End Property

	Private Sub TranslateUI(ByVal aCulture As System.Globalization.CultureInfo)
		Dim aResources As New System.Resources.ResourceManager(Me.GetType)
		Dim myResourceSet As System.Resources.ResourceSet
		' With tryParents True, missing cultures fall back to parent resources.
		myResourceSet = aResources.GetResourceSet(aCulture, True, True)
		Me.ckbDontShow.Text = myResourceSet.GetString("ckbDontShow.Text")
		Me.btnOK.Text = myResourceSet.GetString("btnOK.Text")
		Me.btnCancel.Text = myResourceSet.GetString("btnCancel.Text")

	End Sub
End Class
