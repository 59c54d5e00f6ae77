' Turns the main MDI window's shared menu control to the skyline icon set with custom colours, and
' lists those features in a label. The constructor attaches this window to the parent and shows
' both, which runs Load to size the window and rewrite the menu settings. Resize then keeps the
' label inset in the client area. DefInstance hands out one reused instance and builds a new one
' after disposal.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmSkyline
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		' Only the first instance registers as the default, either because the DefInstance getter
		' is building it or because this class declares the entry point; the empty Catch covers an
		' EntryPoint of Nothing.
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
        ' Because the window is shown here, a DefInstance read that builds a new instance also
        ' displays it and runs Load.
        Me.Show()

    End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmSkyline
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSkyline
		Get
			' A closed form is disposed and cannot be shown again, so the next read builds a fresh
			' one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSkyline
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSkyline)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub frmSkyline_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		With Me
			.Left = 0
			.Top = 0
			' At 96 DPI, 15 twips make a pixel, so the window is about 608 by 373 pixels.
			.Width = VB6.TwipsToPixelsX(9120)
			.Height = VB6.TwipsToPixelsY(5595)
		End With
		
		' All the demo windows share this control, so the last Load to run sets the look. Anything
		' not set here, such as HighlightOverBitmap, keeps the value an earlier window left. New
		' settings belong between the two LockRefresh lines.
		With frmDemoMDI.DefInstance.VLMenuPlus1
			.LockRefresh = True
            .MenuIconSet = vlMenu.vlMenuIconSet.vlIconSetSkyline
            .HighlightStyle = vlMenu.vlHighlight.vlHighlightStyleOffice12Fade
            .MenuBorder = vlMenu.vlBorder.vlBorderFlat
			
			' FromOle reads each literal as an OLE colour, with red in the low byte, so these are
			' not RGB hex values.
			.MenuBarBackground = System.Drawing.ColorTranslator.FromOle(&HE8FFE8)
			.MenuBackground = System.Drawing.ColorTranslator.FromOle(&HEAFFF4)
			.BitmapBackground = System.Drawing.ColorTranslator.FromOle(&HE7F99D)
			.MenuHighlight = System.Drawing.ColorTranslator.FromOle(&HE7F99D)
			.MenuHighlightBorder = System.Drawing.ColorTranslator.FromOle(&H7EA050)
			.HighlightedTextColor = System.Drawing.Color.Black
			.DisabledTextColor = System.Drawing.ColorTranslator.FromOle(&H9D9D00)
			.TextColor = System.Drawing.ColorTranslator.FromOle(&H4A4A00)
			.TootipBackground = System.Drawing.ColorTranslator.FromOle(&HFFFFBF)
			.TootipTextColor = System.Drawing.Color.Black
			.BackgroundPicture = Nothing
			.UseCustomColors = True
			.LockRefresh = False
		End With
		
		lblMessage.Text = "" & vbCrLf & "" & vbCrLf & "" & vbCrLf & "   Here we are demonstrating custom colored menus for VB application. You will see : " & vbCrLf & "" & vbCrLf & "   » Use of brilliant SkyLine set of icons for standard menu captions." & vbCrLf & "" & vbCrLf & "   » Use of custom colors for various parts of menu. " & vbCrLf & "" & vbCrLf & "   » System menu of the application in custom colors." & vbCrLf & "" & vbCrLf & "   » Context menu of the application in custom colors." & vbCrLf & "" & vbCrLf & "   » Menu item tooltips in custom color."
	End Sub

    Private Sub frmSkyline_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(Me, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frmSkyline_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        ' This is skipped while the window is minimized. Otherwise the label sits 50 twips in from
        ' each edge: a 600-pixel client is 9000 twips, less 100 gives 8900, which is about 593
        ' pixels at 96 DPI.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            lblMessage.SetBounds(VB6.TwipsToPixelsX(50), VB6.TwipsToPixelsY(50), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 100), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 100))
        End If
    End Sub

    Private Sub lblMessage_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMessage.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(lblMessage, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub
End Class
