Partial Friend Class frmDemoMDI
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents VLMenuPlus1 As AxvlMenu.AxVLMenuPlus
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public WithEvents lblWelcome As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents picHeaderBG As System.Windows.Forms.Panel
	Public WithEvents lblAction As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents mnuFileNew As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSep0 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileClose As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSep1 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSave As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSaveAs As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSep2 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFilePrintSetup As System.Windows.Forms.MenuItem
	Public WithEvents mnuFilePrint As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSep3 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileExit As System.Windows.Forms.MenuItem
	Public WithEvents mnuFile As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditUndo As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditRedo As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditSep0 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditCut As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditCopy As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditPaste As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditSep1 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditSelectAll As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditSep2 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditFind As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditReplace As System.Windows.Forms.MenuItem
	Public WithEvents mnuEdit As System.Windows.Forms.MenuItem
	Public WithEvents mnuEMail As System.Windows.Forms.MenuItem
	Public WithEvents mnuAddrBook As System.Windows.Forms.MenuItem
	Public WithEvents mnuMessagesSep0 As System.Windows.Forms.MenuItem
	Public WithEvents mnuSortAsc As System.Windows.Forms.MenuItem
	Public WithEvents mnuSortDesc As System.Windows.Forms.MenuItem
	Public WithEvents mnuMessageSort As System.Windows.Forms.MenuItem
	Public WithEvents mnuMessagesSep1 As System.Windows.Forms.MenuItem
	Public WithEvents mnuAttachment As System.Windows.Forms.MenuItem
	Public WithEvents mnuMessage As System.Windows.Forms.MenuItem
	Public WithEvents mnuLeft As System.Windows.Forms.MenuItem
	Public WithEvents mnuCenter As System.Windows.Forms.MenuItem
	Public WithEvents mnuRight As System.Windows.Forms.MenuItem
	Public WithEvents mnuFormatAlign As System.Windows.Forms.MenuItem
	Public WithEvents mnuFormatSep0 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFormatFont As System.Windows.Forms.MenuItem
	Public WithEvents mnuFormatSep1 As System.Windows.Forms.MenuItem
	Public WithEvents mnuBold As System.Windows.Forms.MenuItem
	Public WithEvents mnuItalic As System.Windows.Forms.MenuItem
	Public WithEvents mnuUnderLine As System.Windows.Forms.MenuItem
	Public WithEvents mnuFormatSep2 As System.Windows.Forms.MenuItem
	Public WithEvents mnuDate As System.Windows.Forms.MenuItem
	Public WithEvents mnuFormatSep3 As System.Windows.Forms.MenuItem
	Public WithEvents mnuSpelling As System.Windows.Forms.MenuItem
	Public WithEvents mnuFormat As System.Windows.Forms.MenuItem
	Public WithEvents mnuEnabled As System.Windows.Forms.MenuItem
	Public WithEvents mnuRightToLeft As System.Windows.Forms.MenuItem
	Public WithEvents imgLogo As System.Windows.Forms.PictureBox
	Public WithEvents mnuLangEnglish As System.Windows.Forms.MenuItem
	Public WithEvents mnuLangFrench As System.Windows.Forms.MenuItem
	Public WithEvents mnuLangGerman As System.Windows.Forms.MenuItem
	Friend WithEvents demoOptions As System.Windows.Forms.Panel
	Public WithEvents mnuLangItalian As System.Windows.Forms.MenuItem
	Public WithEvents mnuLangRussian As System.Windows.Forms.MenuItem
	Public WithEvents mnuLangSpanish As System.Windows.Forms.MenuItem
	Friend WithEvents versionPanel As System.Windows.Forms.StatusBarPanel
	Public WithEvents mnuLanguage As System.Windows.Forms.MenuItem
	Public WithEvents _mnuFont_0 As System.Windows.Forms.MenuItem
	Public WithEvents _mnuFont_1 As System.Windows.Forms.MenuItem
	Public WithEvents _mnuFont_2 As System.Windows.Forms.MenuItem
	Friend WithEvents helpPanel As System.Windows.Forms.StatusBarPanel
	Public WithEvents _mnuFont_3 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditFont As System.Windows.Forms.MenuItem
	Public WithEvents mnuHalfPt As System.Windows.Forms.MenuItem
	Friend WithEvents m_statusbar As System.Windows.Forms.StatusBar
	Public WithEvents mnuOnePt As System.Windows.Forms.MenuItem
	Public WithEvents mnuTwoPt As System.Windows.Forms.MenuItem
	Public WithEvents mnuLines As System.Windows.Forms.MenuItem
	Public WithEvents lblSite As System.Windows.Forms.Label
	Public WithEvents mnuBDiagonal As System.Windows.Forms.MenuItem
	Public WithEvents mnuFDiagonal As System.Windows.Forms.MenuItem
	Public WithEvents mnuCross As System.Windows.Forms.MenuItem
	Public WithEvents lblPurchase As System.Windows.Forms.Label
	Public WithEvents mnuDiagCross As System.Windows.Forms.MenuItem
	Public WithEvents mnuHorizontal As System.Windows.Forms.MenuItem
	Public WithEvents mnuVertical As System.Windows.Forms.MenuItem
	Public WithEvents _lblAction_6 As System.Windows.Forms.Label
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public WithEvents mnuHatching As System.Windows.Forms.MenuItem
	Public WithEvents mnuCustomDraw As System.Windows.Forms.MenuItem
	Public WithEvents _lblAction_5 As System.Windows.Forms.Label
	Public WithEvents mnuFeatures As System.Windows.Forms.MenuItem
	Public WithEvents mnuTooltipProperties As System.Windows.Forms.MenuItem
	Public WithEvents mnuTools As System.Windows.Forms.MenuItem
	Public WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
	Public WithEvents _lblAction_4 As System.Windows.Forms.Label
	Public WithEvents mnuVLMHelp As System.Windows.Forms.MenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Public WithEvents _lblAction_1 As System.Windows.Forms.Label
	Friend WithEvents mnuTrackMenu As System.Windows.Forms.ContextMenu
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents mnuTrackUndo As System.Windows.Forms.MenuItem
	Public WithEvents _lblAction_0 As System.Windows.Forms.Label
	Friend WithEvents mnuTrackRedo As System.Windows.Forms.MenuItem
	Friend WithEvents mnuTrackCut As System.Windows.Forms.MenuItem
	Friend WithEvents mnuTrackCopy As System.Windows.Forms.MenuItem
	Friend WithEvents mnuTrackPaste As System.Windows.Forms.MenuItem
	Public WithEvents _lblAction_2 As System.Windows.Forms.Label
	Public WithEvents frmLanguage As System.Windows.Forms.GroupBox
	Public WithEvents optRussian As System.Windows.Forms.RadioButton
	Public WithEvents optItalian As System.Windows.Forms.RadioButton
	Public WithEvents _lblAction_3 As System.Windows.Forms.Label
	Public WithEvents optGerman As System.Windows.Forms.RadioButton
	Public WithEvents optFrench As System.Windows.Forms.RadioButton
	Public WithEvents optEnglish As System.Windows.Forms.RadioButton
	Public WithEvents optSpanish As System.Windows.Forms.RadioButton
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDemoMDI))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.lblAction = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.helpPanel = New System.Windows.Forms.StatusBarPanel
		Me.versionPanel = New System.Windows.Forms.StatusBarPanel
		Me.m_statusbar = New System.Windows.Forms.StatusBar
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.mnuFile = New System.Windows.Forms.MenuItem
		Me.mnuFileNew = New System.Windows.Forms.MenuItem
		Me.mnuFileOpen = New System.Windows.Forms.MenuItem
		Me.mnuFileSep0 = New System.Windows.Forms.MenuItem
		Me.mnuFileClose = New System.Windows.Forms.MenuItem
		Me.mnuFileSep1 = New System.Windows.Forms.MenuItem
		Me.mnuFileSave = New System.Windows.Forms.MenuItem
		Me.mnuFileSaveAs = New System.Windows.Forms.MenuItem
		Me.mnuFileSep2 = New System.Windows.Forms.MenuItem
		Me.mnuFilePrintSetup = New System.Windows.Forms.MenuItem
		Me.mnuFilePrint = New System.Windows.Forms.MenuItem
		Me.mnuFileSep3 = New System.Windows.Forms.MenuItem
		Me.mnuFileExit = New System.Windows.Forms.MenuItem
		Me.mnuEdit = New System.Windows.Forms.MenuItem
		Me.mnuEditUndo = New System.Windows.Forms.MenuItem
		Me.mnuEditRedo = New System.Windows.Forms.MenuItem
		Me.mnuEditSep0 = New System.Windows.Forms.MenuItem
		Me.mnuEditCut = New System.Windows.Forms.MenuItem
		Me.mnuEditCopy = New System.Windows.Forms.MenuItem
		Me.mnuEditPaste = New System.Windows.Forms.MenuItem
		Me.mnuEditSep1 = New System.Windows.Forms.MenuItem
		Me.mnuEditSelectAll = New System.Windows.Forms.MenuItem
		Me.mnuEditSep2 = New System.Windows.Forms.MenuItem
		Me.mnuEditFind = New System.Windows.Forms.MenuItem
		Me.mnuEditReplace = New System.Windows.Forms.MenuItem
		Me.mnuMessage = New System.Windows.Forms.MenuItem
		Me.mnuEMail = New System.Windows.Forms.MenuItem
		Me.mnuAddrBook = New System.Windows.Forms.MenuItem
		Me.mnuMessagesSep0 = New System.Windows.Forms.MenuItem
		Me.mnuMessageSort = New System.Windows.Forms.MenuItem
		Me.mnuSortAsc = New System.Windows.Forms.MenuItem
		Me.mnuSortDesc = New System.Windows.Forms.MenuItem
		Me.mnuMessagesSep1 = New System.Windows.Forms.MenuItem
		Me.mnuAttachment = New System.Windows.Forms.MenuItem
		Me.mnuFormat = New System.Windows.Forms.MenuItem
		Me.mnuFormatAlign = New System.Windows.Forms.MenuItem
		Me.mnuLeft = New System.Windows.Forms.MenuItem
		Me.mnuCenter = New System.Windows.Forms.MenuItem
		Me.mnuRight = New System.Windows.Forms.MenuItem
		Me.mnuFormatSep0 = New System.Windows.Forms.MenuItem
		Me.mnuFormatFont = New System.Windows.Forms.MenuItem
		Me.mnuFormatSep1 = New System.Windows.Forms.MenuItem
		Me.mnuBold = New System.Windows.Forms.MenuItem
		Me.mnuItalic = New System.Windows.Forms.MenuItem
		Me.mnuUnderLine = New System.Windows.Forms.MenuItem
		Me.mnuFormatSep2 = New System.Windows.Forms.MenuItem
		Me.mnuDate = New System.Windows.Forms.MenuItem
		Me.mnuFormatSep3 = New System.Windows.Forms.MenuItem
		Me.mnuSpelling = New System.Windows.Forms.MenuItem
		Me.mnuFeatures = New System.Windows.Forms.MenuItem
		Me.mnuEnabled = New System.Windows.Forms.MenuItem
		Me.mnuRightToLeft = New System.Windows.Forms.MenuItem
		Me.mnuLanguage = New System.Windows.Forms.MenuItem
		Me.mnuLangEnglish = New System.Windows.Forms.MenuItem
		Me.mnuLangFrench = New System.Windows.Forms.MenuItem
		Me.mnuLangGerman = New System.Windows.Forms.MenuItem
		Me.mnuLangItalian = New System.Windows.Forms.MenuItem
		Me.mnuLangRussian = New System.Windows.Forms.MenuItem
		Me.mnuLangSpanish = New System.Windows.Forms.MenuItem
		Me.mnuEditFont = New System.Windows.Forms.MenuItem
		Me._mnuFont_0 = New System.Windows.Forms.MenuItem
		Me._mnuFont_1 = New System.Windows.Forms.MenuItem
		Me._mnuFont_2 = New System.Windows.Forms.MenuItem
		Me._mnuFont_3 = New System.Windows.Forms.MenuItem
		Me.mnuCustomDraw = New System.Windows.Forms.MenuItem
		Me.mnuLines = New System.Windows.Forms.MenuItem
		Me.mnuOnePt = New System.Windows.Forms.MenuItem
		Me.mnuHalfPt = New System.Windows.Forms.MenuItem
		Me.mnuTwoPt = New System.Windows.Forms.MenuItem
		Me.mnuHatching = New System.Windows.Forms.MenuItem
		Me.mnuBDiagonal = New System.Windows.Forms.MenuItem
		Me.mnuFDiagonal = New System.Windows.Forms.MenuItem
		Me.mnuCross = New System.Windows.Forms.MenuItem
		Me.mnuDiagCross = New System.Windows.Forms.MenuItem
		Me.mnuHorizontal = New System.Windows.Forms.MenuItem
		Me.mnuVertical = New System.Windows.Forms.MenuItem
		Me.mnuTools = New System.Windows.Forms.MenuItem
		Me.mnuTooltipProperties = New System.Windows.Forms.MenuItem
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
		Me.mnuVLMHelp = New System.Windows.Forms.MenuItem
		Me.mnuTrackMenu = New System.Windows.Forms.ContextMenu
		Me.mnuTrackUndo = New System.Windows.Forms.MenuItem
		Me.mnuTrackRedo = New System.Windows.Forms.MenuItem
		Me.MenuItem3 = New System.Windows.Forms.MenuItem
		Me.mnuTrackCut = New System.Windows.Forms.MenuItem
		Me.mnuTrackCopy = New System.Windows.Forms.MenuItem
		Me.mnuTrackPaste = New System.Windows.Forms.MenuItem
		Me.VLMenuPlus1 = New AxvlMenu.AxVLMenuPlus
		Me.imgLogo = New System.Windows.Forms.PictureBox
		Me.demoOptions = New System.Windows.Forms.Panel
		Me.frmLanguage = New System.Windows.Forms.GroupBox
		Me.optRussian = New System.Windows.Forms.RadioButton
		Me.optItalian = New System.Windows.Forms.RadioButton
		Me.optGerman = New System.Windows.Forms.RadioButton
		Me.optFrench = New System.Windows.Forms.RadioButton
		Me.optEnglish = New System.Windows.Forms.RadioButton
		Me.optSpanish = New System.Windows.Forms.RadioButton
		Me.lblSite = New System.Windows.Forms.Label
		Me.lblPurchase = New System.Windows.Forms.Label
		Me.lblWelcome = New System.Windows.Forms.Label
		Me.lblMessage = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.picHeaderBG = New System.Windows.Forms.Panel
		Me._lblAction_0 = New System.Windows.Forms.Label
		Me._lblAction_1 = New System.Windows.Forms.Label
		Me._lblAction_2 = New System.Windows.Forms.Label
		Me._lblAction_3 = New System.Windows.Forms.Label
		Me._lblAction_4 = New System.Windows.Forms.Label
		Me._lblAction_5 = New System.Windows.Forms.Label
		Me._lblAction_6 = New System.Windows.Forms.Label
		CType(Me.lblAction, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.helpPanel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.versionPanel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VLMenuPlus1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.demoOptions.SuspendLayout()
		Me.frmLanguage.SuspendLayout()
		Me.SuspendLayout()
		'
		'helpPanel
		'
		Me.helpPanel.Icon = CType(resources.GetObject("helpPanel.Icon"), System.Drawing.Icon)
		Me.helpPanel.MinWidth = 50
		Me.helpPanel.Width = 434
		'
		'versionPanel
		'
		Me.versionPanel.Icon = CType(resources.GetObject("versionPanel.Icon"), System.Drawing.Icon)
		Me.versionPanel.MinWidth = 50
		Me.versionPanel.Width = 156
		'
		'm_statusbar
		'
		Me.m_statusbar.Location = New System.Drawing.Point(0, 339)
		Me.m_statusbar.Name = "m_statusbar"
		Me.m_statusbar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.helpPanel, Me.versionPanel})
		Me.m_statusbar.ShowPanels = True
		Me.m_statusbar.Size = New System.Drawing.Size(640, 16)
		Me.m_statusbar.SizingGrip = False
		Me.m_statusbar.TabIndex = 6
		Me.ToolTip1.SetToolTip(Me.m_statusbar, "Application Status")
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit, Me.mnuMessage, Me.mnuFormat, Me.mnuFeatures, Me.mnuLanguage, Me.mnuEditFont, Me.mnuCustomDraw, Me.mnuLines, Me.mnuHatching, Me.mnuTools, Me.mnuHelp})
		'
		'mnuFile
		'
		Me.mnuFile.Index = 0
		Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileSep0, Me.mnuFileClose, Me.mnuFileSep1, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuFileSep2, Me.mnuFilePrintSetup, Me.mnuFilePrint, Me.mnuFileSep3, Me.mnuFileExit})
		Me.mnuFile.Text = "&File"
		'
		'mnuFileNew
		'
		Me.mnuFileNew.Index = 0
		Me.mnuFileNew.Text = "&New"
		'
		'mnuFileOpen
		'
		Me.mnuFileOpen.Index = 1
		Me.mnuFileOpen.Text = "&Open"
		'
		'mnuFileSep0
		'
		Me.mnuFileSep0.Index = 2
		Me.mnuFileSep0.Text = "-"
		'
		'mnuFileClose
		'
		Me.mnuFileClose.Index = 3
		Me.mnuFileClose.Text = "&Close"
		'
		'mnuFileSep1
		'
		Me.mnuFileSep1.Index = 4
		Me.mnuFileSep1.Text = "-"
		'
		'mnuFileSave
		'
		Me.mnuFileSave.Index = 5
		Me.mnuFileSave.Text = "&Save"
		'
		'mnuFileSaveAs
		'
		Me.mnuFileSaveAs.Index = 6
		Me.mnuFileSaveAs.Text = "Save &As"
		'
		'mnuFileSep2
		'
		Me.mnuFileSep2.Index = 7
		Me.mnuFileSep2.Text = "-"
		'
		'mnuFilePrintSetup
		'
		Me.mnuFilePrintSetup.Index = 8
		Me.mnuFilePrintSetup.Text = "Print Set&up"
		'
		'mnuFilePrint
		'
		Me.mnuFilePrint.Index = 9
		Me.mnuFilePrint.Text = "&Print"
		'
		'mnuFileSep3
		'
		Me.mnuFileSep3.Index = 10
		Me.mnuFileSep3.Text = "-"
		'
		'mnuFileExit
		'
		Me.mnuFileExit.Index = 11
		Me.mnuFileExit.Text = "E&xit"
		'
		'mnuEdit
		'
		Me.mnuEdit.Index = 1
		Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditUndo, Me.mnuEditRedo, Me.mnuEditSep0, Me.mnuEditCut, Me.mnuEditCopy, Me.mnuEditPaste, Me.mnuEditSep1, Me.mnuEditSelectAll, Me.mnuEditSep2, Me.mnuEditFind, Me.mnuEditReplace})
		Me.mnuEdit.Text = "&Edit"
		'
		'mnuEditUndo
		'
		Me.mnuEditUndo.Index = 0
		Me.mnuEditUndo.Text = "&Undo"
		'
		'mnuEditRedo
		'
		Me.mnuEditRedo.Index = 1
		Me.mnuEditRedo.Text = "&Redo"
		'
		'mnuEditSep0
		'
		Me.mnuEditSep0.Index = 2
		Me.mnuEditSep0.Text = "-"
		'
		'mnuEditCut
		'
		Me.mnuEditCut.Index = 3
		Me.mnuEditCut.Text = "Cu&t"
		'
		'mnuEditCopy
		'
		Me.mnuEditCopy.Index = 4
		Me.mnuEditCopy.Text = "Co&py"
		'
		'mnuEditPaste
		'
		Me.mnuEditPaste.Index = 5
		Me.mnuEditPaste.Text = "&Paste"
		'
		'mnuEditSep1
		'
		Me.mnuEditSep1.Index = 6
		Me.mnuEditSep1.Text = "-"
		'
		'mnuEditSelectAll
		'
		Me.mnuEditSelectAll.Index = 7
		Me.mnuEditSelectAll.Text = "Select A&ll"
		'
		'mnuEditSep2
		'
		Me.mnuEditSep2.Index = 8
		Me.mnuEditSep2.Text = "-"
		'
		'mnuEditFind
		'
		Me.mnuEditFind.Index = 9
		Me.mnuEditFind.Text = "&Find"
		'
		'mnuEditReplace
		'
		Me.mnuEditReplace.Index = 10
		Me.mnuEditReplace.Text = "&Replace"
		'
		'mnuMessage
		'
		Me.mnuMessage.Index = 2
		Me.mnuMessage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEMail, Me.mnuAddrBook, Me.mnuMessagesSep0, Me.mnuMessageSort, Me.mnuMessagesSep1, Me.mnuAttachment})
		Me.mnuMessage.Text = "&Message"
		'
		'mnuEMail
		'
		Me.mnuEMail.Index = 0
		Me.mnuEMail.Text = "&Mail"
		'
		'mnuAddrBook
		'
		Me.mnuAddrBook.Index = 1
		Me.mnuAddrBook.Text = "&Address Book"
		'
		'mnuMessagesSep0
		'
		Me.mnuMessagesSep0.Index = 2
		Me.mnuMessagesSep0.Text = "-"
		'
		'mnuMessageSort
		'
		Me.mnuMessageSort.Index = 3
		Me.mnuMessageSort.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSortAsc, Me.mnuSortDesc})
		Me.mnuMessageSort.Text = "&Sort"
		'
		'mnuSortAsc
		'
		Me.mnuSortAsc.Index = 0
		Me.mnuSortAsc.Text = "&Ascending"
		'
		'mnuSortDesc
		'
		Me.mnuSortDesc.Index = 1
		Me.mnuSortDesc.Text = "&Descending"
		'
		'mnuMessagesSep1
		'
		Me.mnuMessagesSep1.Index = 4
		Me.mnuMessagesSep1.Text = "-"
		'
		'mnuAttachment
		'
		Me.mnuAttachment.Index = 5
		Me.mnuAttachment.Text = "A&ttachment"
		'
		'mnuFormat
		'
		Me.mnuFormat.Index = 3
		Me.mnuFormat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFormatAlign, Me.mnuFormatSep0, Me.mnuFormatFont, Me.mnuFormatSep1, Me.mnuBold, Me.mnuItalic, Me.mnuUnderLine, Me.mnuFormatSep2, Me.mnuDate, Me.mnuFormatSep3, Me.mnuSpelling})
		Me.mnuFormat.Text = "Forma&t"
		'
		'mnuFormatAlign
		'
		Me.mnuFormatAlign.Index = 0
		Me.mnuFormatAlign.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLeft, Me.mnuCenter, Me.mnuRight})
		Me.mnuFormatAlign.Text = "&Align"
		'
		'mnuLeft
		'
		Me.mnuLeft.Index = 0
		Me.mnuLeft.Text = "&Left"
		'
		'mnuCenter
		'
		Me.mnuCenter.Index = 1
		Me.mnuCenter.Text = "&Center"
		'
		'mnuRight
		'
		Me.mnuRight.Index = 2
		Me.mnuRight.Text = "&Right"
		'
		'mnuFormatSep0
		'
		Me.mnuFormatSep0.Index = 1
		Me.mnuFormatSep0.Text = "-"
		'
		'mnuFormatFont
		'
		Me.mnuFormatFont.Index = 2
		Me.mnuFormatFont.Text = "&Font"
		'
		'mnuFormatSep1
		'
		Me.mnuFormatSep1.Index = 3
		Me.mnuFormatSep1.Text = "-"
		'
		'mnuBold
		'
		Me.mnuBold.Index = 4
		Me.mnuBold.Text = "&Bold"
		'
		'mnuItalic
		'
		Me.mnuItalic.Index = 5
		Me.mnuItalic.Text = "&Italic"
		'
		'mnuUnderLine
		'
		Me.mnuUnderLine.Index = 6
		Me.mnuUnderLine.Text = "&Underline"
		'
		'mnuFormatSep2
		'
		Me.mnuFormatSep2.Index = 7
		Me.mnuFormatSep2.Text = "-"
		'
		'mnuDate
		'
		Me.mnuDate.Index = 8
		Me.mnuDate.Text = "&Date"
		'
		'mnuFormatSep3
		'
		Me.mnuFormatSep3.Index = 9
		Me.mnuFormatSep3.Text = "-"
		'
		'mnuSpelling
		'
		Me.mnuSpelling.Index = 10
		Me.mnuSpelling.Text = "&Spelling"
		'
		'mnuFeatures
		'
		Me.mnuFeatures.Index = 4
		Me.mnuFeatures.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnabled, Me.mnuRightToLeft})
		Me.mnuFeatures.Text = "Featu&res"
		'
		'mnuEnabled
		'
		Me.mnuEnabled.Checked = True
		Me.mnuEnabled.Index = 0
		Me.mnuEnabled.Text = "&Enabled"
		'
		'mnuRightToLeft
		'
		Me.mnuRightToLeft.Index = 1
		Me.mnuRightToLeft.Text = "&Right to Left"
		'
		'mnuLanguage
		'
		Me.mnuLanguage.Index = 5
		Me.mnuLanguage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLangEnglish, Me.mnuLangFrench, Me.mnuLangGerman, Me.mnuLangItalian, Me.mnuLangRussian, Me.mnuLangSpanish})
		Me.mnuLanguage.Text = "&Language"
		'
		'mnuLangEnglish
		'
		Me.mnuLangEnglish.Index = 0
		Me.mnuLangEnglish.RadioCheck = True
		Me.mnuLangEnglish.Text = "&English"
		'
		'mnuLangFrench
		'
		Me.mnuLangFrench.Index = 1
		Me.mnuLangFrench.RadioCheck = True
		Me.mnuLangFrench.Text = "&French"
		'
		'mnuLangGerman
		'
		Me.mnuLangGerman.Index = 2
		Me.mnuLangGerman.RadioCheck = True
		Me.mnuLangGerman.Text = "&German"
		'
		'mnuLangItalian
		'
		Me.mnuLangItalian.Index = 3
		Me.mnuLangItalian.RadioCheck = True
		Me.mnuLangItalian.Text = "&Italian"
		'
		'mnuLangRussian
		'
		Me.mnuLangRussian.Index = 4
		Me.mnuLangRussian.RadioCheck = True
		Me.mnuLangRussian.Text = "&Russian"
		'
		'mnuLangSpanish
		'
		Me.mnuLangSpanish.Index = 5
		Me.mnuLangSpanish.RadioCheck = True
		Me.mnuLangSpanish.Text = "&Spanish"
		'
		'mnuEditFont
		'
		Me.mnuEditFont.Index = 6
		Me.mnuEditFont.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me._mnuFont_0, Me._mnuFont_1, Me._mnuFont_2, Me._mnuFont_3})
		Me.mnuEditFont.Text = "&Fonts"
		'
		'_mnuFont_0
		'
		Me._mnuFont_0.Index = 0
		Me._mnuFont_0.RadioCheck = True
		Me._mnuFont_0.Text = "MS Sans Serif"
		'
		'_mnuFont_1
		'
		Me._mnuFont_1.Index = 1
		Me._mnuFont_1.RadioCheck = True
		Me._mnuFont_1.Text = "Times New Roman"
		'
		'_mnuFont_2
		'
		Me._mnuFont_2.Index = 2
		Me._mnuFont_2.RadioCheck = True
		Me._mnuFont_2.Text = "Courier"
		'
		'_mnuFont_3
		'
		Me._mnuFont_3.Index = 3
		Me._mnuFont_3.RadioCheck = True
		Me._mnuFont_3.Text = "Courier New"
		'
		'mnuCustomDraw
		'
		Me.mnuCustomDraw.Index = 7
		Me.mnuCustomDraw.Text = "&Custom Draw"
		'
		'mnuLines
		'
		Me.mnuLines.Index = 8
		Me.mnuLines.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOnePt, Me.mnuHalfPt, Me.mnuTwoPt})
		Me.mnuLines.Text = "&Lines"
		'
		'mnuOnePt
		'
		Me.mnuOnePt.Index = 0
		Me.mnuOnePt.Text = "1 pt"
		'
		'mnuHalfPt
		'
		Me.mnuHalfPt.Index = 1
		Me.mnuHalfPt.Text = "½ pt"
		'
		'mnuTwoPt
		'
		Me.mnuTwoPt.Index = 2
		Me.mnuTwoPt.Text = "2 pts"
		'
		'mnuHatching
		'
		Me.mnuHatching.Index = 9
		Me.mnuHatching.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBDiagonal, Me.mnuFDiagonal, Me.mnuCross, Me.mnuDiagCross, Me.mnuHorizontal, Me.mnuVertical})
		Me.mnuHatching.Text = "&Hatching"
		'
		'mnuBDiagonal
		'
		Me.mnuBDiagonal.Index = 0
		Me.mnuBDiagonal.Text = "Diagonal (Upward)"
		'
		'mnuFDiagonal
		'
		Me.mnuFDiagonal.Index = 1
		Me.mnuFDiagonal.Text = "Diagonal (Downward)"
		'
		'mnuCross
		'
		Me.mnuCross.Index = 2
		Me.mnuCross.Text = "Cross"
		'
		'mnuDiagCross
		'
		Me.mnuDiagCross.Index = 3
		Me.mnuDiagCross.Text = "Diagonal Cross"
		'
		'mnuHorizontal
		'
		Me.mnuHorizontal.Index = 4
		Me.mnuHorizontal.Text = "Horizontal"
		'
		'mnuVertical
		'
		Me.mnuVertical.Index = 5
		Me.mnuVertical.Text = "Vertical"
		'
		'mnuTools
		'
		Me.mnuTools.Index = 10
		Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTooltipProperties})
		Me.mnuTools.Text = "&Tools"
		'
		'mnuTooltipProperties
		'
		Me.mnuTooltipProperties.Index = 0
		Me.mnuTooltipProperties.Text = "Tooltip &Properties..."
		'
		'mnuHelp
		'
		Me.mnuHelp.Index = 11
		Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpAbout, Me.mnuVLMHelp})
		Me.mnuHelp.Text = "&Help"
		'
		'mnuHelpAbout
		'
		Me.mnuHelpAbout.Index = 0
		Me.mnuHelpAbout.Text = "&About"
		Me.mnuHelpAbout.Visible = False
		'
		'mnuVLMHelp
		'
		Me.mnuVLMHelp.Index = 1
		Me.mnuVLMHelp.Text = "&VLMenuPlus Help"
		'
		'mnuTrackMenu
		'
		Me.mnuTrackMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTrackUndo, Me.mnuTrackRedo, Me.MenuItem3, Me.mnuTrackCut, Me.mnuTrackCopy, Me.mnuTrackPaste})
		'
		'mnuTrackUndo
		'
		Me.mnuTrackUndo.Index = 0
		Me.mnuTrackUndo.Text = "&Undo"
		'
		'mnuTrackRedo
		'
		Me.mnuTrackRedo.Index = 1
		Me.mnuTrackRedo.Text = "&Redo"
		'
		'MenuItem3
		'
		Me.MenuItem3.Index = 2
		Me.MenuItem3.Text = "-"
		'
		'mnuTrackCut
		'
		Me.mnuTrackCut.Index = 3
		Me.mnuTrackCut.Text = "Cu&t"
		'
		'mnuTrackCopy
		'
		Me.mnuTrackCopy.Index = 4
		Me.mnuTrackCopy.Text = "Co&py"
		'
		'mnuTrackPaste
		'
		Me.mnuTrackPaste.Index = 5
		Me.mnuTrackPaste.Text = "&Paste"
		'
		'VLMenuPlus1
		'
		Me.VLMenuPlus1.Enabled = True
		Me.VLMenuPlus1.Location = New System.Drawing.Point(572, 169)
		Me.VLMenuPlus1.Name = "VLMenuPlus1"
		Me.VLMenuPlus1.OcxState = CType(resources.GetObject("VLMenuPlus1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.VLMenuPlus1.Size = New System.Drawing.Size(32, 32)
		Me.VLMenuPlus1.TabIndex = 4
		Me.ToolTip1.SetToolTip(Me.VLMenuPlus1, "Menu Enhancer")
		Me.VLMenuPlus1.Visible = True
		'
		'imgLogo
		'
		Me.imgLogo.BackColor = System.Drawing.Color.Transparent
		Me.imgLogo.Image = CType(resources.GetObject("imgLogo.Image"), System.Drawing.Image)
		Me.imgLogo.Location = New System.Drawing.Point(524, 269)
		Me.imgLogo.Name = "imgLogo"
		Me.imgLogo.Size = New System.Drawing.Size(104, 54)
		Me.imgLogo.TabIndex = 5
		Me.imgLogo.TabStop = False
		'
		'demoOptions
		'
		Me.demoOptions.BackColor = System.Drawing.SystemColors.Window
		Me.demoOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.demoOptions.Controls.AddRange(New System.Windows.Forms.Control() {Me.frmLanguage, Me.lblSite, Me.lblPurchase, Me.lblWelcome, Me.lblMessage, Me.Label1, Me.picHeaderBG, Me._lblAction_0, Me._lblAction_1, Me._lblAction_2, Me._lblAction_3, Me._lblAction_4, Me._lblAction_5, Me._lblAction_6})
		Me.demoOptions.Location = New System.Drawing.Point(0, 0)
		Me.demoOptions.Name = "demoOptions"
		Me.demoOptions.Size = New System.Drawing.Size(132, 340)
		Me.demoOptions.TabIndex = 4
		'
		'frmLanguage
		'
		Me.frmLanguage.Controls.AddRange(New System.Windows.Forms.Control() {Me.optRussian, Me.optItalian, Me.optGerman, Me.optFrench, Me.optEnglish, Me.optSpanish})
		Me.frmLanguage.Enabled = False
		Me.frmLanguage.Location = New System.Drawing.Point(0, 231)
		Me.frmLanguage.Name = "frmLanguage"
		Me.frmLanguage.Size = New System.Drawing.Size(132, 110)
		Me.frmLanguage.TabIndex = 11
		Me.frmLanguage.TabStop = False
		Me.frmLanguage.Text = "Language"
		'
		'optRussian
		'
		Me.optRussian.Location = New System.Drawing.Point(14, 72)
		Me.optRussian.Name = "optRussian"
		Me.optRussian.Size = New System.Drawing.Size(88, 16)
		Me.optRussian.TabIndex = 10
		Me.optRussian.Text = "Russian"
		'
		'optItalian
		'
		Me.optItalian.Enabled = False
		Me.optItalian.Location = New System.Drawing.Point(14, 56)
		Me.optItalian.Name = "optItalian"
		Me.optItalian.Size = New System.Drawing.Size(88, 16)
		Me.optItalian.TabIndex = 9
		Me.optItalian.Text = "Italian"
		'
		'optGerman
		'
		Me.optGerman.Location = New System.Drawing.Point(14, 24)
		Me.optGerman.Name = "optGerman"
		Me.optGerman.Size = New System.Drawing.Size(88, 16)
		Me.optGerman.TabIndex = 7
		Me.optGerman.Text = "German"
		'
		'optFrench
		'
		Me.optFrench.Location = New System.Drawing.Point(14, 40)
		Me.optFrench.Name = "optFrench"
		Me.optFrench.Size = New System.Drawing.Size(88, 16)
		Me.optFrench.TabIndex = 8
		Me.optFrench.Text = "French"
		'
		'optEnglish
		'
		Me.optEnglish.Checked = True
		Me.optEnglish.Location = New System.Drawing.Point(14, 8)
		Me.optEnglish.Name = "optEnglish"
		Me.optEnglish.Size = New System.Drawing.Size(88, 16)
		Me.optEnglish.TabIndex = 6
		Me.optEnglish.TabStop = True
		Me.optEnglish.Text = "English"
		'
		'optSpanish
		'
		Me.optSpanish.Location = New System.Drawing.Point(14, 88)
		Me.optSpanish.Name = "optSpanish"
		Me.optSpanish.Size = New System.Drawing.Size(88, 16)
		Me.optSpanish.TabIndex = 5
		Me.optSpanish.Text = "Spanish"
		'
		'lblSite
		'
		Me.lblSite.BackColor = System.Drawing.SystemColors.Window
		Me.lblSite.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblSite.ForeColor = System.Drawing.Color.Blue
		Me.lblSite.Location = New System.Drawing.Point(11, 207)
		Me.lblSite.Name = "lblSite"
		Me.lblSite.Size = New System.Drawing.Size(106, 16)
		Me.lblSite.TabIndex = 13
		Me.lblSite.Text = "Visit our web-site!"
		'
		'lblPurchase
		'
		Me.lblPurchase.BackColor = System.Drawing.SystemColors.Window
		Me.lblPurchase.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblPurchase.ForeColor = System.Drawing.Color.Blue
		Me.lblPurchase.Location = New System.Drawing.Point(11, 191)
		Me.lblPurchase.Name = "lblPurchase"
		Me.lblPurchase.Size = New System.Drawing.Size(106, 16)
		Me.lblPurchase.TabIndex = 12
		Me.lblPurchase.Text = "Buy VLMenuPlus!"
		'
		'lblWelcome
		'
		Me.lblWelcome.BackColor = System.Drawing.SystemColors.Window
		Me.lblWelcome.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me.lblWelcome.Location = New System.Drawing.Point(139, 39)
		Me.lblWelcome.Name = "lblWelcome"
		Me.lblWelcome.Size = New System.Drawing.Size(360, 120)
		Me.lblWelcome.TabIndex = 8
		Me.lblWelcome.Text = "WELCOME TO VLMENUPLUS VER 5.0 DEMONSTRATION APPLICATION. HERE WE DEMONSTRATE FEAT" & _
		"URES AND CAPABILITIES OF VLMENUPLUS. FULL SOURCE CODE OF THIS APPLICATION IS INC" & _
		"LUDED WITH THE PRODUCT SETUP."
		'
		'lblMessage
		'
		Me.lblMessage.BackColor = System.Drawing.SystemColors.Window
		Me.lblMessage.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular)
		Me.lblMessage.Location = New System.Drawing.Point(139, 177)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.Size = New System.Drawing.Size(480, 88)
		Me.lblMessage.TabIndex = 7
		Me.lblMessage.Text = "IN THE SOURCE CODE OF THIS APPLICATION, YOU WILL NOT FIND MUCH CODE TO GET THESE V" & _
		"ISUAL STYLES FOR MENUS. ALL THE VISUAL STYLES CAN BE SPECIFIED AT DESIGN TIME. V" & _
		"LMENUPLUS IS A DROP-IN MENU ENHANCER, THIS MEANS THERE IS NO CHANGE IN THE WAY Y" & _
		"OU HAVE BEEN PROGRAMMING MENUS."
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(139, 159)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(272, 16)
		Me.Label1.TabIndex = 10
		Me.Label1.Text = "In the source code of this application..."
		'
		'picHeaderBG
		'
		Me.picHeaderBG.BackColor = System.Drawing.Color.Honeydew
		Me.picHeaderBG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picHeaderBG.Location = New System.Drawing.Point(-1, -1)
		Me.picHeaderBG.Name = "picHeaderBG"
		Me.picHeaderBG.Size = New System.Drawing.Size(134, 16)
		Me.picHeaderBG.TabIndex = 4
		'
		'_lblAction_0
		'
		Me._lblAction_0.BackColor = System.Drawing.SystemColors.ControlDark
		Me._lblAction_0.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me._lblAction_0.Location = New System.Drawing.Point(0, 0)
		Me._lblAction_0.Name = "_lblAction_0"
		Me._lblAction_0.Size = New System.Drawing.Size(132, 16)
		Me.lblAction.SetIndex(Me._lblAction_0, CType(0, Short))
		Me._lblAction_0.TabIndex = 0
		Me._lblAction_0.Tag = "0"
		Me._lblAction_0.Text = "Microsoft Office 2003"
		Me._lblAction_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_lblAction_1
		'
		Me._lblAction_1.BackColor = System.Drawing.SystemColors.ControlDark
		Me._lblAction_1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me._lblAction_1.Location = New System.Drawing.Point(0, 25)
		Me._lblAction_1.Name = "_lblAction_1"
		Me._lblAction_1.Size = New System.Drawing.Size(132, 16)
		Me.lblAction.SetIndex(Me._lblAction_1, CType(1, Short))
		Me._lblAction_1.TabIndex = 1
		Me._lblAction_1.Tag = "0"
		Me._lblAction_1.Text = "Windows XP style"
		Me._lblAction_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_lblAction_2
		'
		Me._lblAction_2.BackColor = System.Drawing.SystemColors.ControlDark
		Me._lblAction_2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me._lblAction_2.Location = New System.Drawing.Point(0, 50)
		Me._lblAction_2.Name = "_lblAction_2"
		Me._lblAction_2.Size = New System.Drawing.Size(132, 16)
		Me.lblAction.SetIndex(Me._lblAction_2, CType(2, Short))
		Me._lblAction_2.TabIndex = 2
		Me._lblAction_2.Tag = "0"
		Me._lblAction_2.Text = "Office 2000 style"
		Me._lblAction_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_lblAction_3
		'
		Me._lblAction_3.BackColor = System.Drawing.SystemColors.ControlDark
		Me._lblAction_3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me._lblAction_3.Location = New System.Drawing.Point(0, 75)
		Me._lblAction_3.Name = "_lblAction_3"
		Me._lblAction_3.Size = New System.Drawing.Size(132, 16)
		Me.lblAction.SetIndex(Me._lblAction_3, CType(3, Short))
		Me._lblAction_3.TabIndex = 3
		Me._lblAction_3.Tag = "0"
		Me._lblAction_3.Text = "Skyline style"
		Me._lblAction_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_lblAction_4
		'
		Me._lblAction_4.BackColor = System.Drawing.SystemColors.ControlDark
		Me._lblAction_4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me._lblAction_4.Location = New System.Drawing.Point(0, 100)
		Me._lblAction_4.Name = "_lblAction_4"
		Me._lblAction_4.Size = New System.Drawing.Size(132, 16)
		Me.lblAction.SetIndex(Me._lblAction_4, CType(4, Short))
		Me._lblAction_4.TabIndex = 4
		Me._lblAction_4.Tag = "0"
		Me._lblAction_4.Text = "Sunrise style"
		Me._lblAction_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_lblAction_5
		'
		Me._lblAction_5.BackColor = System.Drawing.SystemColors.ControlDark
		Me._lblAction_5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me._lblAction_5.Location = New System.Drawing.Point(0, 125)
		Me._lblAction_5.Name = "_lblAction_5"
		Me._lblAction_5.Size = New System.Drawing.Size(132, 16)
		Me.lblAction.SetIndex(Me._lblAction_5, CType(5, Short))
		Me._lblAction_5.TabIndex = 5
		Me._lblAction_5.Tag = "0"
		Me._lblAction_5.Text = "Snow flakes"
		Me._lblAction_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_lblAction_6
		'
		Me._lblAction_6.BackColor = System.Drawing.SystemColors.ControlDark
		Me._lblAction_6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
		Me._lblAction_6.Location = New System.Drawing.Point(0, 150)
		Me._lblAction_6.Name = "_lblAction_6"
		Me._lblAction_6.Size = New System.Drawing.Size(132, 16)
		Me.lblAction.SetIndex(Me._lblAction_6, CType(6, Short))
		Me._lblAction_6.TabIndex = 6
		Me._lblAction_6.Tag = "0"
		Me._lblAction_6.Text = "Customized style"
		Me._lblAction_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'frmDemoMDI
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.ClientSize = New System.Drawing.Size(640, 355)
		Me.Controls.Add(Me.imgLogo)
		Me.Controls.Add(Me.VLMenuPlus1)
		Me.Controls.Add(Me.demoOptions)
		Me.Controls.Add(Me.m_statusbar)
		Me.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular)
		Me.IsMdiContainer = True
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.MinimizeBox = False
		Me.Name = "frmDemoMDI"
		Me.Text = "VLMenuPlus Ver. 5.0 Menu Enhancer Demo Application"
		CType(Me.lblAction, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.helpPanel, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.versionPanel, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VLMenuPlus1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.demoOptions.ResumeLayout(False)
		Me.frmLanguage.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
