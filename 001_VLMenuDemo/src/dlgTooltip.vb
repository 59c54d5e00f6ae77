' Loads the tooltip settings of the main window's VLMenuPlus1 into the controls on Load, writes
' them all back on OK, and closes without writing on Cancel. The two colour boxes form an indexed
' array, index 0 for background and index 1 for text. Typing a hex code or double-clicking to pick
' a colour recolours the box and also pushes that colour straight to the menu control, so colour
' changes take effect before OK and Cancel does not undo them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class dlgTooltip
	Inherits System.Windows.Forms.Form
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As dlgTooltip
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Creates a new dialog when none is stored or the stored one is disposed; the flag set around
	''' the constructor lets New register the instance it is building as the default.
	''' </summary>
	Public Shared Property DefInstance() As dlgTooltip
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New dlgTooltip()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As dlgTooltip)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private m_CustomColors() As Byte
	
	Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
		Me.Close()
	End Sub
	
	Private Sub dlgTooltip_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim myvlMenu As AxvlMenu.AxVLMenuPlus
		Dim i As Short
        myvlMenu = frmDemoMDI.DefInstance.VLMenuPlus1
		' IIf yields 1 or 0, which Option Strict Off converts to CheckState Checked or Unchecked.
		chkTooltip.CheckState = IIf(myvlMenu.ShowTooltip, 1, 0)
		chkTitle.CheckState = IIf(myvlMenu.ShowTootipTitle, 1, 0)
		If myvlMenu.TootipStyle = vlMenu.vlTooltipStyle.vlStyleBalloon Then
			optBalloon.Checked = True
		Else
			optRectangle.Checked = True
		End If
		
		ReDim m_CustomColors(63)
		For i = LBound(m_CustomColors) To UBound(m_CustomColors)
			m_CustomColors(i) = 255
		Next 
		
		txtAutopopup.Text = CStr(myvlMenu.TooltipAutopopDelay)
		txtInitial.Text = CStr(myvlMenu.TooltipInitialDelay)
		txtReshow.Text = CStr(myvlMenu.TooltipReshowDelay)
		
		txtColors(0).BackColor = myvlMenu.TootipBackground
		' The text is the OLE colour as "&H" plus hex digits, the same form CInt parses back in
		' txtColors_TextChanged; setting it raises TextChanged, which writes this colour to the
		' menu control again.
		txtColors(0).Text = "&H" & Hex(ColorTranslator.ToOle(myvlMenu.TootipBackground))
		
		txtColors(1).BackColor = myvlMenu.TootipTextColor
		txtColors(1).Text = "&H" & Hex(ColorTranslator.ToOle(myvlMenu.TootipTextColor))
		myvlMenu = Nothing
	End Sub
	
	Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
		Dim myvlMenu As AxvlMenu.AxVLMenuPlus
		myvlMenu = frmDemoMDI.DefInstance.VLMenuPlus1
		With myvlMenu
			' Any state other than Unchecked, including Indeterminate, counts as on.
			.ShowTooltip = (Not (chkTooltip.CheckState = System.Windows.Forms.CheckState.Unchecked))
			.ShowTootipTitle = (Not (chkTitle.CheckState = System.Windows.Forms.CheckState.Unchecked))
			If optBalloon.Checked = True Then
				.TootipStyle = vlMenu.vlTooltipStyle.vlStyleBalloon
			Else
				.TootipStyle = vlMenu.vlTooltipStyle.vlStyleStandard
			End If
			
			' The text is converted to the delay properties implicitly, which Option Strict Off
			' permits; a box whose text is empty or not a number keeps its delay as it was.
			On Error Resume Next
			.TooltipAutopopDelay = txtAutopopup.Text
			.TooltipInitialDelay = txtInitial.Text
			.TooltipReshowDelay = txtReshow.Text
			On Error GoTo 0
			.TootipBackground = txtColors(0).BackColor
			.TootipTextColor = txtColors(1).BackColor
		End With
		myvlMenu = Nothing
		Me.Close()
	End Sub
	
	Private Sub txtColors_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtColors.TextChanged
        Dim Index As Short = txtColors.GetIndex(eventSender)
		' Text that will not parse does not raise; the box and the menu keep their colour.
		On Error Resume Next
		Dim trClr As Color
        ' CInt accepts the "&H" prefix, so "&HFF" gives 255, which FromOle maps to red because OLE
        ' colours keep red in the low byte.
        trClr = ColorTranslator.FromOle(CInt(VB.Trim(txtColors(Index).Text)))
        If Err.Number <> 0 Then Exit Sub
        txtColors(Index).BackColor = trClr
        ' Black text when the OLE value exceeds about two thirds of &HFFFFFF; e.g. white gives 0 -
        ' under 5592405 - so black. Blue, in the high byte, weighs most.
        If (&HFFFFFF - ColorTranslator.ToOle(APIDeclares.TranslatedSysColor(trClr))) < &HFFFFFF / 3 Then
            txtColors(Index).ForeColor = Drawing.Color.Black
        Else
            txtColors(Index).ForeColor = Drawing.Color.White
        End If
        Select Case Index
            Case 0
                frmDemoMDI.DefInstance.VLMenuPlus1.TootipBackground = trClr
            Case 1
                frmDemoMDI.DefInstance.VLMenuPlus1.TootipTextColor = trClr
        End Select

    End Sub
	
	Private Sub txtColors_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtColors.DoubleClick
        Dim Index As Short = txtColors.GetIndex(eventSender)
		Select Case Index
            Case 0
                frmDemoMDI.DefInstance.VLMenuPlus1.TootipBackground = GetColorForMenu(txtColors(Index))
            Case 1
                frmDemoMDI.DefInstance.VLMenuPlus1.TootipTextColor = GetColorForMenu(txtColors(Index))
        End Select
	End Sub
	
    ''' <summary>
    ''' The dialog result is not checked; since Color is preset to CurrentColor, a cancelled dialog
    ''' returns the colour unchanged.
    ''' </summary>
    Private Function ShowColor(ByVal CurrentColor As Color) As Integer
        ColorDialog1.AllowFullOpen = True
        ColorDialog1.FullOpen = True
        ColorDialog1.Color = CurrentColor : ColorDialog1.ShowDialog(Me)
        ShowColor = ColorTranslator.ToOle(ColorDialog1.Color)
    End Function

    Private Function GetColorForMenu(ByVal aTxtBox As System.Windows.Forms.TextBox) As Color
        aTxtBox.BackColor = ColorTranslator.FromOle(ShowColor(aTxtBox.BackColor))
        ' Setting Text raises TextChanged, which reparses the value and sends it to the menu
        ' control before the caller does so again.
        aTxtBox.Text = "&H" & Hex(ColorTranslator.ToOle(aTxtBox.BackColor))
        If (&HFFFFFF - ColorTranslator.ToOle(APIDeclares.TranslatedSysColor(aTxtBox.BackColor))) < &HFFFFFF / 3 Then
            aTxtBox.ForeColor = Drawing.Color.Black
        Else
            aTxtBox.ForeColor = Drawing.Color.White
        End If
        GetColorForMenu = aTxtBox.BackColor
    End Function
End Class
