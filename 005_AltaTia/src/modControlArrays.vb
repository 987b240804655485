' Holds module-level references to the program's controls: DevExpress editors, ribbon items,
' galleries and navigation pages, WinForms tree views, browsers and rich text boxes, Windows Media
' Player hosts and CADEngine drawing surfaces. Because each field is a Friend member of a module,
' there is one shared copy for the whole assembly, so any code in it can read or replace the same
' control reference without passing it along. No field has an initializer, so every one starts as
' Nothing and must be given a live control before use. Calling a member on a field that has not
' been assigned throws NullReferenceException.
Imports AltaTia.modConstants
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraRichEdit
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting

Partial Module modControlArrays
    ''' <summary>
    ''' A DevExpress PrintableComponentLink produces its document through a PrintingSystem, so these
    ''' two are declared as a pair, and both must be set before any print or preview runs.
    ''' </summary>
    Friend ctrlPrintLink As PrintableComponentLink
    Friend ctrlPrintSys As PrintingSystem

    ''' <summary>
    ''' DevExpress ComboBoxEdit editors, whose current value is read through EditValue or Text;
    ''' EditValue can be Nothing while no item is chosen.
    ''' </summary>
    Friend cmbLearning As ComboBoxEdit
    Friend cmbContents As ComboBoxEdit
    Friend cmbVideos As ComboBoxEdit
    ''' <summary>
    ''' These are plain WinForms TreeView controls, not DevExpress ones, so nodes are handled
    ''' through TreeNode collections.
    ''' </summary>
    Friend tvLearning As TreeView
    Friend tvContents As TreeView
    Friend tvIndex As TreeView
    Friend tvSettings As TreeView
    Friend tvArticles As TreeView
    Friend tvVideos As TreeView
    Friend tvClasses As TreeView
    ''' <summary>
    ''' Both fields hold the ActiveX wrapper for Windows Media Player, which must be created and
    ''' sited on a form before its player properties can be used.
    ''' </summary>
    Friend WMP As AxWMPLib.AxWindowsMediaPlayer
    Friend WMPHelp As AxWMPLib.AxWindowsMediaPlayer

    ''' <summary>
    ''' WinForms WebBrowser controls: navigation and DocumentText loading finish asynchronously, so
    ''' code that reads the loaded page must wait for DocumentCompleted.
    ''' </summary>
    Friend webArticles As WebBrowser
    Friend webDictionary As WebBrowser
    Friend webLearning As WebBrowser
    Friend webClasses As WebBrowser
    Friend webContents As WebBrowser
    Friend webSettings As WebBrowser

    ''' <summary>
    ''' Bar items are components rather than Controls, so they cannot be found through a form's
    ''' Controls collection and are reached through these fields; their clicks arrive through
    ''' ItemClick.
    ''' </summary>
    Friend tbHome As BarButtonItem
    Friend tbCharts As BarButtonItem
    Friend tbDefaults As BarButtonItem
    Friend tbSave As BarButtonItem
    Friend tbPrint As BarButtonItem
    Friend tbGuideSheet As BarButtonItem
    Friend tbSloper As BarButtonItem
    Friend tbHelp As BarButtonItem
    Friend tbZoomAll As BarButtonItem
    Friend tbZoomWin As BarButtonItem
    Friend tbFullScreen As BarButtonItem
    Friend tbDecimal As BarButtonItem
    Friend tbEase As BarButtonItem

    Friend galleryStyle As GalleryControl   'devexpress gallery
    Friend galleryOptions1 As GalleryControl   'devexpress gallery
    Friend galleryOptions2 As GalleryControl   'devexpress gallery
    Friend galleryOptions3 As GalleryControl   'devexpress gallery

    ''' <summary>
    ''' A NavigationFrame shows one of its NavigationPage objects at a time, switched by setting the
    ''' frame's SelectedPage to one of these pages.
    ''' </summary>
    Friend navFrame As NavigationFrame
    Friend navPage1 As NavigationPage
    Friend navPage2 As NavigationPage

    ''' <summary>
    ''' In VB.NET one As clause applies to every name in the list, so all three here are
    ''' BarButtonItem, and the same holds for the paired SpinEdit and SimpleButton declarations
    ''' below. chkSort is a BarCheckItem, whose Checked state flips on each click.
    ''' </summary>
    Friend navNext, navBack, navDraft As BarButtonItem
    Friend chkSort As BarCheckItem

    ''' <summary>
    ''' rtfEdit is a DevExpress RichEditControl, while the other three are WinForms RichTextBox
    ''' controls, so the two kinds do not share an API and the same text-loading code cannot serve
    ''' both.
    ''' </summary>
    Friend rtfEdit As RichEditControl
    Friend rtfSummary As RichTextBox
    Friend rtfDefaults As RichTextBox
    Friend rtfNotes As RichTextBox

    ''' <summary>
    ''' Each of the Arm, Neck and Pant groups has four spin editors, a left-right and up-down pair
    ''' for each of the B and F sides, plus one reset button per side.
    ''' </summary>
    Friend seBArmLeftRight, seBArmUpDown As SpinEdit
    Friend seFArmLeftRight, seFArmUpDown As SpinEdit
    Friend btnFArmReset, btnBArmReset As SimpleButton
    Friend seBNeckLeftRight, seBNeckUpDown As SpinEdit
    Friend seFNeckLeftRight, seFNeckUpDown As SpinEdit
    Friend btnFNeckReset, btnBNeckReset As SimpleButton
    Friend seBPantLeftRight, seBPantUpDown As SpinEdit
    Friend seFPantLeftRight, seFPantUpDown As SpinEdit
    Friend btnFPantReset, btnBPantReset As SimpleButton

    ''' <summary>
    ''' Ten separate CADControl references, each its own field rather than an element of a
    ''' collection, so code that must act on every drawing surface has to name each one.
    ''' </summary>
    Friend CAD1 As CADEngine.NET.CADControl
    Friend CAD2 As CADEngine.NET.CADControl
    Friend CAD3 As CADEngine.NET.CADControl
    Friend CADAll As CADEngine.NET.CADControl
    Friend CADTorso As CADEngine.NET.CADControl
    Friend CADCollar As CADEngine.NET.CADControl
    Friend CADSleeve As CADEngine.NET.CADControl
    Friend CADLower As CADEngine.NET.CADControl
    Friend CADPocket As CADEngine.NET.CADControl
    Friend CADFacing As CADEngine.NET.CADControl

    Friend picStyleFront As PictureBox
    Friend picStyleBack As PictureBox
    Friend lstStyles As ImageListBoxControl

    Friend navbarGarments As NavBarControl
    Friend cmbStretch As ComboBoxEdit
    Friend cmbYokeGathers As ComboBoxEdit
    Friend chkZeroEase As CheckEdit
    Friend chkFYoke As CheckEdit
    Friend chkBYoke As CheckEdit
    Friend chkBeltLoops As CheckEdit
    Friend chkSeatedFigure As CheckEdit
    Friend cmbAge As ComboBoxEdit
    Friend lblSave As Label
    ''' <summary>
    ''' Despite its lbl prefix, lblCapEase is typed FocusedTextBox.FocusedTextBox, not Label, so it
    ''' exposes that control's members, while lblSave just above is an ordinary WinForms Label.
    ''' </summary>
    Friend lblCapEase As FocusedTextBox.FocusedTextBox
    Friend webSummary As WebBrowser
    Friend webDimensions As WebBrowser
    Friend webChartSummary As WebBrowser
    Friend cmbLayouts As ComboBoxEdit

    ''' <summary>
    ''' This long run shares one type, so bulk code can treat any of these fields as a ComboBoxEdit,
    ''' yet each must still be assigned on its own because none is stored in a list.
    ''' </summary>
    Friend cmbFNeckDepth As ComboBoxEdit
    Friend cmbBNeckDepth As ComboBoxEdit
    Friend cmbNeckPoint As ComboBoxEdit
    Friend cmbNeckWidth As ComboBoxEdit
    Friend cmbButton As ComboBoxEdit
    Friend cmbShoulderDartPos As ComboBoxEdit
    Friend cmbFLDartLength As ComboBoxEdit
    Friend cmbBLDartLength As ComboBoxEdit
    Friend cmbFUDartLength As ComboBoxEdit
    Friend cmbBUDartLength As ComboBoxEdit
    Friend cmbFDartPosition As ComboBoxEdit
    Friend cmbBDartPosition As ComboBoxEdit
    Friend cmbFTorsoDartPosition As ComboBoxEdit
    Friend cmbBTorsoDartPosition As ComboBoxEdit
    Friend cmbCrotchWidth As ComboBoxEdit
    Friend cmbStrapWidth As ComboBoxEdit
    Friend cmbSideArmPoint As ComboBoxEdit
    Friend cmbShoulderLength As ComboBoxEdit
    Friend cmbShoulderPoint As ComboBoxEdit
    Friend cmbShoulderHeight As ComboBoxEdit
    Friend cmbArmhole As ComboBoxEdit
    Friend cmbShoulder As ComboBoxEdit
    Friend cmbFYokeDepth As ComboBoxEdit
    Friend cmbBYokeDepth As ComboBoxEdit
    Friend cmbLYokeDepth As ComboBoxEdit
    Friend cmbCfWaistDepth As ComboBoxEdit
    Friend cmbCbWaistDepth As ComboBoxEdit
    Friend cmbFootLength As ComboBoxEdit
    Friend cmbLength As ComboBoxEdit
    Friend cmbSkirtLength As ComboBoxEdit
    Friend cmbBlousing As ComboBoxEdit
    Friend cmbRaiseWaistline As ComboBoxEdit
    Friend cmbHipDepth As ComboBoxEdit
    Friend cmbHipShape As ComboBoxEdit
    Friend cmbKickPleat As ComboBoxEdit
    Friend cmbBeltWidth As ComboBoxEdit
    Friend cmbWaistband As ComboBoxEdit
    Friend cmbHemCir As ComboBoxEdit
    Friend cmbKneeWidth As ComboBoxEdit
    Friend cmbKneeDepth As ComboBoxEdit
    Friend cmbPantLength As ComboBoxEdit
    Friend cmbPantFlare As ComboBoxEdit
    Friend cmbLPocketWidth As ComboBoxEdit
    Friend cmbLPocketHeight As ComboBoxEdit
    Friend cmbPktDepth As ComboBoxEdit
    Friend cmbPktOpen As ComboBoxEdit
    Friend cmbPktBag As ComboBoxEdit
    Friend cmbSleeveHemCir As ComboBoxEdit
    Friend cmbSleeveCuffWidth As ComboBoxEdit
    Friend cmbSleeveCuffLength As ComboBoxEdit
    Friend cmbSleeveCapHeight As ComboBoxEdit
    Friend cmbSleeveLength As ComboBoxEdit
    Friend cmbSleeveHemWidth As ComboBoxEdit
    Friend cmbSleeveGathers As ComboBoxEdit
    Friend cmbSleeveFlare As ComboBoxEdit
    Friend cmbSleeveElbowCir As ComboBoxEdit
    Friend cmbSleeveElbowDepth As ComboBoxEdit
    Friend cmbSleevePleatWidth As ComboBoxEdit
    Friend cmbCollar As ComboBoxEdit
    Friend cmbCollarBandWidth As ComboBoxEdit
    Friend cmbCollarBandHeight As ComboBoxEdit
    Friend cmbCollarPoints As ComboBoxEdit
    Friend cmbCollarSpread As ComboBoxEdit
    Friend cmbNotchWidth As ComboBoxEdit
    Friend cmbNotchDepth As ComboBoxEdit
    Friend cmbNotchPoint As ComboBoxEdit
    Friend cmbLapelAngle As ComboBoxEdit
    Friend cmbLapelWidth As ComboBoxEdit
    Friend cmbPeakDepth As ComboBoxEdit
    Friend cmbNotchAngle As ComboBoxEdit
    Friend cmbSsMove As ComboBoxEdit
    Friend cmbCfDrop As ComboBoxEdit
    Friend cmbCbDrop As ComboBoxEdit
    Friend cmbSsDrop As ComboBoxEdit
    Friend cmbFCrotchExt As ComboBoxEdit
    Friend cmbBCrotchExt As ComboBoxEdit
    Friend cmbLowWaist As ComboBoxEdit
    Friend cmbCfExtension As ComboBoxEdit
    Friend cmbCbExtension As ComboBoxEdit
    Friend cmbFlare As ComboBoxEdit
    Friend cmbFlareDepth As ComboBoxEdit
    Friend cmbPleatWidth As ComboBoxEdit
    Friend cmbNumPleats As ComboBoxEdit
    Friend cmbSkirtGathers As ComboBoxEdit
    Friend cmbPanelWidth As ComboBoxEdit
    Friend cmbGodetHeight As ComboBoxEdit
    Friend cmbGodetWidth As ComboBoxEdit
    Friend cmbRuffleWidth As ComboBoxEdit
    Friend cmbRuffleGathers As ComboBoxEdit
    Friend cmbCuffWidth As ComboBoxEdit
    Friend cmbFHemDepth As ComboBoxEdit
    Friend cmbChestEase As ComboBoxEdit
    Friend cmbHipEase As ComboBoxEdit
    Friend cmbWaistEase As ComboBoxEdit
    Friend cmbCrotchEase As ComboBoxEdit
    Friend cmbSheathLength As ComboBoxEdit

    ''' <summary>
    ''' CheckEdit state is read through Checked. The three ComboBoxEdit fields at the end of this
    ''' run are declared alongside these check boxes but are combo editors.
    ''' </summary>
    Friend chkDetachableSleeve As CheckEdit
    Friend chkSleeveGusset As CheckEdit
    Friend chkPantGusset As CheckEdit
    Friend chkKneePleat As CheckEdit
    Friend chkShoulderPlacket As CheckEdit
    Friend chkCfBoxPleat As CheckEdit
    Friend chkCbBoxPleat As CheckEdit
    Friend chkSfBoxPleat As CheckEdit
    Friend chkWaistCasing As CheckEdit
    Friend chkFKickPleat As CheckEdit
    Friend chkBKickPleat As CheckEdit
    Friend chkBeltFront As CheckEdit
    Friend chkBeltBack As CheckEdit
    Friend chkWildCut As CheckEdit
    Friend cmbSeams As ComboBoxEdit
    Friend cmbFacings As ComboBoxEdit
    Friend cmbHemWidth As ComboBoxEdit

    ''' <summary>
    ''' The Dcmb fields are declared exactly like the cmb fields, as ComboBoxEdit, so the prefix
    ''' changes nothing about their type or behavior.
    ''' </summary>
    Friend DcmbSheathBlouseLen As ComboBoxEdit
    Friend DcmbSheathMiniLen As ComboBoxEdit
    Friend DcmbSheathKneeLen As ComboBoxEdit
    Friend DcmbSheathMidiLen As ComboBoxEdit
    Friend DcmbSheathMaxiLen As ComboBoxEdit
    Friend DcmbSheathFloorLen As ComboBoxEdit
    Friend DcmbSleeveShortLen As ComboBoxEdit
    Friend DcmbSleeveThreeQtrLen As ComboBoxEdit
    Friend DcmbSleeveElbowLen As ComboBoxEdit
    Friend DcmbSleeveWristLen As ComboBoxEdit
    Friend DcmbSleeveShortHem As ComboBoxEdit
    Friend DcmbSleeveThreeQtrHem As ComboBoxEdit
    Friend DcmbSleeveElbowHem As ComboBoxEdit
    Friend DcmbSleeveWristHem As ComboBoxEdit
    Friend DcmbSkirtMiniLen As ComboBoxEdit
    Friend DcmbSkirtKneeLen As ComboBoxEdit
    Friend DcmbSkirtMidiLen As ComboBoxEdit
    Friend DcmbSkirtMaxiLen As ComboBoxEdit
    Friend DcmbSkirtFloorLen As ComboBoxEdit
    Friend DcmbPantShortsLen As ComboBoxEdit
    Friend DcmbPantBermudaLen As ComboBoxEdit
    Friend DcmbPantKneeLen As ComboBoxEdit
    Friend DcmbPantCapriLen As ComboBoxEdit
    Friend DcmbPantAnkleLen As ComboBoxEdit
    Friend DcmbPantShortsHem As ComboBoxEdit
    Friend DcmbPantBermudaHem As ComboBoxEdit
    Friend DcmbPantKneeHem As ComboBoxEdit
    Friend DcmbPantCapriHem As ComboBoxEdit
    Friend DcmbPantAnkleHem As ComboBoxEdit
    ''' <summary>
    ''' The cmbShell editors and the check boxes after them follow the same pattern, each Nothing
    ''' until assigned.
    ''' </summary>
    Friend cmbShellSleeveLength As ComboBoxEdit
    Friend cmbShellSleeveHemCir As ComboBoxEdit
    Friend cmbShellKneeDepth As ComboBoxEdit
    Friend cmbShellKneeWidth As ComboBoxEdit
    Friend cmbShellPantLength As ComboBoxEdit
    Friend cmbShellPantHemCir As ComboBoxEdit
    Friend cmbShellLength As ComboBoxEdit
    Friend chkSkortPanel As CheckEdit
    Friend chkCollarBand As CheckEdit
    Friend chkFWaistPleats As CheckEdit
    Friend chkBWaistPleats As CheckEdit
    ''' <summary>
    ''' These three are DevExpress SimpleButton controls, so their presses arrive through Click like
    ''' an ordinary button's.
    ''' </summary>
    Friend cmdCapReset As SimpleButton
    Friend cmdCapUp As SimpleButton
    Friend cmdCapDown As SimpleButton
    Friend chkLapShoulder As CheckEdit
    Friend chkSnapCrotch As CheckEdit
    ''' <summary>
    ''' None of the fields in this module, these last combo editors included, is declared
    ''' WithEvents, so Handles clauses cannot name them and their events must be attached with
    ''' AddHandler wherever the controls are assigned.
    ''' </summary>
    Friend cmbALength As ComboBoxEdit
    Friend cmbAWidth As ComboBoxEdit
    Friend cmbADepth As ComboBoxEdit
    Friend cmbAHeight As ComboBoxEdit
    Friend cmbADiameter As ComboBoxEdit
    Friend cmbACircum As ComboBoxEdit
    Friend cmbOpenWidth As ComboBoxEdit
    Friend cmbOpenHeight As ComboBoxEdit

End Module
