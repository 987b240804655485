' Holds module-level Friend fields and arrays, declared with fixed upper bounds, that refer to the
' controls of the program's screens, so shared code can reach the current screen through one set
' of names. Each Load routine copies control references from one form into these fields. It
' creates no controls and copies no values; it only repoints fields. The design-screen loaders
' fill the ribbon buttons, CAD1 to CAD3, the device combos and the option-button arrays. The help,
' report, measurement, catalog, print, save and full-screen loaders each touch a narrower group,
' such as the editor, the print pair, the photo slots or the seven piece views. Array slots are
' read by number, so each loader decides which form's option button sits at each index.
Option Explicit On
Option Strict Off

Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports CADEngine.NET
Imports FocusedTextBox

Imports AxWMPLib
Imports System.Windows.Forms

''' <summary>
''' Every field in this module is shared by all screens. Each Load routine points a set of these
''' fields at the controls of one form, and the routine called last decides what shared code sees.
''' Nothing here resets a field before it is reassigned. The one exception is picPhoto in
''' LoadSaveArrays. Any field a routine does not assign keeps pointing at the control an earlier
''' routine gave it, even if that control sits on another form. Run the matching Load routine before
''' shared code reads these fields for a screen.
''' </summary>
Module modControlArrays

    'Collected control arrays for multiple forms access, CADEngine, etc.

    Friend ctrlPrintLink As PrintableComponentLink
    ''' <summary>
    ''' The link and the printing system are set as a pair, each time from the same form, by the
    ''' report, help, defaults, print, catalog and measurement loaders. No design-screen, save or
    ''' full-screen loader touches them. Printing from a design screen therefore uses the pair from
    ''' whichever of those six ran last, or Nothing if none has.
    ''' </summary>
    Friend ctrlPrintSys As PrintingSystem

    'Help controls
    Friend cmbLearning As ComboBoxEdit, cmbContents As ComboBoxEdit, cmbVideos As ComboBoxEdit
    ''' <summary>
    ''' Every field LoadHelpControlArrays sets, apart from rtfEdit and the print pair, is set by no
    ''' other loader. These help trees, browsers, combos and WMP are Nothing until help has loaded
    ''' once, and afterwards they stay on frmHelp whatever loads next.
    ''' </summary>
    Friend tvLearning As TreeView, tvContents As TreeView
    Friend tvIndex As TreeView, tvSettings As TreeView
    Friend tvArticles As TreeView, tvVideos As TreeView, tvClasses As TreeView
    Friend WMP As AxWindowsMediaPlayer
    Friend WMPHelp As AxWindowsMediaPlayer
    Friend webArticles As WebBrowser, webDictionary As WebBrowser, webLearning As WebBrowser
    Friend webClasses As WebBrowser, webContents As WebBrowser, webSettings As WebBrowser

    'Home Ribbon navigation tabs
    Friend tbHome As BarButtonItem, tbCharts As BarButtonItem, tbDefaults As BarButtonItem
    ''' <summary>
    ''' tbSave and tbPrint, like tbHome, tbCharts, tbHelp and the zoom and full-screen buttons, are
    ''' set by all seven design loaders and by no other. Those seven are sloper, foundation,
    ''' activewear, pants, skirt, swimwear and accessories, so these buttons follow whichever design
    ''' screen loaded last.
    ''' </summary>
    Friend tbSave As BarButtonItem, tbPrint As BarButtonItem, tbGuideSheet As BarButtonItem
    ''' <summary>
    ''' tbSloper is set only by the foundation, activewear, pants, skirt and swimwear loaders. After
    ''' the sloper or accessories screen it keeps the last of those five, or is Nothing if none of
    ''' them has run.
    ''' </summary>
    Friend tbSloper As BarButtonItem, tbHelp As BarButtonItem
    ''' <summary>
    ''' Each loader that sets these three buttons also sets CAD1 to CAD3 from the same form. The
    ''' buttons and the three views therefore come from one screen until the catalog, print or save
    ''' loader replaces some of the views.
    ''' </summary>
    Friend tbZoomAll As BarButtonItem, tbZoomWin As BarButtonItem, tbFullScreen As BarButtonItem
    Friend tbDecimal As BarButtonItem, tbEase As BarButtonItem

    'Galleries and navigation
    Friend galleryStyle As GalleryControl
    Friend galleryOptions1 As GalleryControl, galleryOptions2 As GalleryControl, galleryOptions3 As GalleryControl
    Friend navFrame As NavigationFrame
    Friend navPage1 As NavigationPage, navPage2 As NavigationPage
    Friend navNext As BarButtonItem, navBack As BarButtonItem, navDraft As BarButtonItem
    Friend chkSort As BarCheckItem

    ''' <summary>
    ''' Set by the report, help, defaults, print, catalog, save and measurement loaders, and by none
    ''' of the design loaders. On a design screen, rtfEdit therefore refers to the editor of
    ''' whichever of those seven ran last.
    ''' </summary>
    Friend rtfEdit As RichEditControl

    'Form Defaults controls
    Friend rtfSummary As RichTextBox, rtfDefaults As RichTextBox
    ''' <summary>
    ''' Taken only from frmDefaults. Unlike rtfEdit, no other loader repoints it, so once defaults
    ''' has loaded it keeps that form's notes box.
    ''' </summary>
    Friend rtfNotes As RichTextBox

    'Arm hole, neckline and pants position controls
    Friend seBArmLeftRight As SpinEdit, seBArmUpDown As SpinEdit
    Friend seFArmLeftRight As SpinEdit, seFArmUpDown As SpinEdit
    ''' <summary>
    ''' The defaults loader sets the four armhole spin edits but not these two buttons. After it
    ''' runs, the spin edits belong to frmDefaults while the resets still belong to the sloper,
    ''' activewear or swimwear screen, whichever loaded last.
    ''' </summary>
    Friend btnFArmReset As SimpleButton, btnBArmReset As SimpleButton
    ''' <summary>
    ''' The neckline spin edits and their two reset buttons come from just three loaders: sloper,
    ''' activewear and swimwear. Every other loader, defaults included, leaves them on the last of
    ''' those three screens.
    ''' </summary>
    Friend seBNeckLeftRight As SpinEdit, seBNeckUpDown As SpinEdit
    Friend seFNeckLeftRight As SpinEdit, seFNeckUpDown As SpinEdit
    Friend btnFNeckReset As SimpleButton, btnBNeckReset As SimpleButton
    ''' <summary>
    ''' Pant-position spin edits are set by the defaults, sloper and pants loaders. As with the
    ''' armhole group, defaults sets the spin edits without the reset buttons, so moving between
    ''' screens can pair frmDefaults spin edits with the sloper's or the pants screen's resets.
    ''' </summary>
    Friend seBPantLeftRight As SpinEdit, seBPantUpDown As SpinEdit
    Friend seFPantLeftRight As SpinEdit, seFPantUpDown As SpinEdit
    Friend btnFPantReset As SimpleButton, btnBPantReset As SimpleButton

    'Cameo CAD controls
    Friend CAD1 As CADControl, CAD2 As CADControl, CAD3 As CADControl
    ''' <summary>
    ''' These piece views are assigned only by the print, save and full-screen loaders. No
    ''' design-screen loader changes them.
    ''' </summary>
    Friend CADAll As CADControl, CADTorso As CADControl, CADCollar As CADControl
    ''' <summary>
    ''' Each loader that sets one piece view sets all seven from the same form. The seven therefore
    ''' refer to a single form, print, save or full screen, whichever loaded last, and are Nothing
    ''' before any of them.
    ''' </summary>
    Friend CADSleeve As CADControl, CADLower As CADControl, CADPocket As CADControl, CADFacing As CADControl

    Friend cmbBraSize As ComboBoxEdit
    ''' <summary>
    ''' On each of the six garment design forms these come from controls named picStylePicFront and
    ''' picStylePicBack. Accessories supplies only the front one.
    ''' </summary>
    Friend picStyleFront As PictureBox, picStyleBack As PictureBox
    ''' <summary>
    ''' The field name adds Figure, while the control on frmMeasure is named chkSeated.
    ''' </summary>
    Friend chkSeatedFigure As CheckEdit

    'Style Name control array
    Friend lstStyles As ImageListBoxControl

    ''' <summary>
    ''' Set only by the catalog loader, from a control of the same name.
    ''' </summary>
    Friend navbarGarments As NavBarControl

    ''' <summary>
    ''' chkMastectomy is set by both the sloper and foundation loaders, while chkNursing comes only
    ''' from foundation. After the sloper screen, the two checks can therefore belong to different
    ''' forms.
    ''' </summary>
    Friend chkLacingAdj As CheckEdit, chkMastectomy As CheckEdit, chkNursing As CheckEdit
    ''' <summary>
    ''' chkZeroEase is set only by the defaults loader and chkCasing only by the activewear loader,
    ''' so each keeps that one form's check once its loader has run.
    ''' </summary>
    Friend chkZeroEase As CheckEdit, chkCasing As CheckEdit, chkPrincessCut As CheckEdit
    ''' <summary>
    ''' Set by the foundation, activewear, pants and swimwear loaders. The sloper, skirt and
    ''' accessories screens leave it on the last of those four.
    ''' </summary>
    Friend chkCrotchPanel As CheckEdit

    'Foundation device controls
    Friend cmbCfWaistDepth As ComboBoxEdit, cmbCbWaistDepth As ComboBoxEdit, cmbCfLength As ComboBoxEdit
    ''' <summary>
    ''' The bra and underarm heights, the CF and CB heights, the CF width, the band and the strap
    ''' offsets are set by exactly two loaders, defaults and foundation. Only those two screens move
    ''' these fields.
    ''' </summary>
    Friend cmbBraHeight As ComboBoxEdit, cmbUnderarmHeight As ComboBoxEdit
    Friend cmbCfHeight As ComboBoxEdit, cmbCfWidth As ComboBoxEdit, cmbCbHeight As ComboBoxEdit
    Friend cmbBraBand As ComboBoxEdit, cmbFStrapOffset As ComboBoxEdit, cmbBStrapOffset As ComboBoxEdit
    ''' <summary>
    ''' cmbStretch is set by six design loaders, while cmbPantyStretch comes only from swimwear. On
    ''' any other screen, cmbPantyStretch is swimwear's combo or Nothing.
    ''' </summary>
    Friend cmbStretch As ComboBoxEdit, cmbPantyStretch As ComboBoxEdit
    ''' <summary>
    ''' cmbCrotchWidth is set by the defaults, sloper, foundation, activewear, pants and swimwear
    ''' loaders. cmbStrapWidth is set only by defaults, foundation and swimwear.
    ''' </summary>
    Friend cmbCrotchWidth As ComboBoxEdit, cmbStrapWidth As ComboBoxEdit

    'Dart controls
    Friend cmbRaiseWaist As ComboBoxEdit, cmbShoulderDartPos As ComboBoxEdit
    ''' <summary>
    ''' The four dart-length combos and cmbShoulderDartPos are set only by activewear.
    ''' cmbRaiseWaist, above, is set by activewear and also by swimwear.
    ''' </summary>
    Friend cmbFLDartLength As ComboBoxEdit, cmbBLDartLength As ComboBoxEdit
    Friend cmbFUDartLength As ComboBoxEdit, cmbBUDartLength As ComboBoxEdit
    ''' <summary>
    ''' Filled from a control named cmbBTorsoDartPos on frmActivewear, the only loader that sets it.
    ''' </summary>
    Friend cmbBTorsoDartPosition As ComboBoxEdit
    ''' <summary>
    ''' Set only by the pants and skirt loaders, each from a control of the same name.
    ''' </summary>
    Friend cmbFDartPosition As ComboBoxEdit, cmbBDartPosition As ComboBoxEdit
    Friend cmbLayouts As ComboBoxEdit

    Friend lblSave As Label
    Friend lblCapEase As FocusedTextBox.FocusedTextBox
    ''' <summary>
    ''' webSummary is repointed by the six garment design loaders, accessories and save.
    ''' webDimensions is repointed by the six garment design loaders only, and webChartSummary only
    ''' by the measurement loader.
    ''' </summary>
    Friend webSummary As WebBrowser, webDimensions As WebBrowser, webChartSummary As WebBrowser

    'Common device controls
    Friend cmbFNeckDepth As ComboBoxEdit, cmbBNeckDepth As ComboBoxEdit
    ''' <summary>
    ''' The neck depth, point and width combos are set by the defaults, sloper, activewear and
    ''' swimwear loaders. cmbButton is set only by activewear and skirts.
    ''' </summary>
    Friend cmbNeckPoint As ComboBoxEdit, cmbNeckWidth As ComboBoxEdit, cmbButton As ComboBoxEdit
    ''' <summary>
    ''' The side arm, waist and hip points come from the defaults, sloper and activewear loaders
    ''' only. Swimwear sets the shoulder combos but not these.
    ''' </summary>
    Friend cmbSideArmPoint As ComboBoxEdit, cmbSideWaistPoint As ComboBoxEdit, cmbSideHipPoint As ComboBoxEdit
    ''' <summary>
    ''' Shoulder length, point and height are set by the defaults, sloper, activewear and swimwear
    ''' loaders.
    ''' </summary>
    Friend cmbShoulderLength As ComboBoxEdit, cmbShoulderPoint As ComboBoxEdit, cmbShoulderHeight As ComboBoxEdit
    ''' <summary>
    ''' cmbTummyAdj is set only by defaults. cmbArmhole follows the same four screens as the
    ''' shoulder combos. cmbDartOverride is set by defaults, sloper, foundation and activewear.
    ''' </summary>
    Friend cmbTummyAdj As ComboBoxEdit, cmbArmhole As ComboBoxEdit, cmbDartOverride As ComboBoxEdit
    ''' <summary>
    ''' cmbLength comes from the foundation, activewear, skirt and swimwear loaders. cmbSkirtLength
    ''' comes from activewear and skirts, and cmbPantLength from activewear and pants.
    ''' </summary>
    Friend cmbLength As ComboBoxEdit, cmbSkirtLength As ComboBoxEdit, cmbPantLength As ComboBoxEdit
    ''' <summary>
    ''' cmbHipDepth is set by six loaders: defaults, sloper, activewear, pants, skirts and swimwear.
    ''' cmbHipShape is set only by defaults, sloper and pants, and cmbWaistband only by pants and
    ''' skirts.
    ''' </summary>
    Friend cmbHipDepth As ComboBoxEdit, cmbHipShape As ComboBoxEdit, cmbWaistband As ComboBoxEdit
    ''' <summary>
    ''' cmbHemCir comes from activewear and pants. The two knee combos come from defaults,
    ''' activewear and pants.
    ''' </summary>
    Friend cmbHemCir As ComboBoxEdit, cmbKneeWidth As ComboBoxEdit, cmbKneeDepth As ComboBoxEdit
    ''' <summary>
    ''' Set by the defaults, activewear and pants loaders. The skirt and swimwear loaders set
    ''' cmbFlare but leave this field as an earlier screen set it.
    ''' </summary>
    Friend cmbPantFlare As ComboBoxEdit
    ''' <summary>
    ''' Lower pocket width and height come from activewear, pants and skirts. The defaults loader
    ''' sets the three pocket combos on the next line but not these two.
    ''' </summary>
    Friend cmbLPocketWidth As ComboBoxEdit, cmbLPocketHeight As ComboBoxEdit
    Friend cmbPktDepth As ComboBoxEdit, cmbPktOpen As ComboBoxEdit, cmbPktBag As ComboBoxEdit

    'Sleeve device controls
    Friend cmbSleeveHemCir As ComboBoxEdit, cmbSleeveCuffWidth As ComboBoxEdit, cmbSleeveCuffLength As ComboBoxEdit
    ''' <summary>
    ''' Cap height, length and hem width are set only by the defaults and activewear loaders.
    ''' </summary>
    Friend cmbSleeveCapHeight As ComboBoxEdit, cmbSleeveLength As ComboBoxEdit, cmbSleeveHemWidth As ComboBoxEdit
    ''' <summary>
    ''' Sleeve gathers and flare come only from activewear.
    ''' </summary>
    Friend cmbSleeveGathers As ComboBoxEdit, cmbSleeveFlare As ComboBoxEdit
    ''' <summary>
    ''' Elbow circumference and depth are set by defaults and activewear. Pleat width is set only by
    ''' activewear.
    ''' </summary>
    Friend cmbSleeveElbowCirc As ComboBoxEdit, cmbSleeveElbowDepth As ComboBoxEdit, cmbSleevePleatWidth As ComboBoxEdit

    'Collar device controls
    Friend cmbCollarBandWidth As ComboBoxEdit, cmbCollarBandHeight As ComboBoxEdit, cmbCollar As ComboBoxEdit
    ''' <summary>
    ''' Collar points and spread come only from activewear. cmbCollar, on the line above, is also
    ''' set by defaults.
    ''' </summary>
    Friend cmbCollarPoints As ComboBoxEdit, cmbCollarSpread As ComboBoxEdit

    ''' <summary>
    ''' cmbSsMove is set by the defaults, sloper, pants and skirt loaders. cmbPantHemMove is set by
    ''' defaults, sloper, activewear and pants. Skirts set the first but not the second.
    ''' </summary>
    Friend cmbSsMove As ComboBoxEdit, cmbPantHemMove As ComboBoxEdit
    ''' <summary>
    ''' The three drop combos are set by the defaults, sloper, pants, skirt and swimwear loaders,
    ''' but not by activewear.
    ''' </summary>
    Friend cmbCfDrop As ComboBoxEdit, cmbCbDrop As ComboBoxEdit, cmbSsDrop As ComboBoxEdit
    ''' <summary>
    ''' Crotch extensions come from defaults, sloper, activewear and pants. cmbLowWaist comes from
    ''' defaults, sloper, pants and skirts.
    ''' </summary>
    Friend cmbFCrotchExt As ComboBoxEdit, cmbBCrotchExt As ComboBoxEdit, cmbLowWaist As ComboBoxEdit
    ''' <summary>
    ''' The CF and CB extensions are set by defaults, activewear and swimwear. cmbFlare is set by
    ''' activewear, pants, skirts and swimwear.
    ''' </summary>
    Friend cmbCfExtension As ComboBoxEdit, cmbCbExtension As ComboBoxEdit, cmbFlare As ComboBoxEdit
    ''' <summary>
    ''' cmbLYokeDepth is set by the pants and skirt loaders.
    ''' </summary>
    Friend cmbPleatWidth As ComboBoxEdit, cmbNumPleats As ComboBoxEdit, cmbLYokeDepth As ComboBoxEdit
    ''' <summary>
    ''' cmbSkirtGathers comes only from skirts. cmbPanelWidth comes from pants and skirts.
    ''' </summary>
    Friend cmbSkirtGathers As ComboBoxEdit, cmbPanelWidth As ComboBoxEdit
    ''' <summary>
    ''' Godet height and width, like the two ruffle combos below, are set by the activewear, pants
    ''' and skirt loaders.
    ''' </summary>
    Friend cmbGodetHeight As ComboBoxEdit, cmbGodetWidth As ComboBoxEdit
    Friend cmbRuffleWidth As ComboBoxEdit, cmbRuffleGathers As ComboBoxEdit
    ''' <summary>
    ''' cmbPointDepth comes only from activewear. cmbCuffWidth comes from activewear and pants.
    ''' </summary>
    Friend cmbPointDepth As ComboBoxEdit, cmbCuffWidth As ComboBoxEdit
    ''' <summary>
    ''' cmbFHemDepth is set only by the skirt loader.
    ''' </summary>
    Friend cmbFHemDepth As ComboBoxEdit, cmbBHemDepth As ComboBoxEdit

    'Ease controls
    Friend cmbChestEase As ComboBoxEdit, cmbHipEase As ComboBoxEdit
    ''' <summary>
    ''' cmbWaistEase and cmbHipEase are set by defaults, sloper, foundation, activewear, pants and
    ''' skirts. cmbCrotchEase is set only by defaults, sloper, activewear and pants. For example,
    ''' after pants then skirts, cmbCrotchEase is still frmPants' combo.
    ''' </summary>
    Friend cmbWaistEase As ComboBoxEdit, cmbCrotchEase As ComboBoxEdit
    Friend cmbSheathLength As ComboBoxEdit, cmbYokeGathers As ComboBoxEdit

    ''' <summary>
    ''' chkWildCut is set by the defaults, sloper and pants loaders. chkDetachableSleeve is set only
    ''' by activewear, from a control named chkDetachable.
    ''' </summary>
    Friend chkCbBoxPleat As CheckEdit, chkWildCut As CheckEdit, chkDetachableSleeve As CheckEdit
    ''' <summary>
    ''' chkSleeveGusset comes from activewear, chkPantGusset from activewear and pants, and chkSkort
    ''' only from pants.
    ''' </summary>
    Friend chkSleeveGusset As CheckEdit, chkPantGusset As CheckEdit, chkSkort As CheckEdit
    ''' <summary>
    ''' cmbSeams is the only device combo set by all eight loaders that set device controls:
    ''' defaults, the six garment design screens and accessories. cmbHemWidth is set by defaults,
    ''' activewear, pants and skirts.
    ''' </summary>
    Friend cmbSeams As ComboBoxEdit, cmbHemWidth As ComboBoxEdit

    'Length Padding Default controls
    Friend DcmbSheathBlouseLen As ComboBoxEdit, DcmbSheathMiniLen As ComboBoxEdit, DcmbSheathKneeLen As ComboBoxEdit
    ''' <summary>
    ''' These length-padding fields are set only by the defaults loader. For sheath, skirt and pant
    ''' lengths the field adds Len to the control name, as with DcmbSheathMidiLen from
    ''' cmbSheathMidi. The sleeve controls keep the suffix in their own names.
    ''' </summary>
    Friend DcmbSheathMidiLen As ComboBoxEdit, DcmbSheathMaxiLen As ComboBoxEdit, DcmbSheathFloorLen As ComboBoxEdit
    Friend DcmbSleeveShortLen As ComboBoxEdit, DcmbSleeveThreeQtrLen As ComboBoxEdit
    Friend DcmbSleeveElbowLen As ComboBoxEdit, DcmbSleeveWristLen As ComboBoxEdit
    ''' <summary>
    ''' DcmbSleeveThreeQtrHem comes from a control named cmbSleeveThreeHem. The matching length
    ''' field's control is named cmbSleeveThreeQtrLen.
    ''' </summary>
    Friend DcmbSleeveShortHem As ComboBoxEdit, DcmbSleeveThreeQtrHem As ComboBoxEdit
    Friend DcmbSleeveElbowHem As ComboBoxEdit, DcmbSleeveWristHem As ComboBoxEdit
    Friend DcmbSkirtMiniLen As ComboBoxEdit, DcmbSkirtKneeLen As ComboBoxEdit, DcmbSkirtMidiLen As ComboBoxEdit
    Friend DcmbSkirtMaxiLen As ComboBoxEdit, DcmbSkirtFloorLen As ComboBoxEdit
    Friend DcmbPantShortsLen As ComboBoxEdit, DcmbPantBermudaLen As ComboBoxEdit, DcmbPantKneeLen As ComboBoxEdit
    Friend DcmbPantCapriLen As ComboBoxEdit, DcmbPantAnkleLen As ComboBoxEdit
    Friend DcmbPantShortsHem As ComboBoxEdit, DcmbPantBermudaHem As ComboBoxEdit, DcmbPantKneeHem As ComboBoxEdit
    Friend DcmbPantCapriHem As ComboBoxEdit, DcmbPantAnkleHem As ComboBoxEdit

    'Shell Default controls
    Friend cmbShellSleeveLength As ComboBoxEdit, cmbShellSleeveHemCir As ComboBoxEdit
    ''' <summary>
    ''' The shell combos here and on the next line are set only by the defaults loader, so no design
    ''' screen repoints them.
    ''' </summary>
    Friend cmbShellKneeDepth As ComboBoxEdit, cmbShellKneeWidth As ComboBoxEdit
    Friend cmbShellPantLength As ComboBoxEdit, cmbShellPantHemCir As ComboBoxEdit, cmbShellLength As ComboBoxEdit

    Friend cmdCapReset As SimpleButton, cmdCapUp As SimpleButton, cmdCapDown As SimpleButton

    'Accessories controls
    Friend cmbALength As ComboBoxEdit, cmbAWidth As ComboBoxEdit, cmbADepth As ComboBoxEdit
    ''' <summary>
    ''' cmbAHeight, cmbACircum and the opening width and height on the next line are set only by the
    ''' accessories loader.
    ''' </summary>
    Friend cmbAHeight As ComboBoxEdit, cmbADiameter As ComboBoxEdit, cmbACircum As ComboBoxEdit
    Friend cmbOpenWidth As ComboBoxEdit, cmbOpenHeight As ComboBoxEdit

    'Program Parallel Navigation control index arrays
    Friend txtMeasure(20) As FocusedTextBox.FocusedTextBox, picPhoto(5) As PictureBox, picMeasPhoto(3) As PictureBox
    ''' <summary>
    ''' Each array's bound is its highest index, so BraCupShapeBtns(5) has six slots, 0 to 5.
    ''' LeotardLegCutBtns is filled 1 to 6 by foundation, activewear and swimwear alike, so each of
    ''' those three fully replaces the others' buttons.
    ''' </summary>
    Friend BraCupShapeBtns(5) As CheckEdit, SilhouetteBtns(3) As CheckEdit, LeotardLegCutBtns(7) As CheckEdit
    ''' <summary>
    ''' BodiceStyleBtns gets slots 1 to 7 from activewear, and 1 to 5 plus 7 to 13 from swimwear.
    ''' After swimwear then activewear, slots 8 to 13 still hold swimwear's buttons. PantyBtns 1 to
    ''' 6 come only from swimwear, and PantyLegBtns 1 to 4 only from pants.
    ''' </summary>
    Friend BodiceStyleBtns(20) As CheckEdit, PantyBtns(8) As CheckEdit, PantyLegBtns(4) As CheckEdit
    ''' <summary>
    ''' BraStyleBtns 1 to 3 come only from foundation. SkirtLengthBtns 1 to 5 come from activewear
    ''' and skirts.
    ''' </summary>
    Friend BraStyleBtns(4) As CheckEdit, SkirtLengthBtns(5) As CheckEdit
    ''' <summary>
    ''' BraLowerBandBtns 1 and 2 come only from foundation, like each bra array on the next three
    ''' lines.
    ''' </summary>
    Friend BraLowerBandBtns(2) As CheckEdit, StrapBtns(5) As CheckEdit
    ''' <summary>
    ''' Upper cup slots 1 to 3 and seam-count slots 1 and 2 are filled.
    ''' </summary>
    Friend BraUpperCupBtns(4) As CheckEdit, BraNumSeamsBtns(3) As CheckEdit
    ''' <summary>
    ''' Seam slots 1 and 2 and closure slots 1 to 6 are filled.
    ''' </summary>
    Friend BraSeamBtns(3) As CheckEdit, BraClosureBtns(7) As CheckEdit
    ''' <summary>
    ''' BraBackBtns 1 to 3 come from foundation. WrapShapeBtns 1 to 6 come only from pants.
    ''' </summary>
    Friend BraBackBtns(3) As CheckEdit, WrapShapeBtns(6) As CheckEdit


    'Foundation Controls
    Friend cmbBraStretch(5) As ComboBoxEdit

    'Activewear and general Control
    Friend cmbPocket(10) As ComboBoxEdit, cmbPocketWidth(10) As ComboBoxEdit, cmbPocketHeight(10) As ComboBoxEdit
    Friend BodySideBtns(2) As CheckEdit
    ''' <summary>
    ''' These D arrays are filled only by the defaults loader, each from slot 1 up to its bound:
    ''' sheath 1 to 6, sleeve 1 to 4, skirt 1 to 5 and pant 1 to 5. Slot 0 stays Nothing, so a loop
    ''' that starts at 0 meets Nothing first.
    ''' </summary>
    Friend DSheathLengthBtns(6) As CheckEdit, DSleeveLengthBtns(4) As CheckEdit, DSkirtLengthBtns(5) As CheckEdit, DPantLengthBtns(5) As CheckEdit
    ''' <summary>
    ''' StyleBtns is filled over a different range by each screen. Foundation fills 0 to 12, slopers
    ''' 1 to 4, swimwear 1 to 3, skirts 1 to 11, activewear 1 to 14, accessories 1 to 18 and pants 1
    ''' to 22. Slots above the current screen's range keep the previous screen's buttons. For
    ''' example, if pants then skirts are loaded, slots 12 to 22 still point at frmPants controls.
    ''' </summary>
    Friend StyleBtns(31) As CheckEdit, FNeckBtns(40) As CheckEdit, BNeckBtns(15) As CheckEdit
    ''' <summary>
    ''' UClosureBtns gets slots 0 to 4 and 7, from activewear only. LClosureBtns gets 0 to 4 from
    ''' pants and skirts. WaistFitBtns slots 1 to 3 are set by six loaders: defaults, sloper,
    ''' activewear, pants, skirts and swimwear.
    ''' </summary>
    Friend UClosureBtns(20) As CheckEdit, LClosureBtns(10) As CheckEdit, WaistFitBtns(3) As CheckEdit
    ''' <summary>
    ''' SkirtBtns 0 to 7 come from activewear and swimwear. CbStyleBtns 1 and 2 come only from
    ''' activewear.
    ''' </summary>
    Friend SkirtBtns(8) As CheckEdit, CbStyleBtns(2) As CheckEdit
    ''' <summary>
    ''' UFDartBtns gets 0 to 4 and 6 from activewear, and 0 and 1 from swimwear. UBDartBtns 0 to 4
    ''' come only from activewear. LDartBtns 0 to 2 come from activewear, pants and swimwear.
    ''' </summary>
    Friend UFDartBtns(7) As CheckEdit, UBDartBtns(5) As CheckEdit, LDartBtns(3) As CheckEdit
    ''' <summary>
    ''' HemSweepBtns 1 and 2 come from activewear. ULengthBtns 0 to 2 come from activewear and
    ''' swimwear.
    ''' </summary>
    Friend HemSweepBtns(3) As CheckEdit, ULengthBtns(6) As CheckEdit
    ''' <summary>
    ''' PantStyleBtns 1 to 7 come only from activewear. The pants screen's style buttons go into
    ''' StyleBtns instead. PantLegStyleBtns 1 to 5 come from activewear and pants.
    ''' </summary>
    Friend PantStyleBtns(10) As CheckEdit, PantLegStyleBtns(5) As CheckEdit
    ''' <summary>
    ''' SheathLengthBtns 1 to 6 come only from activewear, and PantLengthBtns 1 to 5 from activewear
    ''' and pants. These are separate fields from the D arrays filled on the defaults screen.
    ''' </summary>
    Friend JacketLengthBtns(6) As CheckEdit, SheathLengthBtns(6) As CheckEdit, PantLengthBtns(5) As CheckEdit, JumpsuitLengthBtns(5) As CheckEdit
    ''' <summary>
    ''' WaistBtns 1 to 4 come from pants and skirts. Slots 0 and 5 are not filled.
    ''' </summary>
    Friend WaistBtns(5) As CheckEdit

    'SleeveControls
    Friend SleeveBtns(50) As CheckEdit, SleeveSeamBtns(7) As CheckEdit
    ''' <summary>
    ''' All four arrays on this line are filled only by activewear: hem shape 1 to 8, length 1 to 4,
    ''' cuff 0 to 19 and godet 1 to 3.
    ''' </summary>
    Friend SleeveHemShapeBtns(8) As CheckEdit, SleeveLengthBtns(4) As CheckEdit, SleeveCuffBtns(20) As CheckEdit, SleeveGodetBtns(3) As CheckEdit

    'CollarControls
    Friend CollarBtns(45) As CheckEdit

    'LPocketControls
    Friend LPockets(12) As CheckEdit

    'Length and HemControls
    Friend HemBtns(12) As CheckEdit, HemShapeBtns(2) As CheckEdit, GodetStyleBtns(3) As CheckEdit


    ''' <summary>
    ''' Points lstStyles at frmStyleName's list and changes no other field. Calling it leaves the
    ''' CAD views, the editor and the device fields on the previous screen.
    ''' </summary>
    Friend Sub LoadStyleNameArrays()
        lstStyles = frmStyleName.lstStyles
    End Sub

    ''' <summary>
    ''' The report screen repoints only the editor and the two print fields. Everything else keeps
    ''' the previous screen's controls.
    ''' </summary>
    Friend Sub LoadReportControlArrays()
        rtfEdit = frmReport.rtfEdit
        ' Like each loader that sets the print pair, this takes the link and the printing system
        ' from one form, so the two in use belong to the same form.
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Points the player, the seven help trees, five browsers and three combos at frmHelp, then
    ''' takes over rtfEdit and the print pair. The help-only fields keep frmHelp's controls whatever
    ''' loads next, but rtfEdit and the print pair pass to the next loader that sets them.
    ''' </summary>
    Friend Sub LoadHelpControlArrays()
        ' The source control on frmHelp is named WPM1, so search the form for that name, not WMP,
        ' when tracing the player.
        WMP = frmHelp.WPM1

        'Help windows controls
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

        ' The help screen repoints rtfEdit and both print fields, so printing from help uses
        ' frmHelp's components.
        rtfEdit = frmHelp.rtfEdit 'Learning RTF controls
        ctrlPrintLink = frmHelp.PrintableComponentLink1
        ctrlPrintSys = frmHelp.PrintingSystem1
    End Sub

    ''' <summary>
    ''' This routine points the shared device fields and option arrays at frmDefaults, including
    ''' cmbSeams, the ease combos, WaistFitBtns and BraCupShapeBtns. Design-screen code that reads
    ''' them after this sees the defaults controls until that screen's own Load routine runs again.
    ''' </summary>
    Friend Sub LoadDefaultsControlArrays()
        ' On this screen rtfNotes and rtfEdit come from two different boxes, so code that writes
        ' notes and code that uses rtfEdit reach different controls.
        rtfNotes = frmDefaults.rtfNotes
        rtfEdit = frmDefaults.rtfEdit    'Design Notes box
        ctrlPrintLink = frmDefaults.PrintableComponentLink1
        ctrlPrintSys = frmDefaults.PrintingSystem1

        'Device Controls
        cmbSeams = frmDefaults.cmbSeams
        ' Here and on the design screens, cmbHemWidth is taken from a control named cmbHem.
        cmbHemWidth = frmDefaults.cmbHem
        ' The extension, knee and pant-flare combos come from controls named differently from the
        ' shell knee combos set near the end. Unlike the sleeve length pair, they therefore do not
        ' alias one another.
        cmbCfExtension = frmDefaults.cmbCfExtension
        cmbCbExtension = frmDefaults.cmbCbExtension
        cmbKneeDepth = frmDefaults.cmbKneeDepth
        cmbKneeWidth = frmDefaults.cmbKneeWidth
        cmbPantFlare = frmDefaults.cmbPantFlare
        ' This is the same control that cmbSleeveHemWidth receives below. Further down, this
        ' routine assigns cmbSleeveHemCir again from cmbShellSleeveHemCir. That later assignment
        ' is what holds when the routine returns, so keep the two lines in this order.
        cmbSleeveHemCir = frmDefaults.cmbSleeveHemWidth
        ' Cuff width and length are set only by the defaults and activewear loaders.
        cmbSleeveCuffWidth = frmDefaults.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmDefaults.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmDefaults.cmbSleeveCapHeight
        cmbSleeveHemWidth = frmDefaults.cmbSleeveHemWidth
        cmbSleeveElbowCirc = frmDefaults.cmbSleeveElbowCir
        cmbSleeveElbowDepth = frmDefaults.cmbSleeveElbowDepth
        ' cmbCollar is set here and by activewear. No collar option buttons are set on this
        ' screen.
        cmbCollar = frmDefaults.cmbCollar
        ' Pocket depth, opening and bag come from frmDefaults, but cmbLPocketWidth,
        ' cmbLPocketHeight and the cmbPocket arrays do not. After defaults, those still point at
        ' an earlier screen's controls.
        cmbPktBag = frmDefaults.cmbPktBag
        cmbPktDepth = frmDefaults.cmbPktDepth
        cmbPktOpen = frmDefaults.cmbPktOpen
        'Waistfit Controls
        WaistFitBtns(1) = frmDefaults.optWaistFit1
        WaistFitBtns(2) = frmDefaults.optWaistFit2
        WaistFitBtns(3) = frmDefaults.optWaistFit3

        'Foundation Controls
        'Device Controls
        cmbBraHeight = frmDefaults.cmbBraHeight
        cmbUnderarmHeight = frmDefaults.cmbUnderarmHeight
        cmbCfHeight = frmDefaults.cmbCfHeight
        cmbCfWidth = frmDefaults.cmbCfWidth
        cmbCbHeight = frmDefaults.cmbCbHeight
        cmbBraBand = frmDefaults.cmbBraBand
        cmbFStrapOffset = frmDefaults.cmbFStrapOffset
        cmbBStrapOffset = frmDefaults.cmbBStrapOffset
        cmbStrapWidth = frmDefaults.cmbStrapWidth
        cmbCrotchWidth = frmDefaults.cmbCrotchWidth

        'Sheath, Skirt, Sleeve, Pant Default Controls
        'Sheaths
        DSheathLengthBtns(1) = frmDefaults.optSheathLength1
        DSheathLengthBtns(2) = frmDefaults.optSheathLength2
        DSheathLengthBtns(3) = frmDefaults.optSheathLength3
        DSheathLengthBtns(4) = frmDefaults.optSheathLength4
        DSheathLengthBtns(5) = frmDefaults.optSheathLength5
        DSheathLengthBtns(6) = frmDefaults.optSheathLength6

        'Skirts
        DSkirtLengthBtns(1) = frmDefaults.optSkirtLength1
        DSkirtLengthBtns(2) = frmDefaults.optSkirtLength2
        DSkirtLengthBtns(3) = frmDefaults.optSkirtLength3
        DSkirtLengthBtns(4) = frmDefaults.optSkirtLength4
        DSkirtLengthBtns(5) = frmDefaults.optSkirtLength5

        'Sleeves
        DSleeveLengthBtns(1) = frmDefaults.optSlvLength1
        DSleeveLengthBtns(2) = frmDefaults.optSlvLength2
        DSleeveLengthBtns(3) = frmDefaults.optSlvLength3
        DSleeveLengthBtns(4) = frmDefaults.optSlvLength4

        'Pants
        DPantLengthBtns(1) = frmDefaults.optPantLength1
        DPantLengthBtns(2) = frmDefaults.optPantLength2
        DPantLengthBtns(3) = frmDefaults.optPantLength3
        DPantLengthBtns(4) = frmDefaults.optPantLength4
        DPantLengthBtns(5) = frmDefaults.optPantLength5

        'Length Padding Control Arrays
        DcmbSheathBlouseLen = frmDefaults.cmbSheathBlouse
        DcmbSheathMiniLen = frmDefaults.cmbSheathMini
        DcmbSheathKneeLen = frmDefaults.cmbSheathKnee
        DcmbSheathMidiLen = frmDefaults.cmbSheathMidi
        DcmbSheathMaxiLen = frmDefaults.cmbSheathMaxi
        DcmbSheathFloorLen = frmDefaults.cmbSheathFloor
        DcmbSleeveShortLen = frmDefaults.cmbSleeveShortLen
        DcmbSleeveThreeQtrLen = frmDefaults.cmbSleeveThreeQtrLen
        DcmbSleeveElbowLen = frmDefaults.cmbSleeveElbowLen
        DcmbSleeveWristLen = frmDefaults.cmbSleeveWristLen
        DcmbSleeveShortHem = frmDefaults.cmbSleeveShortHem
        DcmbSleeveThreeQtrHem = frmDefaults.cmbSleeveThreeHem
        DcmbSleeveElbowHem = frmDefaults.cmbSleeveElbowHem
        DcmbSleeveWristHem = frmDefaults.cmbSleeveWristHem
        DcmbSkirtMiniLen = frmDefaults.cmbSkirtMini
        DcmbSkirtKneeLen = frmDefaults.cmbSkirtKnee
        DcmbSkirtMidiLen = frmDefaults.cmbSkirtMidi
        DcmbSkirtMaxiLen = frmDefaults.cmbSkirtMaxi
        DcmbSkirtFloorLen = frmDefaults.cmbSkirtFloor
        DcmbPantShortsLen = frmDefaults.cmbPantShorts
        DcmbPantBermudaLen = frmDefaults.cmbPantBermuda
        DcmbPantKneeLen = frmDefaults.cmbPantKnee
        DcmbPantCapriLen = frmDefaults.cmbPantCapri
        DcmbPantAnkleLen = frmDefaults.cmbPantAnkle

        DcmbPantShortsHem = frmDefaults.cmbPantShortsHem
        DcmbPantBermudaHem = frmDefaults.cmbPantBermudaHem
        DcmbPantKneeHem = frmDefaults.cmbPantKneeHem
        DcmbPantCapriHem = frmDefaults.cmbPantCapriHem
        DcmbPantAnkleHem = frmDefaults.cmbPantAnkleHem

        ' chkZeroEase is set only here. The ease combos that follow are also set by the design
        ' screens.
        chkZeroEase = frmDefaults.chkZeroEase
        ' All four ease combos are repointed here. For example, if skirts load after defaults, the
        ' skirt loader sets only waist and hip ease, so chest and crotch ease stay on frmDefaults.
        cmbChestEase = frmDefaults.cmbChestEase
        cmbWaistEase = frmDefaults.cmbWaistEase
        cmbHipEase = frmDefaults.cmbHipEase
        cmbCrotchEase = frmDefaults.cmbCrotchEase
        ' The neck combos come from frmDefaults, but the neckline spin edits are not set on this
        ' screen.
        cmbFNeckDepth = frmDefaults.cmbFNeckDepth
        cmbBNeckDepth = frmDefaults.cmbBNeckDepth
        cmbNeckPoint = frmDefaults.cmbNeckPoint
        cmbNeckWidth = frmDefaults.cmbNeckWidth
        cmbSideArmPoint = frmDefaults.cmbSideArmPoint
        cmbSideHipPoint = frmDefaults.cmbSideHipPoint
        cmbSideWaistPoint = frmDefaults.cmbSideWaistPoint
        cmbArmhole = frmDefaults.cmbArmhole
        cmbTummyAdj = frmDefaults.cmbTummyAdj
        cmbShoulderHeight = frmDefaults.cmbShoulderHeight
        cmbShoulderLength = frmDefaults.cmbShoulderLength
        cmbShoulderPoint = frmDefaults.cmbShoulderPoint
        ' On this screen the general sleeve length and hem fields point at the shell controls.
        ' cmbSleeveLength and cmbShellSleeveLength therefore refer to the same combo, and a change
        ' through either name shows in both.
        cmbSleeveLength = frmDefaults.cmbShellSleeveLength
        cmbSleeveHemCir = frmDefaults.cmbShellSleeveHemCir
        ' cmbDartOverride, like the moves, drops and crotch extensions that follow, comes from
        ' frmDefaults. When the next design screen loads, it replaces only the fields its own
        ' loader lists.
        cmbDartOverride = frmDefaults.cmbDartOverride
        cmbSsMove = frmDefaults.cmbSsMove
        cmbPantHemMove = frmDefaults.cmbPantHemMove
        cmbCfDrop = frmDefaults.cmbCfDrop
        cmbCbDrop = frmDefaults.cmbCbDrop
        cmbSsDrop = frmDefaults.cmbSsDrop
        cmbFCrotchExt = frmDefaults.cmbFCrotchExt
        cmbBCrotchExt = frmDefaults.cmbBCrotchExt
        cmbLowWaist = frmDefaults.cmbLowWaist
        cmbHipDepth = frmDefaults.cmbHipDepth
        cmbHipShape = frmDefaults.cmbHipShape
        cmbShellSleeveLength = frmDefaults.cmbShellSleeveLength
        cmbShellSleeveHemCir = frmDefaults.cmbShellSleeveHemCir
        cmbShellKneeDepth = frmDefaults.cmbShellKneeDepth
        cmbShellKneeWidth = frmDefaults.cmbShellKneeWidth
        cmbShellPantLength = frmDefaults.cmbShellPantLength
        cmbShellPantHemCir = frmDefaults.cmbShellPantHemCir
        ' cmbShellLength comes from frmDefaults. The general cmbLength field is not set on this
        ' screen.
        cmbShellLength = frmDefaults.cmbShellLength
        ' chkWildCut is shared with the sloper and pants screens.
        chkWildCut = frmDefaults.chkWildCut
        ' Only the armhole and pant-position spin edits are set. The neckline spin edits and all
        ' six reset buttons keep an earlier screen's controls.
        seBArmUpDown = frmDefaults.seBArmUpDown
        seBArmLeftRight = frmDefaults.seBArmLeftRight
        seFArmUpDown = frmDefaults.seFArmUpDown
        seFArmLeftRight = frmDefaults.seFArmLeftRight
        seBPantUpDown = frmDefaults.seBPantUpDown
        seBPantLeftRight = frmDefaults.seBPantLeftRight
        seFPantUpDown = frmDefaults.seFPantUpDown
        seFPantLeftRight = frmDefaults.seFPantLeftRight

        ' These are the same five slots, 0 to 4, that the sloper and foundation screens fill. Slot
        ' 5 is not filled in this module.
        BraCupShapeBtns(0) = frmDefaults.optBraShape0
        BraCupShapeBtns(1) = frmDefaults.optBraShape1
        BraCupShapeBtns(2) = frmDefaults.optBraShape2
        BraCupShapeBtns(3) = frmDefaults.optBraShape3
        BraCupShapeBtns(4) = frmDefaults.optBraShape4
    End Sub

    ''' <summary>
    ''' Loads the sloper screen. There are no pocket, collar or sleeve-style arrays here. tbSloper
    ''' is not assigned, so it still refers to the button of an earlier screen.
    ''' </summary>
    Friend Sub LoadSloperControlArrays()

        'Home Ribbon navigation tabs
        tbHome = frmSlopers.tbHome
        tbCharts = frmSlopers.tbCharts
        tbDefaults = frmSlopers.tbDefaults
        tbSave = frmSlopers.tbSave
        tbPrint = frmSlopers.tbPrint
        tbHelp = frmSlopers.tbHelp
        tbZoomAll = frmSlopers.tbZoomAll
        tbZoomWin = frmSlopers.tbZoomWin
        tbFullScreen = frmSlopers.tbFullScreen
        tbEase = frmSlopers.tbEase
        tbDecimal = frmSlopers.tbEase

        'Cameo CAD controls and other view windows
        '12-31-06--Cameo control segregation change
        CAD1 = frmSlopers.CAD1
        ' Print and save later replace CAD2 and CAD3 but not CAD1. After either of them, only CAD1
        ' still refers to frmSlopers until this loader runs again.
        CAD2 = frmSlopers.CAD2
        CAD3 = frmSlopers.CAD3

        ' After the save loader, webSummary is frmSave's browser. Calling this loader again points
        ' it back at frmSlopers' summary.
        webSummary = frmSlopers.webSummary
        webDimensions = frmSlopers.webDimensions
        picStyleFront = frmSlopers.picStylePicFront
        picStyleBack = frmSlopers.picStylePicBack


        ' On the sloper, activewear, pants, skirt and swimwear screens, cmbStretch comes from a
        ' control named cmbStretch. On the foundation screen it comes from cmbStretchType.
        cmbStretch = frmSlopers.cmbStretch  'Stretch Combo

        'Common Device controls
        cmbChestEase = frmSlopers.cmbChestEase
        ' The sloper sets all four ease combos, as activewear and defaults do. Foundation and
        ' pants set three, and skirts set two.
        cmbWaistEase = frmSlopers.cmbWaistEase
        cmbHipEase = frmSlopers.cmbHipEase
        cmbCrotchEase = frmSlopers.cmbCrotchEase
        cmbShoulderLength = frmSlopers.cmbShoulderLength
        cmbShoulderPoint = frmSlopers.cmbShoulderPoint
        cmbShoulderHeight = frmSlopers.cmbShoulderHeight
        cmbSideArmPoint = frmSlopers.cmbSideArmPoint
        cmbSideWaistPoint = frmSlopers.cmbSideWaistPoint
        cmbSideHipPoint = frmSlopers.cmbSideHipPoint
        cmbArmhole = frmSlopers.cmbArmhole

        'Bodice Device combos
        cmbSeams = frmSlopers.cmbSeams
        cmbCrotchWidth = frmSlopers.cmbCrotchWidth
        cmbDartOverride = frmSlopers.cmbDartOverride
        cmbFNeckDepth = frmSlopers.cmbFNeckDepth
        cmbBNeckDepth = frmSlopers.cmbBNeckDepth
        cmbNeckPoint = frmSlopers.cmbNeckPoint
        cmbNeckWidth = frmSlopers.cmbNeckWidth
        ' The sloper sets both cmbSsMove and cmbPantHemMove. Skirts set only cmbSsMove, and
        ' swimwear sets neither.
        cmbSsMove = frmSlopers.cmbSsMove
        cmbPantHemMove = frmSlopers.cmbPantHemMove
        cmbCfDrop = frmSlopers.cmbCfDrop
        cmbCbDrop = frmSlopers.cmbCbDrop
        cmbSsDrop = frmSlopers.cmbSsDrop
        cmbHipDepth = frmSlopers.cmbHipDepth
        cmbHipShape = frmSlopers.cmbHipShape
        cmbFCrotchExt = frmSlopers.cmbFCrotchExt
        cmbBCrotchExt = frmSlopers.cmbBCrotchExt
        cmbLowWaist = frmSlopers.cmbLowWaist

        'Bodice Device option controls
        BraCupShapeBtns(0) = frmSlopers.optBraShape0
        BraCupShapeBtns(1) = frmSlopers.optBraShape1
        BraCupShapeBtns(2) = frmSlopers.optBraShape2
        BraCupShapeBtns(3) = frmSlopers.optBraShape3
        BraCupShapeBtns(4) = frmSlopers.optBraShape4
        chkMastectomy = frmSlopers.chkMastectomy

        'Bodice Styleline option arrays
        StyleBtns(1) = frmSlopers.optStyle1
        ' The sloper fills StyleBtns 1 to 4 only. Slot 0 and slots 5 and up keep whatever
        ' foundation, pants or another screen left there.
        StyleBtns(2) = frmSlopers.optStyle2
        StyleBtns(3) = frmSlopers.optStyle3
        StyleBtns(4) = frmSlopers.optStyle4
        WaistFitBtns(1) = frmSlopers.optWaistFit1
        WaistFitBtns(2) = frmSlopers.optWaistFit2
        WaistFitBtns(3) = frmSlopers.optWaistFit3

        'Bodice Styleline check boxes
        chkWildCut = frmSlopers.chkWildCut

        'Sloper Parallel Upper and Lower Body panels, Arm Hole panel, Sleeve panel
        'and Control arrays

        'Neckline pushbutton arrays
        seBNeckUpDown = frmSlopers.seBNeckUpDown
        seBNeckLeftRight = frmSlopers.seBNeckLeftRight
        seFNeckUpDown = frmSlopers.seFNeckUpDown
        seFNeckLeftRight = frmSlopers.seFNeckLeftRight
        btnFNeckReset = frmSlopers.btnFNeckReset
        btnBNeckReset = frmSlopers.btnBNeckReset

        'Arm hole pushbutton arrays
        seBArmUpDown = frmSlopers.seBArmUpDown
        seBArmLeftRight = frmSlopers.seBArmLeftRight
        seFArmUpDown = frmSlopers.seFArmUpDown
        seFArmLeftRight = frmSlopers.seFArmLeftRight
        btnFArmReset = frmSlopers.btnFArmReset
        btnBArmReset = frmSlopers.btnBArmReset

        'Pants Position Pushbutton arrays
        seBPantUpDown = frmSlopers.seBPantUpDown
        seBPantLeftRight = frmSlopers.seBPantLeftRight
        seFPantUpDown = frmSlopers.seFPantUpDown
        seFPantLeftRight = frmSlopers.seFPantLeftRight
        btnFPantReset = frmSlopers.btnFPantReset
        btnBPantReset = frmSlopers.btnBPantReset
    End Sub

    ''' <summary>
    ''' The foundation screen has no neckline, armhole or pant-position spin edits. The se and btn
    ''' reset fields keep whatever screen set them last.
    ''' </summary>
    Friend Sub LoadFoundationControlArrays()
        'Home Ribbon navigation tabs
        tbHome = frmFoundation.tbHome
        tbCharts = frmFoundation.tbCharts
        tbDefaults = frmFoundation.tbDefaults
        tbSave = frmFoundation.tbSave
        tbPrint = frmFoundation.tbPrint
        ' Unlike the sloper loader, this one sets tbSloper.
        tbSloper = frmFoundation.tbSloper
        tbHelp = frmFoundation.tbHelp
        tbZoomAll = frmFoundation.tbZoomAll
        tbZoomWin = frmFoundation.tbZoomWin
        tbFullScreen = frmFoundation.tbFullScreen
        tbEase = frmFoundation.tbEase
        tbDecimal = frmFoundation.tbEase

        'Cameo CAD controls and other view windows
        '12-31-06--Cameo control segregation change
        CAD1 = frmFoundation.CAD1
        CAD2 = frmFoundation.CAD2
        CAD3 = frmFoundation.CAD3

        webSummary = frmFoundation.webSummary
        webDimensions = frmFoundation.webDimensions
        picStyleFront = frmFoundation.picStylePicFront
        picStyleBack = frmFoundation.picStylePicBack

        ' cmbSeams and cmbDartOverride come from frmFoundation. No neckline, shoulder or armhole
        ' combos are set on this screen.
        cmbSeams = frmFoundation.cmbSeams
        cmbDartOverride = frmFoundation.cmbDartOverride
        chkCrotchPanel = frmFoundation.chkCrotchPanel
        'Device Controls
        cmbBraHeight = frmFoundation.cmbBraHeight
        cmbUnderarmHeight = frmFoundation.cmbUnderarmHeight
        cmbCfHeight = frmFoundation.cmbCfHeight
        cmbCfWidth = frmFoundation.cmbCfWidth
        cmbCbHeight = frmFoundation.cmbCbHeight
        cmbBraBand = frmFoundation.cmbBraBand
        cmbFStrapOffset = frmFoundation.cmbFStrapOffset
        cmbBStrapOffset = frmFoundation.cmbBStrapOffset
        cmbStrapWidth = frmFoundation.cmbStrapWidth
        ' cmbCfLength and the two waist-depth combos below are set only by this loader.
        cmbCfLength = frmFoundation.cmbCfLength
        cmbCfWaistDepth = frmFoundation.cmbCfWaistDepth
        cmbCbWaistDepth = frmFoundation.cmbCbWaistDepth
        ' Chest, waist and hip ease come from frmFoundation. cmbCrotchEase is not set, so it keeps
        ' an earlier screen's combo.
        cmbChestEase = frmFoundation.cmbChestEase
        cmbWaistEase = frmFoundation.cmbWaistEase
        cmbHipEase = frmFoundation.cmbHipEase
        ' cmbLength is set here, as it is on the activewear, skirt and swimwear screens.
        cmbLength = frmFoundation.cmbLength
        cmbStretch = frmFoundation.cmbStretchType
        cmbCrotchWidth = frmFoundation.cmbCrotchWidth

        'Foundation Control Arrays
        cmbBraStretch(0) = frmFoundation.cmbBraStretch0
        ' cmbBraStretch slots 0 to 4 come only from this loader. Slot 5 is not filled.
        cmbBraStretch(1) = frmFoundation.cmbBraStretch1
        cmbBraStretch(2) = frmFoundation.cmbBraStretch2
        cmbBraStretch(3) = frmFoundation.cmbBraStretch3
        cmbBraStretch(4) = frmFoundation.cmbBraStretch4

        ' Slot 0 is filled only on the foundation screen. Every other screen starts StyleBtns at
        ' 1, so after the foundation screen, slot 0 keeps this button.
        StyleBtns(0) = frmFoundation.optStyle0
        ' Foundation fills slots 0 to 12. After foundation then swimwear, which fills 1 to 3, slot
        ' 0 and slots 4 to 12 still hold foundation's buttons.
        StyleBtns(1) = frmFoundation.optStyle1
        StyleBtns(2) = frmFoundation.optStyle2
        StyleBtns(3) = frmFoundation.optStyle3
        StyleBtns(4) = frmFoundation.optStyle4
        StyleBtns(5) = frmFoundation.optStyle5
        StyleBtns(6) = frmFoundation.optStyle6
        StyleBtns(7) = frmFoundation.optStyle7
        StyleBtns(8) = frmFoundation.optStyle8
        StyleBtns(9) = frmFoundation.optStyle9
        StyleBtns(10) = frmFoundation.optStyle10
        StyleBtns(11) = frmFoundation.optStyle11
        StyleBtns(12) = frmFoundation.optStyle12

        ' BraStyleBtns gets slots 1 to 3. Slots 0 and 4 are not filled.
        BraStyleBtns(1) = frmFoundation.optBraStyleline1
        BraStyleBtns(2) = frmFoundation.optBraStyleline2
        BraStyleBtns(3) = frmFoundation.optBraStyleline3

        ' LeotardLegCutBtns 1 to 6, the same range activewear and swimwear fill.
        LeotardLegCutBtns(1) = frmFoundation.optLeotardLegStyle1
        LeotardLegCutBtns(2) = frmFoundation.optLeotardLegStyle2
        LeotardLegCutBtns(3) = frmFoundation.optLeotardLegStyle3
        LeotardLegCutBtns(4) = frmFoundation.optLeotardLegStyle4
        LeotardLegCutBtns(5) = frmFoundation.optLeotardLegStyle5
        LeotardLegCutBtns(6) = frmFoundation.optLeotardLegStyle6
        ' These are the same five cup-shape slots the sloper and defaults loaders fill, so
        ' whichever of those three screens loaded last owns all five.
        BraCupShapeBtns(0) = frmFoundation.optBraShape0
        BraCupShapeBtns(1) = frmFoundation.optBraShape1
        BraCupShapeBtns(2) = frmFoundation.optBraShape2
        BraCupShapeBtns(3) = frmFoundation.optBraShape3
        BraCupShapeBtns(4) = frmFoundation.optBraShape4
        BraLowerBandBtns(1) = frmFoundation.optLowerBraBand1
        BraLowerBandBtns(2) = frmFoundation.optLowerBraBand2
        ' Strap buttons fill slots 0 to 2. Slots 3 to 5 are not filled in this module.
        StrapBtns(0) = frmFoundation.optStrapStyle0
        StrapBtns(1) = frmFoundation.optStrapStyle1
        StrapBtns(2) = frmFoundation.optStrapStyle2
        BraUpperCupBtns(1) = frmFoundation.optUpperCup1
        BraUpperCupBtns(2) = frmFoundation.optUpperCup2
        BraUpperCupBtns(3) = frmFoundation.optUpperCup3
        BraNumSeamsBtns(1) = frmFoundation.optNumCupSeams1
        BraNumSeamsBtns(2) = frmFoundation.optNumCupSeams2
        BraSeamBtns(1) = frmFoundation.optBraSeam1
        BraSeamBtns(2) = frmFoundation.optBraSeam2
        ' Foundation's optClosureN buttons go into BraClosureBtns. Activewear's go into
        ' UClosureBtns, and the pants and skirt screens' go into LClosureBtns. The target array
        ' depends on the form, not on the control name.
        BraClosureBtns(1) = frmFoundation.optClosure1
        BraClosureBtns(2) = frmFoundation.optClosure2
        BraClosureBtns(3) = frmFoundation.optClosure3
        BraClosureBtns(4) = frmFoundation.optClosure4
        BraClosureBtns(5) = frmFoundation.optClosure5
        BraClosureBtns(6) = frmFoundation.optClosure6
        BraBackBtns(1) = frmFoundation.optBraBack1
        BraBackBtns(2) = frmFoundation.optBraBack20
        BraBackBtns(3) = frmFoundation.optBraBack2

        chkMastectomy = frmFoundation.chkMastectomy
        ' chkNursing is set only by this loader.
        chkNursing = frmFoundation.chkNursing


    End Sub

    ''' <summary>
    ''' Loads the activewear screen, which repoints the widest set of shared fields: collar, sleeve,
    ''' cap ease, pocket, hem and neckline arrays. Pant-position spin edits are not assigned here.
    ''' </summary>
    Friend Sub LoadActivewearControlArrays()
        'Home Ribbon navigation tabs
        tbHome = frmActivewear.tbHome
        tbCharts = frmActivewear.tbCharts
        tbDefaults = frmActivewear.tbDefaults
        tbSave = frmActivewear.tbSave
        tbPrint = frmActivewear.tbPrint
        tbSloper = frmActivewear.tbSloper
        tbHelp = frmActivewear.tbHelp
        tbZoomAll = frmActivewear.tbZoomAll
        tbZoomWin = frmActivewear.tbZoomWin
        tbFullScreen = frmActivewear.tbFullScreen
        tbEase = frmActivewear.tbEase
        tbDecimal = frmActivewear.tbEase

        'Cameo CAD controls and other view windows
        '12-31-06--Cameo control segregation change
        CAD1 = frmActivewear.CAD1
        CAD2 = frmActivewear.CAD2
        CAD3 = frmActivewear.CAD3

        webSummary = frmActivewear.webSummary
        webDimensions = frmActivewear.webDimensions
        picStyleFront = frmActivewear.picStylePicFront
        picStyleBack = frmActivewear.picStylePicBack

        cmbStretch = frmActivewear.cmbStretch
        cmbCrotchWidth = frmActivewear.cmbCrotchWidth
        chkCrotchPanel = frmActivewear.chkCrotchPanel
        cmbCfExtension = frmActivewear.cmbCfExtension
        cmbCbExtension = frmActivewear.cmbCbExtension
        ' cmbHemCir is shared with pants. Skirts and swimwear do not set it.
        cmbHemCir = frmActivewear.cmbHemCir
        cmbPantHemMove = frmActivewear.cmbPantHemMove

        cmbDartOverride = frmActivewear.cmbDartOverride
        cmbHipDepth = frmActivewear.cmbHipDepth
        ' The field is cmbRaiseWaist and the control on the form is cmbRaiseWaistline. Swimwear
        ' uses the same pairing.
        cmbRaiseWaist = frmActivewear.cmbRaiseWaistline
        cmbShoulderDartPos = frmActivewear.cmbShoulderDartPos
        cmbFLDartLength = frmActivewear.cmbFLDartLength
        cmbBLDartLength = frmActivewear.cmbBLDartLength
        cmbFUDartLength = frmActivewear.cmbFUDartLength
        cmbBUDartLength = frmActivewear.cmbBUDartLength
        cmbBTorsoDartPosition = frmActivewear.cmbBTorsoDartPos

        ' Lower dart slots 0 to 2, the same range pants and swimwear fill.
        LDartBtns(0) = frmActivewear.optLDarts0
        LDartBtns(1) = frmActivewear.optLDarts1
        LDartBtns(2) = frmActivewear.optLDarts2

        cmbFNeckDepth = frmActivewear.cmbFNeckDepth
        cmbBNeckDepth = frmActivewear.cmbBNeckDepth
        cmbNeckPoint = frmActivewear.cmbNeckPoint
        cmbNeckWidth = frmActivewear.cmbNeckWidth
        cmbButton = frmActivewear.cmbButton

        cmbSideArmPoint = frmActivewear.cmbSideArmPoint
        cmbSideWaistPoint = frmActivewear.cmbSideWaistPoint
        cmbSideHipPoint = frmActivewear.cmbSideHipPoint

        cmbShoulderLength = frmActivewear.cmbShoulderLength
        cmbShoulderPoint = frmActivewear.cmbShoulderPoint
        cmbShoulderHeight = frmActivewear.cmbShoulderHeight
        cmbArmhole = frmActivewear.cmbArmhole

        ' Here the three length fields come from three separately named controls, unlike skirts,
        ' where two of them share one control.
        cmbLength = frmActivewear.cmbLength
        cmbSkirtLength = frmActivewear.cmbSkirtLength
        cmbPantLength = frmActivewear.cmbPantLength

        cmbFlare = frmActivewear.cmbFlare
        cmbKneeDepth = frmActivewear.cmbKneeDepth
        ' cmbPantFlare and cmbFlare come from separately named controls here. On the pants screen
        ' they share one control.
        cmbPantFlare = frmActivewear.cmbPantFlare
        cmbKneeWidth = frmActivewear.cmbKneeWidth
        cmbLPocketWidth = frmActivewear.cmbLPocketWidth
        cmbLPocketHeight = frmActivewear.cmbLPocketHeight
        cmbPktDepth = frmActivewear.cmbPktDepth
        cmbPktOpen = frmActivewear.cmbPktOpen
        cmbPktBag = frmActivewear.cmbPktBag

        ' Activewear sets cmbSleeveHemCir from its own control of that name, so on this screen it
        ' and cmbSleeveHemWidth are separate combos.
        cmbSleeveHemCir = frmActivewear.cmbSleeveHemCir
        cmbSleeveCuffWidth = frmActivewear.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmActivewear.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmActivewear.cmbSleeveCapHeight
        cmbSleeveLength = frmActivewear.cmbSleeveLength
        cmbSleeveHemWidth = frmActivewear.cmbSleeveHemWidth
        ' Sleeve gathers, sleeve flare and sleeve pleat width come only from this screen.
        cmbSleeveGathers = frmActivewear.cmbSleeveGathers
        cmbSleeveFlare = frmActivewear.cmbSleeveFlare
        ' The field is cmbSleeveElbowCirc, while the control on this form is cmbSleeveElbow. On
        ' the defaults screen it is cmbSleeveElbowCir.
        cmbSleeveElbowCirc = frmActivewear.cmbSleeveElbow
        cmbSleeveElbowDepth = frmActivewear.cmbSleeveElbowDepth
        cmbSleevePleatWidth = frmActivewear.cmbSleevePleatWidth

        cmbCollar = frmActivewear.cmbCollar
        cmbCollarBandWidth = frmActivewear.cmbCollarBandWidth
        cmbCollarBandHeight = frmActivewear.cmbCollarBandHeight
        cmbCollarPoints = frmActivewear.cmbCollarPoints
        cmbCollarSpread = frmActivewear.cmbCollarSpread

        cmbGodetHeight = frmActivewear.cmbGodetHeight
        cmbGodetWidth = frmActivewear.cmbGodetWidth
        cmbRuffleWidth = frmActivewear.cmbRuffleWidth
        cmbRuffleGathers = frmActivewear.cmbRuffleGathers
        cmbPointDepth = frmActivewear.cmbPointDepth
        cmbCuffWidth = frmActivewear.cmbCuffWidth


        cmbChestEase = frmActivewear.cmbChestEase
        cmbWaistEase = frmActivewear.cmbWaistEase
        cmbHipEase = frmActivewear.cmbHipEase
        cmbCrotchEase = frmActivewear.cmbCrotchEase
        cmbSeams = frmActivewear.cmbSeams
        cmbHemWidth = frmActivewear.cmbHem

        ' Activewear fills StyleBtns 1 to 14, so after pants, which fills 1 to 22, slots 15 to 22
        ' keep frmPants buttons.
        StyleBtns(1) = frmActivewear.optStyle1
        StyleBtns(2) = frmActivewear.optStyle2
        StyleBtns(3) = frmActivewear.optStyle3
        StyleBtns(4) = frmActivewear.optStyle4
        StyleBtns(5) = frmActivewear.optStyle5
        StyleBtns(6) = frmActivewear.optStyle6
        StyleBtns(7) = frmActivewear.optStyle7
        StyleBtns(8) = frmActivewear.optStyle8
        StyleBtns(9) = frmActivewear.optStyle9
        StyleBtns(10) = frmActivewear.optStyle10
        StyleBtns(11) = frmActivewear.optStyle11
        StyleBtns(12) = frmActivewear.optStyle12
        StyleBtns(13) = frmActivewear.optStyle13
        StyleBtns(14) = frmActivewear.optStyle14

        ' PantStyleBtns is filled only here. The pants screen puts its styles into StyleBtns.
        PantStyleBtns(1) = frmActivewear.optPStyle1
        PantStyleBtns(2) = frmActivewear.optPStyle2
        PantStyleBtns(3) = frmActivewear.optPStyle3
        PantStyleBtns(4) = frmActivewear.optPStyle4
        PantStyleBtns(5) = frmActivewear.optPStyle5
        PantStyleBtns(6) = frmActivewear.optPStyle6
        PantStyleBtns(7) = frmActivewear.optPStyle7

        PantLegStyleBtns(1) = frmActivewear.optLegCut1
        PantLegStyleBtns(2) = frmActivewear.optLegCut2
        PantLegStyleBtns(3) = frmActivewear.optLegCut3
        PantLegStyleBtns(4) = frmActivewear.optLegCut4
        PantLegStyleBtns(5) = frmActivewear.optLegCut5

        ULengthBtns(0) = frmActivewear.optBodLength0
        ULengthBtns(1) = frmActivewear.optBodLength1
        ULengthBtns(2) = frmActivewear.optBodLength2

        ' Front neck slots 1 to 17 match swimwear's range, so those two screens replace each other
        ' there. Slot 24 is filled only by this loader.
        FNeckBtns(1) = frmActivewear.optFNeck1
        FNeckBtns(2) = frmActivewear.optFNeck2
        FNeckBtns(3) = frmActivewear.optFNeck3
        FNeckBtns(4) = frmActivewear.optFNeck4
        FNeckBtns(5) = frmActivewear.optFNeck5
        FNeckBtns(6) = frmActivewear.optFNeck6
        FNeckBtns(7) = frmActivewear.optFNeck7
        FNeckBtns(8) = frmActivewear.optFNeck8
        FNeckBtns(9) = frmActivewear.optFNeck9
        FNeckBtns(10) = frmActivewear.optFNeck10
        FNeckBtns(11) = frmActivewear.optFNeck11
        FNeckBtns(12) = frmActivewear.optFNeck12
        FNeckBtns(13) = frmActivewear.optFNeck13
        FNeckBtns(14) = frmActivewear.optFNeck14
        FNeckBtns(15) = frmActivewear.optFNeck15
        FNeckBtns(16) = frmActivewear.optFNeck16
        FNeckBtns(17) = frmActivewear.optFNeck17
        ' Shared code reads the slot number, not the digits in the control name, so slot 24 holds
        ' optFNeck35. Slots 18 to 23 are not filled on this screen and keep whatever an earlier
        ' loader put there.
        FNeckBtns(24) = frmActivewear.optFNeck35

        ' Back neck slots 1 to 7, the same range swimwear fills.
        BNeckBtns(1) = frmActivewear.optBNeck1
        BNeckBtns(2) = frmActivewear.optBNeck2
        BNeckBtns(3) = frmActivewear.optBNeck3
        BNeckBtns(4) = frmActivewear.optBNeck4
        BNeckBtns(5) = frmActivewear.optBNeck5
        BNeckBtns(6) = frmActivewear.optBNeck6
        BNeckBtns(7) = frmActivewear.optBNeck7

        UClosureBtns(0) = frmActivewear.optClosure0
        UClosureBtns(1) = frmActivewear.optClosure1
        UClosureBtns(2) = frmActivewear.optClosure2
        UClosureBtns(3) = frmActivewear.optClosure3
        UClosureBtns(4) = frmActivewear.optClosure4
        ' Slots 5 and 6 are not filled on this screen and keep whatever an earlier loader set.
        UClosureBtns(7) = frmActivewear.optClosure7

        HemSweepBtns(1) = frmActivewear.optHemSweep1
        HemSweepBtns(2) = frmActivewear.optHemSweep2

        ' Slots 0 to 4 and 6 are filled. No loader fills UFDartBtns slot 5, so it reads Nothing.
        UFDartBtns(0) = frmActivewear.optFDarts0
        UFDartBtns(1) = frmActivewear.optFDarts1
        UFDartBtns(2) = frmActivewear.optFDarts2
        UFDartBtns(3) = frmActivewear.optFDarts3
        UFDartBtns(4) = frmActivewear.optFDarts4
        UFDartBtns(6) = frmActivewear.optFDarts6

        UBDartBtns(0) = frmActivewear.optBDarts0
        UBDartBtns(1) = frmActivewear.optBDarts1
        UBDartBtns(2) = frmActivewear.optBDarts2
        UBDartBtns(3) = frmActivewear.optBDarts3
        UBDartBtns(4) = frmActivewear.optBDarts4

        ' Skirt slots 0 to 7, the same range swimwear fills.
        SkirtBtns(0) = frmActivewear.optSkirt0
        SkirtBtns(1) = frmActivewear.optSkirt1
        SkirtBtns(2) = frmActivewear.optSkirt2
        SkirtBtns(3) = frmActivewear.optSkirt3
        SkirtBtns(4) = frmActivewear.optSkirt4
        SkirtBtns(5) = frmActivewear.optSkirt5
        SkirtBtns(6) = frmActivewear.optSkirt6
        SkirtBtns(7) = frmActivewear.optSkirt7

        chkCasing = frmActivewear.chkCasing
        chkSleeveGusset = frmActivewear.chkSleeveGusset
        chkDetachableSleeve = frmActivewear.chkDetachable
        chkPantGusset = frmActivewear.chkPantGusset

        WaistFitBtns(1) = frmActivewear.optWaistFit1
        WaistFitBtns(2) = frmActivewear.optWaistFit2
        WaistFitBtns(3) = frmActivewear.optWaistFit3

        BodiceStyleBtns(1) = frmActivewear.optBodiceStyle1
        BodiceStyleBtns(2) = frmActivewear.optBodiceStyle2
        BodiceStyleBtns(3) = frmActivewear.optBodiceStyle3
        BodiceStyleBtns(4) = frmActivewear.optBodiceStyle4
        BodiceStyleBtns(5) = frmActivewear.optBodiceStyle5
        BodiceStyleBtns(6) = frmActivewear.optBodiceStyle6
        BodiceStyleBtns(7) = frmActivewear.optBodiceStyle7

        LeotardLegCutBtns(1) = frmActivewear.optLeotardLegStyle1
        LeotardLegCutBtns(2) = frmActivewear.optLeotardLegStyle2
        LeotardLegCutBtns(3) = frmActivewear.optLeotardLegStyle3
        LeotardLegCutBtns(4) = frmActivewear.optLeotardLegStyle4
        LeotardLegCutBtns(5) = frmActivewear.optLeotardLegStyle5
        LeotardLegCutBtns(6) = frmActivewear.optLeotardLegCut6

        HemShapeBtns(1) = frmActivewear.optHemShape1
        HemShapeBtns(2) = frmActivewear.optHemShape2

        'Collar Styleline control arrays
        CollarBtns(0) = frmActivewear.optCollar0
        ' Collar slots 0 to 41 are filled only by this loader, so on any other screen CollarBtns
        ' still holds activewear's buttons or Nothing. Slots 42 to 45 are not filled by any
        ' loader.
        CollarBtns(1) = frmActivewear.optCollar1
        CollarBtns(2) = frmActivewear.optCollar2
        CollarBtns(3) = frmActivewear.optCollar3
        CollarBtns(4) = frmActivewear.optCollar4
        CollarBtns(5) = frmActivewear.optCollar5
        CollarBtns(6) = frmActivewear.optCollar6
        CollarBtns(7) = frmActivewear.optCollar7
        CollarBtns(8) = frmActivewear.optCollar8
        CollarBtns(9) = frmActivewear.optCollar9
        CollarBtns(10) = frmActivewear.optCollar10
        CollarBtns(11) = frmActivewear.optCollar11
        CollarBtns(12) = frmActivewear.optCollar12
        CollarBtns(13) = frmActivewear.optCollar13
        CollarBtns(14) = frmActivewear.optCollar14
        CollarBtns(15) = frmActivewear.optCollar15
        CollarBtns(16) = frmActivewear.optCollar16
        CollarBtns(17) = frmActivewear.optCollar17
        CollarBtns(18) = frmActivewear.optCollar18
        CollarBtns(19) = frmActivewear.optCollar19
        CollarBtns(20) = frmActivewear.optCollar20
        CollarBtns(21) = frmActivewear.optCollar21
        CollarBtns(22) = frmActivewear.optCollar22
        CollarBtns(23) = frmActivewear.optCollar23
        CollarBtns(24) = frmActivewear.optCollar24
        CollarBtns(25) = frmActivewear.optCollar25
        CollarBtns(26) = frmActivewear.optCollar26
        CollarBtns(27) = frmActivewear.optCollar27
        CollarBtns(28) = frmActivewear.optCollar28
        CollarBtns(29) = frmActivewear.optCollar29
        CollarBtns(30) = frmActivewear.optCollar30
        CollarBtns(31) = frmActivewear.optCollar31
        CollarBtns(32) = frmActivewear.optCollar32
        CollarBtns(33) = frmActivewear.optCollar33
        CollarBtns(34) = frmActivewear.optCollar34
        CollarBtns(35) = frmActivewear.optCollar35
        CollarBtns(36) = frmActivewear.optCollar36
        CollarBtns(37) = frmActivewear.optCollar37
        CollarBtns(38) = frmActivewear.optCollar38
        CollarBtns(39) = frmActivewear.optCollar39
        CollarBtns(40) = frmActivewear.optCollar40
        CollarBtns(41) = frmActivewear.optCollar41


        'Sleeve Style Arrays
        SleeveBtns(0) = frmActivewear.optSleeve0
        ' After slots 0 to 29, only slots 33, 34 and 40 are filled. No other loader fills
        ' SleeveBtns, so slots 30 to 32, 35 to 39 and 41 to 50 read Nothing.
        SleeveBtns(1) = frmActivewear.optSleeve1
        SleeveBtns(2) = frmActivewear.optSleeve2
        SleeveBtns(3) = frmActivewear.optSleeve3
        SleeveBtns(4) = frmActivewear.optSleeve4
        SleeveBtns(5) = frmActivewear.optSleeve5
        SleeveBtns(6) = frmActivewear.optSleeve6
        SleeveBtns(7) = frmActivewear.optSleeve7
        SleeveBtns(8) = frmActivewear.optSleeve8
        SleeveBtns(9) = frmActivewear.optSleeve9
        SleeveBtns(10) = frmActivewear.optSleeve10
        SleeveBtns(11) = frmActivewear.optSleeve11
        SleeveBtns(12) = frmActivewear.optSleeve12
        SleeveBtns(13) = frmActivewear.optSleeve13
        SleeveBtns(14) = frmActivewear.optSleeve14
        SleeveBtns(15) = frmActivewear.optSleeve15
        SleeveBtns(16) = frmActivewear.optSleeve16
        SleeveBtns(17) = frmActivewear.optSleeve17
        SleeveBtns(18) = frmActivewear.optSleeve18
        SleeveBtns(19) = frmActivewear.optSleeve19
        SleeveBtns(20) = frmActivewear.optSleeve20
        SleeveBtns(21) = frmActivewear.optSleeve21
        SleeveBtns(22) = frmActivewear.optSleeve22
        SleeveBtns(23) = frmActivewear.optSleeve23
        SleeveBtns(24) = frmActivewear.optSleeve24
        SleeveBtns(25) = frmActivewear.optSleeve25
        SleeveBtns(26) = frmActivewear.optSleeve26
        SleeveBtns(27) = frmActivewear.optSleeve27
        SleeveBtns(28) = frmActivewear.optSleeve28
        SleeveBtns(29) = frmActivewear.optSleeve29

        SleeveBtns(33) = frmActivewear.optSleeve33
        SleeveBtns(34) = frmActivewear.optSleeve34
        SleeveBtns(40) = frmActivewear.optSleeve40

        ' The cap buttons and lblCapEase are set only from frmActivewear, so on every other screen
        ' they refer to activewear's controls or are Nothing.
        cmdCapReset = frmActivewear.cmdCapReset
        cmdCapDown = frmActivewear.cmdCapDown
        cmdCapUp = frmActivewear.cmdCapUp

        SleeveSeamBtns(1) = frmActivewear.optUnderarmSeam1
        SleeveSeamBtns(2) = frmActivewear.optUnderarmSeam2
        SleeveSeamBtns(3) = frmActivewear.optUnderarmSeam3
        SleeveSeamBtns(4) = frmActivewear.optUnderarmSeam4
        SleeveSeamBtns(5) = frmActivewear.optUnderarmSeam5
        SleeveSeamBtns(6) = frmActivewear.optUnderarmSeam6

        SleeveHemShapeBtns(1) = frmActivewear.optSleeveHemShape1
        SleeveHemShapeBtns(2) = frmActivewear.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmActivewear.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmActivewear.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmActivewear.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmActivewear.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmActivewear.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmActivewear.optSleeveHemShape8

        ' SleeveLengthBtns takes optSlvLength1 to 4 from this form. The defaults loader takes
        ' controls of the same names into DSleeveLengthBtns.
        SleeveLengthBtns(1) = frmActivewear.optSlvLength1
        SleeveLengthBtns(2) = frmActivewear.optSlvLength2
        SleeveLengthBtns(3) = frmActivewear.optSlvLength3
        SleeveLengthBtns(4) = frmActivewear.optSlvLength4

        SleeveCuffBtns(0) = frmActivewear.optSlvCuff0
        SleeveCuffBtns(1) = frmActivewear.optSlvCuff1
        SleeveCuffBtns(2) = frmActivewear.optSlvCuff2
        SleeveCuffBtns(3) = frmActivewear.optSlvCuff3
        SleeveCuffBtns(4) = frmActivewear.optSlvCuff4
        SleeveCuffBtns(5) = frmActivewear.optSlvCuff5
        SleeveCuffBtns(6) = frmActivewear.optSlvCuff6
        SleeveCuffBtns(7) = frmActivewear.optSlvCuff7
        SleeveCuffBtns(8) = frmActivewear.optSlvCuff8
        SleeveCuffBtns(9) = frmActivewear.optSlvCuff9
        SleeveCuffBtns(10) = frmActivewear.optSlvCuff10
        SleeveCuffBtns(11) = frmActivewear.optSlvCuff11
        SleeveCuffBtns(12) = frmActivewear.optSlvCuff12
        SleeveCuffBtns(13) = frmActivewear.optSlvCuff13
        SleeveCuffBtns(14) = frmActivewear.optSlvCuff14
        SleeveCuffBtns(15) = frmActivewear.optSlvCuff15
        SleeveCuffBtns(16) = frmActivewear.optSlvCuff16
        SleeveCuffBtns(17) = frmActivewear.optSlvCuff17
        SleeveCuffBtns(18) = frmActivewear.optSlvCuff18
        SleeveCuffBtns(19) = frmActivewear.optSlvCuff19

        SleeveGodetBtns(1) = frmActivewear.optSleeveGodet1
        SleeveGodetBtns(2) = frmActivewear.optSleeveGodet2
        SleeveGodetBtns(3) = frmActivewear.optSleeveGodet3

        ' LPockets is filled 0 to 10 by each of activewear, pants and skirts, so each of those
        ' loaders fully replaces the others' pockets. Slots 11 and 12 are not filled.
        LPockets(0) = frmActivewear.optLPocket0
        LPockets(1) = frmActivewear.optLPocket1
        LPockets(2) = frmActivewear.optLPocket2
        LPockets(3) = frmActivewear.optLPocket3
        LPockets(4) = frmActivewear.optLPocket4
        LPockets(5) = frmActivewear.optLPocket5
        LPockets(6) = frmActivewear.optLPocket6
        LPockets(7) = frmActivewear.optLPocket7
        LPockets(8) = frmActivewear.optLPocket8
        LPockets(9) = frmActivewear.optLPocket9
        LPockets(10) = frmActivewear.optLPocket10

        ' HemBtns 0 to 8 and GodetStyleBtns 1 to 3 are filled over the same ranges by activewear,
        ' pants and skirts, so no stale slots are left between those screens.
        HemBtns(0) = frmActivewear.optHem0
        HemBtns(1) = frmActivewear.optHem1
        HemBtns(2) = frmActivewear.optHem2
        HemBtns(3) = frmActivewear.optHem3
        HemBtns(4) = frmActivewear.optHem4
        HemBtns(5) = frmActivewear.optHem5
        HemBtns(6) = frmActivewear.optHem6
        HemBtns(7) = frmActivewear.optHem7
        HemBtns(8) = frmActivewear.optHem8

        GodetStyleBtns(1) = frmActivewear.optGodetStyle1
        GodetStyleBtns(2) = frmActivewear.optGodetStyle2
        GodetStyleBtns(3) = frmActivewear.optGodetStyle3

        CbStyleBtns(1) = frmActivewear.optCbBack1
        CbStyleBtns(2) = frmActivewear.optCbBack2

        PantLengthBtns(1) = frmActivewear.optPantLength1
        PantLengthBtns(2) = frmActivewear.optPantLength2
        PantLengthBtns(3) = frmActivewear.optPantLength3
        PantLengthBtns(4) = frmActivewear.optPantLength4
        PantLengthBtns(5) = frmActivewear.optPantLength5


        SkirtLengthBtns(1) = frmActivewear.optSkirtLength1
        SkirtLengthBtns(2) = frmActivewear.optSkirtLength2
        SkirtLengthBtns(3) = frmActivewear.optSkirtLength3
        SkirtLengthBtns(4) = frmActivewear.optSkirtLength4
        SkirtLengthBtns(5) = frmActivewear.optSkirtLength5

        SheathLengthBtns(1) = frmActivewear.optSheathLength1
        SheathLengthBtns(2) = frmActivewear.optSheathLength2
        SheathLengthBtns(3) = frmActivewear.optSheathLength3
        SheathLengthBtns(4) = frmActivewear.optSheathLength4
        SheathLengthBtns(5) = frmActivewear.optSheathLength5
        SheathLengthBtns(6) = frmActivewear.optSheathLength6

        lblCapEase = frmActivewear.lblCapEase
        cmbFCrotchExt = frmActivewear.cmbFCrotchExt
        cmbBCrotchExt = frmActivewear.cmbBCrotchExt

        ' One index n is used across all three arrays, for cmbPocketN, cmbPktWidthN and
        ' cmbPktHeightN. Adding a pocket means filling the same slot in all three.
        cmbPocket(1) = frmActivewear.cmbPocket1
        cmbPocket(2) = frmActivewear.cmbPocket2
        cmbPocket(3) = frmActivewear.cmbPocket3
        cmbPocket(4) = frmActivewear.cmbPocket4
        cmbPocket(5) = frmActivewear.cmbPocket5
        cmbPocket(6) = frmActivewear.cmbPocket6
        cmbPocket(7) = frmActivewear.cmbPocket7
        cmbPocket(8) = frmActivewear.cmbPocket8
        ' Slots 1 to 8 of the width and height arrays are filled here. Slots 0, 9 and 10 are
        ' filled by no loader.
        cmbPocketWidth(1) = frmActivewear.cmbPktWidth1
        cmbPocketHeight(1) = frmActivewear.cmbPktHeight1
        cmbPocketWidth(2) = frmActivewear.cmbPktWidth2
        cmbPocketHeight(2) = frmActivewear.cmbPktHeight2
        cmbPocketWidth(3) = frmActivewear.cmbPktWidth3
        cmbPocketHeight(3) = frmActivewear.cmbPktHeight3
        cmbPocketWidth(4) = frmActivewear.cmbPktWidth4
        cmbPocketHeight(4) = frmActivewear.cmbPktHeight4
        cmbPocketWidth(5) = frmActivewear.cmbPktWidth5
        cmbPocketHeight(5) = frmActivewear.cmbPktHeight5
        cmbPocketWidth(6) = frmActivewear.cmbPktWidth6
        cmbPocketHeight(6) = frmActivewear.cmbPktHeight6
        cmbPocketWidth(7) = frmActivewear.cmbPktWidth7
        cmbPocketHeight(7) = frmActivewear.cmbPktHeight7
        cmbPocketWidth(8) = frmActivewear.cmbPktWidth8
        cmbPocketHeight(8) = frmActivewear.cmbPktHeight8


        'Neckline pushbutton arrays
        seBNeckUpDown = frmActivewear.seBNeckUpDown
        seBNeckLeftRight = frmActivewear.seBNeckLeftRight
        seFNeckUpDown = frmActivewear.seFNeckUpDown
        seFNeckLeftRight = frmActivewear.seFNeckLeftRight
        btnFNeckReset = frmActivewear.btnFNeckReset
        btnBNeckReset = frmActivewear.btnBNeckReset

        'Arm hole pushbutton arrays
        seBArmUpDown = frmActivewear.seBArmUpDown
        seBArmLeftRight = frmActivewear.seBArmLeftRight
        seFArmUpDown = frmActivewear.seFArmUpDown
        seFArmLeftRight = frmActivewear.seFArmLeftRight
        btnFArmReset = frmActivewear.btnFArmReset
        btnBArmReset = frmActivewear.btnBArmReset

    End Sub

    ''' <summary>
    ''' Loads the pants screen. It assigns the pant-position spin edits but not the neckline or
    ''' armhole ones, which keep an earlier screen's controls.
    ''' </summary>
    Friend Sub LoadPantsControlArrays()
        'Home Ribbon navigation tabs
        tbHome = frmPants.tbHome
        tbCharts = frmPants.tbCharts
        tbDefaults = frmPants.tbDefaults
        tbSave = frmPants.tbSave
        tbPrint = frmPants.tbPrint
        tbSloper = frmPants.tbSloper
        tbHelp = frmPants.tbHelp
        tbZoomAll = frmPants.tbZoomAll
        tbZoomWin = frmPants.tbZoomWin
        tbFullScreen = frmPants.tbFullScreen
        tbEase = frmPants.tbEase
        tbDecimal = frmPants.tbEase

        'Cameo CAD controls and other view windows
        '12-31-06--Cameo control segregation change
        CAD1 = frmPants.CAD1
        CAD2 = frmPants.CAD2
        CAD3 = frmPants.CAD3

        webSummary = frmPants.webSummary
        webDimensions = frmPants.webDimensions
        picStyleFront = frmPants.picStylePicFront
        picStyleBack = frmPants.picStylePicBack

        cmbStretch = frmPants.cmbStretch
        chkCrotchPanel = frmPants.chkCrotchPanel
        ' cmbPantLength is shared with activewear. Pants sets no cmbLength, so that field keeps an
        ' earlier screen's combo.
        cmbPantLength = frmPants.cmbPantLength
        cmbHipDepth = frmPants.cmbHipDepth
        cmbHipShape = frmPants.cmbHipShape
        cmbLPocketWidth = frmPants.cmbLPocketWidth
        cmbLPocketHeight = frmPants.cmbLPocketHeight
        cmbPktDepth = frmPants.cmbPktDepth
        cmbPktOpen = frmPants.cmbPktOpen
        cmbPktBag = frmPants.cmbPktBag


        cmbFlare = frmPants.cmbFlare
        ' cmbCuffWidth is shared with activewear. cmbPointDepth is not set here.
        cmbCuffWidth = frmPants.cmbCuffWidth
        cmbRuffleWidth = frmPants.cmbRuffleWidth
        cmbGodetHeight = frmPants.cmbGodetHeight
        cmbGodetWidth = frmPants.cmbGodetWidth
        cmbRuffleGathers = frmPants.cmbRuffleGathers

        cmbSsMove = frmPants.cmbSsMove
        cmbPantHemMove = frmPants.cmbPantHemMove
        cmbCfDrop = frmPants.cmbCfDrop
        cmbCbDrop = frmPants.cmbCbDrop
        cmbSsDrop = frmPants.cmbSsDrop

        cmbFCrotchExt = frmPants.cmbFCrotchExt
        cmbBCrotchExt = frmPants.cmbBCrotchExt

        cmbFDartPosition = frmPants.cmbFDartPosition
        cmbBDartPosition = frmPants.cmbBDartPosition

        cmbLowWaist = frmPants.cmbLowWaist
        cmbWaistband = frmPants.cmbWaistband
        cmbHemCir = frmPants.cmbHemCir
        cmbKneeWidth = frmPants.cmbKneeWidth
        cmbKneeDepth = frmPants.cmbKneeDepth
        cmbLYokeDepth = frmPants.cmbLYokeDepth
        cmbPanelWidth = frmPants.cmbPanelWidth

        ' cmbPantFlare and cmbFlare refer to the same combo on this screen, so a value set through
        ' one is read back through the other.
        cmbPantFlare = frmPants.cmbFlare


        'Common edit combos
        cmbWaistEase = frmPants.cmbWaistEase
        ' Pants sets waist, hip and crotch ease but not chest ease, which keeps an earlier
        ' screen's combo.
        cmbHipEase = frmPants.cmbHipEase
        cmbCrotchEase = frmPants.cmbCrotchEase
        cmbSeams = frmPants.cmbSeams
        ' Same mapping as the other screens: cmbHemWidth is taken from the form's cmbHem.
        cmbHemWidth = frmPants.cmbHem
        cmbCrotchWidth = frmPants.cmbCrotchWidth


        ' PantyLegBtns is filled only here. Swimwear's panty buttons go into PantyBtns instead.
        PantyLegBtns(1) = frmPants.optPantyLeg1
        PantyLegBtns(2) = frmPants.optPantyLeg2
        PantyLegBtns(3) = frmPants.optPantyLeg3
        PantyLegBtns(4) = frmPants.optPantyLeg4

        LDartBtns(0) = frmPants.optLDarts0
        LDartBtns(1) = frmPants.optLDarts1
        LDartBtns(2) = frmPants.optLDarts2

        ' This is the widest style range in the module, slots 1 to 22, and it needs StyleBtns to
        ' be declared with a bound of at least 22.
        StyleBtns(1) = frmPants.optStyle1
        StyleBtns(2) = frmPants.optStyle2
        StyleBtns(3) = frmPants.optStyle3
        StyleBtns(4) = frmPants.optStyle4
        StyleBtns(5) = frmPants.optStyle5
        StyleBtns(6) = frmPants.optStyle6
        StyleBtns(7) = frmPants.optStyle7
        StyleBtns(8) = frmPants.optStyle8
        StyleBtns(9) = frmPants.optStyle9
        StyleBtns(10) = frmPants.optStyle10
        StyleBtns(11) = frmPants.optStyle11
        StyleBtns(12) = frmPants.optStyle12
        StyleBtns(13) = frmPants.optStyle13
        StyleBtns(14) = frmPants.optStyle14
        StyleBtns(15) = frmPants.optStyle15
        StyleBtns(16) = frmPants.optStyle16
        StyleBtns(17) = frmPants.optStyle17
        StyleBtns(18) = frmPants.optStyle18
        StyleBtns(19) = frmPants.optStyle19
        StyleBtns(20) = frmPants.optStyle20
        StyleBtns(21) = frmPants.optStyle21
        StyleBtns(22) = frmPants.optStyle22


        PantLegStyleBtns(1) = frmPants.optLegCut1
        PantLegStyleBtns(2) = frmPants.optLegCut2
        PantLegStyleBtns(3) = frmPants.optLegCut3
        PantLegStyleBtns(4) = frmPants.optLegCut4
        PantLegStyleBtns(5) = frmPants.optLegCut5

        ' WaistBtns 1 to 4 are shared with skirts. WaistFitBtns, on the next lines, is a separate
        ' array.
        WaistBtns(1) = frmPants.optWaist1
        WaistBtns(2) = frmPants.optWaist2
        WaistBtns(3) = frmPants.optWaist3
        WaistBtns(4) = frmPants.optWaist4

        WaistFitBtns(1) = frmPants.optWaistFit1
        WaistFitBtns(2) = frmPants.optWaistFit2
        WaistFitBtns(3) = frmPants.optWaistFit3

        ' Lower closure slots 0 to 4, the same range skirts fill.
        LClosureBtns(0) = frmPants.optClosure0
        LClosureBtns(1) = frmPants.optClosure1
        LClosureBtns(2) = frmPants.optClosure2
        LClosureBtns(3) = frmPants.optClosure3
        LClosureBtns(4) = frmPants.optClosure4

        WrapShapeBtns(1) = frmPants.optWrapShape1
        WrapShapeBtns(2) = frmPants.optWrapShape2
        WrapShapeBtns(3) = frmPants.optWrapShape3
        WrapShapeBtns(4) = frmPants.optWrapShape4
        WrapShapeBtns(5) = frmPants.optWrapShape5
        WrapShapeBtns(6) = frmPants.optWrapShape6

        LPockets(0) = frmPants.optLPocket0
        LPockets(1) = frmPants.optLPocket1
        LPockets(2) = frmPants.optLPocket2
        LPockets(3) = frmPants.optLPocket3
        LPockets(4) = frmPants.optLPocket4
        LPockets(5) = frmPants.optLPocket5
        LPockets(6) = frmPants.optLPocket6
        LPockets(7) = frmPants.optLPocket7
        LPockets(8) = frmPants.optLPocket8
        LPockets(9) = frmPants.optLPocket9
        LPockets(10) = frmPants.optLPocket10

        HemBtns(0) = frmPants.optHem0
        HemBtns(1) = frmPants.optHem1
        HemBtns(2) = frmPants.optHem2
        HemBtns(3) = frmPants.optHem3
        HemBtns(4) = frmPants.optHem4
        HemBtns(5) = frmPants.optHem5
        HemBtns(6) = frmPants.optHem6
        HemBtns(7) = frmPants.optHem7
        HemBtns(8) = frmPants.optHem8

        GodetStyleBtns(1) = frmPants.optGodetStyle1
        GodetStyleBtns(2) = frmPants.optGodetStyle2
        GodetStyleBtns(3) = frmPants.optGodetStyle3

        chkWildCut = frmPants.chkWildCut
        chkPantGusset = frmPants.chkPantGusset
        ' chkSkort is set only here.
        chkSkort = frmPants.chkSkort

        PantLengthBtns(1) = frmPants.optPantLength1
        PantLengthBtns(2) = frmPants.optPantLength2
        PantLengthBtns(3) = frmPants.optPantLength3
        PantLengthBtns(4) = frmPants.optPantLength4
        PantLengthBtns(5) = frmPants.optPantLength5

        'Pocket control arrays
        cmbPocket(1) = frmPants.cmbPocket1
        ' These are the same eight pocket slots that activewear and skirts fill, so those three
        ' loaders fully replace one another's pockets. Accessories replaces only slots 1 and 5.
        cmbPocket(2) = frmPants.cmbPocket2
        cmbPocket(3) = frmPants.cmbPocket3
        cmbPocket(4) = frmPants.cmbPocket4
        cmbPocket(5) = frmPants.cmbPocket5
        cmbPocket(6) = frmPants.cmbPocket6
        cmbPocket(7) = frmPants.cmbPocket7
        cmbPocket(8) = frmPants.cmbPocket8
        cmbPocketWidth(1) = frmPants.cmbPktWidth1
        cmbPocketHeight(1) = frmPants.cmbPktHeight1
        cmbPocketWidth(2) = frmPants.cmbPktWidth2
        cmbPocketHeight(2) = frmPants.cmbPktHeight2
        cmbPocketWidth(3) = frmPants.cmbPktWidth3
        cmbPocketHeight(3) = frmPants.cmbPktHeight3
        cmbPocketWidth(4) = frmPants.cmbPktWidth4
        cmbPocketHeight(4) = frmPants.cmbPktHeight4
        cmbPocketWidth(5) = frmPants.cmbPktWidth5
        cmbPocketHeight(5) = frmPants.cmbPktHeight5
        cmbPocketWidth(6) = frmPants.cmbPktWidth6
        cmbPocketHeight(6) = frmPants.cmbPktHeight6
        cmbPocketWidth(7) = frmPants.cmbPktWidth7
        cmbPocketHeight(7) = frmPants.cmbPktHeight7
        cmbPocketWidth(8) = frmPants.cmbPktWidth8
        cmbPocketHeight(8) = frmPants.cmbPktHeight8


        'Pants Position pushbutton arrays
        seBPantUpDown = frmPants.seBPantUpDown
        seBPantLeftRight = frmPants.seBPantLeftRight
        seFPantUpDown = frmPants.seFPantUpDown
        seFPantLeftRight = frmPants.seFPantLeftRight
        btnFPantReset = frmPants.btnFPantReset
        btnBPantReset = frmPants.btnBPantReset
    End Sub

    ''' <summary>
    ''' Loads the skirt screen. No spin edits or reset buttons are assigned here, so the position
    ''' fields keep an earlier screen's controls.
    ''' </summary>
    Friend Sub LoadSkirtControlArrays()
        'Home Ribbon navigation tabs
        tbHome = frmSkirts.tbHome
        tbCharts = frmSkirts.tbCharts
        tbDefaults = frmSkirts.tbDefaults
        tbSave = frmSkirts.tbSave
        tbPrint = frmSkirts.tbPrint
        tbSloper = frmSkirts.tbSloper
        tbHelp = frmSkirts.tbHelp
        tbZoomAll = frmSkirts.tbZoomAll
        tbZoomWin = frmSkirts.tbZoomWin
        tbFullScreen = frmSkirts.tbFullScreen
        tbEase = frmSkirts.tbEase
        tbDecimal = frmSkirts.tbEase

        'Cameo CAD controls and other view windows
        '12-31-06--Cameo control segregation change
        CAD1 = frmSkirts.CAD1
        CAD2 = frmSkirts.CAD2
        CAD3 = frmSkirts.CAD3

        webSummary = frmSkirts.webSummary
        webDimensions = frmSkirts.webDimensions
        picStyleFront = frmSkirts.picStylePicFront
        picStyleBack = frmSkirts.picStylePicBack

        ' cmbButton is shared with activewear only.
        cmbButton = frmSkirts.cmbButton
        cmbLYokeDepth = frmSkirts.cmbLYokeDepth
        cmbLength = frmSkirts.cmbLength
        cmbHipDepth = frmSkirts.cmbHipDepth
        cmbStretch = frmSkirts.cmbStretch
        cmbLPocketWidth = frmSkirts.cmbLPocketWidth
        cmbLPocketHeight = frmSkirts.cmbLPocketHeight
        cmbPktDepth = frmSkirts.cmbPktDepth
        cmbPktOpen = frmSkirts.cmbPktOpen
        cmbPktBag = frmSkirts.cmbPktBag

        ' cmbSkirtLength and cmbLength both refer to frmSkirts.cmbLength on this screen.
        cmbSkirtLength = frmSkirts.cmbLength
        cmbFlare = frmSkirts.cmbFlare
        cmbPanelWidth = frmSkirts.cmbPanelWidth
        cmbLowWaist = frmSkirts.cmbLowWaist

        cmbGodetHeight = frmSkirts.cmbGodetHeight
        cmbGodetWidth = frmSkirts.cmbGodetWidth
        cmbRuffleWidth = frmSkirts.cmbRuffleWidth
        cmbRuffleGathers = frmSkirts.cmbRuffleGathers
        cmbFHemDepth = frmSkirts.cmbFHemDepth

        cmbSkirtGathers = frmSkirts.cmbSkirtGathers
        cmbWaistband = frmSkirts.cmbWaistband


        cmbFDartPosition = frmSkirts.cmbFDartPosition
        cmbBDartPosition = frmSkirts.cmbBDartPosition

        ' Skirts set cmbSsMove and the three drops but not cmbPantHemMove or the crotch
        ' extensions, which keep an earlier screen's combos.
        cmbSsMove = frmSkirts.cmbSsMove
        cmbCfDrop = frmSkirts.cmbCfDrop
        cmbCbDrop = frmSkirts.cmbCbDrop
        cmbSsDrop = frmSkirts.cmbSsDrop

        ' Only waist and hip ease are set here.
        cmbWaistEase = frmSkirts.cmbWaistEase
        cmbHipEase = frmSkirts.cmbHipEase
        cmbSeams = frmSkirts.cmbSeams
        cmbHemWidth = frmSkirts.cmbHem


        StyleBtns(1) = frmSkirts.optStyle1
        StyleBtns(2) = frmSkirts.optStyle2
        StyleBtns(3) = frmSkirts.optStyle3
        StyleBtns(4) = frmSkirts.optStyle4
        StyleBtns(5) = frmSkirts.optStyle5
        StyleBtns(6) = frmSkirts.optStyle6
        StyleBtns(7) = frmSkirts.optStyle7
        StyleBtns(8) = frmSkirts.optStyle8
        StyleBtns(9) = frmSkirts.optStyle9
        StyleBtns(10) = frmSkirts.optStyle10
        StyleBtns(11) = frmSkirts.optStyle11

        WaistBtns(1) = frmSkirts.optWaist1
        WaistBtns(2) = frmSkirts.optWaist2
        WaistBtns(3) = frmSkirts.optWaist3
        WaistBtns(4) = frmSkirts.optWaist4

        WaistFitBtns(1) = frmSkirts.optWaistFit1
        WaistFitBtns(2) = frmSkirts.optWaistFit2
        WaistFitBtns(3) = frmSkirts.optWaistFit3

        SkirtLengthBtns(1) = frmSkirts.optSkirtLength1
        SkirtLengthBtns(2) = frmSkirts.optSkirtLength2
        SkirtLengthBtns(3) = frmSkirts.optSkirtLength3
        SkirtLengthBtns(4) = frmSkirts.optSkirtLength4
        SkirtLengthBtns(5) = frmSkirts.optSkirtLength5


        LClosureBtns(0) = frmSkirts.optClosure0
        LClosureBtns(1) = frmSkirts.optClosure1
        LClosureBtns(2) = frmSkirts.optClosure2
        LClosureBtns(3) = frmSkirts.optClosure3
        LClosureBtns(4) = frmSkirts.optClosure4

        LPockets(0) = frmSkirts.optLPocket0
        LPockets(1) = frmSkirts.optLPocket1
        LPockets(2) = frmSkirts.optLPocket2
        LPockets(3) = frmSkirts.optLPocket3
        LPockets(4) = frmSkirts.optLPocket4
        LPockets(5) = frmSkirts.optLPocket5
        LPockets(6) = frmSkirts.optLPocket6
        LPockets(7) = frmSkirts.optLPocket7
        LPockets(8) = frmSkirts.optLPocket8
        LPockets(9) = frmSkirts.optLPocket9
        LPockets(10) = frmSkirts.optLPocket10

        HemBtns(0) = frmSkirts.optHem0
        HemBtns(1) = frmSkirts.optHem1
        HemBtns(2) = frmSkirts.optHem2
        HemBtns(3) = frmSkirts.optHem3
        HemBtns(4) = frmSkirts.optHem4
        HemBtns(5) = frmSkirts.optHem5
        HemBtns(6) = frmSkirts.optHem6
        HemBtns(7) = frmSkirts.optHem7
        HemBtns(8) = frmSkirts.optHem8

        GodetStyleBtns(1) = frmSkirts.optGodetStyle1
        GodetStyleBtns(2) = frmSkirts.optGodetStyle2
        GodetStyleBtns(3) = frmSkirts.optGodetStyle3

        'Pocket control arrays
        cmbPocket(1) = frmSkirts.cmbPocket1
        cmbPocket(2) = frmSkirts.cmbPocket2
        cmbPocket(3) = frmSkirts.cmbPocket3
        cmbPocket(4) = frmSkirts.cmbPocket4
        cmbPocket(5) = frmSkirts.cmbPocket5
        cmbPocket(6) = frmSkirts.cmbPocket6
        cmbPocket(7) = frmSkirts.cmbPocket7
        cmbPocket(8) = frmSkirts.cmbPocket8
        cmbPocketWidth(1) = frmSkirts.cmbPktWidth1
        cmbPocketHeight(1) = frmSkirts.cmbPktHeight1
        cmbPocketWidth(2) = frmSkirts.cmbPktWidth2
        cmbPocketHeight(2) = frmSkirts.cmbPktHeight2
        cmbPocketWidth(3) = frmSkirts.cmbPktWidth3
        cmbPocketHeight(3) = frmSkirts.cmbPktHeight3
        cmbPocketWidth(4) = frmSkirts.cmbPktWidth4
        cmbPocketHeight(4) = frmSkirts.cmbPktHeight4
        cmbPocketWidth(5) = frmSkirts.cmbPktWidth5
        cmbPocketHeight(5) = frmSkirts.cmbPktHeight5
        cmbPocketWidth(6) = frmSkirts.cmbPktWidth6
        cmbPocketHeight(6) = frmSkirts.cmbPktHeight6
        cmbPocketWidth(7) = frmSkirts.cmbPktWidth7
        cmbPocketHeight(7) = frmSkirts.cmbPktHeight7
        cmbPocketWidth(8) = frmSkirts.cmbPktWidth8
        cmbPocketHeight(8) = frmSkirts.cmbPktHeight8

    End Sub

    ''' <summary>
    ''' Loads the swimwear screen. The neckline and armhole spin edits come from frmSwimwear, but
    ''' the pant-position ones do not.
    ''' </summary>
    Friend Sub LoadSwimwearControlArrays()
        'Home Ribbon navigation tabs
        tbHome = frmSwimwear.tbHome
        tbCharts = frmSwimwear.tbCharts
        tbDefaults = frmSwimwear.tbDefaults
        tbSave = frmSwimwear.tbSave
        tbPrint = frmSwimwear.tbPrint
        tbSloper = frmSwimwear.tbSloper
        tbHelp = frmSwimwear.tbHelp
        tbZoomAll = frmSwimwear.tbZoomAll
        tbZoomWin = frmSwimwear.tbZoomWin
        tbFullScreen = frmSwimwear.tbFullScreen
        tbEase = frmSwimwear.tbEase
        tbDecimal = frmSwimwear.tbEase

        'Cameo CAD controls and other view windows
        '12-31-06--Cameo control segregation change
        CAD1 = frmSwimwear.CAD1
        CAD2 = frmSwimwear.CAD2
        CAD3 = frmSwimwear.CAD3

        webSummary = frmSwimwear.webSummary
        webDimensions = frmSwimwear.webDimensions
        picStyleFront = frmSwimwear.picStylePicFront
        picStyleBack = frmSwimwear.picStylePicBack

        cmbStretch = frmSwimwear.cmbStretch
        ' cmbPantyStretch is set only by this loader.
        cmbPantyStretch = frmSwimwear.cmbPantyStretch
        cmbSeams = frmSwimwear.cmbSeams
        chkCrotchPanel = frmSwimwear.chkCrotchPanel

        ' cmbArmhole and the shoulder combos come from frmSwimwear, but the side points do not.
        cmbArmhole = frmSwimwear.cmbArmhole
        cmbLength = frmSwimwear.cmbLength
        cmbFlare = frmSwimwear.cmbFlare
        cmbCfExtension = frmSwimwear.cmbCfExtension
        cmbCbExtension = frmSwimwear.cmbCbExtension
        cmbShoulderHeight = frmSwimwear.cmbShoulderHeight
        cmbShoulderLength = frmSwimwear.cmbShoulderLength
        cmbShoulderPoint = frmSwimwear.cmbShoulderPoint
        cmbRaiseWaist = frmSwimwear.cmbRaiseWaistline
        cmbHipDepth = frmSwimwear.cmbHipDepth
        ' The drops are set here, but cmbSsMove and cmbPantHemMove are not.
        cmbCfDrop = frmSwimwear.cmbCfDrop
        cmbCbDrop = frmSwimwear.cmbCbDrop
        cmbSsDrop = frmSwimwear.cmbSsDrop


        ' Swimwear fills StyleBtns 1 to 3, the narrowest range of any loader.
        StyleBtns(1) = frmSwimwear.optStyle1
        StyleBtns(2) = frmSwimwear.optStyle2
        StyleBtns(3) = frmSwimwear.optStyle3

        BodiceStyleBtns(1) = frmSwimwear.optBodiceStyle1
        BodiceStyleBtns(2) = frmSwimwear.optBodiceStyle2
        BodiceStyleBtns(3) = frmSwimwear.optBodiceStyle3
        BodiceStyleBtns(4) = frmSwimwear.optBodiceStyle4
        BodiceStyleBtns(5) = frmSwimwear.optBodiceStyle5
        ' Slot 6 is not filled on this screen. If activewear was loaded earlier, slot 6 still
        ' holds frmActivewear.optBodiceStyle6.
        BodiceStyleBtns(7) = frmSwimwear.optBodiceStyle7
        BodiceStyleBtns(8) = frmSwimwear.optBodiceStyle8
        BodiceStyleBtns(9) = frmSwimwear.optBodiceStyle9
        BodiceStyleBtns(10) = frmSwimwear.optBodiceStyle10
        BodiceStyleBtns(11) = frmSwimwear.optBodiceStyle11
        BodiceStyleBtns(12) = frmSwimwear.optBodiceStyle12
        BodiceStyleBtns(13) = frmSwimwear.optBodiceStyle13

        WaistFitBtns(1) = frmSwimwear.optWaistFit1
        WaistFitBtns(2) = frmSwimwear.optWaistFit2
        WaistFitBtns(3) = frmSwimwear.optWaistFit3

        ULengthBtns(0) = frmSwimwear.optBodLength0
        ULengthBtns(1) = frmSwimwear.optBodLength1
        ULengthBtns(2) = frmSwimwear.optBodLength2

        LDartBtns(0) = frmSwimwear.optLDarts0
        LDartBtns(1) = frmSwimwear.optLDarts1
        LDartBtns(2) = frmSwimwear.optLDarts2

        ' Swimwear stops at slot 17. After activewear then swimwear, FNeckBtns slot 24 still holds
        ' activewear's optFNeck35.
        FNeckBtns(1) = frmSwimwear.optFNeck1
        FNeckBtns(2) = frmSwimwear.optFNeck2
        FNeckBtns(3) = frmSwimwear.optFNeck3
        FNeckBtns(4) = frmSwimwear.optFNeck4
        FNeckBtns(5) = frmSwimwear.optFNeck5
        FNeckBtns(6) = frmSwimwear.optFNeck6
        FNeckBtns(7) = frmSwimwear.optFNeck7
        FNeckBtns(8) = frmSwimwear.optFNeck8
        FNeckBtns(9) = frmSwimwear.optFNeck9
        FNeckBtns(10) = frmSwimwear.optFNeck10
        FNeckBtns(11) = frmSwimwear.optFNeck11
        FNeckBtns(12) = frmSwimwear.optFNeck12
        FNeckBtns(13) = frmSwimwear.optFNeck13
        FNeckBtns(14) = frmSwimwear.optFNeck14
        FNeckBtns(15) = frmSwimwear.optFNeck15
        FNeckBtns(16) = frmSwimwear.optFNeck16
        FNeckBtns(17) = frmSwimwear.optFNeck17

        BNeckBtns(1) = frmSwimwear.optBNeck1
        BNeckBtns(2) = frmSwimwear.optBNeck2
        BNeckBtns(3) = frmSwimwear.optBNeck3
        BNeckBtns(4) = frmSwimwear.optBNeck4
        BNeckBtns(5) = frmSwimwear.optBNeck5
        BNeckBtns(6) = frmSwimwear.optBNeck6
        BNeckBtns(7) = frmSwimwear.optBNeck7

        SkirtBtns(0) = frmSwimwear.optSkirt0
        SkirtBtns(1) = frmSwimwear.optSkirt1
        SkirtBtns(2) = frmSwimwear.optSkirt2
        SkirtBtns(3) = frmSwimwear.optSkirt3
        SkirtBtns(4) = frmSwimwear.optSkirt4
        SkirtBtns(5) = frmSwimwear.optSkirt5
        SkirtBtns(6) = frmSwimwear.optSkirt6
        SkirtBtns(7) = frmSwimwear.optSkirt7

        ' PantyBtns 1 to 6 are filled only here.
        PantyBtns(1) = frmSwimwear.optPanties1
        PantyBtns(2) = frmSwimwear.optPanties2
        PantyBtns(3) = frmSwimwear.optPanties3
        PantyBtns(4) = frmSwimwear.optPanties4
        PantyBtns(5) = frmSwimwear.optPanties5
        PantyBtns(6) = frmSwimwear.optPanties6

        ' Only front dart slots 0 and 1 are filled here. Slots 2 to 4 may still hold activewear's
        ' buttons.
        UFDartBtns(0) = frmSwimwear.optFDarts0
        UFDartBtns(1) = frmSwimwear.optFDarts1

        LeotardLegCutBtns(1) = frmSwimwear.optLeotardLegStyle1
        LeotardLegCutBtns(2) = frmSwimwear.optLeotardLegStyle2
        LeotardLegCutBtns(3) = frmSwimwear.optLeotardLegStyle3
        LeotardLegCutBtns(4) = frmSwimwear.optLeotardLegStyle4
        LeotardLegCutBtns(5) = frmSwimwear.optLeotardLegStyle5
        LeotardLegCutBtns(6) = frmSwimwear.optLegCut6

        cmbCrotchWidth = frmSwimwear.cmbCrotchWidth
        cmbStrapWidth = frmSwimwear.cmbStrapWidth
        cmbFNeckDepth = frmSwimwear.cmbFNeckDepth
        cmbBNeckDepth = frmSwimwear.cmbBNeckDepth
        cmbNeckPoint = frmSwimwear.cmbNeckPoint
        cmbNeckWidth = frmSwimwear.cmbNeckWidth

        'Neckline pushbutton arrays
        seBNeckUpDown = frmSwimwear.seBNeckUpDown
        seBNeckLeftRight = frmSwimwear.seBNeckLeftRight
        seFNeckUpDown = frmSwimwear.seFNeckUpDown
        seFNeckLeftRight = frmSwimwear.seFNeckLeftRight
        btnFNeckReset = frmSwimwear.btnFNeckReset
        btnBNeckReset = frmSwimwear.btnBNeckReset

        'Arm hole pushbutton arrays
        seBArmUpDown = frmSwimwear.seBArmUpDown
        seBArmLeftRight = frmSwimwear.seBArmLeftRight
        seFArmUpDown = frmSwimwear.seFArmUpDown
        seFArmLeftRight = frmSwimwear.seFArmLeftRight
        btnFArmReset = frmSwimwear.btnFArmReset
        btnBArmReset = frmSwimwear.btnBArmReset

    End Sub
    ''' <summary>
    ''' Only CAD2 and CAD3 are taken from frmPrint. CAD1 keeps the design view of whichever screen
    ''' was loaded before.
    ''' </summary>
    Friend Sub LoadFormPrintArrays()
        CADAll = frmPrint.CADAll
        CADTorso = frmPrint.CADTorso
        CADCollar = frmPrint.CADCollar
        CADSleeve = frmPrint.CADSleeve
        CADPocket = frmPrint.CADPocket
        CADLower = frmPrint.CADLower
        CADFacing = frmPrint.CADFacing

        ' After this, CAD1 belongs to the last design screen while CAD2 and CAD3 belong to
        ' frmPrint.
        CAD2 = frmPrint.CAD2
        CAD3 = frmPrint.CAD3

        rtfEdit = frmPrint.rtfEdit
        ctrlPrintLink = frmPrint.PrintableComponentLink1
        ctrlPrintSys = frmPrint.PrintingSystem1
    End Sub
    ''' <summary>
    ''' Catalog photo boxes fill picPhoto slots 1 to 3, which LoadSaveArrays clears again.
    ''' </summary>
    Friend Sub LoadCatalogArrays()

        'Control Arrays
        CAD1 = frmCatalog.CAD1
        ' Catalog sets all three CAD views, unlike print and save. After it, CAD1 also refers to
        ' frmCatalog until a design loader runs.
        CAD2 = frmCatalog.CAD2
        CAD3 = frmCatalog.CAD3

        picPhoto(1) = frmCatalog.picFront
        picPhoto(2) = frmCatalog.picBack
        picPhoto(3) = frmCatalog.picSide

        'Device Controls
        navbarGarments = frmCatalog.navbarGarments
        rtfEdit = frmCatalog.rtfEdit
        ctrlPrintLink = frmCatalog.PrintableComponentLink1
        ctrlPrintSys = frmCatalog.PrintingSystem1

    End Sub
    ''' <summary>
    ''' Clears the catalog's photo slots, then points the piece views, CAD2, CAD3, lstStyles,
    ''' webSummary and rtfEdit at frmSave. The print pair and CAD1 are not touched, so printing from
    ''' this screen uses an earlier loader's components.
    ''' </summary>
    Friend Sub LoadSaveArrays()
        ' The catalog screen fills picPhoto slots 1 to 3. Clearing them here means code running
        ' for the save screen finds Nothing instead of frmCatalog's picture boxes. Slots 0, 4 and
        ' 5 are not touched.
        picPhoto(1) = Nothing : picPhoto(2) = Nothing : picPhoto(3) = Nothing

        CADAll = frmSave.CADAll
        CADTorso = frmSave.CADTorso
        CADCollar = frmSave.CADCollar
        CADSleeve = frmSave.CADSleeve
        CADPocket = frmSave.CADPocket
        CADLower = frmSave.CADLower
        CADFacing = frmSave.CADFacing
        CAD2 = frmSave.CAD2
        CAD3 = frmSave.CAD3

        ' lstStyles is assigned from both the style-name form and the save form, and the last of
        ' the two loaders to run decides which list is used.
        lstStyles = frmSave.lstStyles
        ' On the save screen, webSummary points at webSaveSummary rather than at a design screen's
        ' summary browser.
        webSummary = frmSave.webSaveSummary
        ' rtfEdit is set from frmSave without the print pair. After this routine it can belong to
        ' a different form than ctrlPrintLink and ctrlPrintSys.
        rtfEdit = frmSave.rtfEdit
    End Sub
    ''' <summary>
    ''' Only the seven piece views are repointed here. CAD1 to CAD3 and every other field still
    ''' refer to the screen loaded before full screen.
    ''' </summary>
    Friend Sub LoadFullScreenArrays()

        'Control Arrays
        CADAll = frmFullScreen.CADAll
        CADTorso = frmFullScreen.CADTorso
        CADCollar = frmFullScreen.CADCollar
        CADSleeve = frmFullScreen.CADSleeve
        CADPocket = frmFullScreen.CADPocket
        CADLower = frmFullScreen.CADLower
        CADFacing = frmFullScreen.CADFacing

    End Sub
    ''' <summary>
    ''' Measurement boxes fill slots 1 to 18. Slots 0, 19 and 20 are not filled in this module, and
    ''' picMeasPhoto slot 0 is not filled either.
    ''' </summary>
    Friend Sub LoadMeasurementControlArrays()

        'Control Arrays
        picMeasPhoto(1) = frmMeasure.picPhoto1
        ' Photos fill picMeasPhoto 1 to 3, an array separate from the catalog's picPhoto, so
        ' LoadSaveArrays does not clear them.
        picMeasPhoto(2) = frmMeasure.picPhoto2
        picMeasPhoto(3) = frmMeasure.picPhoto3

        ' The slot number fixes which measurement each index means for shared code. For example,
        ' slot 1 is txtChest, slot 7 is txtHip and slot 11 is txtHeight.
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

        ' Slots 11 to 18 hold the height and bust measurements. Moving a box to another slot
        ' changes what shared code reads at that index.
        txtMeasure(11) = frmMeasure.txtHeight
        txtMeasure(12) = frmMeasure.txtBustDepth
        txtMeasure(13) = frmMeasure.txtBustPt
        txtMeasure(14) = frmMeasure.txtBraBustCir
        txtMeasure(15) = frmMeasure.txtBraBustPt
        txtMeasure(16) = frmMeasure.txtBustMound
        txtMeasure(17) = frmMeasure.txtBustCurve
        txtMeasure(18) = frmMeasure.txtBustRadius

        ' cmbBraSize and chkSeatedFigure are assigned only here.
        cmbBraSize = frmMeasure.cmbBraSize
        chkSeatedFigure = frmMeasure.chkSeated

        'Device Controls
        rtfEdit = frmMeasure.rtfEdit
        ctrlPrintLink = frmMeasure.PrintableComponentLink1
        ctrlPrintSys = frmMeasure.PrintingSystem1

        webChartSummary = frmMeasure.webChartSummary
    End Sub

    ''' <summary>
    ''' This screen does not assign tbDefaults, tbSloper, picStyleBack or webDimensions, so those
    ''' keep the previous screen's controls. The cmbA fields are used here instead of the general
    ''' length and width combos.
    ''' </summary>
    Friend Sub LoadAccessoriesControlArrays()

        'Home Ribbon navigation tabs
        tbHome = frmAccessories.tbHome
        tbCharts = frmAccessories.tbCharts
        tbSave = frmAccessories.tbSave
        tbPrint = frmAccessories.tbPrint
        tbHelp = frmAccessories.tbHelp
        tbZoomAll = frmAccessories.tbZoomAll
        tbZoomWin = frmAccessories.tbZoomWin
        tbFullScreen = frmAccessories.tbFullScreen
        tbEase = frmAccessories.tbEase
        tbDecimal = frmAccessories.tbEase

        'Cameo CAD controls and other view windows
        '12-31-06--Cameo control segregation change

        CAD1 = frmAccessories.CAD1
        CAD2 = frmAccessories.CAD2
        CAD3 = frmAccessories.CAD3

        webSummary = frmAccessories.webSummary
        picStyleFront = frmAccessories.picStylePicFront

        ' The field names carry an A prefix, but the control names on the form do not. Search by
        ' the control name when tracing a value.
        cmbALength = frmAccessories.cmbLength
        cmbAWidth = frmAccessories.cmbWidth
        cmbADepth = frmAccessories.cmbDepth
        cmbAHeight = frmAccessories.cmbHeight
        cmbACircum = frmAccessories.cmbCircum

        cmbOpenHeight = frmAccessories.cmbOpenHeight
        cmbOpenWidth = frmAccessories.cmbOpenWidth


        ' cmbSeams is the only general device combo this loader sets. The other combos here come
        ' in through the A fields, the opening combos and the pocket slots.
        cmbSeams = frmAccessories.cmbSeams
        ' Only pockets 1 and 5 exist on this screen. The other slots are left as an earlier screen
        ' set them.
        cmbPocket(1) = frmAccessories.cmbPocket1
        cmbPocket(5) = frmAccessories.cmbPocket5
        cmbPocketHeight(1) = frmAccessories.cmbPktHeight1
        cmbPocketWidth(1) = frmAccessories.cmbPktWidth1
        cmbPocketHeight(5) = frmAccessories.cmbPktHeight5

        cmbPocketWidth(5) = frmAccessories.cmbPktWidth5

        ' Accessories fill StyleBtns 1 to 18, so after pants, which fills 1 to 22, slots 19 to 22
        ' still hold frmPants buttons.
        StyleBtns(1) = frmAccessories.optStyle1
        StyleBtns(2) = frmAccessories.optStyle2
        StyleBtns(3) = frmAccessories.optStyle3
        StyleBtns(4) = frmAccessories.optStyle4
        StyleBtns(5) = frmAccessories.optStyle5
        StyleBtns(6) = frmAccessories.optStyle6
        StyleBtns(7) = frmAccessories.optStyle7
        StyleBtns(8) = frmAccessories.optStyle8
        StyleBtns(9) = frmAccessories.optStyle9
        StyleBtns(10) = frmAccessories.optStyle10
        StyleBtns(11) = frmAccessories.optStyle11
        StyleBtns(12) = frmAccessories.optStyle12
        StyleBtns(13) = frmAccessories.optStyle13
        StyleBtns(14) = frmAccessories.optStyle14
        StyleBtns(15) = frmAccessories.optStyle15
        StyleBtns(16) = frmAccessories.optStyle16
        StyleBtns(17) = frmAccessories.optStyle17
        StyleBtns(18) = frmAccessories.optStyle18
    End Sub
End Module
