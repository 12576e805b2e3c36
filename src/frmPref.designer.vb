Partial Class frmPref
    Inherits System.Windows.Forms.Form

    Friend WithEvents pic4 As PictureBox
    Friend WithEvents pic5 As PictureBox
    Friend WithEvents pic6 As PictureBox
    Friend WithEvents pic7 As PictureBox
    Friend WithEvents cboMethod As System.Windows.Forms.ComboBox

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnDefaultSet As System.Windows.Forms.Button
    Friend WithEvents gbGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents gbLV As System.Windows.Forms.GroupBox
    Friend WithEvents lblPreview As System.Windows.Forms.Label
    Friend WithEvents lbLFont As System.Windows.Forms.Label
    Friend WithEvents gbThreads As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlgorithm As System.Windows.Forms.Label
    Friend WithEvents gbMisc As System.Windows.Forms.GroupBox
    Friend WithEvents chbUseBuffs As System.Windows.Forms.CheckBox
    Friend WithEvents rbAutoT As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustT As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chbActivateMain As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbDialogs As System.Windows.Forms.GroupBox
    Friend WithEvents nudMaxIndexed As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbIndex As System.Windows.Forms.CheckBox
    Friend WithEvents lblIndexMax As System.Windows.Forms.Label
    Friend WithEvents chbAutoHelp As System.Windows.Forms.CheckBox
    Friend WithEvents chbOnlyNStext As System.Windows.Forms.CheckBox
End Class
