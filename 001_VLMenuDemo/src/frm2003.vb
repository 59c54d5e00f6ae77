' Switches the main MDI window's shared menu control to the Office 12 icon set and fade highlight,
' with custom colours off, and lists in a label what the user can try. The constructor attaches
' this window to the parent and shows the parent but not itself. Load therefore waits for a
' caller's Show before it sizes the window and applies the settings. Resize keeps the label inset,
' and DefInstance keeps one instance, rebuilt after disposal.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frm2003
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		' The default instance is either the one the DefInstance getter builds or the first one
		' made when this class declares the entry point; the empty Catch swallows a missing
		' EntryPoint.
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
		Me.MdiParent = frmDemoMDI.DefInstance
		frmDemoMDI.DefInstance.Show()
	End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frm2003
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frm2003
		Get
			' A disposed form is replaced, so after the window is closed the next read returns a
			' new instance that has not been shown.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frm2003
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frm2003)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub frm2003_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		With Me
			.Left = 0
			.Top = 0
			.Width = VB6.TwipsToPixelsX(9120)
			' At 96 DPI, 15 twips make a pixel, so the window is about 608 by 373 pixels.
			.Height = VB6.TwipsToPixelsY(5595)
		End With
		
		
		' UseCustomColors is turned off so the colours the skyline window set no longer apply. The
		' border, icon set and highlight are reset because the other windows change them on this
		' same control. New settings belong inside the LockRefresh pair.
		With frmDemoMDI.DefInstance.VLMenuPlus1
			.LockRefresh = True
			.UseCustomColors = False
            .MenuBorder = vlMenu.vlBorder.vlBorderFlat
            .MenuIconSet = vlMenu.vlMenuIconSet.vlIconSetOffice12
            .HighlightStyle = vlMenu.vlHighlight.vlHighlightStyleOffice12Fade
            .HighlightOverBitmap = vlMenu.vlTristateOptions.vlBooleanNo
			.BackgroundPicture = Nothing
			.LockRefresh = False
		End With
		
		lblMessage.Text = "" & vbCrLf & "" & vbCrLf & "" & vbCrLf & "   Here we are demonstrating Office 2003 styled menus for VB application. You will see : " & vbCrLf & "" & vbCrLf & "   » Built-in icons for standard menu captions in Office 2003 style." & vbCrLf & "" & vbCrLf & "   » These icons will be displayed for most european and far eastern language menu captions " & vbCrLf & "      as well. You can try this by selecting a language from Features / Language menu." & vbCrLf & "" & vbCrLf & "   » System menu of the application in Office 2003 style." & vbCrLf & "" & vbCrLf & "   » Right click on this form will show a context menu in Office 2003 style." & vbCrLf & "" & vbCrLf & "   » Custom drawn menu under Features / Custom Draw menu." & vbCrLf & "" & vbCrLf & "   Also try other customizations available for the menus under Features and Tools menus."
	End Sub

    Private Sub frm2003_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(Me, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frm2003_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        ' This is skipped when the window is minimized. Otherwise the label is inset 50 twips per
        ' side: a client 373 pixels high is 5595 twips, less 100 gives 5495, which is about 366
        ' pixels at 96 DPI.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            lblMessage.SetBounds(VB6.TwipsToPixelsX(50), VB6.TwipsToPixelsY(50), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 100), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 100))
        End If
    End Sub

    Private Sub lblMessage_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMessage.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(lblMessage, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub
End Class
