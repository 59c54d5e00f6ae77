Option Strict Off
Option Explicit On
Partial Class frm2000
#Region "Windows Form Designer generated code "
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
	Public WithEvents lblMessage As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm2000))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ToolTip1.Active = True
		Me.lblMessage = New System.Windows.Forms.Label
		Me.Text = "Office 2000 styled menus"
		Me.ClientSize = New System.Drawing.Size(312, 213)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Icon = CType(resources.GetObject("frm2000.Icon"), System.Drawing.Icon)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frm2000"
		lblMessage.BackColor = System.Drawing.SystemColors.Window
		lblMessage.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lblMessage.ForeColor = System.Drawing.SystemColors.ActiveCaption
		lblMessage.Size = New System.Drawing.Size(409, 281)
		lblMessage.Location = New System.Drawing.Point(0, 0)
		lblMessage.TabIndex = 0
		lblMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
		lblMessage.Enabled = True
		lblMessage.Cursor = System.Windows.Forms.Cursors.Default
		lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		lblMessage.UseMnemonic = True
		lblMessage.Visible = True
		lblMessage.AutoSize = False
		lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lblMessage.Name = "lblMessage"
		Me.Controls.Add(lblMessage)
	End Sub
#End Region 
End Class
