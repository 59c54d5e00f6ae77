' Child window that shows the snowflake icon set and a custom colour scheme on the menu control of
' the shared MDI parent. DefInstance creates the form on first use or after disposal. The
' constructor places it in the parent and shows both windows, which raises Load. Load sizes the
' window, recolours the shared menu and fills the label, and Resize keeps the label sized to the
' client area.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmSnowflakes
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' When the executing assembly has no entry point, EntryPoint is Nothing. The
                ' resulting exception is swallowed, and the form is simply not made the default.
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
        Me.Show()
    End Sub
    Private Shared m_vb6FormDefInstance As frmSnowflakes
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As frmSnowflakes
        Get
            ' A disposed form is replaced rather than returned. Reading DefInstance after the
            ' window is closed builds a fresh one, and its Load restyles the menu again.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSnowflakes
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSnowflakes)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub lblMessage_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMessage.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(lblMessage, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frmSnowflakes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        With Me
            .Left = 0
            .Top = 0
            .Width = VB6.TwipsToPixelsX(9120)
            .Height = VB6.TwipsToPixelsY(5595)
        End With

        With frmDemoMDI.DefInstance.VLMenuPlus1
            ' All settings are made between LockRefresh True and False, and any new setting
            ' belongs inside this pair. HighlightOverBitmap is not set, so it keeps the value the
            ' control last had.
            .LockRefresh = True
            .MenuIconSet = vlMenu.vlMenuIconSet.vlSnowFlakes
            .HighlightStyle = vlMenu.vlHighlight.vlSquareCorners
            .MenuBorder = vlMenu.vlBorder.vl3D
            ' ColorTranslator.FromOle reads each integer as an OLE colour, with red in the low
            ' byte and blue in the high byte, so these literals are not in RGB order.
            .MenuBarBackground = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
            .MenuBackground = System.Drawing.ColorTranslator.FromOle(&HFFF2FF)
            .BitmapBackground = System.Drawing.ColorTranslator.FromOle(&HFDC2FE)
            .MenuHighlight = System.Drawing.ColorTranslator.FromOle(&HFFAEF9)
            .MenuHighlightBorder = System.Drawing.ColorTranslator.FromOle(&HDAADD7)
            .HighlightedTextColor = System.Drawing.Color.Black                              'No Refresh required
            .DisabledTextColor = System.Drawing.ColorTranslator.FromOle(&HDAADD7)           'No Refresh required
            .TextColor = System.Drawing.ColorTranslator.FromOle(&H400039)                   'No Refresh required
            .TootipBackground = System.Drawing.ColorTranslator.FromOle(&HAEFFAE)
            .TootipTextColor = System.Drawing.Color.Black
            .BackgroundPicture = Nothing
            ' This is turned on only after every colour has been set. The XP form turns it off
            ' again without clearing these values.
            .UseCustomColors = True
            .LockRefresh = False
        End With

        lblMessage.Text = vbCrLf & vbCrLf & vbCrLf & "   Here we are demonstrating custom colored menus for VB application. You will see : " & vbCrLf & vbCrLf & "   " & ChrW(187) & " Use of delicate Snowflakes set of icons for standard menu captions." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Use of custom colors for various parts of menu. " & vbCrLf & vbCrLf & "   " & ChrW(187) & " System menu of the application in custom colors." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Context menu of the application in custom colors." & vbCrLf & vbCrLf & "   " & ChrW(187) & " Menu item tooltips in custom color."
    End Sub

    Private Sub frmSnowflakes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(Me, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
    End Sub

    Private Sub frmSnowflakes_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' If any step of the bounds calculation fails, the SetBounds call is skipped and the label
        ' keeps its previous bounds.
        On Error Resume Next

        ' While the window is minimized, resizing is skipped. Resize runs again on restore and
        ' refits the label.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            ' The label has a 50-twip inset, and 100 twips are taken from the client width and
            ' height. For a client 300 pixels tall at 96 DPI, 4500 twips less 100 is 4400, about
            ' 293 pixels.
            lblMessage.SetBounds(VB6.TwipsToPixelsX(50), VB6.TwipsToPixelsY(50), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 100), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 100))
        End If

    End Sub
End Class
