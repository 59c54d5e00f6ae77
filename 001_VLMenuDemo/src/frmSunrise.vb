' Child window that shows the sunrise icon set and a darker custom colour scheme on the menu
' control of the shared MDI parent. DefInstance holds one form at a time and replaces it once
' disposed. Construction shows the form, so Load runs at once: it sizes the window, recolours the
' shared menu and writes the description. Resize then keeps the label filling the client area.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmSunrise
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        ' The slot is claimed only while it is empty, so a second New leaves DefInstance pointing
        ' at the first form.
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
        ' The parent is shown before this child, and frmDemoMDI.DefInstance may create the parent
        ' on this read.
        Me.MdiParent = frmDemoMDI.DefInstance
        frmDemoMDI.DefInstance.Show()
        Me.Show()
    End Sub
    Private Shared m_vb6FormDefInstance As frmSunrise
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As frmSunrise
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSunrise
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSunrise)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub lblMessage_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMessage.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(lblMessage, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frmSunrise_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        With Me
            .Left = 0
            .Top = 0
            ' At 96 DPI, 9120 by 5595 twips comes to 608 by 373 pixels, set on each Load whatever
            ' size the window last had.
            .Width = VB6.TwipsToPixelsX(9120)
            .Height = VB6.TwipsToPixelsY(5595)
        End With

        With frmDemoMDI.DefInstance.VLMenuPlus1
            ' The shared control is restyled between LockRefresh True and False, and any further
            ' settings belong inside this pair.
            .LockRefresh = True
            .MenuIconSet = vlMenu.vlMenuIconSet.vlSunRise
            .HighlightStyle = vlMenu.vlHighlight.vlSquareCorners
            .MenuBorder = vlMenu.vlBorder.vl3D
            ' Each FromOle literal is an OLE colour, with red in the low byte and blue in the high
            ' byte.
            .MenuBarBackground = System.Drawing.ColorTranslator.FromOle(&H8E4A4A)            'No Refresh required
            .MenuBackground = System.Drawing.ColorTranslator.FromOle(&HD2887D)
            .BitmapBackground = System.Drawing.ColorTranslator.FromOle(&HCAE4FE)
            .MenuHighlight = System.Drawing.ColorTranslator.FromOle(&HCAE4FF)
            .MenuHighlightBorder = System.Drawing.ColorTranslator.FromOle(&H571813)
            .HighlightedTextColor = System.Drawing.Color.Black                              'No Refresh required
            .DisabledTextColor = System.Drawing.ColorTranslator.FromOle(&H8B383D)           'No Refresh required
            .TextColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)                   'No Refresh required
            .TootipBackground = System.Drawing.ColorTranslator.FromOle(&HA6D2FF)
            .TootipTextColor = System.Drawing.Color.Black
            .BackgroundPicture = Nothing
            ' The colours are enabled last, after they are all assigned. The XP form turns this
            ' off but leaves these colours stored on the control.
            .UseCustomColors = True
            .LockRefresh = False
        End With

        ' ChrW(187) is the » mark used as the bullet. The three leading line breaks push the text
        ' down from the top of the label.
        lblMessage.Text = vbCrLf & vbCrLf & vbCrLf & "   Here we are demonstrating custom colored menus for VB application. You will see : " & vbCrLf & vbCrLf & "   " & ChrW(187) & " Use of dramatic Sunrise set of icons for standard menu captions." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Use of custom colors for various parts of menu. " & vbCrLf & vbCrLf & "   " & ChrW(187) & " System menu of the application in custom colors." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Context menu of the application in custom colors." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Menu item tooltips in custom color."
    End Sub

    Private Sub frmSunrise_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(Me, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frmSunrise_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            ' The label is inset 50 twips, and 100 twips are taken from the client size. For a 600
            ' by 300 pixel client at 96 DPI, this gives about 593 by 293 pixels.
            lblMessage.SetBounds(VB6.TwipsToPixelsX(50), VB6.TwipsToPixelsY(50), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 100), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 100))
        End If

    End Sub
End Class
