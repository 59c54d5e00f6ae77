' One test a job of the demo, each run through frmDemoMDI as Main starts it, with its menus,
' links and windows joined to the shared menu control VLMenuPlus1.
Public Class DemoTests
	''' <summary>
	''' Every test reaches the form through DefInstance, so settings one test changes on VLMenuPlus1
	''' carry into later tests unless that test sets them back.
	''' </summary>
	Private ReadOnly mdi As VLMenuDemo.frmDemoMDI

	Public Sub New()
		mdi = VLMenuDemo.frmDemoMDI.DefInstance
		' Show runs the form's Load handler, and DoEvents lets pending layout and painting finish
		' before any test looks at child windows or the status bar.
		mdi.Show()
		Application.DoEvents()
	End Sub

	''' <summary>Clicks a label as the user does; Label has no PerformClick.</summary>
	Private Shared Sub ClickOn(ByVal target As Control)
		' OnClick is protected, so reflection reaches it; it raises Click as a mouse click would,
		' and DoEvents lets any window the handler opens finish showing.
		GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
		Application.DoEvents()
	End Sub

	''' <summary>Asks the menu for an item's size, as the menu does before it draws the item.</summary>
	Private Shared Function Measure(ByVal item As MenuItem) As MeasureItemEventArgs
		' The 1 by 1 bitmap only lends a Graphics for text measuring; both are disposed when the
		' args return, so callers read ItemWidth and ItemHeight, not e.Graphics.
		Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
			Dim e As New MeasureItemEventArgs(g, item.Index)
			' Raising the protected OnMeasureItem lets the menu control's MeasureItem handler fill
			' in the item's size on e.
			GetType(MenuItem).GetMethod("OnMeasureItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, New Object() {e})
			Return e
		End Using
	End Function

	<Fact>
	Public Sub StartShowsOffice2003SampleAndVersion()
		Assert.Same(mdi, VLMenuDemo.frm2003.DefInstance.MdiParent)
		Assert.True(VLMenuDemo.frm2003.DefInstance.Visible)
		' Panel 1 shows the word Version joined to the control's Version with no space between.
		Assert.Equal("Version" & mdi.VLMenuPlus1.Version, mdi.m_statusbar.Panels(1).Text)
		Assert.True(mdi.mnuFile.OwnerDraw)
	End Sub

	<Theory>
	<InlineData(1, vlMenu.vlMenuIconSet.vlOfficeXP)>
	<InlineData(2, vlMenu.vlMenuIconSet.vlIconSetXP)>
	<InlineData(3, vlMenu.vlMenuIconSet.vlIconSetSkyline)>
	<InlineData(4, vlMenu.vlMenuIconSet.vlSunRise)>
	<InlineData(5, vlMenu.vlMenuIconSet.vlSnowFlakes)>
	<InlineData(0, vlMenu.vlMenuIconSet.vlIconSetOffice12)>
	Public Sub StyleLinkOpensItsSampleAndRestylesTheMenu(ByVal index As Integer, ByVal iconSet As vlMenu.vlMenuIconSet)
		' Each link is named _lblAction_N; the InlineData pairs N with the icon set its click must
		' leave on the control, with 0 giving the Office12 set.
		ClickOn(mdi.Controls.Find("_lblAction_" & index, True)(0))
		Assert.Equal(iconSet, mdi.VLMenuPlus1.MenuIconSet)
		Assert.NotNull(mdi.ActiveMdiChild)
	End Sub

	<Fact>
	Public Sub SkylineLinkCanBeClicked()
		Dim link As Control = mdi.Controls.Find("_lblAction_3", True)(0)
		Assert.Same(mdi.demoOptions, link.Parent)
		Assert.True(link.Enabled)
	End Sub

	<Fact>
	Public Sub CustomizedWindowWritesHighlightAndColours()
		ClickOn(mdi.Controls.Find("_lblAction_6", True)(0))
		Dim custom As VLMenuDemo.frmCustomized = VLMenuDemo.frmCustomized.DefInstance
		' Setting Checked and Text raises the option's and text box's change handlers directly; no
		' click is needed.
		custom.optHtStyle(2).Checked = True
		' The text is read as a hex colour in OLE order, low byte red, so &HFF gives R=255, G=0,
		' B=0, which matches Color.Red below.
		custom.txtColors(5).Text = "&HFF"
		Assert.Equal(vlMenu.vlHighlight.vlHighlightStyleXP, mdi.VLMenuPlus1.HighlightStyle)
		Assert.Equal(Color.Red.ToArgb(), mdi.VLMenuPlus1.MenuHighlight.ToArgb())
		' Text that is not a colour raises no error; the menu keeps the last colour.
		Assert.Null(Record.Exception(Sub() custom.txtColors(5).Text = "not a colour"))
		Assert.Equal(Color.Red.ToArgb(), mdi.VLMenuPlus1.MenuHighlight.ToArgb())
		custom.Close()
	End Sub

	<Fact>
	Public Sub EnabledMenuTurnsStylingOffAndOn()
		' Each click toggles CtlEnabled, and OwnerDraw on mnuFile follows it; the second click
		' leaves the control enabled for the other tests.
		mdi.mnuEnabled.PerformClick()
		Assert.False(mdi.VLMenuPlus1.CtlEnabled)
		Assert.False(mdi.mnuFile.OwnerDraw)
		mdi.mnuEnabled.PerformClick()
		Assert.True(mdi.VLMenuPlus1.CtlEnabled)
		Assert.True(mdi.mnuFile.OwnerDraw)
	End Sub

	<Fact>
	Public Sub RightToLeftMenuFlipsTheControl()
		Dim before As Boolean = mdi.VLMenuPlus1.CtlRightToLeft
		mdi.mnuRightToLeft.PerformClick()
		Assert.Equal(Not before, mdi.VLMenuPlus1.CtlRightToLeft)
		' The second click restores the flag so later tests start from the same layout.
		mdi.mnuRightToLeft.PerformClick()
	End Sub

	<Fact>
	Public Sub LanguageMenuAndOptionsTranslateTheCaptions()
		mdi.mnuLangFrench.PerformClick()
		Assert.Equal(vlMenu.vlLanguage.vlFrench, mdi.VLMenuPlus1.Language)
		Assert.True(mdi.mnuLangFrench.Checked)
		' The German option sets Language too, not only the Language menu.
		mdi.optGerman.Checked = True
		Assert.Equal(vlMenu.vlLanguage.vlGerman, mdi.VLMenuPlus1.Language)
		' English is restored last so later tests see the default captions, the mnemonic ampersand
		' included.
		mdi.mnuLangEnglish.PerformClick()
		Assert.Equal("&File", mdi.mnuFile.Text)
	End Sub

	<Fact>
	Public Sub FontMenuSetsFontAndMovesTheCheck()
		mdi._mnuFont_2.PerformClick()
		Assert.True(mdi._mnuFont_2.Checked)
		Assert.False(mdi._mnuFont_0.Checked)
		' The font size is rounded to whole points before comparing, within 1 point: a default of
		' 8.25 converts to 8.
		Assert.Equal(CSng(Convert.ToInt32(Control.DefaultFont.Size)), mdi.VLMenuPlus1.GetMenuCaptionFont().SizeInPoints, 1)
	End Sub

	<Fact>
	Public Sub SelectedItemShowsHelpAndClosingClearsIt()
		mdi.mnuEnabled.PerformSelect()
		Assert.Equal("Enable/Disable menu enhancement effects", mdi.m_statusbar.Panels(0).Text)
		mdi.mnuRightToLeft.PerformSelect()
		Assert.Equal("Switch between 'Right to Left' and normal menus", mdi.m_statusbar.Panels(0).Text)
		' OnMenuComplete is protected; raising MenuComplete is what empties panel 0 when a menu
		' closes.
		GetType(Form).GetMethod("OnMenuComplete", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(mdi, New Object() {EventArgs.Empty})
		Assert.Equal("", mdi.m_statusbar.Panels(0).Text)
	End Sub

	<Fact>
	Public Sub RightPressOnSampleTextShowsTheStyledTrackMenu()
		Dim shownOver As Control = Nothing
		' SourceControl is the control the context menu was shown over, read while the menu is
		' open.
		Dim onPopup As EventHandler = Sub() shownOver = mdi.mnuTrackMenu.SourceControl
		AddHandler mdi.mnuTrackMenu.Popup, onPopup
		Dim label As Control = VLMenuDemo.frm2003.DefInstance.lblMessage
		' Show runs until the menu closes, and no Timer ticks in Mono's menu loop: a thread has
		' Escape handed to the menu.
		Dim processCmdKey As Reflection.MethodInfo = GetType(Menu).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(Message).MakeByRefType(), GetType(Keys)}, Nothing)
		Dim closer As New Threading.Thread(Sub()
											   Threading.Thread.Sleep(300)
											   ' BeginInvoke runs the Escape on the form's thread;
											   ' the Message argument is ByRef, so it is passed in
											   ' the object array.
											   mdi.BeginInvoke(Sub() processCmdKey.Invoke(mdi.mnuTrackMenu, New Object() {New Message(), Keys.Escape}))
										   End Sub)
		closer.Start()
		' The label's right-button handler shows the track menu, and this call returns only once
		' the closer's Escape has shut it.
		GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, New Object() {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
		' Join makes sure the closer thread has finished before the asserts run.
		closer.Join()
		RemoveHandler mdi.mnuTrackMenu.Popup, onPopup
		Assert.Same(label, shownOver)
		Assert.True(mdi.mnuTrackMenu.MenuItems.Cast(Of MenuItem)().All(Function(m) m.OwnerDraw))
	End Sub

	<Theory>
	<InlineData("½ pt")>
	<InlineData("Cross")>
	Public Sub LinesAndHatchingItemsAreWidenedAndDrawTheirPreview(ByVal caption As String)
		' The caption is searched in both the Lines and Hatching submenus; First throws if neither
		' holds it.
		Dim item As MenuItem = mdi.mnuLines.MenuItems.Cast(Of MenuItem)().Concat(mdi.mnuHatching.MenuItems.Cast(Of MenuItem)()).First(Function(m) m.Text = caption)
		Dim size As MeasureItemEventArgs = Measure(item)
		Dim h As Integer = size.ItemHeight
		' The preview widens the item to four times its height.
		Assert.Equal(h * 4, size.ItemWidth)
		Using bmp As New Bitmap(size.ItemWidth, h), g As Graphics = Graphics.FromImage(bmp)
			g.Clear(Color.White)
			Dim e As New DrawItemEventArgs(g, Control.DefaultFont, New Rectangle(0, 0, size.ItemWidth, h), item.Index, DrawItemState.None)
			GetType(MenuItem).GetMethod("OnDrawItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, New Object() {e})
			' Inside the preview box, clear of its outline: the line or the hatch strokes.
			Dim ink As Integer = mdi.VLMenuPlus1.TextColor.ToArgb()
			Dim strokes As Integer = 0
			' For h=18 the scan covers x 24 to 50 and y 5 to 13; only pixels exactly equal to
			' TextColor count.
			For x As Integer = h + 6 To 3 * h - 4
				For y As Integer = h \ 6 + 2 To h - h \ 6 - 2
					If bmp.GetPixel(x, y).ToArgb() = ink Then strokes += 1
				Next
			Next
			Assert.True(strokes > 0)
		End Using
	End Sub

	<Fact>
	Public Sub ItemAttributesGiveFontItemsTheirTypefaceAndHelpItsPicture()
		' The item's data entry is read only after the control has handled MeasureItem for it.
		Measure(mdi._mnuFont_3)
		Dim data As vlMenu.CMenuItem = mdi.VLMenuPlus1.MenuDataCollection.First(Function(m) m.MenuText = mdi._mnuFont_3.Text)
		Assert.Equal(data.Caption, data.CaptionFont.Name)
		Assert.Equal("Set menu font to '" & data.Caption & "'", data.TooltTipText)
		Dim iconSet As vlMenu.vlMenuIconSet = mdi.VLMenuPlus1.MenuIconSet
		' vlOffice1 is set only while Help is measured, then the old set is put back for the other
		' tests.
		mdi.VLMenuPlus1.MenuIconSet = vlMenu.vlMenuIconSet.vlOffice1
		Measure(mdi.mnuVLMHelp)
		mdi.VLMenuPlus1.MenuIconSet = iconSet
		Dim help As vlMenu.CMenuItem = mdi.VLMenuPlus1.MenuDataCollection.First(Function(m) m.MenuText = mdi.mnuVLMHelp.Text)
		Assert.NotNull(help.Picture)
		' PictureBackColor holds the OLE value: yellow (R=255, G=255, B=0) gives 65535.
		Assert.Equal(CUInt(ColorTranslator.ToOle(Color.Yellow)), help.PictureBackColor)
	End Sub

	<Fact>
	Public Sub TooltipDialogWritesItsSettingsOnOkOnly()
		Dim dialog As VLMenuDemo.dlgTooltip = VLMenuDemo.dlgTooltip.DefInstance
		dialog.Show()
		Application.DoEvents()
		dialog.txtAutopopup.Text = "4321"
		dialog.optBalloon.Checked = True
		dialog.CancelButton_Renamed.PerformClick()
		' These checks hold only while the current delay and style differ from what the cancelled
		' dialog was given.
		Assert.NotEqual(CShort(4321), mdi.VLMenuPlus1.TooltipAutopopDelay)
		Assert.NotEqual(vlMenu.vlTooltipStyle.vlStyleBalloon, mdi.VLMenuPlus1.TootipStyle)
		' DefInstance is read again rather than reusing the dialog that Cancel closed.
		dialog = VLMenuDemo.dlgTooltip.DefInstance
		dialog.Show()
		Application.DoEvents()
		Dim initialDelay As Short = mdi.VLMenuPlus1.TooltipInitialDelay
		dialog.txtAutopopup.Text = "1234"
		' An empty initial delay leaves the old value in place, as checked below.
		dialog.txtInitial.Text = ""
		dialog.optBalloon.Checked = True
		dialog.OKButton.PerformClick()
		Assert.Equal(CShort(1234), mdi.VLMenuPlus1.TooltipAutopopDelay)
		Assert.Equal(initialDelay, mdi.VLMenuPlus1.TooltipInitialDelay)
		Assert.Equal(vlMenu.vlTooltipStyle.vlStyleBalloon, mdi.VLMenuPlus1.TootipStyle)
	End Sub

	<Fact>
	Public Sub HelpItemOpensTheHelpFile()
		Dim shown As Boolean = False
		Using closer As New Timer()
			closer.Interval = 100
			' The timer ticks while the click's help window runs, closing each form titled Help;
			' the list copy keeps closing from changing the collection being walked.
			AddHandler closer.Tick, Sub()
										For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
											If f.Text = "Help" Then shown = True : f.Close()
										Next
									End Sub
			closer.Start()
			mdi.mnuVLMHelp.PerformClick()
		End Using
		Assert.True(shown)
	End Sub

	' Mono has no shell handler for web addresses, so Process.Start raises Win32Exception: a
	' label that reaches it is joined to its handler.
	<Theory>
	<InlineData("lblPurchase")>
	<InlineData("lblSite")>
	Public Sub LinkLabelsHandTheirAddressToTheShell(ByVal name As String)
		Dim thrown As Exception = Record.Exception(Sub() ClickOn(mdi.Controls.Find(name, True)(0)))
		' The click comes through reflection, so the shell's Win32Exception arrives as the inner
		' exception.
		Assert.IsType(Of ComponentModel.Win32Exception)(thrown.InnerException)
		Assert.Contains("Process.Start", thrown.InnerException.StackTrace)
	End Sub

	<Fact>
	Public Sub ExitClosesTheWindow()
		' A separate form is exited so the shared one stays open for the rest; being disposed or
		' hidden both count as closed.
		Dim other As New VLMenuDemo.frmDemoMDI()
		other.mnuFileExit.PerformClick()
		Assert.True(other.IsDisposed OrElse Not other.Visible)
	End Sub
End Class
