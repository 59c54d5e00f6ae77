' Switches the main MDI window's shared menu control to the XP icon set and highlight with the
' vlBorderSqueeled border, which the label describes as Office 2000 style. The constructor
' attaches this window to the parent and shows both, so Load runs at once to size the window and
' push the settings. Resize keeps the label inset, and DefInstance keeps one instance, rebuilt
' once disposed.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frm2000
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		' The default instance is either the one the DefInstance getter builds or the first one
		' made when this class declares the entry point; a failing entry-point lookup is ignored.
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
        ' Because the window is shown here, the DefInstance getter displays the window and fires
        ' Load as well.
        Me.Show()

    End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frm2000
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frm2000
		Get
			' After the window is closed and disposed, the next read creates and shows a new one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frm2000
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frm2000)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
    Private Sub lblMessage_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMessage.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(lblMessage, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frm2000_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        With Me
            .Left = 0
            .Top = 0
            ' At 96 DPI this is 608 by 373 pixels, placed at the top-left of the parent's client
            ' area.
            .Width = VB6.TwipsToPixelsX(9120)
            .Height = VB6.TwipsToPixelsY(5595)
        End With

        ' The icon set, highlight, border, custom-colour switch and background are all reset
        ' because the other demo windows change them on this shared control. Turning off
        ' UseCustomColors keeps the skyline colours from carrying over.
        With frmDemoMDI.DefInstance.VLMenuPlus1
            .LockRefresh = True

            .MenuIconSet = vlMenu.vlMenuIconSet.vlIconSetXP

            .HighlightStyle = vlMenu.vlHighlight.vlHighlightStyleXP

            .MenuBorder = vlMenu.vlBorder.vlBorderSqueeled

            .UseCustomColors = False
            .HighlightOverBitmap = vlMenu.vlTristateOptions.vlBooleanNo
            .BackgroundPicture = Nothing
            .LockRefresh = False
        End With

        lblMessage.Text = "" & vbCrLf & "" & vbCrLf & "" & vbCrLf & "   Here we are demonstrating Office 2000 styled menus for VB application. You will see : " & vbCrLf & "" & vbCrLf & "   » Built-in icons for standard menu captions in Office 2000 style." & vbCrLf & "" & vbCrLf & "   » These icons will be displayed for many european and far eastern languages as well. " & vbCrLf & "" & vbCrLf & "   » Automatic display of menu item help in the status bar." & vbCrLf & "" & vbCrLf & "   » Right to left menu support for languages like Hebrew, Urdu and Arabic." & vbCrLf & "" & vbCrLf & "   » Customize menu font from Features / Font menu." & vbCrLf & "" & vbCrLf & "     Also try some other customizations available for the menus under the Features and Tools menus."
    End Sub

    Private Sub frm2000_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(Me, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frm2000_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        ' This is skipped when the window is minimized. Otherwise the label stays 50 twips from
        ' each edge, and On Error Resume Next silently drops any failure of SetBounds.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            lblMessage.SetBounds(VB6.TwipsToPixelsX(50), VB6.TwipsToPixelsY(50), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 100), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 100))
        End If
    End Sub
End Class
