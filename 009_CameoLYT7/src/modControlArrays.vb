' Keeps module-wide references to controls on the help, layout setup, layout edit and material
' setup forms, so other modules can reach them through these fields rather than through the form.
' Each Load sub copies one form's controls into the fields and must run before code reads them;
' until then the fields are Nothing. cboShowView and cboShowBodyType are filled by both layout
' loaders, so they point at whichever form was loaded last.
Option Explicit On

Imports AxWMPLib
Imports DevExpress.XtraEditors


Module modControlArrays

	'help
	Friend ctrlPrintLink As DevExpress.XtraPrinting.PrintableComponentLink
	Friend ctrlPrintSys As DevExpress.XtraPrinting.PrintingSystem

	Friend cmbLearning As ComboBoxEdit
	Friend cmbContents As ComboBoxEdit
	Friend cmbVideos As ComboBoxEdit
	Friend rtfEdit As DevExpress.XtraRichEdit.RichEditControl
	Friend tvLearning As TreeView
	Friend tvContents As TreeView
	Friend tvIndex As TreeView
	Friend tvSettings As TreeView
	Friend tvArticles As TreeView
	Friend tvVideos As TreeView
	Friend tvClasses As TreeView

	Friend WMP As AxWindowsMediaPlayer
	Friend WMPHelp As AxWindowsMediaPlayer
	Friend webArticles As WebBrowser
	Friend webDictionary As WebBrowser
	Friend webLearning As WebBrowser
	Friend webClasses As WebBrowser
	Friend webContents As WebBrowser
	Friend webSettings As WebBrowser


	'layout setup
	Friend cboShowBodyType As ComboBoxEdit
	Friend cboShowView As ComboBoxEdit
	Friend cboShowSeason As ComboBoxEdit
	Friend cboShowGarment As ComboBoxEdit
	Friend cboMaterialGroup As ComboBoxEdit
	Friend cboConstruction As ComboBoxEdit
	Friend cboSpreadType As ComboBoxEdit
	Friend cboDirection As ComboBoxEdit


	'listboxes
	Friend lstClients As ImageListBoxControl
	Friend lstSelectedStyles As ImageListBoxControl
	Friend lstPatterns As System.Windows.Forms.ListBox

	'pattern raster
	Friend gPatternsCAD As CADEngine.NET.CADControl

	'treeviews
	Friend tvPatterns As System.Windows.Forms.TreeView
	Friend tvStyles As System.Windows.Forms.TreeView
	Friend tvMaterials As System.Windows.Forms.TreeView
	Friend tvLayouts As System.Windows.Forms.TreeView


	''' <summary>
	''' Reading frmHelp through its default instance creates that form if it does not exist yet.
	''' </summary>
	Friend Sub LoadHelpControlArrays()

		' The form's player control is named WPM1 and is mapped to WMP here.
		WMP = frmHelp.WPM1

		tvContents = frmHelp.tvContents
		tvIndex = frmHelp.tvIndex
		tvArticles = frmHelp.tvArticles
		tvVideos = frmHelp.tvVideos
		tvLearning = frmHelp.tvLearning
		tvClasses = frmHelp.tvClasses
		tvSettings = frmHelp.tvSettings

		webClasses = frmHelp.webClasses
		webArticles = frmHelp.webArticles
		webLearning = frmHelp.webLearning
		webContents = frmHelp.webContents
		webSettings = frmHelp.webSettings

		cmbLearning = frmHelp.cmbLearning
		cmbContents = frmHelp.cmbContents
		cmbVideos = frmHelp.cmbVideos

		rtfEdit = frmHelp.rtfEdit


		'Printing Preview
		ctrlPrintLink = frmHelp.PrintableComponentLink1
		ctrlPrintSys = frmHelp.PrintingSystem1

	End Sub

	''' <summary>
	''' Sets the combos, lists and tree used when choosing styles, clients and patterns, and
	''' replaces any cboShowView and cboShowBodyType set by LoadLayoutEditControlArrays.
	''' </summary>
	Friend Sub LoadLayoutSetupControlArrays()

		cboShowView = frmLayoutSetup.cboShowView
		cboShowBodyType = frmLayoutSetup.cboShowBodyType
		cboShowGarment = frmLayoutSetup.cboShowGarment
		cboShowSeason = frmLayoutSetup.cboShowSeason
		lstSelectedStyles = frmLayoutSetup.lstSelectedStyles
		tvStyles = frmLayoutSetup.tvStyles

		lstClients = frmLayoutSetup.lstClients

		lstPatterns = frmLayoutSetup.lstPatterns

	End Sub

	''' <summary>
	''' Points the shared cboShowView and cboShowBodyType at the layout edit form, replacing what
	''' LoadLayoutSetupControlArrays stored.
	''' </summary>
	Friend Sub LoadLayoutEditControlArrays()

		cboShowView = frmLayoutEdit.cboShowView
		cboShowBodyType = frmLayoutEdit.cboShowBodyType
		tvLayouts = frmLayoutEdit.tvLayouts

	End Sub

	Friend Sub LoadMaterialSetupControlArrays()

		tvMaterials = frmMaterialSetup.tvMaterials

		' The field is named cboMaterialGroup but the form's control is cboGroup.
		cboMaterialGroup = frmMaterialSetup.cboGroup
		cboSpreadType = frmMaterialSetup.cboSpreadType

	End Sub

End Module
