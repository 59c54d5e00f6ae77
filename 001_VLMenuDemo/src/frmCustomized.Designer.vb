Partial Class frmCustomized
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _Option4_2 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents _Option4_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_3 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option4_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_4 As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents chkUseCustomColors As System.Windows.Forms.CheckBox
	Public WithEvents chkHighlightOverBitmap As System.Windows.Forms.CheckBox
	Public WithEvents chkAutoShowHelp As System.Windows.Forms.CheckBox
	Public WithEvents _Option5_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_10 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_9 As System.Windows.Forms.RadioButton
	Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
	Public WithEvents _optHtStyle_8 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_7 As System.Windows.Forms.RadioButton
	Public WithEvents _Option5_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option5_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optHtStyle_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_4 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents _Option2_3 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
	Public WithEvents txtColors As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _txtColors_7 As System.Windows.Forms.TextBox
	Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option4 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents _txtColors_5 As System.Windows.Forms.TextBox
	Public WithEvents Option5 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optHtStyle As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
	Public WithEvents _txtColors_4 As System.Windows.Forms.TextBox
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _txtColors_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtColors_2 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _txtColors_6 As System.Windows.Forms.TextBox
	Public WithEvents Picture3 As System.Windows.Forms.Panel
	Public WithEvents _txtColors_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtColors_1 As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
End Class
