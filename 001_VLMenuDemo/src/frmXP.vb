' Child window that shows the Office XP look of the menu control on the shared MDI parent. Reading
' DefInstance builds the form when needed, and the constructor shows it, so Load runs before
' DefInstance returns. Load sizes the window and restyles the shared menu, and Resize keeps the
' label filling the client area.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmXP
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			' True only while DefInstance is building the form, so this instance becomes the
			' default before Load runs, and any DefInstance read during Load returns this same
			' object instead of a new one.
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
        ' MdiParent is set before Show, so the window opens inside the parent; reading
        ' frmDemoMDI.DefInstance may also create that parent.
        Me.MdiParent = frmDemoMDI.DefInstance
        frmDemoMDI.DefInstance.Show()
        Me.Show()
	End Sub
    Private Shared m_vb6FormDefInstance As frmXP
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As frmXP
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmXP
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmXP)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub lblMessage_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMessage.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(lblMessage, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frmXP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        With Me
            ' At 96 DPI a pixel is 15 twips, so 9120 by 5595 twips gives a 608 by 373 pixel window
            ' at the parent's top-left corner.
            .Left = 0
            .Top = 0
            .Width = VB6.TwipsToPixelsX(9120)
            .Height = VB6.TwipsToPixelsY(5595)
        End With

        With frmDemoMDI.DefInstance.VLMenuPlus1
            .LockRefresh = True
            ' The other demo forms leave their custom colours on the shared control. Here those
            ' colours are only switched off, not cleared, and HighlightOverBitmap is set because
            ' those forms never set it.
            .UseCustomColors = False
            .MenuBorder = vlMenu.vlBorder.vl3D
            .MenuIconSet = vlMenu.vlMenuIconSet.vlOfficeXP
            .HighlightStyle = vlMenu.vlHighlight.vlXPStyle
            .HighlightOverBitmap = vlMenu.vlTristateOptions.vlBooleanNo
            .BackgroundPicture = Nothing
            .LockRefresh = False
        End With

        lblMessage.Text = vbCrLf & vbCrLf & vbCrLf & "   Here we are demonstrating Office XP styled menus for VB application. You will see : " & vbCrLf & vbCrLf & "   " & ChrW(187) & " Built-in icons for standard menu captions in Office XP style." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Context menu of the application in Office XP style." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Right click on this form will show a context menu in Office XP style." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Tooltips for menu items. This is an absolutely unique feature of VLMenuPlus" & vbCrLf & vbCrLf & "   " & ChrW(187) & " Right to left menu support for languages like Hebrew, Urdu and Arabic." & vbCrLf & vbCrLf & "   Also try some other customizations available for the menus under the Features and Tools menus."

    End Sub

    Private Sub frmXP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(Me, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frmXP_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            ' The margins are worked in twips: the label starts 50 twips in, and 100 twips come
            ' off the client size. For a 600 pixel client at 96 DPI, 9000 twips less 100 is 8900,
            ' about 593 pixels, leaving roughly 3 pixels on each side.
            lblMessage.SetBounds(VB6.TwipsToPixelsX(50), VB6.TwipsToPixelsY(50), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 100), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 100))
        End If

    End Sub
End Class
