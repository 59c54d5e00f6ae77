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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.optHtStyle = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Option4 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Option5 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.txtColors = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame1.Text = "Highlight style"
		Me.Frame1.SetBounds(8, 8, 150, 228)
		Me.Controls.Add(Me.Frame1)
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Frame2.Text = "Highlight appearance"
		Me.Frame2.SetBounds(166, 8, 130, 118)
		Me.Controls.Add(Me.Frame2)
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.Frame3.Text = "Icon set"
		Me.Frame3.SetBounds(304, 8, 130, 118)
		Me.Controls.Add(Me.Frame3)
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Frame4.Text = "Menu border"
		Me.Frame4.SetBounds(166, 130, 130, 80)
		Me.Controls.Add(Me.Frame4)
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.Frame5.Text = "Background picture"
		Me.Frame5.SetBounds(304, 130, 130, 80)
		Me.Controls.Add(Me.Frame5)
		Me._optHtStyle_0 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_0.Text = "XP style"
		Me._optHtStyle_0.SetBounds(8, 16, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_0, CType(0, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_0)
		Me._optHtStyle_1 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_1.Text = "Square corners"
		Me._optHtStyle_1.SetBounds(8, 35, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_1, CType(1, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_1)
		Me._optHtStyle_2 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_2.Text = "XP highlight"
		Me._optHtStyle_2.SetBounds(8, 54, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_2, CType(2, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_2)
		Me._optHtStyle_3 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_3.Text = "Office 12 fade"
		Me._optHtStyle_3.SetBounds(8, 73, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_3, CType(3, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_3)
		Me._optHtStyle_4 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_4.Text = "Style 4"
		Me._optHtStyle_4.SetBounds(8, 92, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_4, CType(4, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_4)
		Me._optHtStyle_5 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_5.Text = "Style 5"
		Me._optHtStyle_5.SetBounds(8, 111, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_5, CType(5, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_5)
		Me._optHtStyle_6 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_6.Text = "Style 6"
		Me._optHtStyle_6.SetBounds(8, 130, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_6, CType(6, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_6)
		Me._optHtStyle_7 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_7.Text = "Style 7"
		Me._optHtStyle_7.SetBounds(8, 149, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_7, CType(7, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_7)
		Me._optHtStyle_8 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_8.Text = "Style 8"
		Me._optHtStyle_8.SetBounds(8, 168, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_8, CType(8, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_8)
		Me._optHtStyle_9 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_9.Text = "Style 9"
		Me._optHtStyle_9.SetBounds(8, 187, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_9, CType(9, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_9)
		Me._optHtStyle_10 = New System.Windows.Forms.RadioButton
		Me._optHtStyle_10.Text = "Style 10"
		Me._optHtStyle_10.SetBounds(8, 206, 114, 18)
		Me.optHtStyle.SetIndex(Me._optHtStyle_10, CType(10, Short))
		Me.Frame1.Controls.Add(Me._optHtStyle_10)
		Me._Option2_0 = New System.Windows.Forms.RadioButton
		Me._Option2_0.Text = "Solid"
		Me._Option2_0.SetBounds(8, 16, 114, 18)
		Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
		Me.Frame2.Controls.Add(Me._Option2_0)
		Me._Option2_1 = New System.Windows.Forms.RadioButton
		Me._Option2_1.Text = "Horizontal gradient"
		Me._Option2_1.SetBounds(8, 35, 114, 18)
		Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
		Me.Frame2.Controls.Add(Me._Option2_1)
		Me._Option2_2 = New System.Windows.Forms.RadioButton
		Me._Option2_2.Text = "Vertical gradient"
		Me._Option2_2.SetBounds(8, 54, 114, 18)
		Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
		Me.Frame2.Controls.Add(Me._Option2_2)
		Me._Option2_3 = New System.Windows.Forms.RadioButton
		Me._Option2_3.Text = "Raised"
		Me._Option2_3.SetBounds(8, 73, 114, 18)
		Me.Option2.SetIndex(Me._Option2_3, CType(3, Short))
		Me.Frame2.Controls.Add(Me._Option2_3)
		Me._Option2_4 = New System.Windows.Forms.RadioButton
		Me._Option2_4.Text = "Sunken"
		Me._Option2_4.SetBounds(8, 92, 114, 18)
		Me.Option2.SetIndex(Me._Option2_4, CType(4, Short))
		Me.Frame2.Controls.Add(Me._Option2_4)
		Me._Option3_0 = New System.Windows.Forms.RadioButton
		Me._Option3_0.Text = "None"
		Me._Option3_0.SetBounds(8, 16, 114, 18)
		Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
		Me.Frame3.Controls.Add(Me._Option3_0)
		Me._Option3_1 = New System.Windows.Forms.RadioButton
		Me._Option3_1.Text = "16 x 16"
		Me._Option3_1.SetBounds(8, 35, 114, 18)
		Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
		Me.Frame3.Controls.Add(Me._Option3_1)
		Me._Option3_2 = New System.Windows.Forms.RadioButton
		Me._Option3_2.Text = "20 x 20"
		Me._Option3_2.SetBounds(8, 54, 114, 18)
		Me.Option3.SetIndex(Me._Option3_2, CType(2, Short))
		Me.Frame3.Controls.Add(Me._Option3_2)
		Me._Option3_3 = New System.Windows.Forms.RadioButton
		Me._Option3_3.Text = "24 x 24"
		Me._Option3_3.SetBounds(8, 73, 114, 18)
		Me.Option3.SetIndex(Me._Option3_3, CType(3, Short))
		Me.Frame3.Controls.Add(Me._Option3_3)
		Me._Option3_4 = New System.Windows.Forms.RadioButton
		Me._Option3_4.Text = "32 x 32"
		Me._Option3_4.SetBounds(8, 92, 114, 18)
		Me.Option3.SetIndex(Me._Option3_4, CType(4, Short))
		Me.Frame3.Controls.Add(Me._Option3_4)
		Me._Option4_0 = New System.Windows.Forms.RadioButton
		Me._Option4_0.Text = "Flat"
		Me._Option4_0.SetBounds(8, 16, 114, 18)
		Me.Option4.SetIndex(Me._Option4_0, CType(0, Short))
		Me.Frame4.Controls.Add(Me._Option4_0)
		Me._Option4_1 = New System.Windows.Forms.RadioButton
		Me._Option4_1.Text = "3D"
		Me._Option4_1.SetBounds(8, 35, 114, 18)
		Me.Option4.SetIndex(Me._Option4_1, CType(1, Short))
		Me.Frame4.Controls.Add(Me._Option4_1)
		Me._Option4_2 = New System.Windows.Forms.RadioButton
		Me._Option4_2.Text = "Squeezed"
		Me._Option4_2.SetBounds(8, 54, 114, 18)
		Me.Option4.SetIndex(Me._Option4_2, CType(2, Short))
		Me.Frame4.Controls.Add(Me._Option4_2)
		Me._Option5_0 = New System.Windows.Forms.RadioButton
		Me._Option5_0.Text = "None"
		Me._Option5_0.SetBounds(8, 16, 90, 18)
		Me.Option5.SetIndex(Me._Option5_0, CType(0, Short))
		Me.Frame5.Controls.Add(Me._Option5_0)
		Me._Option5_1 = New System.Windows.Forms.RadioButton
		Me._Option5_1.Text = "Picture 1"
		Me._Option5_1.SetBounds(8, 35, 90, 18)
		Me.Option5.SetIndex(Me._Option5_1, CType(1, Short))
		Me.Frame5.Controls.Add(Me._Option5_1)
		Me._Option5_2 = New System.Windows.Forms.RadioButton
		Me._Option5_2.Text = "Picture 2"
		Me._Option5_2.SetBounds(8, 54, 90, 18)
		Me.Option5.SetIndex(Me._Option5_2, CType(2, Short))
		Me.Frame5.Controls.Add(Me._Option5_2)
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Picture1.Image = New System.Drawing.Bitmap(32, 32)
		Me.Picture1.SetBounds(100, 35, 18, 18)
		Me.Frame5.Controls.Add(Me.Picture1)
		Me.Picture2 = New System.Windows.Forms.PictureBox
		Me.Picture2.Image = New System.Drawing.Bitmap(32, 32)
		Me.Picture2.SetBounds(100, 54, 18, 18)
		Me.Frame5.Controls.Add(Me.Picture2)
		Me.Picture3 = New System.Windows.Forms.Panel
		Me.Picture3.SetBounds(442, 8, 190, 202)
		Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Controls.Add(Me.Picture3)
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_0.Text = "Menu bar"
		Me._Label1_0.SetBounds(4, 6, 96, 18)
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me.Picture3.Controls.Add(Me._Label1_0)
		Me._txtColors_0 = New System.Windows.Forms.TextBox
		Me._txtColors_0.SetBounds(102, 4, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_0, CType(0, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_0, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_0)
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_1.Text = "Menu"
		Me._Label1_1.SetBounds(4, 30, 96, 18)
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me.Picture3.Controls.Add(Me._Label1_1)
		Me._txtColors_1 = New System.Windows.Forms.TextBox
		Me._txtColors_1.SetBounds(102, 28, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_1, CType(1, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_1, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_1)
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_2.Text = "Bitmap column"
		Me._Label1_2.SetBounds(4, 54, 96, 18)
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me.Picture3.Controls.Add(Me._Label1_2)
		Me._txtColors_2 = New System.Windows.Forms.TextBox
		Me._txtColors_2.SetBounds(102, 52, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_2, CType(2, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_2, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_2)
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_3.Text = "Text"
		Me._Label1_3.SetBounds(4, 78, 96, 18)
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me.Picture3.Controls.Add(Me._Label1_3)
		Me._txtColors_3 = New System.Windows.Forms.TextBox
		Me._txtColors_3.SetBounds(102, 76, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_3, CType(3, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_3, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_3)
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_4.Text = "Disabled text"
		Me._Label1_4.SetBounds(4, 102, 96, 18)
		Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
		Me.Picture3.Controls.Add(Me._Label1_4)
		Me._txtColors_4 = New System.Windows.Forms.TextBox
		Me._txtColors_4.SetBounds(102, 100, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_4, CType(4, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_4, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_4)
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_6.Text = "Highlight"
		Me._Label1_6.SetBounds(4, 126, 96, 18)
		Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
		Me.Picture3.Controls.Add(Me._Label1_6)
		Me._txtColors_5 = New System.Windows.Forms.TextBox
		Me._txtColors_5.SetBounds(102, 124, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_5, CType(5, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_5, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_5)
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._Label1_7.Text = "Highlighted text"
		Me._Label1_7.SetBounds(4, 150, 96, 18)
		Me.Label1.SetIndex(Me._Label1_7, CType(7, Short))
		Me.Picture3.Controls.Add(Me._Label1_7)
		Me._txtColors_6 = New System.Windows.Forms.TextBox
		Me._txtColors_6.SetBounds(102, 148, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_6, CType(6, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_6, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_6)
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Label1_8.Text = "Highlight border"
		Me._Label1_8.SetBounds(4, 174, 96, 18)
		Me.Label1.SetIndex(Me._Label1_8, CType(8, Short))
		Me.Picture3.Controls.Add(Me._Label1_8)
		Me._txtColors_7 = New System.Windows.Forms.TextBox
		Me._txtColors_7.SetBounds(102, 172, 80, 20)
		Me.txtColors.SetIndex(Me._txtColors_7, CType(7, Short))
		Me.ToolTip1.SetToolTip(Me._txtColors_7, "Type an OLE colour such as &HFF0000, or double-click to pick one")
		Me.Picture3.Controls.Add(Me._txtColors_7)
		Me.chkUseCustomColors = New System.Windows.Forms.CheckBox
		Me.chkUseCustomColors.Text = "Use custom colours"
		Me.chkUseCustomColors.SetBounds(8, 244, 150, 20)
		Me.Controls.Add(Me.chkUseCustomColors)
		Me.chkHighlightOverBitmap = New System.Windows.Forms.CheckBox
		Me.chkHighlightOverBitmap.Text = "Highlight over bitmap"
		Me.chkHighlightOverBitmap.SetBounds(166, 244, 150, 20)
		Me.Controls.Add(Me.chkHighlightOverBitmap)
		Me.chkAutoShowHelp = New System.Windows.Forms.CheckBox
		Me.chkAutoShowHelp.Text = "Auto show help"
		Me.chkAutoShowHelp.SetBounds(324, 244, 150, 20)
		Me.Controls.Add(Me.chkAutoShowHelp)
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label2.Text = "Colours apply while Use custom colours is checked."
		Me.Label2.SetBounds(442, 214, 190, 28)
		Me.Controls.Add(Me.Label2)
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label3.Text = "Every change applies to the menus at once."
		Me.Label3.SetBounds(8, 270, 420, 18)
		Me.Controls.Add(Me.Label3)
		Me.ClientSize = New System.Drawing.Size(640, 292)
		Me.Name = "frmCustomized"
		Me.Text = "Customized menus"
	End Sub
End Class
