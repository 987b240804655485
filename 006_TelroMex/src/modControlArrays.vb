' Keeps one module-wide set of references to editors, CAD views, pictures, browsers and print
' objects, so shared code can reach the controls of whichever screen is current through one fixed
' name. Each Load routine copies the matching controls of a single form into these fields and
' array slots and overwrites what an earlier call stored. Nothing is cleared first, so a field a
' routine skips still points at an earlier form's control, or stays Nothing if no routine ever set
' it. The Load routine for a form must run before shared code reads these fields for that form,
' and again after switching forms.
Imports DevExpress.BonusSkins
Imports DevExpress.XtraEditors
Imports DevExpress.XtraExport
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports CADEngine.NET
Imports PLUSManaged
Imports System.Data.SqlServerCe
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar

''' <summary>
''' Being a Module, every member is shared and lives for the whole run, and Friend makes each one
''' reachable from any code in the same assembly; a stored control stays referenced here until a
''' later Load routine replaces it.
''' </summary>
Friend Module modControlArrays
    ''' <summary>
    ''' Array sizes are upper bounds, not counts: (5) gives slots 0 to 5. No Load routine in this
    ''' module assigns cmbBraStretch, so its slots stay Nothing unless other code fills them.
    ''' </summary>
    Friend cmbBraStretch(5) As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' LoadCatalogArrays fills slots 1 to 3 with the catalog's front, back and side pictures, and
    ''' LoadSaveArrays sets the same three slots back to Nothing; slot 0 is never assigned here.
    ''' </summary>
    Friend picPhoto(3) As PictureBox
    ''' <summary>
    ''' Kept apart from picPhoto, so running LoadMeasurementControlArrays fills slots 1 to 3 with
    ''' the measure photos without disturbing picPhoto.
    ''' </summary>
    Friend picMeasPhoto(3) As PictureBox
    ''' <summary>
    ''' Slots 0 to 20 exist; LoadMeasurementControlArrays fills 1 to 18 in a fixed order (1 chest, 6
    ''' waist, 7 hip, 11 height, 18 bust radius), so code that reads a measurement by index depends
    ''' on that order, and slots 0, 19 and 20 stay Nothing.
    ''' </summary>
    Friend txtMeasure(20) As FocusedTextBox.FocusedTextBox
    ''' <summary>
    ''' LoadWSloperControlArrays fills slots 1 to 4, while the frmMSlopers and frmCSlopers loaders
    ''' fill 1 to 6; after a frmWSlopers load, slots 5 and 6 still hold whatever an earlier
    ''' frmMSlopers or frmCSlopers load put there.
    ''' </summary>
    Friend StyleBtns(31) As CheckEdit
    Friend FNeckBtns(20) As CheckEdit
    Friend BNeckBtns(15) As CheckEdit
    Friend UClosureBtns(10) As CheckEdit
    Friend LClosureBtns(10) As CheckEdit
    ''' <summary>
    ''' LoadWSloperControlArrays fills slots 1 to 3, but the other two sloper loaders fill only 1
    ''' and 3, so slot 2 keeps its previous reference, either the frmWSlopers control or Nothing.
    ''' </summary>
    Friend WaistFitBtns(3) As CheckEdit
    Friend SkirtBtns(8) As CheckEdit
    Friend UFDartBtns(5) As CheckEdit
    Friend UBDartBtns(5) As CheckEdit
    Friend LDartBtns(3) As CheckEdit
    ''' <summary>
    ''' Every sloper loader fills slots 1 to 3; only LoadMSloperControlArrays sets slot 0, and no
    ''' routine clears it, so slot 0 can still refer to the frmMSlopers control after another sloper
    ''' screen is loaded.
    ''' </summary>
    Friend FWaistDartBtns(5) As CheckEdit
    ''' <summary>
    ''' Slots 1 to 3 come from whichever sloper loader ran last; slot 0 is never set here.
    ''' </summary>
    Friend BWaistDartBtns(5) As CheckEdit
    Friend HemSweepBtns(3) As CheckEdit
    Friend ULengthBtns(6) As CheckEdit
    Friend PantStyleBtns(10) As CheckEdit
    Friend JacketLengthBtns(6) As CheckEdit
    Friend SheathLengthBtns(6) As CheckEdit
    Friend PantLengthBtns(5) As CheckEdit
    Friend JumpsuitLengthBtns(5) As CheckEdit
    Friend WaistBtns(5) As CheckEdit
    ''' <summary>
    ''' Filled only by LoadWSloperControlArrays, and from slot 0 up to 4, unlike most arrays here
    ''' that start at 1; slot 5 stays unset.
    ''' </summary>
    Friend BraCupShapeBtns(5) As CheckEdit
    ''' <summary>
    ''' All three sloper loaders fill slots 1 to 4 from their own four leg options.
    ''' </summary>
    Friend LeotardLegStyleBtns(5) As CheckEdit
    Friend SleeveBtns(37) As CheckEdit
    Friend SleeveUnderarmBtns(7) As CheckEdit
    Friend SleeveHemShapeBtns(8) As CheckEdit
    Friend SleeveLengthBtns(4) As CheckEdit
    Friend SleeveCuffBtns(20) As CheckEdit
    Friend SleeveGodetBtns(3) As CheckEdit
    Friend CollarBtns(41) As CheckEdit
    Friend LPockets(10) As CheckEdit
    Friend UPockets(20) As CheckEdit
    Friend UFlapBtns(14) As CheckEdit
    Friend LFlapBtns(14) As CheckEdit
    Friend HemBtns(10) As CheckEdit
    Friend PantHemBtns(12) As CheckEdit
    Friend HemShapeBtns(2) As CheckEdit
    Friend GodetStyleBtns(3) As CheckEdit
    Friend ArmShapeBtns(2) As CheckEdit
    ''' <summary>
    ''' ctrlPrintLink and ctrlPrintSys are always assigned as a pair from the same form, by the
    ''' catalog, report, help, print and measurement loaders, so printing code works through the
    ''' link and system of whichever of those ran last.
    ''' </summary>
    Friend ctrlPrintLink As PrintableComponentLink
    Friend ctrlPrintSys As PrintingSystem

    'Main Screen Garment Control Buttons
    Friend cmbLearning As ComboBoxEdit
    ''' <summary>
    ''' These help-screen combo boxes, tree views and browsers are set only by
    ''' LoadHelpControlArrays, so they keep pointing at frmHelp's controls while other forms are
    ''' loaded.
    ''' </summary>
    Friend cmbContents As ComboBoxEdit
    Friend cmbVideos As ComboBoxEdit
    Friend tvLearning As TreeView
    Friend tvContents As TreeView
    Friend tvIndex As TreeView
    Friend tvSettings As TreeView
    Friend tvArticles As TreeView
    Friend tvVideos As TreeView
    Friend tvClasses As TreeView
    ''' <summary>
    ''' LoadHelpControlArrays stores frmHelp.WPM1 here; WMPHelp is not assigned by any routine in
    ''' this module.
    ''' </summary>
    Friend WMP As AxWMPLib.AxWindowsMediaPlayer
    Friend WMPHelp As AxWMPLib.AxWindowsMediaPlayer
    Friend webArticles As WebBrowser
    Friend webDictionary As WebBrowser
    Friend webLearning As WebBrowser
    Friend webClasses As WebBrowser
    Friend webContents As WebBrowser
    Friend webSettings As WebBrowser
    Friend tbHome As DevExpress.XtraBars.BarButtonItem
    Friend tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend tbSave As DevExpress.XtraBars.BarButtonItem
    Friend tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend tbSloper As DevExpress.XtraBars.BarButtonItem
    Friend tbHelp As DevExpress.XtraBars.BarButtonItem
    Friend tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend tbDecimal As DevExpress.XtraBars.BarButtonItem
    Friend tbEase As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Set only by LoadCatalogArrays.
    ''' </summary>
    Friend navbarGarments As NavBarControl
    ''' <summary>
    ''' CAD1 to CAD3 are replaced by the save, catalog and sloper loaders; LoadFormPrintArrays sets
    ''' only CAD2 and CAD3, so after it CAD1 still refers to the control from the previous loader.
    ''' </summary>
    Friend CAD1 As CADEngine.NET.CADControl
    Friend CAD2 As CADEngine.NET.CADControl
    Friend CAD3 As CADEngine.NET.CADControl
    ''' <summary>
    ''' The seven part views CADAll through CADFacing are assigned together by the save, print and
    ''' full-screen loaders, and no other routine here changes them.
    ''' </summary>
    Friend CADAll As CADEngine.NET.CADControl
    Friend CADTorso As CADEngine.NET.CADControl
    Friend CADCollar As CADEngine.NET.CADControl
    Friend CADSleeve As CADEngine.NET.CADControl
    Friend CADLower As CADEngine.NET.CADControl
    Friend CADPocket As CADEngine.NET.CADControl
    Friend CADFacing As CADEngine.NET.CADControl

    'WSloper Screen Control Buttons
    Friend seBArmLeftRight As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' The arm and pant spin editors and reset buttons come from whichever of the three sloper
    ''' forms was loaded last; each sloper loader assigns all twelve.
    ''' </summary>
    Friend seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seFArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend btnFArmReset As DevExpress.XtraEditors.SimpleButton
    Friend btnBArmReset As DevExpress.XtraEditors.SimpleButton
    Friend seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seFPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend btnFPantReset As DevExpress.XtraEditors.SimpleButton
    Friend btnBPantReset As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Assigned only by LoadMSloperControlArrays.
    ''' </summary>
    Friend cmbTummyAdj As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Loaded from the sloper forms' cmbBShoulderDart control by the frmWSlopers and frmMSlopers
    ''' loaders; LoadCSloperControlArrays leaves it as it was.
    ''' </summary>
    Friend cmbBShoulderDartLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbDartPtVert As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbDartPtHorz As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Despite the heading above, cmbBraSize is filled only by LoadMeasurementControlArrays, from
    ''' frmMeasure.
    ''' </summary>
    Friend cmbBraSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBraHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbUnderarmHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCfHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCfWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCbHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBraBand As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbStretch As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCrotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Assigned only by LoadMSloperControlArrays.
    ''' </summary>
    Friend cmbDartWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderDartPos As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' cmbFUDartLength and cmbBUDartLength are set by the frmWSlopers and frmMSlopers loaders only;
    ''' LoadCSloperControlArrays sets the dart positions and the FL and BL lengths but not these
    ''' two.
    ''' </summary>
    Friend cmbFUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBTorsoDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBDartPosition As DevExpress.XtraEditors.ComboBoxEdit

    'Print Form Controls
    Friend picFront As PictureBox
    ''' <summary>
    ''' picFront, picBack and picSwatch are set only by LoadFormPrintArrays.
    ''' </summary>
    Friend picBack As PictureBox
    Friend picSwatch As PictureBox
    ''' <summary>
    ''' Filled from each form's picStylePicFront and picStylePicBack by the three sloper loaders and
    ''' by LoadFormPrintArrays.
    ''' </summary>
    Friend picStyleFront As PictureBox
    Friend picStyleBack As PictureBox
    ''' <summary>
    ''' Six loaders (save, catalog, report, help, print, measurement) each point rtfEdit at their
    ''' own editor, so it always names the editor of the last of these to run.
    ''' </summary>
    Friend rtfEdit As DevExpress.XtraRichEdit.RichEditControl

    'Measure Screen Control Buttons
    Friend lblCapEase As FocusedTextBox.FocusedTextBox
    Friend cmbAge As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Loaded from frmMeasure.chkSeated.
    ''' </summary>
    Friend chkSeatedFigure As DevExpress.XtraEditors.CheckEdit
    Friend webDefaults As WebBrowser
    ''' <summary>
    ''' The sloper loaders store their own webSummary here, while LoadFormPrintArrays stores
    ''' frmPrint.webPrintSummary in the same field.
    ''' </summary>
    Friend webSummary As WebBrowser
    Friend webChartSummary As WebBrowser
    Friend rtfSummary As RichTextBox
    Friend rtfDefaults As RichTextBox
    Friend rtfNotes As RichTextBox
    Friend tvStyles As TreeView
    ''' <summary>
    ''' The neck depth, point and width combos are set by all three sloper loaders.
    ''' </summary>
    Friend cmbFNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNeckPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNeckWidth As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Assigned only by LoadWSloperControlArrays.
    ''' </summary>
    Friend cmbBustCupAdj As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSideArmPoint As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Only LoadWSloperControlArrays sets cmbSideWaistPoint and cmbSideHipPoint; cmbSideArmPoint,
    ''' just above, is set by all three sloper loaders.
    ''' </summary>
    Friend cmbSideWaistPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSideHipPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbArmhole As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Assigned only by LoadWSloperControlArrays.
    ''' </summary>
    Friend cmbDartOverride As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbInseamLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipShape As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbKneeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSsMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCfDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCbDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSsDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbLowWaist As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPantHemMove As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The four ease combos are set by all three sloper loaders.
    ''' </summary>
    Friend cmbChestEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbWaistEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCrotchEase As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Set by all three sloper loaders.
    ''' </summary>
    Friend chkWildCut As DevExpress.XtraEditors.CheckEdit
    Friend cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend chkCrotchPanel As DevExpress.XtraEditors.CheckEdit

    Friend cmdArmReset As DevExpress.XtraEditors.SimpleButton
    Friend cmdArmUp As DevExpress.XtraEditors.SimpleButton
    Friend cmdArmDown As DevExpress.XtraEditors.SimpleButton
    Friend cmdArmLeft As DevExpress.XtraEditors.SimpleButton
    Friend cmdArmRight As DevExpress.XtraEditors.SimpleButton
    Friend cmdCapReset As DevExpress.XtraEditors.SimpleButton
    Friend cmdCapUp As DevExpress.XtraEditors.SimpleButton
    Friend cmdCapDown As DevExpress.XtraEditors.SimpleButton


    ''' <summary>
    ''' Set only by LoadSaveArrays.
    ''' </summary>
    Friend lstStyles As DevExpress.XtraEditors.ImageListBoxControl

    ''' <summary>
    ''' Clears picPhoto slots 1 to 3 first, so photo references left by LoadCatalogArrays no longer
    ''' reach the save screen, then points the CAD fields, lstStyles and rtfEdit at frmSave.
    ''' </summary>
    Friend Sub LoadSaveArrays()
        picPhoto(1) = Nothing
        picPhoto(2) = Nothing
        picPhoto(3) = Nothing
        CADAll = frmSave.CADAll
        CADTorso = frmSave.CADTorso
        CADCollar = frmSave.CADCollar
        CADSleeve = frmSave.CADSleeve
        CADPocket = frmSave.CADPocket
        CADLower = frmSave.CADLower
        CADFacing = frmSave.CADFacing
        ' CAD1 is given frmSave.CADAll rather than a separate CAD1 control, so CAD1 and CADAll
        ' name the same object and a change made through either shows in both.
        CAD1 = frmSave.CADAll
        CAD2 = frmSave.CAD2
        CAD3 = frmSave.CAD3
        lstStyles = frmSave.lstStyles
        rtfEdit = frmSave.rtfEdit
    End Sub

    ''' <summary>
    ''' Points CAD1 to CAD3, the three photo slots, navbarGarments, rtfEdit and the print pair at
    ''' frmCatalog; the part views CADAll through CADFacing are left as they were.
    ''' </summary>
    Friend Sub LoadCatalogArrays()
        CAD1 = frmCatalog.CAD1
        CAD2 = frmCatalog.CAD2
        CAD3 = frmCatalog.CAD3
        picPhoto(1) = frmCatalog.picFront
        picPhoto(2) = frmCatalog.picBack
        ' Slot order is front, back, side, the same 1 to 3 numbering that LoadSaveArrays clears.
        picPhoto(3) = frmCatalog.picSide
        navbarGarments = frmCatalog.navbarGarments
        rtfEdit = frmCatalog.rtfEdit
        ctrlPrintLink = frmCatalog.PrintableComponentLink1
        ctrlPrintSys = frmCatalog.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Changes only rtfEdit and the print pair, so every CAD, picture and sloper field keeps the
    ''' form it referred to before.
    ''' </summary>
    Friend Sub LoadReportControlArrays()
        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Points the help tree views, browsers, combo boxes, media player, rtfEdit and the print pair
    ''' at frmHelp; no CAD or sloper field is touched.
    ''' </summary>
    Friend Sub LoadHelpControlArrays()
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
        ctrlPrintLink = frmHelp.PrintableComponentLink1
        ctrlPrintSys = frmHelp.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Points the shared CAD, summary, spin editor, combo box and option slots at frmWSlopers. It
    ''' covers the widest set of sloper fields, including the bust, side waist, side hip, dart point
    ''' and dart override combos that the other two sloper loaders skip.
    ''' </summary>
    Friend Sub LoadWSloperControlArrays()
        CAD1 = frmWSlopers.CAD1
        CAD2 = frmWSlopers.CAD2
        CAD3 = frmWSlopers.CAD3
        webSummary = frmWSlopers.webSummary
        seBArmUpDown = frmWSlopers.seBArmUpDown
        seBArmLeftRight = frmWSlopers.seBArmLeftRight
        seFArmUpDown = frmWSlopers.seFArmUpDown
        seFArmLeftRight = frmWSlopers.seFArmLeftRight
        btnFArmReset = frmWSlopers.btnFArmReset
        btnBArmReset = frmWSlopers.btnBArmReset
        seBPantUpDown = frmWSlopers.seBPantUpDown
        seBPantLeftRight = frmWSlopers.seBPantLeftRight
        seFPantUpDown = frmWSlopers.seFPantUpDown
        seFPantLeftRight = frmWSlopers.seFPantLeftRight
        btnFPantReset = frmWSlopers.btnFPantReset
        btnBPantReset = frmWSlopers.btnBPantReset
        picStyleFront = frmWSlopers.picStylePicFront
        picStyleBack = frmWSlopers.picStylePicBack
        cmbLength = frmWSlopers.cmbLength
        cmbInseamLength = frmWSlopers.cmbInseamLength
        cmbStretch = frmWSlopers.cmbStretch
        cmbChestEase = frmWSlopers.cmbChestEase
        cmbWaistEase = frmWSlopers.cmbWaistEase
        cmbHipEase = frmWSlopers.cmbHipEase
        cmbCrotchEase = frmWSlopers.cmbCrotchEase
        cmbShoulderLength = frmWSlopers.cmbShoulderLength
        cmbShoulderPoint = frmWSlopers.cmbShoulderPoint
        cmbShoulderHeight = frmWSlopers.cmbShoulderHeight
        cmbSideArmPoint = frmWSlopers.cmbSideArmPoint
        cmbSideWaistPoint = frmWSlopers.cmbSideWaistPoint
        cmbSideHipPoint = frmWSlopers.cmbSideHipPoint
        cmbArmhole = frmWSlopers.cmbArmhole
        cmbBustCupAdj = frmWSlopers.cmbBustCupAdj
        cmbBShoulderDartLen = frmWSlopers.cmbBShoulderDart
        cmbDartPtHorz = frmWSlopers.cmbDartPtHorz
        cmbDartPtVert = frmWSlopers.cmbDartPtVert
        cmbSeams = frmWSlopers.cmbSeams
        cmbCrotchWidth = frmWSlopers.cmbCrotchWidth
        cmbDartOverride = frmWSlopers.cmbDartOverride
        cmbFNeckDepth = frmWSlopers.cmbFNeckDepth
        cmbBNeckDepth = frmWSlopers.cmbBNeckDepth
        cmbNeckPoint = frmWSlopers.cmbNeckPoint
        cmbNeckWidth = frmWSlopers.cmbNeckWidth
        cmbSsMove = frmWSlopers.cmbSsMove
        cmbCfDrop = frmWSlopers.cmbCfDrop
        cmbCbDrop = frmWSlopers.cmbCbDrop
        cmbSsDrop = frmWSlopers.cmbSsDrop
        cmbHipDepth = frmWSlopers.cmbHipDepth
        cmbHipShape = frmWSlopers.cmbHipShape
        cmbFCrotchExt = frmWSlopers.cmbFCrotchExt
        cmbBCrotchExt = frmWSlopers.cmbBCrotchExt
        cmbLowWaist = frmWSlopers.cmbLowWaist
        cmbPantHemMove = frmWSlopers.cmbPantHemMove
        ' Slots 0 to 4 line up with optBraShape0 to optBraShape4, one option per slot.
        BraCupShapeBtns(0) = frmWSlopers.optBraShape0
        BraCupShapeBtns(1) = frmWSlopers.optBraShape1
        BraCupShapeBtns(2) = frmWSlopers.optBraShape2
        BraCupShapeBtns(3) = frmWSlopers.optBraShape3
        BraCupShapeBtns(4) = frmWSlopers.optBraShape4
        ' Only four style options exist here, so StyleBtns slots 5 and 6 are not refreshed by this
        ' loader.
        StyleBtns(1) = frmWSlopers.optStyle1
        StyleBtns(2) = frmWSlopers.optStyle2
        StyleBtns(3) = frmWSlopers.optStyle3
        StyleBtns(4) = frmWSlopers.optStyle4
        LeotardLegStyleBtns(1) = frmWSlopers.optLeotardLeg1
        LeotardLegStyleBtns(2) = frmWSlopers.optLeotardLeg2
        LeotardLegStyleBtns(3) = frmWSlopers.optLeotardLeg3
        LeotardLegStyleBtns(4) = frmWSlopers.optLeotardLeg4
        WaistFitBtns(1) = frmWSlopers.optWaistFit1
        WaistFitBtns(2) = frmWSlopers.optWaistFit2
        WaistFitBtns(3) = frmWSlopers.optWaistFit3
        chkWildCut = frmWSlopers.chkWildCut
        FWaistDartBtns(1) = frmWSlopers.optFWaistDarts1
        FWaistDartBtns(2) = frmWSlopers.optFWaistDarts2
        FWaistDartBtns(3) = frmWSlopers.optFWaistDarts3
        BWaistDartBtns(1) = frmWSlopers.optBWaistDarts1
        BWaistDartBtns(2) = frmWSlopers.optBWaistDarts2
        BWaistDartBtns(3) = frmWSlopers.optBWaistDarts3

        seBArmUpDown = frmWSlopers.seBArmUpDown
        seBArmLeftRight = frmWSlopers.seBArmLeftRight
        seFArmUpDown = frmWSlopers.seFArmUpDown
        seFArmLeftRight = frmWSlopers.seFArmLeftRight
        btnFArmReset = frmWSlopers.btnFArmReset
        btnBArmReset = frmWSlopers.btnBArmReset
        seBPantUpDown = frmWSlopers.seBPantUpDown
        seBPantLeftRight = frmWSlopers.seBPantLeftRight
        seFPantUpDown = frmWSlopers.seFPantUpDown
        seFPantLeftRight = frmWSlopers.seFPantLeftRight
        btnFPantReset = frmWSlopers.btnFPantReset
        btnBPantReset = frmWSlopers.btnBPantReset

        ' The front and back dart position and the upper and lower dart length combos are set
        ' last.
        cmbFDartPosition = frmWSlopers.cmbFDartPosition
        cmbBDartPosition = frmWSlopers.cmbBDartPosition
        cmbFUDartLength = frmWSlopers.cmbFUDartLength
        cmbBUDartLength = frmWSlopers.cmbBUDartLength
        cmbFLDartLength = frmWSlopers.cmbFLDartLength
        cmbBLDartLength = frmWSlopers.cmbBLDartLength
    End Sub
    ''' <summary>
    ''' Points the shared fields at frmMSlopers. Compared with LoadWSloperControlArrays it adds
    ''' cmbDartWidth, cmbTummyAdj, style slots 5 and 6 and front waist dart slot 0, but skips the
    ''' bust, side waist, side hip, dart point and dart override combos, which keep their previous
    ''' references.
    ''' </summary>
    Friend Sub LoadMSloperControlArrays()
        CAD1 = frmMSlopers.CAD1
        CAD2 = frmMSlopers.CAD2
        CAD3 = frmMSlopers.CAD3
        webSummary = frmMSlopers.webSummary
        seBArmUpDown = frmMSlopers.seBArmUpDown
        seBArmLeftRight = frmMSlopers.seBArmLeftRight
        seFArmUpDown = frmMSlopers.seFArmUpDown
        seFArmLeftRight = frmMSlopers.seFArmLeftRight
        btnFArmReset = frmMSlopers.btnFArmReset
        btnBArmReset = frmMSlopers.btnBArmReset

        seBPantUpDown = frmMSlopers.seBPantUpDown
        seBPantLeftRight = frmMSlopers.seBPantLeftRight
        seFPantUpDown = frmMSlopers.seFPantUpDown
        seFPantLeftRight = frmMSlopers.seFPantLeftRight
        btnFPantReset = frmMSlopers.btnFPantReset
        btnBPantReset = frmMSlopers.btnBPantReset

        picStyleFront = frmMSlopers.picStylePicFront
        picStyleBack = frmMSlopers.picStylePicBack

        cmbLength = frmMSlopers.cmbLength
        cmbInseamLength = frmMSlopers.cmbInseamLength
        cmbDartWidth = frmMSlopers.cmbDartWidth
        cmbPantHemMove = frmMSlopers.cmbPantHemMove
        cmbStretch = frmMSlopers.cmbStretch
        cmbChestEase = frmMSlopers.cmbChestEase
        cmbWaistEase = frmMSlopers.cmbWaistEase
        cmbHipEase = frmMSlopers.cmbHipEase
        cmbCrotchEase = frmMSlopers.cmbCrotchEase

        cmbShoulderLength = frmMSlopers.cmbShoulderLength
        cmbShoulderPoint = frmMSlopers.cmbShoulderPoint
        cmbShoulderHeight = frmMSlopers.cmbShoulderHeight
        cmbSideArmPoint = frmMSlopers.cmbSideArmPoint

        cmbBShoulderDartLen = frmMSlopers.cmbBShoulderDart

        cmbArmhole = frmMSlopers.cmbArmhole
        cmbSeams = frmMSlopers.cmbSeams
        cmbCrotchWidth = frmMSlopers.cmbCrotchWidth
        cmbTummyAdj = frmMSlopers.cmbTummyAdj

        cmbFNeckDepth = frmMSlopers.cmbFNeckDepth
        cmbBNeckDepth = frmMSlopers.cmbBNeckDepth
        cmbNeckPoint = frmMSlopers.cmbNeckPoint
        cmbNeckWidth = frmMSlopers.cmbNeckWidth

        cmbSsMove = frmMSlopers.cmbSsMove
        cmbCfDrop = frmMSlopers.cmbCfDrop
        cmbCbDrop = frmMSlopers.cmbCbDrop
        cmbSsDrop = frmMSlopers.cmbSsDrop
        cmbPantHemMove = frmMSlopers.cmbPantHemMove

        cmbHipDepth = frmMSlopers.cmbHipDepth
        cmbHipShape = frmMSlopers.cmbHipShape
        cmbFCrotchExt = frmMSlopers.cmbFCrotchExt
        cmbBCrotchExt = frmMSlopers.cmbBCrotchExt
        cmbLowWaist = frmMSlopers.cmbLowWaist

        StyleBtns(1) = frmMSlopers.optStyle1
        StyleBtns(2) = frmMSlopers.optStyle2
        StyleBtns(3) = frmMSlopers.optStyle3
        StyleBtns(4) = frmMSlopers.optStyle4
        StyleBtns(5) = frmMSlopers.optStyle5
        StyleBtns(6) = frmMSlopers.optStyle6
        ' Only slots 1 and 3 get options from this form, so WaistFitBtns(2) is left as it was.
        WaistFitBtns(1) = frmMSlopers.optWaistFit1
        WaistFitBtns(3) = frmMSlopers.optWaistFit3
        chkWildCut = frmMSlopers.chkWildCut

        ' The only place slot 0 of FWaistDartBtns is filled.
        FWaistDartBtns(0) = frmMSlopers.optFWaistDarts0
        FWaistDartBtns(1) = frmMSlopers.optFWaistDarts1
        FWaistDartBtns(2) = frmMSlopers.optFWaistDarts2
        FWaistDartBtns(3) = frmMSlopers.optFWaistDarts3
        BWaistDartBtns(1) = frmMSlopers.optBWaistDarts1
        BWaistDartBtns(2) = frmMSlopers.optBWaistDarts2
        BWaistDartBtns(3) = frmMSlopers.optBWaistDarts3
        LeotardLegStyleBtns(1) = frmMSlopers.optLeotardLeg1
        LeotardLegStyleBtns(2) = frmMSlopers.optLeotardLeg2
        LeotardLegStyleBtns(3) = frmMSlopers.optLeotardLeg3
        LeotardLegStyleBtns(4) = frmMSlopers.optLeotardLeg4

        seBArmUpDown = frmMSlopers.seBArmUpDown
        seBArmLeftRight = frmMSlopers.seBArmLeftRight
        seFArmUpDown = frmMSlopers.seFArmUpDown
        seFArmLeftRight = frmMSlopers.seFArmLeftRight
        btnFArmReset = frmMSlopers.btnFArmReset
        btnBArmReset = frmMSlopers.btnBArmReset
        seBPantUpDown = frmMSlopers.seBPantUpDown
        seBPantLeftRight = frmMSlopers.seBPantLeftRight
        seFPantUpDown = frmMSlopers.seFPantUpDown
        seFPantLeftRight = frmMSlopers.seFPantLeftRight
        btnFPantReset = frmMSlopers.btnFPantReset
        btnBPantReset = frmMSlopers.btnBPantReset

        cmbFDartPosition = frmMSlopers.cmbFDartPosition
        cmbBDartPosition = frmMSlopers.cmbBDartPosition
        cmbFUDartLength = frmMSlopers.cmbFUDartLength
        cmbBUDartLength = frmMSlopers.cmbBUDartLength
        cmbFLDartLength = frmMSlopers.cmbFLDartLength
        cmbBLDartLength = frmMSlopers.cmbBLDartLength
    End Sub

    ''' <summary>
    ''' Points the shared fields at frmCSlopers. It sets no cmbBShoulderDartLen, cmbDartWidth,
    ''' cmbTummyAdj or upper dart length combos, and fills style slots 1 to 6, waist fit slots 1 and
    ''' 3, and dart slots 1 to 3.
    ''' </summary>
    Friend Sub LoadCSloperControlArrays()
        CAD1 = frmCSlopers.CAD1
        CAD2 = frmCSlopers.CAD2
        CAD3 = frmCSlopers.CAD3
        webSummary = frmCSlopers.webSummary
        seBArmUpDown = frmCSlopers.seBArmUpDown
        seBArmLeftRight = frmCSlopers.seBArmLeftRight
        seFArmUpDown = frmCSlopers.seFArmUpDown
        seFArmLeftRight = frmCSlopers.seFArmLeftRight
        btnFArmReset = frmCSlopers.btnFArmReset
        btnBArmReset = frmCSlopers.btnBArmReset
        seBPantUpDown = frmCSlopers.seBPantUpDown
        seBPantLeftRight = frmCSlopers.seBPantLeftRight
        seFPantUpDown = frmCSlopers.seFPantUpDown
        seFPantLeftRight = frmCSlopers.seFPantLeftRight
        btnFPantReset = frmCSlopers.btnFPantReset
        btnBPantReset = frmCSlopers.btnBPantReset
        picStyleFront = frmCSlopers.picStylePicFront
        picStyleBack = frmCSlopers.picStylePicBack
        cmbStretch = frmCSlopers.cmbStretch
        cmbLength = frmCSlopers.cmbLength
        cmbInseamLength = frmCSlopers.cmbInseamLength
        cmbPantHemMove = frmCSlopers.cmbPantHemMove

        cmbChestEase = frmCSlopers.cmbChestEase
        cmbWaistEase = frmCSlopers.cmbWaistEase
        cmbHipEase = frmCSlopers.cmbHipEase
        cmbCrotchEase = frmCSlopers.cmbCrotchEase
        cmbShoulderLength = frmCSlopers.cmbShoulderLength
        cmbShoulderPoint = frmCSlopers.cmbShoulderPoint
        cmbShoulderHeight = frmCSlopers.cmbShoulderHeight
        cmbSideArmPoint = frmCSlopers.cmbSideArmPoint
        cmbArmhole = frmCSlopers.cmbArmhole
        cmbSeams = frmCSlopers.cmbSeams
        cmbCrotchWidth = frmCSlopers.cmbCrotchWidth

        cmbFNeckDepth = frmCSlopers.cmbFNeckDepth
        cmbBNeckDepth = frmCSlopers.cmbBNeckDepth
        cmbNeckPoint = frmCSlopers.cmbNeckPoint
        cmbNeckWidth = frmCSlopers.cmbNeckWidth

        cmbSsMove = frmCSlopers.cmbSsMove
        cmbCfDrop = frmCSlopers.cmbCfDrop
        cmbCbDrop = frmCSlopers.cmbCbDrop
        cmbSsDrop = frmCSlopers.cmbSsDrop
        cmbHipDepth = frmCSlopers.cmbHipDepth
        cmbHipShape = frmCSlopers.cmbHipShape
        cmbPantHemMove = frmCSlopers.cmbPantHemMove
        cmbFCrotchExt = frmCSlopers.cmbFCrotchExt
        cmbBCrotchExt = frmCSlopers.cmbBCrotchExt
        cmbLowWaist = frmCSlopers.cmbLowWaist

        StyleBtns(1) = frmCSlopers.optStyle1
        StyleBtns(2) = frmCSlopers.optStyle2
        StyleBtns(3) = frmCSlopers.optStyle3
        StyleBtns(4) = frmCSlopers.optStyle4
        StyleBtns(5) = frmCSlopers.optStyle5
        StyleBtns(6) = frmCSlopers.optStyle6
        WaistFitBtns(1) = frmCSlopers.optWaistFit1
        WaistFitBtns(3) = frmCSlopers.optWaistFit3
        chkWildCut = frmCSlopers.chkWildCut

        FWaistDartBtns(1) = frmCSlopers.optFWaistDarts1
        FWaistDartBtns(2) = frmCSlopers.optFWaistDarts2
        FWaistDartBtns(3) = frmCSlopers.optFWaistDarts3
        BWaistDartBtns(1) = frmCSlopers.optBWaistDarts1
        BWaistDartBtns(2) = frmCSlopers.optBWaistDarts2
        BWaistDartBtns(3) = frmCSlopers.optBWaistDarts3
        LeotardLegStyleBtns(1) = frmCSlopers.optLeotardLeg1
        LeotardLegStyleBtns(2) = frmCSlopers.optLeotardLeg2
        LeotardLegStyleBtns(3) = frmCSlopers.optLeotardLeg3
        LeotardLegStyleBtns(4) = frmCSlopers.optLeotardLeg4

        seBArmUpDown = frmCSlopers.seBArmUpDown
        seBArmLeftRight = frmCSlopers.seBArmLeftRight
        seFArmUpDown = frmCSlopers.seFArmUpDown
        seFArmLeftRight = frmCSlopers.seFArmLeftRight
        btnFArmReset = frmCSlopers.btnFArmReset
        btnBArmReset = frmCSlopers.btnBArmReset
        seBPantUpDown = frmCSlopers.seBPantUpDown
        seBPantLeftRight = frmCSlopers.seBPantLeftRight
        seFPantUpDown = frmCSlopers.seFPantUpDown
        seFPantLeftRight = frmCSlopers.seFPantLeftRight
        btnFPantReset = frmCSlopers.btnFPantReset
        btnBPantReset = frmCSlopers.btnBPantReset

        ' Only the dart positions and the lower dart lengths come from this form; cmbFUDartLength
        ' and cmbBUDartLength keep their earlier references.
        cmbFDartPosition = frmCSlopers.cmbFDartPosition
        cmbBDartPosition = frmCSlopers.cmbBDartPosition
        cmbFLDartLength = frmCSlopers.cmbFLDartLength
        cmbBLDartLength = frmCSlopers.cmbBLDartLength
    End Sub

    ''' <summary>
    ''' Points the seven part views, CAD2, CAD3, the summary browser, the print pictures, rtfEdit
    ''' and the print pair at frmPrint; CAD1 is left unchanged.
    ''' </summary>
    Friend Sub LoadFormPrintArrays()
        CADAll = frmPrint.CADAll
        CADTorso = frmPrint.CADTorso
        CADCollar = frmPrint.CADCollar
        CADSleeve = frmPrint.CADSleeve
        CADPocket = frmPrint.CADPocket
        CADLower = frmPrint.CADLower
        CADFacing = frmPrint.CADFacing
        CAD2 = frmPrint.CAD2
        CAD3 = frmPrint.CAD3
        webSummary = frmPrint.webPrintSummary
        picSwatch = frmPrint.picSwatch
        picStyleFront = frmPrint.picStylePicFront
        picStyleBack = frmPrint.picStylePicBack
        picFront = frmPrint.picFront
        picBack = frmPrint.picBack
        rtfEdit = frmPrint.rtfEdit
        ctrlPrintLink = frmPrint.PrintableComponentLink1
        ctrlPrintSys = frmPrint.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Replaces only the seven part views, leaving CAD1 to CAD3 and every other field on the form
    ''' they came from.
    ''' </summary>
    Friend Sub LoadFullScreenArrays()
        CADAll = frmFullScreen.CADAll
        CADTorso = frmFullScreen.CADTorso
        CADCollar = frmFullScreen.CADCollar
        CADSleeve = frmFullScreen.CADSleeve
        CADPocket = frmFullScreen.CADPocket
        CADLower = frmFullScreen.CADLower
        CADFacing = frmFullScreen.CADFacing
    End Sub

    ''' <summary>
    ''' Fills the three measure photos, txtMeasure slots 1 to 18 in index order, the bra size and
    ''' age combos, the seated check box, rtfEdit, the print pair and the chart summary browser from
    ''' frmMeasure.
    ''' </summary>
    Friend Sub LoadMeasurementControlArrays()
        picMeasPhoto(1) = frmMeasure.picPhoto1
        picMeasPhoto(2) = frmMeasure.picPhoto2
        picMeasPhoto(3) = frmMeasure.picPhoto3
        txtMeasure(1) = frmMeasure.txtChest
        txtMeasure(2) = frmMeasure.txtCb
        txtMeasure(3) = frmMeasure.txtBWidth
        txtMeasure(4) = frmMeasure.txtBSlope
        txtMeasure(5) = frmMeasure.txtNeck
        txtMeasure(6) = frmMeasure.txtWaist
        txtMeasure(7) = frmMeasure.txtHip
        txtMeasure(8) = frmMeasure.txtCrotchLength
        txtMeasure(9) = frmMeasure.txtShWrist
        txtMeasure(10) = frmMeasure.txtBicep
        txtMeasure(11) = frmMeasure.txtHeight
        txtMeasure(12) = frmMeasure.txtBustDepth
        txtMeasure(13) = frmMeasure.txtBustPt
        txtMeasure(14) = frmMeasure.txtBraBustCir
        txtMeasure(15) = frmMeasure.txtBraBustPt
        txtMeasure(16) = frmMeasure.txtBustMound
        txtMeasure(17) = frmMeasure.txtBustCurve
        txtMeasure(18) = frmMeasure.txtBustRadius


        ' cmbBraSize is assigned here, not by any sloper loader, even though it is declared among
        ' the sloper fields.
        cmbBraSize = frmMeasure.cmbBraSize
        cmbAge = frmMeasure.cmbAge
        chkSeatedFigure = frmMeasure.chkSeated
        rtfEdit = frmMeasure.rtfEdit
        ctrlPrintLink = frmMeasure.PrintableComponentLink1
        ctrlPrintSys = frmMeasure.PrintingSystem1
        webChartSummary = frmMeasure.webChartSummary
    End Sub

End Module
