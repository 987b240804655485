' Declares assembly-wide (Friend) module-level references to controls and print objects, so code
' anywhere in the assembly can reach editors, trees, browsers, media players and drawing surfaces
' without going through a form instance. No field is created or assigned here, so each starts as
' Nothing until other code assigns it, and a member access made before that throws
' NullReferenceException. Module members are shared, so each field holds at most one control at a
' time; assigning another control replaces the reference without disposing the old one. The
' #Region blocks only group lines in the editor, several are empty, and none changes scope or
' access.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports AxWMPLib

Partial Module modControlArrays

#Region "Tabs1 Control Arrays"

    ''' <summary>
    ''' A PrintableComponentLink prints through the PrintingSystem it is attached to, so this link
    ''' and ctrlPrintSys are the two pieces a print path would pair; both come from the imported
    ''' DevExpress.XtraPrinting namespace.
    ''' </summary>
    Friend ctrlPrintLink As PrintableComponentLink

    Friend ctrlPrintSys As PrintingSystem

#Region "Tabs1.Page1 Control Arrays"

#End Region
#Region "Tabs1.Dimension Control Arrays"

#End Region
#Region "Tabs2 Control Arrays"

#End Region
#Region "Tabs3 Control Arrays"

#End Region
#Region "Tabs1.lowered CalvaNia specific Declares"

    ''' <summary>
    ''' Despite the region's "Control Arrays" name, these are single ComboBoxEdit references and
    ''' nothing groups them into an array, so code that loops over them must list each one itself.
    ''' </summary>
    Friend cmbLearning As ComboBoxEdit

    Friend cmbContents As ComboBoxEdit

    Friend cmbVideos As ComboBoxEdit

#End Region
#End Region

    ''' <summary>
    ''' These are System.Windows.Forms TreeView controls, not DevExpress trees, so nodes are reached
    ''' through each tree's Nodes collection and SelectedNode.
    ''' </summary>
    Friend tvLearning As TreeView
    Friend tvContents As TreeView
    Friend tvIndex As TreeView
    Friend tvSettings As TreeView
    Friend tvArticles As TreeView
    Friend tvVideos As TreeView
    Friend tvClasses As TreeView

    ''' <summary>
    ''' AxWindowsMediaPlayer is an ActiveX wrapper from the imported AxWMPLib interop namespace; its
    ''' player object is only usable once the wrapper is sited on a form and its handle is created,
    ''' and calls made before that raise an invalid ActiveX state exception. The same holds for
    ''' WMPHelp.
    ''' </summary>
    Friend WMP As AxWindowsMediaPlayer

    Friend WMPHelp As AxWindowsMediaPlayer

    ''' <summary>
    ''' WebBrowser also hosts an ActiveX control, so, like every control in this module, these
    ''' fields should only be touched from the UI thread that created them.
    ''' </summary>
    Friend webArticles As WebBrowser
    Friend webDictionary As WebBrowser
    Friend webLearning As WebBrowser
    Friend webClasses As WebBrowser
    Friend webContents As WebBrowser
    Friend webSettings As WebBrowser

    ''' <summary>
    ''' XtraBars itself is not among the imports, so BarButtonItem and the other XtraBars types are
    ''' written with their full namespace.
    ''' </summary>
    Friend tbHome As DevExpress.XtraBars.BarButtonItem
    Friend tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend tbSave As DevExpress.XtraBars.BarButtonItem
    Friend tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend tbGuideSheet As DevExpress.XtraBars.BarButtonItem
    Friend tbSloper As DevExpress.XtraBars.BarButtonItem
    Friend tbHelp As DevExpress.XtraBars.BarButtonItem
    Friend tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend tbDecimal As DevExpress.XtraBars.BarButtonItem
    Friend tbEase As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' GalleryControl comes from the imported Ribbon namespace but is still spelled out in full;
    ''' the four fields are independent controls, so items added to one do not appear in the others.
    ''' </summary>
    Friend galleryStyle As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend galleryOptions1 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend galleryOptions2 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend galleryOptions3 As DevExpress.XtraBars.Ribbon.GalleryControl

    ''' <summary>
    ''' NavigationFrame and NavigationPage live in DevExpress.XtraBars.Navigation, which is not
    ''' imported, hence the full names; navNext, navBack and navDraft are bar buttons, not pages of
    ''' the frame.
    ''' </summary>
    Friend navFrame As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend navPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend navPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend navNext As DevExpress.XtraBars.BarButtonItem
    Friend navBack As DevExpress.XtraBars.BarButtonItem
    Friend navDraft As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Unlike the BarButtonItem fields, a BarCheckItem keeps its own Checked state between clicks.
    ''' </summary>
    Friend chkSort As DevExpress.XtraBars.BarCheckItem

    ''' <summary>
    ''' Arranged per Arm, Neck and Pant as four SpinEdit fields (B and F, each with LeftRight and
    ''' UpDown) followed by an F and a B reset button, giving 12 spin editors and 6 buttons in all.
    ''' SpinEdit.Value is a Decimal, so arithmetic with Double values needs a conversion.
    ''' </summary>
    Friend seBArmLeftRight As SpinEdit
    Friend seBArmUpDown As SpinEdit
    Friend seFArmLeftRight As SpinEdit
    Friend seFArmUpDown As SpinEdit
    Friend btnFArmReset As SimpleButton
    Friend btnBArmReset As SimpleButton
    Friend seBNeckLeftRight As SpinEdit
    Friend seBNeckUpDown As SpinEdit
    Friend seFNeckLeftRight As SpinEdit
    Friend seFNeckUpDown As SpinEdit
    Friend btnFNeckReset As SimpleButton
    Friend btnBNeckReset As SimpleButton
    Friend seBPantLeftRight As SpinEdit
    Friend seBPantUpDown As SpinEdit
    Friend seFPantLeftRight As SpinEdit
    Friend seFPantUpDown As SpinEdit
    Friend btnFPantReset As SimpleButton
    Friend btnBPantReset As SimpleButton

    ''' <summary>
    ''' Ten separate CADEngine.NET.CADControl references; nothing here ties them together, so an
    ''' operation meant for every drawing surface has to name each of the ten fields.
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

    Friend picStyle As PictureBox
    Friend picStyleFront As PictureBox
    Friend picStyleBack As PictureBox

    ''' <summary>
    ''' navbarGarments uses the fully qualified XtraNavBar name even though that namespace is
    ''' imported; both forms refer to the same type.
    ''' </summary>
    Friend lstMainStyles As ImageListBoxControl
    Friend lstStyles As ImageListBoxControl
    Friend navbarGarments As DevExpress.XtraNavBar.NavBarControl

    Friend chkSeatedFigure As CheckEdit

    ''' <summary>
    ''' The type is FocusedTextBox.FocusedTextBox, with namespace and class sharing one name; the
    ''' same type backs the three txt fields further down.
    ''' </summary>
    Friend lblCapEase As FocusedTextBox.FocusedTextBox

    Friend webSummary As WebBrowser
    Friend webDimensions As WebBrowser
    Friend webChartSummary As WebBrowser

    ''' <summary>
    ''' rtfEdit is a DevExpress RichEditControl, exposing RtfText, while rtfSummary, rtfDefaults and
    ''' rtfNotes are WinForms RichTextBox controls, exposing Rtf, so text moved between the two
    ''' kinds goes through different members.
    ''' </summary>
    Friend rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend rtfSummary As RichTextBox
    Friend rtfDefaults As RichTextBox
    Friend rtfNotes As RichTextBox

    ''' <summary>
    ''' These text boxes sit alongside combos with matching names (cmbSleeveLength, cmbSleeveHemCir,
    ''' cmbTrainLength); they are distinct references, so setting one does not change the other.
    ''' </summary>
    Friend txtSleeveLength As FocusedTextBox.FocusedTextBox
    Friend txtSleeveHemCir As FocusedTextBox.FocusedTextBox
    Friend txtTrainLength As FocusedTextBox.FocusedTextBox

#Region "Tabs1.Page1 Control Arrays"

    ''' <summary>
    ''' This is the second region with this name, and the earlier one is empty; regions carry no
    ''' meaning to the compiler, so the repeated name has no effect.
    ''' </summary>
    Friend cmbLayouts As ComboBoxEdit
    Friend cmbBraSize As ComboBoxEdit
    Friend cmbFNeckDepth As ComboBoxEdit
    Friend cmbBNeckDepth As ComboBoxEdit
    Friend cmbNeckPoint As ComboBoxEdit
    Friend cmbNeckWidth As ComboBoxEdit
    Friend cmbNeckSplit As ComboBoxEdit
    Friend cmbButton As ComboBoxEdit
    Friend cmbBodiceGathers As ComboBoxEdit
    Friend cmbBodiceLength As ComboBoxEdit
    Friend cmbSkirtLength As ComboBoxEdit
    Friend cmbCfLength As ComboBoxEdit
    Friend cmbStretch As ComboBoxEdit
    Friend cmbSideDartPos As ComboBoxEdit
    Friend cmbShoulderDartPos As ComboBoxEdit
    Friend cmbBShoulderDartLen As ComboBoxEdit
    Friend cmbFLDartLength As ComboBoxEdit
    Friend cmbBLDartLength As ComboBoxEdit
    Friend cmbFUDartLength As ComboBoxEdit
    Friend cmbBUDartLength As ComboBoxEdit
    Friend cmbFDartPosition As ComboBoxEdit
    Friend cmbBDartPosition As ComboBoxEdit
    Friend cmbBTorsoDartPosition As ComboBoxEdit
    Friend cmbZipperType As ComboBoxEdit
    Friend cmbSideArmPoint As ComboBoxEdit
    Friend cmbSideWaistPoint As ComboBoxEdit
    Friend cmbSideHipPoint As ComboBoxEdit
    Friend cmbShoulderHeight As ComboBoxEdit
    Friend cmbShoulderLength As ComboBoxEdit
    Friend cmbShoulderPoint As ComboBoxEdit
    Friend cmbArmhole As ComboBoxEdit
    Friend cmbTummyAdj As ComboBoxEdit

    Friend cmbDartOverride As ComboBoxEdit
    Friend cmbDartPtVert As ComboBoxEdit
    Friend cmbDartPtHorz As ComboBoxEdit

    Friend cmbBustCupAdj As ComboBoxEdit
    Friend cmbTorsoCir As ComboBoxEdit
    Friend cmbFYokeDepth As ComboBoxEdit
    Friend cmbBYokeDepth As ComboBoxEdit
    Friend cmbLYokeDepth As ComboBoxEdit
    Friend cmbCfWaistDepth As ComboBoxEdit
    Friend cmbCbWaistDepth As ComboBoxEdit
    Friend cmbLength As ComboBoxEdit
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
    Friend cmbCollarBandWidth As ComboBoxEdit
    Friend cmbCollarBandHeight As ComboBoxEdit
    Friend cmbCollar As ComboBoxEdit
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
    Friend cmbPantHemMove As ComboBoxEdit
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
    Friend cmbTrainLength As ComboBoxEdit

    Friend cmbFHemDepth As ComboBoxEdit
    Friend cmbChestEase As ComboBoxEdit
    Friend cmbHipEase As ComboBoxEdit
    Friend cmbWaistEase As ComboBoxEdit
    Friend cmbCrotchEase As ComboBoxEdit

    Friend cmbYokeGathers As ComboBoxEdit
    ''' <summary>
    ''' CheckEdit fields give a Boolean through Checked, whereas a ComboBoxEdit's EditValue is an
    ''' Object that can be Nothing when no item is chosen, so combo reads need a null check before
    ''' conversion.
    ''' </summary>
    Friend chkDetachableSleeve As CheckEdit
    Friend chkSleeveGusset As CheckEdit

    Friend chkPantGusset As CheckEdit
    Friend chkKneePleat As CheckEdit

    Friend chkShoulderPlacket As CheckEdit

    Friend chkCfBoxPleat As CheckEdit
    Friend chkCbBoxPleat As CheckEdit
    Friend chkSfBoxPleat As CheckEdit
    Friend chkFKickPleat As CheckEdit
    Friend chkBKickPleat As CheckEdit
    Friend chkBeltFront As CheckEdit
    Friend chkBeltBack As CheckEdit

    Friend chkWildCut As CheckEdit
    Friend chkBeltLoops As CheckEdit
    Friend cmbSeams As ComboBoxEdit
    Friend cmbFacings As ComboBoxEdit
    Friend cmbHemWidth As ComboBoxEdit
    ''' <summary>
    ''' The Shell-prefixed combos are separate fields from their unprefixed namesakes, for example
    ''' cmbShellSleeveLength beside cmbSleeveLength and cmbShellKneeWidth beside cmbKneeWidth, so a
    ''' value must be set on each if both are meant to agree.
    ''' </summary>
    Friend cmbShellSleeveLength As ComboBoxEdit
    Friend cmbShellSleeveHemCir As ComboBoxEdit
    Friend cmbShellKneeDepth As ComboBoxEdit
    Friend cmbShellKneeWidth As ComboBoxEdit
    Friend cmbShellPantLength As ComboBoxEdit
    Friend cmbShellPantHemCir As ComboBoxEdit
    Friend cmbShellLength As ComboBoxEdit

#Region "Dimension Combos"

    ''' <summary>
    ''' The D-prefixed combos come in groups: Top has five lengths, Sheath six, Skirt five, and
    ''' Sleeve and Pant each have a length set and a hem set.
    ''' </summary>
    Friend DcmbTopWaistLen As ComboBoxEdit
    Friend DcmbTopHighHipLen As ComboBoxEdit
    Friend DcmbTopHipLen As ComboBoxEdit
    Friend DcmbTopMidThighLen As ComboBoxEdit
    Friend DcmbTopKneeLen As ComboBoxEdit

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

    ''' <summary>
    ''' The hem combos repeat the length suffixes in the same order (Short, ThreeQtr, Elbow, Wrist),
    ''' so each sleeve length combo has exactly one hem partner, e.g. DcmbSleeveElbowLen with
    ''' DcmbSleeveElbowHem.
    ''' </summary>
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

    ''' <summary>
    ''' Paired with the pant length set by suffix (Shorts, Bermuda, Knee, Capri, Ankle), so
    ''' DcmbPantCapriLen matches DcmbPantCapriHem, five pairs in all.
    ''' </summary>
    Friend DcmbPantShortsHem As ComboBoxEdit
    Friend DcmbPantBermudaHem As ComboBoxEdit
    Friend DcmbPantKneeHem As ComboBoxEdit
    Friend DcmbPantCapriHem As ComboBoxEdit
    Friend DcmbPantAnkleHem As ComboBoxEdit
#End Region

#End Region

    ''' <summary>
    ''' These fields sit after the Tabs1 region closes; being outside a region changes nothing, and
    ''' every field here is equally Friend.
    ''' </summary>
    Friend chkLacingAdj As CheckEdit
    Friend chkFYoke As CheckEdit
    Friend chkBYoke As CheckEdit
    Friend chkSkortPanel As CheckEdit
    Friend chkCollarBand As CheckEdit
    Friend chkFWaistPleats As CheckEdit
    Friend chkBWaistPleats As CheckEdit
    Friend chkFGathers As CheckEdit

    ''' <summary>
    ''' The cmd prefix here and the btn prefix on the arm, neck and pant reset buttons carry no
    ''' meaning to the compiler; both are SimpleButton fields.
    ''' </summary>
    Friend cmdCapReset As SimpleButton
    Friend cmdCapUp As SimpleButton
    Friend cmdCapDown As SimpleButton


    ''' <summary>
    ''' The last eight combos, like every field in this module, are left unassigned here and hold
    ''' Nothing until set.
    ''' </summary>
    Friend cmbALength As ComboBoxEdit
    Friend cmbAWidth As ComboBoxEdit
    Friend cmbADepth As ComboBoxEdit
    Friend cmbAHeight As ComboBoxEdit
    Friend cmbADiameter As ComboBoxEdit
    Friend cmbACircum As ComboBoxEdit
    Friend cmbOpenHeight As ComboBoxEdit
    Friend cmbOpenWidth As ComboBoxEdit

End Module
