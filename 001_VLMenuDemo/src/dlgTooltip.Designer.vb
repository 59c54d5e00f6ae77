Partial Class dlgTooltip
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(dlgTooltip))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._txtColors_0 = New System.Windows.Forms.TextBox
		Me._txtColors_1 = New System.Windows.Forms.TextBox
		Me.chkTooltip = New System.Windows.Forms.CheckBox
		Me.chkTitle = New System.Windows.Forms.CheckBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.optBalloon = New System.Windows.Forms.RadioButton
		Me.optRectangle = New System.Windows.Forms.RadioButton
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.txtReshow = New System.Windows.Forms.TextBox
		Me.txtInitial = New System.Windows.Forms.TextBox
		Me.txtAutopopup = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.CancelButton_Renamed = New System.Windows.Forms.Button
		Me.OKButton = New System.Windows.Forms.Button
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.txtColors = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtColors, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_txtColors_0
		'
		Me._txtColors_0.AcceptsReturn = True
		Me._txtColors_0.AutoSize = False
		Me._txtColors_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtColors_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtColors_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtColors_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtColors_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtColors.SetIndex(Me._txtColors_0, CType(0, Short))
		Me._txtColors_0.Location = New System.Drawing.Point(120, 204)
		Me._txtColors_0.MaxLength = 0
		Me._txtColors_0.Name = "_txtColors_0"
		Me._txtColors_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtColors_0.Size = New System.Drawing.Size(85, 19)
		Me._txtColors_0.TabIndex = 14
		Me._txtColors_0.Text = ""
		'
		'_txtColors_1
		'
		Me._txtColors_1.AcceptsReturn = True
		Me._txtColors_1.AutoSize = False
		Me._txtColors_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtColors_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtColors_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtColors_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtColors_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtColors.SetIndex(Me._txtColors_1, CType(1, Short))
		Me._txtColors_1.Location = New System.Drawing.Point(120, 236)
		Me._txtColors_1.MaxLength = 0
		Me._txtColors_1.Name = "_txtColors_1"
		Me._txtColors_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtColors_1.Size = New System.Drawing.Size(85, 19)
		Me._txtColors_1.TabIndex = 16
		Me._txtColors_1.Text = ""
		'
		'chkTooltip
		'
		Me.chkTooltip.BackColor = System.Drawing.SystemColors.Control
		Me.chkTooltip.Checked = True
		Me.chkTooltip.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTooltip.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkTooltip.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkTooltip.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkTooltip.Location = New System.Drawing.Point(8, 4)
		Me.chkTooltip.Name = "chkTooltip"
		Me.chkTooltip.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkTooltip.Size = New System.Drawing.Size(57, 17)
		Me.chkTooltip.TabIndex = 0
		Me.chkTooltip.Text = "&Tootips"
		'
		'chkTitle
		'
		Me.chkTitle.BackColor = System.Drawing.SystemColors.Control
		Me.chkTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkTitle.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkTitle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkTitle.Location = New System.Drawing.Point(8, 36)
		Me.chkTitle.Name = "chkTitle"
		Me.chkTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkTitle.Size = New System.Drawing.Size(89, 17)
		Me.chkTitle.TabIndex = 1
		Me.chkTitle.Text = "Tootip Title&s"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.optBalloon, Me.optRectangle})
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(116, 0)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(201, 57)
		Me.Frame1.TabIndex = 2
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Style"
		'
		'optBalloon
		'
		Me.optBalloon.BackColor = System.Drawing.SystemColors.Control
		Me.optBalloon.Checked = True
		Me.optBalloon.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBalloon.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBalloon.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBalloon.Location = New System.Drawing.Point(16, 24)
		Me.optBalloon.Name = "optBalloon"
		Me.optBalloon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBalloon.Size = New System.Drawing.Size(65, 17)
		Me.optBalloon.TabIndex = 3
		Me.optBalloon.TabStop = True
		Me.optBalloon.Text = "&Balloon"
		'
		'optRectangle
		'
		Me.optRectangle.BackColor = System.Drawing.SystemColors.Control
		Me.optRectangle.Cursor = System.Windows.Forms.Cursors.Default
		Me.optRectangle.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRectangle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRectangle.Location = New System.Drawing.Point(104, 24)
		Me.optRectangle.Name = "optRectangle"
		Me.optRectangle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optRectangle.Size = New System.Drawing.Size(73, 17)
		Me.optRectangle.TabIndex = 4
		Me.optRectangle.TabStop = True
		Me.optRectangle.Text = "&Rectangle"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtReshow, Me.txtInitial, Me.txtAutopopup, Me.Label3, Me.Label2, Me._Label1_0})
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 64)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(309, 129)
		Me.Frame2.TabIndex = 5
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Tooltip Timings (milli secs)"
		'
		'txtReshow
		'
		Me.txtReshow.AcceptsReturn = True
		Me.txtReshow.AutoSize = False
		Me.txtReshow.BackColor = System.Drawing.SystemColors.Window
		Me.txtReshow.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtReshow.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtReshow.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtReshow.Location = New System.Drawing.Point(168, 96)
		Me.txtReshow.MaxLength = 0
		Me.txtReshow.Name = "txtReshow"
		Me.txtReshow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtReshow.Size = New System.Drawing.Size(81, 19)
		Me.txtReshow.TabIndex = 11
		Me.txtReshow.Text = ""
		'
		'txtInitial
		'
		Me.txtInitial.AcceptsReturn = True
		Me.txtInitial.AutoSize = False
		Me.txtInitial.BackColor = System.Drawing.SystemColors.Window
		Me.txtInitial.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtInitial.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtInitial.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtInitial.Location = New System.Drawing.Point(168, 64)
		Me.txtInitial.MaxLength = 0
		Me.txtInitial.Name = "txtInitial"
		Me.txtInitial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtInitial.Size = New System.Drawing.Size(81, 19)
		Me.txtInitial.TabIndex = 9
		Me.txtInitial.Text = ""
		'
		'txtAutopopup
		'
		Me.txtAutopopup.AcceptsReturn = True
		Me.txtAutopopup.AutoSize = False
		Me.txtAutopopup.BackColor = System.Drawing.SystemColors.Window
		Me.txtAutopopup.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAutopopup.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAutopopup.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAutopopup.Location = New System.Drawing.Point(168, 32)
		Me.txtAutopopup.MaxLength = 0
		Me.txtAutopopup.Name = "txtAutopopup"
		Me.txtAutopopup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAutopopup.Size = New System.Drawing.Size(81, 19)
		Me.txtAutopopup.TabIndex = 7
		Me.txtAutopopup.Text = ""
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(48, 96)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(97, 17)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "&Reshow Delay"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(48, 64)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(97, 17)
		Me.Label2.TabIndex = 8
		Me.Label2.Text = "&Initial Delay"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(48, 32)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(97, 17)
		Me._Label1_0.TabIndex = 6
		Me._Label1_0.Text = "&Autopopup Delay"
		'
		'CancelButton_Renamed
		'
		Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelButton_Renamed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelButton_Renamed.Location = New System.Drawing.Point(236, 232)
		Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
		Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CancelButton_Renamed.Size = New System.Drawing.Size(81, 25)
		Me.CancelButton_Renamed.TabIndex = 17
		Me.CancelButton_Renamed.Text = "Cancel"
		'
		'OKButton
		'
		Me.OKButton.BackColor = System.Drawing.SystemColors.Control
		Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.OKButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OKButton.Location = New System.Drawing.Point(236, 200)
		Me.OKButton.Name = "OKButton"
		Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OKButton.Size = New System.Drawing.Size(81, 25)
		Me.OKButton.TabIndex = 15
		Me.OKButton.Text = "OK"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(8, 236)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(113, 17)
		Me._Label1_1.TabIndex = 12
		Me._Label1_1.Text = "Tooltip Text Color"
		'
		'_Label1_9
		'
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_9, CType(9, Short))
		Me._Label1_9.Location = New System.Drawing.Point(8, 204)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(113, 17)
		Me._Label1_9.TabIndex = 13
		Me._Label1_9.Text = "Tooltip Back Color"
		'
		'dlgTooltip
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(324, 269)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me._txtColors_0, Me._txtColors_1, Me.chkTooltip, Me.chkTitle, Me.Frame1, Me.Frame2, Me.CancelButton_Renamed, Me.OKButton, Me._Label1_1, Me._Label1_9})
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(184, 250)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgTooltip"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Dialog Caption"
		Me.Frame1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtColors, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Public WithEvents txtColors As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _txtColors_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtColors_1 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents chkTooltip As System.Windows.Forms.CheckBox
    Public WithEvents chkTitle As System.Windows.Forms.CheckBox
	Public WithEvents optBalloon As System.Windows.Forms.RadioButton
    Public WithEvents OKButton As System.Windows.Forms.Button
	Public WithEvents optRectangle As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
    Public WithEvents txtReshow As System.Windows.Forms.TextBox
	Public WithEvents txtInitial As System.Windows.Forms.TextBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents txtAutopopup As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
#End Region 
End Class
