' Runs the main MDI window of the demo: it starts the application, opens the style sample windows,
' sends menu help text to the status bar and lets the user switch styling, right-to-left layout,
' caption language and menu font on the menu-styling control VLMenuPlus1. A language change from
' either the Language menu or the option buttons goes to one caption routine per language, which
' rewrites the captions under LockRefresh and then forces the menus to rebuild. Custom-drawn
' previews come from a pair of control events: SetMenuItemSize widens nine items matched by
' caption, and DrawMenuItemEx paints their line or hatch preview with GDI calls, using the
' control's colors and right-to-left flag. Several handlers match menu items by caption or menu
' text, so those strings tie the designer, the caption routines and the event handlers together. A
' shared default instance gives code that reaches the form through DefInstance one form reference.
Option Strict Off
Option Explicit On
Partial Friend Class frmDemoMDI
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Registers the first constructed form as the default instance, so the form created by Main is
	''' the one DefInstance returns from then on.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			m_vb6FormDefInstance = Me
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	''' <summary>
	''' A single-threaded apartment is required to host the ActiveX menu control; Application.Run
	''' keeps the message loop going until this form closes.
	''' </summary>
	<System.STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New frmDemoMDI())
	End Sub
#Region "Upgrade Support "
	''' <summary>
	''' Shared reference behind DefInstance, set by the constructor, by the property setter and by
	''' lazy creation in the getter.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmDemoMDI
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared form, first creating a new one when none exists or the stored one has
	''' been disposed, for example after the user closed it.
	''' </summary>
	Public Shared Property DefInstance() As frmDemoMDI
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmDemoMDI
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	''' <summary>
	''' Hands the web address to the shell, which opens it with the default handler for web
	''' addresses.
	''' </summary>
	Private Sub imgLogo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgLogo.Click
		System.Diagnostics.Process.Start("http://www.fenveza.example")
	End Sub
	''' <summary>
	''' Same shell launch as the logo click, with query parameters appended to the address.
	''' </summary>
	Private Sub lblPurchase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblPurchase.Click
		System.Diagnostics.Process.Start("http://www.fenveza.example?action=purchase&product=VLMenu")
	End Sub
	Private Sub lblSite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblSite.Click
		System.Diagnostics.Process.Start("http://www.fenveza.example")
	End Sub
	''' <summary>
	''' Sets the start-up texts and status panel, opens the first sample window and registers the
	''' status messages for the Features items.
	''' </summary>
	Private Sub frmDemoMDI_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Replaces the designer's upper-case label texts with mixed-case text and a second
		' paragraph; each pair of vbNewLine values leaves a blank line between paragraphs.
		lblWelcome.Text = "Welcome to VLMenuPlus Ver 5.0 demonstration application. Here we demonstrate features and capabilities of VLMenuPlus. Full source code of this application is included with the product setup." & vbNewLine & vbNewLine & "Please click on the options on the left for a particular feature demonstration."
		lblMessage.Text = "In the source code of this application, you will not find much code to get these visual styles for menus. All the visual styles can be specified at design time. VLMenuPlus is a drop-in menu enhancer, this means there is no change in the way you have been programming menus. " & vbNewLine & vbNewLine & "You simply need to set a few properties to get the menu appearance of your choice."
		' Panel index 1 is versionPanel and index 0 is helpPanel, following their order in the
		' designer's AddRange; the menu help events write to index 0.
		m_statusbar.Panels.Item(1).Text = "Version" & VLMenuPlus1.Version
		' Opens the same sample form that showDemoForm(0) opens, so a sample is on screen at
		' start-up.
		frm2003.DefInstance.Show()
		' The first call passes caption and text as two arguments; the second packs both into one
		' string split by '|'.
		VLMenuPlus1.AddMessage("Enabled", "Enable/Disable menu enhancement effects")
		VLMenuPlus1.AddCompositeMessage("Right to Left|Switch between 'Right to Left' and normal menus")
	End Sub
	Sub mnuEnabled_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEnabled.Click
		
		mnuEnabled.Checked = Not mnuEnabled.Checked
		' The designer starts both the check mark and the control's Enabled as True, and each
		' click flips the check and copies it into Enabled, so the two stay equal.
		VLMenuPlus1.Enabled = mnuEnabled.Checked
		
	End Sub
	
	Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
		
		Me.Close()
	End Sub
	
	Sub mnuRightToLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRightToLeft.Click
		mnuRightToLeft.Checked = Not mnuRightToLeft.Checked
		' DrawHatching and DrawLines read the same CtlRightToLeft flag to mirror their preview
		' geometry.
		VLMenuPlus1.CtlRightToLeft = mnuRightToLeft.Checked
	End Sub
	
	''' <summary>
	''' Forwards to mnuFont_Click, which casts eventSender to MenuItem, so the sender must be a
	''' MenuItem whose Text is a font name.
	''' </summary>
	Public Sub mnuFont_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		mnuFont_Click(eventSender, eventArgs)
	End Sub
	''' <summary>
	''' Turns the clicked item's text into a StdFont, applies it as both caption and shortcut font,
	''' then moves the radio-style check onto that item.
	''' </summary>
	Public Sub mnuFont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim mnuFont As System.Windows.Forms.MenuItem = CType(eventSender, System.Windows.Forms.MenuItem)
		Dim pstFont As New stdole.StdFontClass()
		pstFont.Name = mnuFont.Text
		' The size comes from the default control font, rounded to whole points by
		' Convert.ToInt32; an 8.25 pt default gives 8.
		pstFont.Size = System.Convert.ToInt32(System.Windows.Forms.Control.DefaultFont.Size)
		
		'set the menu font
		With Me.VLMenuPlus1
			' The same StdFont object is passed to both setters.
			.SetMenuCaptionFont(pstFont)
			.SetMenuShortcutFont(pstFont)
		End With
		
		' All four font items are cleared before the sender is checked, so exactly one stays
		' checked when the sender is one of them; any other sender leaves all four unchecked.
		_mnuFont_0.Checked = False
		_mnuFont_1.Checked = False
		_mnuFont_2.Checked = False
		_mnuFont_3.Checked = False
		
		mnuFont.Checked = True
		
	End Sub
	
	''' <summary>
	''' Shown modally, so this handler returns only after the dialog closes.
	''' </summary>
	Public Sub mnuTooltipProperties_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTooltipProperties.Click
		dlgTooltip.DefInstance.ShowDialog()
	End Sub
	
	Public Sub mnuVLMHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVLMHelp.Click
		' The form's window handle is narrowed to Integer before it is passed with the help file
		' name to HtmlHelp.
		Dim hWnd As Integer = Me.Handle.ToInt32
		HtmlHelp(hWnd, "VLMenuPlus.chm", 15, 1043)
	End Sub
	
	
	Private Sub optEnglish_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEnglish.CheckedChanged
		' CheckedChanged fires on the button losing the check as well as on the one gaining it;
		' testing Checked lets only the newly selected language apply its captions. eventSender is
		' an Object, so .Checked is late-bound, which Option Strict Off permits.
		If eventSender.Checked Then
			setEnglishCaptions()
		End If
	End Sub
	Private Sub optFrench_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFrench.CheckedChanged
		If eventSender.Checked Then
			setFrenchCaptions()
		End If
	End Sub
	Private Sub optGerman_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optGerman.CheckedChanged
		If eventSender.Checked Then
			setGermanCaptions()
		End If
	End Sub
	Private Sub optItalian_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optItalian.CheckedChanged
		If eventSender.Checked Then
			setItalianCaptions()
		End If
	End Sub
	Private Sub optRussian_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optRussian.CheckedChanged
		If eventSender.Checked Then
			setRussianCaptions()
		End If
	End Sub
	Private Sub optSpanish_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSpanish.CheckedChanged
		If eventSender.Checked Then
			setSpanishCaptions()
		End If
	End Sub
	
	''' <summary>
	''' The Language menu items call the same caption routines as the option buttons; those routines
	''' set the menu check marks themselves.
	''' </summary>
	Sub mnuLangEnglish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangEnglish.Click
		setEnglishCaptions()
	End Sub
	
	Sub mnuLangFrench_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangFrench.Click
		setFrenchCaptions()
	End Sub
	
	Sub mnuLangGerman_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangGerman.Click
		setGermanCaptions()
	End Sub
	
	Sub mnuLangItalian_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangItalian.Click
		setItalianCaptions()
	End Sub
	
	Sub mnuLangRussian_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangRussian.Click
		
		setRussianCaptions()
	End Sub
	
	Sub mnuLangSpanish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangSpanish.Click
		setSpanishCaptions()
	End Sub
	''' <summary>
	''' Makes the menus show their new captions by briefly changing the Visible property of
	''' mnuHelpAbout and of every item that has a submenu.
	''' </summary>
	Private Sub ForceMenuRedraw(ByVal theMenu As System.Windows.Forms.MainMenu)
		'Menu and the submenus will not redraw
		Dim i As Integer
		' Toggling twice leaves mnuHelpAbout hidden, as the designer set it, but the change of
		' Visible is what prompts the top-level menu to be rebuilt.
		Me.mnuHelpAbout.Visible = Not Me.mnuHelpAbout.Visible
		Me.mnuHelpAbout.Visible = Not Me.mnuHelpAbout.Visible
		' Only top-level items that have children are passed on; items without a submenu, such as
		' mnuCustomDraw, are not toggled.
		For i = 0 To (theMenu.MenuItems.Count - 1)
			With theMenu.MenuItems.Item(i)
				If .MenuItems.Count > 0 Then
					Call ForceSubMenuRedraw(theMenu.MenuItems.Item(i))
				End If
			End With
		Next 
	End Sub
	''' <summary>
	''' Recursive: toggles this item's Visible twice, leaving it unchanged, then descends into each
	''' child that has its own submenu, such as Sort under Message and Align under Format.
	''' </summary>
	Private Sub ForceSubMenuRedraw(ByVal theMenu As System.Windows.Forms.MenuItem)
		Dim i As Integer
		theMenu.Visible = Not theMenu.Visible
		theMenu.Visible = Not theMenu.Visible
		For i = 0 To (theMenu.MenuItems.Count - 1)
			With theMenu.MenuItems.Item(i)
				If .MenuItems.Count > 0 Then
					Call ForceSubMenuRedraw(theMenu.MenuItems.Item(i))
				End If
			End With
		Next 
	End Sub
	''' <summary>
	''' Same sequence in every language routine: menu check marks, LockRefresh on, captions,
	''' Language, forced redraw, LockRefresh off.
	''' </summary>
	Private Sub setEnglishCaptions()
		'On Error Resume Next
		'English
		
		mnuLangEnglish.Checked = True
		mnuLangFrench.Checked = False
		mnuLangGerman.Checked = False
		mnuLangItalian.Checked = False
		mnuLangRussian.Checked = False
		mnuLangSpanish.Checked = False
		
		' LockRefresh stays True through all caption writes and the forced redraw, and is released
		' only as the last step.
		VLMenuPlus1.LockRefresh = True
		
		mnuFile.Text = "&File"
		mnuFileNew.Text = "&New"
		mnuFileOpen.Text = "&Open"
		mnuFileClose.Text = "&Close"
		mnuFileSave.Text = "&Save"
		mnuFileSaveAs.Text = "Save &As"
		mnuFilePrintSetup.Text = "Print Set&up"
		mnuFilePrint.Text = "&Print"
		mnuFileExit.Text = "E&xit"
		
		mnuEdit.Text = "&Edit"
		mnuEditUndo.Text = "&Undo"
		mnuEditRedo.Text = "&Redo"
		mnuEditCut.Text = "Cu&t"
		mnuEditCopy.Text = "Co&py"
		mnuEditPaste.Text = "&Paste"
		mnuEditSelectAll.Text = "Select A&ll"
		mnuEditFind.Text = "&Find"
		mnuEditReplace.Text = "&Replace"
		
		
		mnuMessage.Text = "&Message"
		mnuEMail.Text = "&Mail"
		mnuAddrBook.Text = "&Address Book"
		mnuMessageSort.Text = "&Sort"
		mnuSortAsc.Text = "&Ascending"
		mnuSortDesc.Text = "&Descending"
		mnuAttachment.Text = "A&ttachment"
		
		mnuFormat.Text = "Forma&t"
		mnuFormatAlign.Text = "&Align"
		mnuLeft.Text = "&Left"
		mnuRight.Text = "&Right"
		mnuCenter.Text = "&Center"
		mnuFormatFont.Text = "&Font"
		mnuBold.Text = "&Bold"
		mnuUnderLine.Text = "&Underline"
		mnuItalic.Text = "&Italic"
		mnuDate.Text = "&Date"
		mnuSpelling.Text = "&Spelling"
		
		
		mnuFeatures.Text = "Featu&res"
		mnuEnabled.Text = "&Enabled"
		mnuRightToLeft.Text = "&Right to Left"
		
		mnuLanguage.Text = "&Language"
		mnuEditFont.Text = "&Fonts"
		mnuCustomDraw.Text = "&Custom Draw"
		' Only the parent Lines and Hatching captions change; their child items keep captions such
		' as "1 pt" and "Cross", which DrawMenuItemEx and SetMenuItemSize match exactly.
		mnuLines.Text = "&Lines"
		mnuHatching.Text = "&Hatching"
		mnuTools.Text = "&Tools"
		mnuTooltipProperties.Text = "Tooltip &Properties..."
		mnuHelp.Text = "&Help"
		mnuHelpAbout.Text = "&About"
		mnuVLMHelp.Text = "&VLMenuPlus Help"
		mnuTrackCopy.Text = "Co&py"
		mnuTrackCut.Text = "Cu&t"
		mnuTrackPaste.Text = "&Paste"
		mnuTrackRedo.Text = "&Redo"
		mnuTrackUndo.Text = "&Undo"
		
		' Language is set after the captions and before the redraw, at the same point in each
		' language routine.
		VLMenuPlus1.Language = vlMenu.vlLanguage.vlEnglish
		
		ForceMenuRedraw(MainMenu1)
		VLMenuPlus1.LockRefresh = False
	End Sub
	''' <summary>
	''' Follows the English routine step for step with French captions; the Lines and Hatching child
	''' items again keep their captions.
	''' </summary>
	Public Sub setFrenchCaptions()
		'On Error Resume Next
		'French
		mnuLangEnglish.Checked = False
		mnuLangFrench.Checked = True
		mnuLangGerman.Checked = False
		mnuLangItalian.Checked = False
		mnuLangRussian.Checked = False
		mnuLangSpanish.Checked = False
		
		VLMenuPlus1.LockRefresh = True
		
		mnuFile.Text = "&Fichier"
		mnuFileNew.Text = "Nouveau"
		mnuFileOpen.Text = "Ouvrir"
		mnuFileClose.Text = "Fermer"
		mnuFileSave.Text = "Enregistrer"
		mnuFileSaveAs.Text = "Enregistrer sous"
		mnuFilePrintSetup.Text = "Configuration de l'impression"
		mnuFilePrint.Text = "Imprimer"
		mnuFileExit.Text = "Quitter"
		
		
		mnuEdit.Text = "&Edition"
		mnuEditUndo.Text = "Annuler"
		mnuEditRedo.Text = "Rétablir"
		mnuEditCut.Text = "Couper"
		mnuEditCopy.Text = "Copier"
		mnuEditPaste.Text = "Coller"
		mnuEditSelectAll.Text = "Sélectionner tout"
		mnuEditFind.Text = "Rechercher"
		mnuEditReplace.Text = "Remplacer"
		
		mnuMessage.Text = "&Message"
		mnuEMail.Text = "Courrier"
		mnuAddrBook.Text = "Carnet d'adresses"
		mnuMessageSort.Text = "Sorte"
		mnuSortAsc.Text = "Monter"
		mnuSortDesc.Text = "Descente"
		mnuAttachment.Text = "A&ttachment"
		
		mnuFormat.Text = "Forma&t"
		mnuFormatAlign.Text = "Alignez"
		mnuLeft.Text = "Gauche"
		mnuRight.Text = "Droite"
		mnuCenter.Text = "Centre"
		mnuFormatFont.Text = "Police"
		mnuBold.Text = "Gras"
		mnuUnderLine.Text = "Underline"
		mnuItalic.Text = "Italique"
		mnuDate.Text = "Date"
		mnuSpelling.Text = "Épellation"
		
		mnuFeatures.Text = "&Dispositifs"
		mnuEnabled.Text = "Permis"
		mnuRightToLeft.Text = "Droit vers la gauche"
		mnuLanguage.Text = "&Language"
		
		mnuEditFont.Text = "Police" 'translation found in NX.
		mnuCustomDraw.Text = "Custom Draw" 'English word accepted and used.
		mnuLines.Text = "Lignes"
		mnuHatching.Text = "Hachure"
		
		mnuTools.Text = "&Outils"
		mnuTooltipProperties.Text = "Propriétés De Tooltip..."
		
		mnuHelp.Text = "&Aide"
		mnuHelpAbout.Text = "A propos de"
		mnuVLMHelp.Text = "VLMenuPlus Aide"
		
		mnuTrackCopy.Text = "Copier"
		mnuTrackCut.Text = "Couper"
		mnuTrackPaste.Text = "Coller"
		mnuTrackUndo.Text = "Annuler"
		mnuTrackRedo.Text = "Rétablir"
		
		VLMenuPlus1.Language = vlMenu.vlLanguage.vlFrench
		
		ForceMenuRedraw(MainMenu1)
		VLMenuPlus1.LockRefresh = False
	End Sub
	''' <summary>
	''' German version of the same sequence; its help caption is one of those that
	''' SetMenuItemAttributes matches for the help picture.
	''' </summary>
	Public Sub setGermanCaptions()
		'On Error Resume Next
		'German
		
		mnuLangEnglish.Checked = False
		mnuLangFrench.Checked = False
		mnuLangGerman.Checked = True
		mnuLangItalian.Checked = False
		mnuLangRussian.Checked = False
		mnuLangSpanish.Checked = False
		
		VLMenuPlus1.LockRefresh = True
		
		mnuFile.Text = "&Datei"
		mnuFileNew.Text = "Neu"
		mnuFileOpen.Text = "Öffnen"
		mnuFileClose.Text = "Schließen"
		mnuFileSave.Text = "Speichern"
		mnuFileSaveAs.Text = "Speichern unter"
		mnuFilePrintSetup.Text = "Druckereinrichtung"
		mnuFilePrint.Text = "Drucken"
		mnuFileExit.Text = "Beenden"
		
		
		mnuEdit.Text = "&Bearbeiten"
		mnuEditUndo.Text = "Rückgängig"
		mnuEditRedo.Text = "Wiederherstellen"
		mnuEditCut.Text = "Ausschneiden"
		mnuEditCopy.Text = "Kopieren"
		mnuEditPaste.Text = "Einfügen"
		mnuEditSelectAll.Text = "Alles Markieren"
		mnuEditFind.Text = "Suchen"
		mnuEditReplace.Text = "Ersetzen"
		
		mnuMessage.Text = "&Nachricht"
		mnuEMail.Text = "Post"
		mnuAddrBook.Text = "Adressbuch"
		mnuMessageSort.Text = "Art"
		mnuSortAsc.Text = "Steigen"
		mnuSortDesc.Text = "Absteigen"
		mnuAttachment.Text = "Zubehör"
		
		mnuFormat.Text = "Forma&t"
		mnuFormatAlign.Text = "Stimmen Sie"
		mnuLeft.Text = "Link"
		mnuRight.Text = "Recht"
		mnuCenter.Text = "Mitte"
		mnuFormatFont.Text = "Schriftkegel"
		mnuBold.Text = "Fett"
		mnuUnderLine.Text = "Unterstreichung"
		mnuItalic.Text = "Kursiv"
		mnuDate.Text = "Datum"
		mnuSpelling.Text = "Rechtschreibung"
		
		mnuFeatures.Text = "&Leistungsmerkmale"
		mnuEnabled.Text = "Aktiviert"
		mnuRightToLeft.Text = "Rechtsbündig"
		
		mnuLanguage.Text = "Language"
		
		mnuEditFont.Text = "Schriftarten"
		mnuCustomDraw.Text = "Benutzerdefinierte Zeichnung"
		mnuLines.Text = "Linien"
		mnuHatching.Text = "Schattierungen"
		
		mnuTools.Text = "&Werkzeug"
		mnuTooltipProperties.Text = "Tooltip Eigenschaften..."
		
		mnuHelp.Text = "&Hilfe"
		mnuHelpAbout.Text = "Info Über ..."
		mnuVLMHelp.Text = "VLMenuPlus Hilfe"
		
		mnuTrackCopy.Text = "Kopieren"
		mnuTrackCut.Text = "Ausschneiden"
		mnuTrackPaste.Text = "Einfügen"
		mnuTrackUndo.Text = "Rückgängig"
		mnuTrackRedo.Text = "Wiederherstellen"
		
		VLMenuPlus1.Language = vlMenu.vlLanguage.vlGerman
		
		ForceMenuRedraw(MainMenu1)
		VLMenuPlus1.LockRefresh = False
	End Sub
	''' <summary>
	''' Italian version of the same sequence, with several captions left in English.
	''' </summary>
	Public Sub setItalianCaptions()
		'On Error Resume Next
		'Italian
		mnuLangEnglish.Checked = False
		mnuLangFrench.Checked = False
		mnuLangGerman.Checked = False
		mnuLangItalian.Checked = True
		mnuLangRussian.Checked = False
		mnuLangSpanish.Checked = False
		
		VLMenuPlus1.LockRefresh = True
		
		mnuFile.Text = "&File"
		mnuFileNew.Text = "&Nuovo"
		mnuFileOpen.Text = "&Apri"
		mnuFileClose.Text = "&Chiudi"
		mnuFileSave.Text = "&Salva"
		mnuFileSaveAs.Text = "Salva con nome"
		mnuFilePrintSetup.Text = "Imposta stampante"
		mnuFilePrint.Text = "&Stampa"
		mnuFileExit.Text = "Esci"
		
		mnuEdit.Text = "&Modifica"
		mnuEditUndo.Text = "Annulla"
		mnuEditRedo.Text = "Ripristina"
		mnuEditCut.Text = "Taglia"
		mnuEditCopy.Text = "Copia"
		mnuEditPaste.Text = "Incolla"
		mnuEditSelectAll.Text = "Seleziona tutto"
		mnuEditFind.Text = "Trova"
		mnuEditReplace.Text = "Sostituisci"
		
		mnuMessage.Text = "Messaggio"
		mnuEMail.Text = "Posta"
		mnuAddrBook.Text = "Libro Di Indirizzo"
		mnuMessageSort.Text = "Specie"
		mnuSortAsc.Text = "Ascesa"
		mnuSortDesc.Text = "Discendere"
		mnuAttachment.Text = "Collegamento"
		
		mnuFormat.Text = "&Disposizione"
		mnuFormatAlign.Text = "Allineisi"
		mnuLeft.Text = "Di sinistra"
		mnuRight.Text = "Destra"
		mnuCenter.Text = "Centro"
		mnuFormatFont.Text = "Serie completa di caratteri"
		mnuBold.Text = "Grassetto"
		mnuItalic.Text = "Corsivo"
		mnuUnderLine.Text = "Underline"
		mnuDate.Text = "Data"
		mnuSpelling.Text = "Ortografia"
		
		mnuFeatures.Text = "&Caratteristiche"
		mnuEnabled.Text = "&Enabled"
		mnuRightToLeft.Text = "&Right to Left"
		
		mnuLanguage.Text = "&Language"
		
		mnuEditFont.Text = "Serie completa di caratteri"
		mnuCustomDraw.Text = "&Custom Draw"
		mnuLines.Text = "&Lines"
		mnuHatching.Text = "&Hatching"
		
		mnuTools.Text = "&Attrezzi"
		mnuTooltipProperties.Text = "Tooltip &Proprietà..."
		
		mnuHelp.Text = "Aiuto"
		mnuHelpAbout.Text = "Informazioni su..."
		mnuVLMHelp.Text = "VLMenuPlus Aiuto"
		
		mnuTrackCopy.Text = "Copia"
		mnuTrackCut.Text = "Taglia"
		mnuTrackPaste.Text = "Incolla"
		mnuTrackUndo.Text = "Annulla"
		mnuTrackRedo.Text = "Ripristina"
		
		VLMenuPlus1.Language = vlMenu.vlLanguage.vlItalian
		
		ForceMenuRedraw(MainMenu1)
		VLMenuPlus1.LockRefresh = False
	End Sub
	''' <summary>
	''' Russian version of the same sequence; the strings are assigned as stored, and its help
	''' caption is one of those SetMenuItemAttributes matches.
	''' </summary>
	Public Sub setRussianCaptions()
		'On Error Resume Next
		'Russian
		
		mnuLangEnglish.Checked = False
		mnuLangFrench.Checked = False
		mnuLangGerman.Checked = False
		mnuLangItalian.Checked = False
		mnuLangRussian.Checked = True
		mnuLangSpanish.Checked = False
		
		VLMenuPlus1.LockRefresh = True
		
		mnuFile.Text = "&Ôàéë"
		mnuFileNew.Text = "Íîâûé"
		mnuFileOpen.Text = "Îòêðûòü"
		mnuFileClose.Text = "Çàêðûòü"
		mnuFileSave.Text = "Ñîõðàíèòü"
		mnuFileSaveAs.Text = "Ñîõðàíèòü êàê..."
		mnuFilePrintSetup.Text = "Ïàðàìåòðû ïå÷àòè"
		mnuFilePrint.Text = "Ïå÷àòü"
		mnuFileExit.Text = "Âûõîä"
		
		mnuEdit.Text = "&Ïðàâêà"
		mnuEditUndo.Text = "Îòìåíèòü"
		mnuEditRedo.Text = "Âåðíóòü"
		mnuEditCut.Text = "Âûðåçàòü"
		mnuEditCopy.Text = "Êîïèðîâàòü"
		mnuEditPaste.Text = "Âñòàâèòü"
		mnuEditSelectAll.Text = "Âûáðàòü âñå"
		mnuEditFind.Text = "Ïîèñê"
		mnuEditReplace.Text = "Çàìåíèòü"
		
		mnuFormat.Text = "Ïðàâêà"
		mnuFormatFont.Text = "&Øðèôò"
		mnuBold.Text = "Ïîëóæèðíûé"
		mnuUnderLine.Text = "Ïîä÷åðêíóòûé"
		mnuItalic.Text = "Êóðñèâ"
		
		mnuFormatAlign.Text = "&Âûðàâíèâàíèå"
		mnuLeft.Text = "Ïî ëåâîìó êðàþ"
		mnuCenter.Text = "Ïî öåíòðó"
		mnuRight.Text = "Ïî ïðàâîìó êðàþ"
		
		mnuDate.Text = "&Êàëåíäàðü"
		mnuSpelling.Text = "&Îðôîãðàôèÿ"
		
		mnuMessage.Text = "&Ñîîáùåíèÿ"
		mnuEMail.Text = "&Ïî÷òà"
		mnuAddrBook.Text = "Àäðåñíàÿ êíèãà"
		mnuMessageSort.Text = "&Ñîðòèðîâêà"
		mnuSortAsc.Text = "Ñîðòèðîâêà ââåð&õ"
		mnuSortDesc.Text = "Ñî&ðòèðîâêà âíèç"
		mnuAttachment.Text = "Ïðèñîåäèíèòü"
		
		mnuFeatures.Text = "&Ðàñøèðåíèÿ"
		mnuEnabled.Text = "Âêëþ÷èòü"
		mnuRightToLeft.Text = "Ìåíþ ñïðàâà íàëåâî"
		
		mnuEditFont.Text = "Âûáðàòü øðèôò"
		mnuCustomDraw.Text = "Âûáîð ïðîðèñîâêè"
		mnuLines.Text = "Ëèíèè"
		mnuHatching.Text = "Çàëèâêà"
		
		mnuTools.Text = "&Èíñòðóìåíòû"
		mnuTooltipProperties.Text = "Ñâîéñòâà ïîäñêàçêè"
		
		mnuHelp.Text = "Ñïðàâêà"
		mnuHelpAbout.Text = "Î ïðîãðàììå"
		mnuVLMHelp.Text = "Ñïðàâêà VLÌåíþ"
		
		mnuTrackCopy.Text = "Êîïèðîâàòü"
		mnuTrackCut.Text = "Âûðåçàòü"
		mnuTrackPaste.Text = "Âñòàâèòü"
		mnuTrackRedo.Text = "Âåðíóòü"
		mnuTrackUndo.Text = "Îòìåíèòü"
		
		VLMenuPlus1.Language = vlMenu.vlLanguage.vlRussian
		
		ForceMenuRedraw(MainMenu1)
		VLMenuPlus1.LockRefresh = False
	End Sub
	''' <summary>
	''' Spanish version of the same sequence, with several captions left in English.
	''' </summary>
	Public Sub setSpanishCaptions()
		'On Error Resume Next
		'Spanish
		mnuLangEnglish.Checked = False
		mnuLangFrench.Checked = False
		mnuLangGerman.Checked = False
		mnuLangItalian.Checked = False
		mnuLangRussian.Checked = False
		mnuLangSpanish.Checked = True
		
		VLMenuPlus1.LockRefresh = True
		
		mnuFile.Text = "&Archivo"
		mnuFileNew.Text = "Nuevo"
		mnuFileOpen.Text = "Abrir"
		mnuFileClose.Text = "Cerrar"
		mnuFileSave.Text = "Guardar"
		mnuFileSaveAs.Text = "Guardar como"
		mnuFilePrintSetup.Text = "Configurar impresora"
		mnuFilePrint.Text = "Imprimir"
		mnuFileExit.Text = "Salir"
		
		mnuEdit.Text = "&Edición"
		mnuEditUndo.Text = "Deshacer"
		mnuEditRedo.Text = "Rehacer"
		mnuEditCut.Text = "Cortar"
		mnuEditCopy.Text = "Copiar"
		mnuEditPaste.Text = "Pegar"
		mnuEditSelectAll.Text = "Seleccionar todo"
		mnuEditFind.Text = "Buscar"
		mnuEditReplace.Text = "Reemplazar"
		
		mnuMessage.Text = "&Mensaje"
		mnuEMail.Text = "Correo"
		mnuAddrBook.Text = "Libro De Dirección"
		mnuMessageSort.Text = "Clase"
		mnuSortAsc.Text = "Ascensión"
		mnuSortDesc.Text = "El descender"
		mnuAttachment.Text = "Accesorio"
		
		mnuFormat.Text = "Forma&to"
		mnuFormatAlign.Text = "Alinee"
		mnuLeft.Text = "Izquierdo"
		mnuRight.Text = "La derecha"
		mnuCenter.Text = "Centro"
		mnuFormatFont.Text = "Fuente"
		mnuBold.Text = "Negrita"
		mnuItalic.Text = "Itálico"
		mnuUnderLine.Text = "Raya"
		mnuDate.Text = "Fecha"
		mnuSpelling.Text = "Deletreo"
		
		mnuFeatures.Text = "&Características"
		mnuEnabled.Text = "&Enabled"
		mnuRightToLeft.Text = "&Right to Left"
		mnuLanguage.Text = "&Language"
		
		mnuEditFont.Text = "Fuente"
		mnuCustomDraw.Text = "&Custom Draw"
		mnuLines.Text = "&Lines"
		mnuHatching.Text = "&Hatching"
		
		mnuTools.Text = "&Herramientas"
		mnuTooltipProperties.Text = "Tooltip Propiedades..." 'sounds weird
		
		mnuHelp.Text = "&Ayuda"
		mnuHelpAbout.Text = "Acerca de"
		mnuVLMHelp.Text = "VLMenuPlus Ayuda"
		
		mnuTrackCopy.Text = "Copiar"
		mnuTrackCut.Text = "Cortar"
		mnuTrackPaste.Text = "Pegar"
		mnuTrackUndo.Text = "Deshacer"
		mnuTrackRedo.Text = "Rehacer"
		
		VLMenuPlus1.Language = vlMenu.vlLanguage.vlSpanish
		
		ForceMenuRedraw(MainMenu1)
		VLMenuPlus1.LockRefresh = False
	End Sub
	''' <summary>
	''' Shows the control's help text for the highlighted item in the left status panel, index 0.
	''' </summary>
	Private Sub VLMenuPlus1_ShowMenuHelp(ByVal eventSender As System.Object, ByVal eventArgs As AxvlMenu.__VLMenuPlus_ShowMenuHelpEvent) Handles VLMenuPlus1.ShowMenuHelp
		m_statusbar.Panels.Item(0).Text = eventArgs.sHelpMessage
	End Sub
	''' <summary>
	''' Empties the left panel when the control clears menu help, so no stale text stays behind.
	''' </summary>
	Private Sub VLMenuPlus1_ClearMenuHelp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VLMenuPlus1.ClearMenuHelp
		
		Me.m_statusbar.Panels.Item(0).Text = ""
		
	End Sub
	''' <summary>
	''' Gives each of the nine custom-drawn preview items a width of four times its height, e.g.
	''' height 18 gives width 72, which leaves room for the preview and the caption; this caption
	''' list must match the one in DrawMenuItemEx.
	''' </summary>
	Private Sub VLMenuPlus1_SetMenuItemSize(ByVal eventSender As System.Object, ByVal eventArgs As AxvlMenu.__VLMenuPlus_SetMenuItemSizeEvent) Handles VLMenuPlus1.SetMenuItemSize
		
		Select Case eventArgs.aMenuItem.Caption
			Case "½ pt", "1 pt", "2 pts", "Diagonal (Upward)", "Diagonal (Downward)", "Cross", "Horizontal", "Vertical", "Diagonal Cross"
				eventArgs.itemWidth = eventArgs.itemHeight * 4
		End Select
		
	End Sub
	Private Sub VLMenuPlus1_DrawMenuItemEx(ByVal eventSender As System.Object, ByVal eventArgs As AxvlMenu.__VLMenuPlus_DrawMenuItemExEvent) Handles VLMenuPlus1.DrawMenuItemEx
		
		' Acts only at the foreground stage, so every other stage keeps the control's default
		' painting.
		If eventArgs.eDrawStage = vlMenu.vlDrawStage.vlPaintForeground Then
			'use the cx value to determine how wide the preview to draw
			Select Case eventArgs.aMenuItem.Caption
				Case "½ pt"
					DrawLines(eventArgs.aMenuItem, eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, 0.5)
					' Clearing bDoDefault keeps the control from drawing its own foreground over
					' the preview; items not listed keep the default as it was.
					eventArgs.bDoDefault = False
				Case "1 pt"
					DrawLines(eventArgs.aMenuItem, eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, 1)
					eventArgs.bDoDefault = False
				Case "2 pts"
					DrawLines(eventArgs.aMenuItem, eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, 2)
					eventArgs.bDoDefault = False
				Case "Diagonal (Upward)"
					DrawHatching(eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, HS_BDIAGONAL)
					eventArgs.bDoDefault = False
				Case "Diagonal (Downward)"
					DrawHatching(eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, HS_FDIAGONAL)
					eventArgs.bDoDefault = False
				Case "Cross"
					DrawHatching(eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, HS_CROSS)
					eventArgs.bDoDefault = False
				Case "Horizontal"
					DrawHatching(eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, HS_HORIZONTAL)
					eventArgs.bDoDefault = False
				Case "Vertical"
					DrawHatching(eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, HS_VERTICAL)
					eventArgs.bDoDefault = False
				Case "Diagonal Cross"
					DrawHatching(eventArgs.menuDC, eventArgs.bSelected, eventArgs.cx, eventArgs.cy, HS_DIAGCROSS)
					eventArgs.bDoDefault = False
			End Select
		End If
	End Sub
	''' <summary>
	''' Sets per-item font, tooltip text and picture as the control asks for the attributes of each
	''' item.
	''' </summary>
	Private Sub VLMenuPlus1_SetMenuItemAttributes(ByVal eventSender As System.Object, ByVal eventArgs As AxvlMenu.__VLMenuPlus_SetMenuItemAttributesEvent) Handles VLMenuPlus1.SetMenuItemAttributes
		' Cases are compared with MenuText, so the language entries must keep the '&' markers the
		' designer gives them, such as "&English".
		Select Case eventArgs.aMenuItem.MenuText
			Case "MS Sans Serif", "Times New Roman", "Arial", "Courier", "Courier New", "FixedSys", "MS Serif"
				' Each listed font item is shown in its own typeface by naming its caption font
				' after its caption.
				eventArgs.aMenuItem.CaptionFont.Name = eventArgs.aMenuItem.Caption
				eventArgs.aMenuItem.TooltTipText = "Set menu font to '" & eventArgs.aMenuItem.Caption & "'"
			Case "&English", "&French", "&German", "&Spanish", "&Italian", "&Russian"
				eventArgs.aMenuItem.TooltTipText = "Set menu language to '" & eventArgs.aMenuItem.Caption & "'"
			Case "Tooltip &Properties..."
				eventArgs.aMenuItem.TooltTipText = "Set properties of menu tips"
			' Only captions listed here get the help picture, so a help caption changed in a
			' language routine must also be added here for the item to keep its picture.
			Case "&VLMenuPlus Help", "Ñïðàâêà VLÌåíþ", "VLMenuPlus Hilfe", "VLMenuPlus Aide", "VLMenuPlus Aiuto", "VLMenuPlus Ayuda"
				eventArgs.aMenuItem.Picture = ImageConverter.ImageToIPicture(VLMenuPlus1.GetDefaultPicture("Help"))
				' The picture back color depends on the current icon set; any other icon set
				' leaves PictureBackColor as it was.
				Select Case VLMenuPlus1.MenuIconSet
					Case vlMenu.vlMenuIconSet.vlOffice1, vlMenu.vlMenuIconSet.vlOffice2, vlMenu.vlMenuIconSet.vlOffice3
						' ToOle packs a color as 0x00BBGGRR, so Yellow (R 255, G 255, B 0) becomes
						' 0x0000FFFF = 65535 and Magenta becomes 0x00FF00FF = 16711935 before
						' conversion to UInt32.
						eventArgs.aMenuItem.PictureBackColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow))
					Case vlMenu.vlMenuIconSet.vlNone
						eventArgs.aMenuItem.PictureBackColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Magenta))
				End Select
		End Select
	End Sub
	''' <summary>
	''' Each of the four Fonts submenu items forwards with itself as sender, so for example
	''' _mnuFont_2 applies "Courier".
	''' </summary>
	Private Sub _mnuFont_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuFont_0.Click
		mnuFont_Click(sender, e)
	End Sub
	Private Sub _mnuFont_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuFont_1.Click
		mnuFont_Click(sender, e)
	End Sub
	Private Sub _mnuFont_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuFont_2.Click
		mnuFont_Click(sender, e)
	End Sub
	Private Sub _mnuFont_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuFont_3.Click
		mnuFont_Click(sender, e)
	End Sub
	''' <summary>
	''' Each style label passes the index it was given in the lblAction array in the designer.
	''' </summary>
	Private Sub _lblAction_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblAction_0.Click
		showDemoForm(0)
	End Sub
	Private Sub _lblAction_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblAction_1.Click
		showDemoForm(1)
	End Sub
	Private Sub _lblAction_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblAction_2.Click
		showDemoForm(2)
	End Sub
	Private Sub _lblAction_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblAction_3.Click
		showDemoForm(3)
	End Sub
	Private Sub _lblAction_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblAction_4.Click
		showDemoForm(4)
	End Sub
	Private Sub _lblAction_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblAction_5.Click
		showDemoForm(5)
	End Sub
	Private Sub _lblAction_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblAction_6.Click
		showDemoForm(6)
	End Sub
	''' <summary>
	''' Opens the sample form for a style index, 0 to 6, through each form's shared DefInstance.
	''' </summary>
	Private Sub showDemoForm(ByVal index As Integer)
		' The active child is closed before the new form is shown; an index outside 0 to 6 still
		' closes it but opens nothing.
		If Not ActiveMdiChild Is Nothing Then
			ActiveMdiChild.Close()
		End If
		Select Case index
			Case 0 'Office 2003 Style
				frm2003.DefInstance.Show()
			Case 1 'Windows XP Style
				frmXP.DefInstance.Show()
			Case 2 'Office 2000 Style
				frm2000.DefInstance.Show()
			Case 3 'Skyline Style
				frmSkyline.DefInstance.Show()
			Case 4 'Sunrise Style
				frmSunrise.DefInstance.Show()
			Case 5 'Snow flakes Style
				frmSnowflakes.DefInstance.Show()
			Case 6 'Customized Style
				frmCustomized.DefInstance.Show()
		End Select
	End Sub
	''' <summary>
	''' Fills a hatched box in the menu item's device context with a brush created for this call,
	''' then restores the DC's brush and deletes the created one.
	''' </summary>
	Private Sub DrawHatching(ByVal menuDC As Integer, ByVal bSelected As Boolean, ByVal cx As Integer, ByVal cy As Integer, ByVal nHatchingStyle As Integer)
		Dim hBrush As Integer
		Dim hPrevBrush As Integer
		Dim lRes As Integer
		
		' A selected item uses the highlighted text color so the preview matches its caption;
		' ToOle converts the color to the GDI layout.
		If bSelected Then
			hBrush = CreateHatchBrush(nHatchingStyle, System.Drawing.ColorTranslator.ToOle(VLMenuPlus1.HighlightedTextColor))
		Else
			hBrush = CreateHatchBrush(nHatchingStyle, System.Drawing.ColorTranslator.ToOle(VLMenuPlus1.TextColor))
		End If
		' Transparent background mode lets the menu background show between the hatch lines
		' instead of filling the gaps.
		lRes = SetBkMode(menuDC, TRANSPARENT)
		' The previous brush is kept so it can be reselected before the created brush is deleted,
		' because a GDI object should not be deleted while it is still selected into a DC.
		hPrevBrush = SelectObject(menuDC, hBrush)
		If VLMenuPlus1.CtlRightToLeft Then
			' The right-to-left case mirrors the box: with cx 72 and cy 18 it runs from x 2 to 50,
			' leaving cy + 4 pixels free at the right edge.
			lRes = Rectangle(menuDC, 2, cy / 6, cx - cy - 4, cy - cy / 6)
		Else
			' Left to right: with cx 72 and cy 18, x runs from 22 to 70 and y from 3 to 15; / is
			' floating division, so a cy not divisible by 6 gives fractional values that are
			' converted when passed. The outline uses whatever pen the DC holds.
			lRes = Rectangle(menuDC, cy + 4, cy / 6, cx - 2, cy - cy / 6)
		End If
		' Restore first, then delete, in that order.
		lRes = SelectObject(menuDC, hPrevBrush)
		lRes = DeleteObject(hBrush)
	End Sub
	''' <summary>
	''' Draws a horizontal sample line nPtSize points thick followed by the item's caption, using
	''' the same colors and mirroring as DrawHatching; cx affects only the caption rectangle.
	''' </summary>
	Private Sub DrawLines(ByVal aMenuItem As vlMenu.CMenuItem, ByVal menuDC As Integer, ByVal bSelected As Boolean, ByVal cx As Integer, ByVal cy As Integer, ByVal nPtSize As Single)
		Dim hPen As Integer, hPrevPen As Integer
		Dim lRes As Integer
		Dim lPrevColor As Integer
		Dim rc As RECT
		Dim pX As POINTAPI
		Dim lPenSize As Single
		' Converts the point size to vertical pixels; at 96 pixels per inch, 0.5, 1 and 2 pt
		' become about 0.67, 1.33 and 2.67 pixels.
		lPenSize = Microsoft.VisualBasic.Compatibility.VB6.Support.ToPixelsY(nPtSize, Microsoft.VisualBasic.Compatibility.VB6.ScaleMode.Points)
		If bSelected Then
			hPen = CreatePen(PS_SOLID, lPenSize, System.Drawing.ColorTranslator.ToOle(VLMenuPlus1.HighlightedTextColor))
		Else
			hPen = CreatePen(PS_SOLID, lPenSize, System.Drawing.ColorTranslator.ToOle(VLMenuPlus1.TextColor))
		End If
		' The created pen is selected only for the line, then reselected away and deleted before
		' the caption is drawn.
		hPrevPen = SelectObject(menuDC, hPen)
		If VLMenuPlus1.CtlRightToLeft Then
			' Right to left: the line runs from x 0 to 2 × (cy − 2), e.g. 0 to 32 for cy 18, at
			' mid-height cy / 2 = 9.
			lRes = MoveToEx(menuDC, 0, cy / 2, pX)
			lRes = LineTo(menuDC, 2 * (cy - 2), cy / 2)
		Else
			' Left to right: the line runs from cy + 4 to 3 × cy − 2, e.g. 22 to 52 for cy 18,
			' starting after a square as wide as the item is high.
			lRes = MoveToEx(menuDC, cy + 4, cy / 2, pX)
			lRes = LineTo(menuDC, 3 * cy - 2, cy / 2)
		End If
		lRes = SelectObject(menuDC, hPrevPen)
		lRes = DeleteObject(hPen)
		' Transparent mode draws the caption without an opaque box behind the text.
		lRes = SetBkMode(menuDC, TRANSPARENT)
		If bSelected Then
			' SetTextColor returns the prior color, which is put back after DrawText.
			lPrevColor = SetTextColor(menuDC, System.Drawing.ColorTranslator.ToOle(VLMenuPlus1.HighlightedTextColor))
		Else
			lPrevColor = SetTextColor(menuDC, System.Drawing.ColorTranslator.ToOle(VLMenuPlus1.TextColor))
		End If
		
		' The caption rectangle starts just past the line: left to right from 3 × cy to cx (54 to
		' 72 for cx 72, cy 18), right to left from 2 × cy − 2 to cx − cy (34 to 54).
		If VLMenuPlus1.CtlRightToLeft Then
			rc.Left_Renamed = 2 * cy - 2
			rc.Right_Renamed = cx - cy
		Else
			rc.Left_Renamed = 3 * cy
			rc.Right_Renamed = cx
		End If
		rc.Top = 0
		rc.Bottom = cy
		' DT_VCENTER takes effect only together with DT_SINGLELINE; the flags are separate bits,
		' so adding them gives the same value as Or-ing them.
		lRes = DrawText(menuDC, aMenuItem.Caption, Len(aMenuItem.Caption), rc, DT_SINGLELINE + DT_VCENTER + DT_LEFT)
		lRes = SetTextColor(menuDC, lPrevColor)
	End Sub
	
	''' <summary>
	''' Subclasses AxHost only to reach its protected shared picture-conversion helpers; its shared
	''' functions are called through the class name, so they need no instance.
	''' </summary>
	Class ImageConverter
        Inherits System.Windows.Forms.AxHost

		''' <summary>
		''' The AxHost constructor requires a class id string, which is passed on as given.
		''' </summary>
		Public Sub New()
			MyBase.New("59EE46BA-677D-4d20-BF10-8D8067CB8B33")
		End Sub
        ''' <summary>
        ''' Converts a .NET Image into a COM picture for the menu control's Picture property by
        ''' casting the object GetIPictureFromPicture returns to StdPicture.
        ''' </summary>
        Public Shared Function ImageToIPicture(ByVal Image As System.Drawing.Image) As stdole.StdPicture
            ImageToIPicture = CType(System.Windows.Forms.AxHost.GetIPictureFromPicture(Image), stdole.StdPicture)
        End Function
        ''' <summary>
        ''' Reverse conversion, from a COM picture back to a .NET Image.
        ''' </summary>
        Public Shared Function IPictureToImage(ByVal Image As stdole.StdPicture) As System.Drawing.Image
            IPictureToImage = System.Windows.Forms.AxHost.GetPictureFromIPicture(Image)
        End Function

    End Class
End Class
