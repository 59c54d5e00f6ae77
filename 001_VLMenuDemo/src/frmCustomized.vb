' Lets the user restyle the main window's menu while it runs. Every handler writes straight to
' frmDemoMDI.DefInstance.VLMenuPlus1 as soon as its control changes. A shared default instance
' lets other code reach the form through DefInstance, and the constructor docks the form inside
' the MDI window and shows both. Colours come in two ways: typing in a colour box applies the
' typed value, and double-clicking goes through GetColorForMenu and ShowColor, which also rewrite
' that box and so fire its TextChanged handler again.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmCustomized
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shared default form, rebuilt by DefInstance on demand; the flag marks that DefInstance
	''' itself is calling the constructor.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmCustomized
	Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Records the icon set most recently chosen in Option3.
    ''' </summary>
    Dim m_eIconSet As vlMenu.vlMenuIconSet
    Dim m_CustomColors() As Byte

	Public Sub New()
		MyBase.New()
		AddHandler MyBase.Load, AddressOf frmCustomized_Load
		' The first instance becomes the default only when DefInstance built it, or when this form
		' type declares the assembly entry point; any failure in that check is swallowed and the
		' default stays unset.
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
		' Showing from the constructor means merely reading DefInstance both builds and displays
		' the form.
		Me.MdiParent = frmDemoMDI.DefInstance
		frmDemoMDI.DefInstance.Show()
		Me.Show()
	End Sub

	Public Shared Property DefInstance() As frmCustomized
		Get
			' A closed (disposed) form is replaced, so reading DefInstance after closing opens a
			' fresh window.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmCustomized()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmCustomized)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub chkAutoShowHelp_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkAutoShowHelp.CheckStateChanged
		' CBool maps Unchecked (0) to False and both Checked and Indeterminate to True.
		frmDemoMDI.DefInstance.VLMenuPlus1.AutoShowHelp = CBool(chkAutoShowHelp.CheckState)
	End Sub

	Private Sub chkHighlightOverBitmap_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkHighlightOverBitmap.CheckStateChanged
		With frmDemoMDI.DefInstance.VLMenuPlus1
			If chkHighlightOverBitmap.CheckState Then
				.HighlightOverBitmap = vlMenu.vlTristateOptions.tsDefault
			Else
				.HighlightOverBitmap = vlMenu.vlTristateOptions.tsDisabled
			End If
		End With
	End Sub

	Private Sub chkUseCustomColors_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkUseCustomColors.CheckStateChanged
		frmDemoMDI.DefInstance.VLMenuPlus1.UseCustomColors = CBool(chkUseCustomColors.CheckState)
        ' Turning custom colours on re-runs the form's Load handler; turning them off does nothing
        ' more.
        If frmDemoMDI.DefInstance.VLMenuPlus1.UseCustomColors Then frmCustomized_Load(Me, New System.EventArgs())
	End Sub

	''' <summary>
	''' Shows the control's current settings: the options, check boxes and the eight colour boxes.
	''' Writing a colour box's text raises its TextChanged, which hands the same colour back.
	''' </summary>
	Private Sub frmCustomized_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
		Dim i As Short
		Me.Left = 0
		Me.Top = 0
		ReDim m_CustomColors(63)
		For i = LBound(m_CustomColors) To UBound(m_CustomColors)
			m_CustomColors(i) = 255
		Next
		With frmDemoMDI.DefInstance.VLMenuPlus1
			chkUseCustomColors.CheckState = IIf(.UseCustomColors, 1, 0)
			chkHighlightOverBitmap.CheckState = IIf(.HighlightOverBitmap = vlMenu.vlTristateOptions.tsDefault, 1, 0)
			chkAutoShowHelp.CheckState = IIf(.AutoShowHelp, 1, 0)
			optHtStyle(.HighlightStyle).Checked = True
			Option2(.HighlightAppearance).Checked = True
			Option4(.MenuBorder).Checked = True
			Select Case .MenuIconSet
				Case vlMenu.vlMenuIconSet.vismoMenu16
					Option3(1).Checked = True
				Case vlMenu.vlMenuIconSet.vismoMenu20
					Option3(2).Checked = True
				Case vlMenu.vlMenuIconSet.vismoMenu24
					Option3(3).Checked = True
				Case vlMenu.vlMenuIconSet.vismoMenu32
					Option3(4).Checked = True
				Case vlMenu.vlMenuIconSet.vlNone
					Option3(0).Checked = True
			End Select
			Dim colors() As System.Drawing.Color = {.MenuBarBackground, .MenuBackground, .BitmapBackground, .TextColor, .DisabledTextColor, .MenuHighlight, .HighlightedTextColor, .MenuHighlightBorder}
			For i = 0 To 7
				txtColors(i).Text = "&H" & Hex(System.Drawing.ColorTranslator.ToOle(colors(i)))
			Next
		End With
	End Sub

	Private Sub frmCustomized_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmDemoMDI.DefInstance.mnuTrackMenu.Show(Me, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
	End Sub

	Private Sub optHtStyle_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optHtStyle.CheckedChanged
		Dim Index As Short = optHtStyle.GetIndex(eventSender)
		' CheckedChanged fires for the button losing its check as well as the one gaining it, so
		' only the checked sender writes, giving one write per click.
		If eventSender.Checked Then
			' The button's index is used as the enum value, so button order must match the
			' component's value order.
			frmDemoMDI.DefInstance.VLMenuPlus1.HighlightStyle = Index
		End If
	End Sub

	Private Sub Option2_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		Dim Index As Short = Option2.GetIndex(eventSender)
		If eventSender.Checked Then
			frmDemoMDI.DefInstance.VLMenuPlus1.HighlightAppearance = Index
		End If
	End Sub

	Private Sub Option3_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
		Dim Index As Short = Option3.GetIndex(eventSender)
		If eventSender.Checked Then
			With frmDemoMDI.DefInstance.VLMenuPlus1
                ' Indices 1–4 map to the matching 16/20/24/32 sets; index 0 passes straight through
                ' and records vlNone.
                Select Case Index
                    Case 1
                        .MenuIconSet = vlMenu.vlMenuIconSet.vismoMenu16
                        m_eIconSet = vlMenu.vlMenuIconSet.vismoMenu16
                    Case 2
                        .MenuIconSet = vlMenu.vlMenuIconSet.vismoMenu20
                        m_eIconSet = vlMenu.vlMenuIconSet.vismoMenu20
                    Case 3
                        .MenuIconSet = vlMenu.vlMenuIconSet.vismoMenu24
                        m_eIconSet = vlMenu.vlMenuIconSet.vismoMenu24
                    Case 4
                        .MenuIconSet = vlMenu.vlMenuIconSet.vismoMenu32
                        m_eIconSet = vlMenu.vlMenuIconSet.vismoMenu32
                    Case Else
                        .MenuIconSet = CType(Index, vlMenu.vlMenuIconSet)
                        m_eIconSet = vlMenu.vlMenuIconSet.vlNone
                End Select
			End With
		End If
	End Sub

	Private Sub Option4_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
		Dim Index As Short = Option4.GetIndex(eventSender)
		If eventSender.Checked Then
			frmDemoMDI.DefInstance.VLMenuPlus1.MenuBorder = Index
		End If
	End Sub

	Private Sub Option5_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Option5.CheckedChanged
		Dim Index As Short
		If eventSender.Checked Then
			Index = Option5.GetIndex(eventSender)
			With frmDemoMDI.DefInstance.VLMenuPlus1
				' Any index other than 0–2 leaves the background untouched.
				Select Case Index
					Case 0
						.BackgroundPicture = Nothing
					Case 1
						.BackgroundPicture = Picture1.Image
					Case 2
						.BackgroundPicture = Picture2.Image
				End Select
			End With
		End If
	End Sub

	''' <summary>
	''' The dialog result is ignored; if the user cancels, Color keeps the value set just before, so
	''' the current colour comes back. The result is an OLE colour laid out as &amp;H00BBGGRR.
	''' </summary>
	Private Function ShowColor(ByVal CurrentColor As System.Drawing.Color) As Integer
        With ColorDialog1
            .AllowFullOpen = True
            .FullOpen = True

            .Color = CurrentColor

            .ShowDialog(Me)
        End With

        ShowColor = System.Drawing.ColorTranslator.ToOle(ColorDialog1.Color)
	End Function

	Private Sub txtColors_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtColors.TextChanged
		Dim aColorRef As System.Drawing.Color
		Dim Index As Short = txtColors.GetIndex(eventSender)

        ' An unparsable entry raises nothing; the box and the menu property keep their colour.
        On Error Resume Next
        ' Late-bound conversion accepts VB hex such as "&HFF", which as OLE (BGR) is pure red.
        aColorRef = System.Drawing.ColorTranslator.FromOle(VB.Trim(txtColors(Index).Text))
        If Err.Number <> 0 Then Exit Sub
        txtColors(Index).BackColor = aColorRef

        ' 5592405 is &H555555, a third of &HFFFFFF. Colours above &HAAAAAA get black text. White
        ' gives 0, so its text is black. Red &HFF gives &HFFFF00, so its text is white. Blue sits
        ' in the high byte and so weighs most.
        If (&HFFFFFF - System.Drawing.ColorTranslator.ToOle( _
                      APIDeclares.TranslatedSysColor(aColorRef))) < 5592405# Then
            txtColors(Index).ForeColor = System.Drawing.Color.Black
        Else
            txtColors(Index).ForeColor = System.Drawing.Color.White
        End If

        With frmDemoMDI.DefInstance.VLMenuPlus1
            ' Index order is fixed: bar background, menu background, bitmap background, text,
            ' disabled text, highlight, highlighted text, highlight border.
            Select Case Index
                Case 0
                    .MenuBarBackground = aColorRef
                Case 1
                    .MenuBackground = aColorRef
                Case 2
                    .BitmapBackground = aColorRef
                Case 3
                    .TextColor = aColorRef
                Case 4
                    .DisabledTextColor = aColorRef
                Case 5
                    .MenuHighlight = aColorRef
                Case 6
                    .HighlightedTextColor = aColorRef
                Case 7
                    .MenuHighlightBorder = aColorRef
            End Select
        End With
	End Sub

	Private Sub txtColors_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtColors.DoubleClick
		Dim Index As Short = txtColors.GetIndex(eventSender)
		With frmDemoMDI.DefInstance.VLMenuPlus1
			Select Case Index
				Case 0
					.MenuBarBackground = GetColorForMenu(txtColors(Index))
				Case 1
					.MenuBackground = GetColorForMenu(txtColors(Index))
				Case 2
					.BitmapBackground = GetColorForMenu(txtColors(Index))
				Case 3
					.TextColor = GetColorForMenu(txtColors(Index))
				Case 4
					.DisabledTextColor = GetColorForMenu(txtColors(Index))
				Case 5
					.MenuHighlight = GetColorForMenu(txtColors(Index))
				Case 6
					.HighlightedTextColor = GetColorForMenu(txtColors(Index))
				Case 7
					.MenuHighlightBorder = GetColorForMenu(txtColors(Index))
			End Select
		End With
	End Sub

	Private Function GetColorForMenu(ByVal aTxtBox As System.Windows.Forms.TextBox) As System.Drawing.Color
		aTxtBox.BackColor = System.Drawing.ColorTranslator.FromOle(ShowColor(aTxtBox.BackColor))
		' Setting Text fires txtColors_TextChanged, which parses this hex and applies the same
		' colour again. Pure blue, for example, is written as "&HFF0000".
		aTxtBox.Text = "&H" & Hex(System.Drawing.ColorTranslator.ToOle(aTxtBox.BackColor))
            If (&HFFFFFF - System.Drawing.ColorTranslator.ToOle( _
                          APIDeclares.TranslatedSysColor(aTxtBox.BackColor))) < 5592405# Then
                aTxtBox.ForeColor = System.Drawing.Color.Black
            Else
                aTxtBox.ForeColor = System.Drawing.Color.White
            End If
		' Returns the colour the box now shows, so a cancelled dialog returns the box's previous
		' colour.
		GetColorForMenu = aTxtBox.BackColor

	End Function
End Class
