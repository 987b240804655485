' Gives the program's forms one shared set of Friend variables, in the style of control arrays, so
' that other code can reach controls without naming the form that owns them. Each Load…Arrays
' routine points a group of these variables at the controls of one form. Several forms share the
' same variable: rtfEdit, ctrlPrintLink, ctrlPrintSys, lblCmdLine, tvTags, tvStyles, the cbo/cmb
' lists and txtMeasure are each filled by more than one loader. So a variable refers to whichever
' form's loader ran last, and the matching loader has to run before code uses that form's controls
' through this module.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports AxWMPLib
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.API.Native
Imports FocusedTextBox

''' <summary>
''' Holds references only, so a form's controls stay owned by that form. Until a loader runs, each
''' variable and each array slot is Nothing.
''' </summary>
Module modControlArrays
    ''' <summary>
    ''' Shared printing pair, set by the help, report and measurement loaders so printing code can
    ''' work on whichever of those forms is active.
    ''' </summary>
    Friend ctrlPrintLink As DevExpress.XtraPrinting.PrintableComponentLink
    Friend ctrlPrintSys As DevExpress.XtraPrinting.PrintingSystem
    Friend cmbLearning As ComboBoxEdit
    Friend cmbContents As ComboBoxEdit
    Friend cmbVideos As ComboBoxEdit
    Friend tvLearning As System.Windows.Forms.TreeView
    Friend tvContents As TreeView
    Friend tvIndex As TreeView
    Friend tvSettings As TreeView
    Friend tvArticles As TreeView
    Friend tvVideos As TreeView
    Friend tvClasses As TreeView
    ''' <summary>
    ''' VB array bounds are upper indexes, so picPhoto(3) has four slots, 0 to 3.
    ''' </summary>
    Friend picPhoto(3) As PictureBox
    Friend WMP As AxWMPLib.AxWindowsMediaPlayer
    Friend WMPHelp As AxWMPLib.AxWindowsMediaPlayer
    Friend webArticles As System.Windows.Forms.WebBrowser
    Friend webDictionary As System.Windows.Forms.WebBrowser
    Friend webLearning As System.Windows.Forms.WebBrowser
    Friend webClasses As System.Windows.Forms.WebBrowser
    Friend webContents As WebBrowser
    Friend webSettings As WebBrowser
    Friend rtfSummary As RichTextBox
    Friend rtfEdit As RichEditControl
    Friend picLogo As PictureBox
    Friend chkSeatedFigure As CheckEdit
    Friend webChartSummary As WebBrowser
    Friend cboShowBodyType As ComboBoxEdit
    Friend cboShowView As ComboBoxEdit
    Friend cboShowSeason As ComboBoxEdit
    Friend cboShowGarment As ComboBoxEdit
    Friend cboBaseSize As ComboBoxEdit
    Friend cboClient As ComboBoxEdit
    Friend cmbBraSize As ComboBoxEdit
    Friend cboBBraSize As ComboBoxEdit
    Friend lblCmdLine As System.Windows.Forms.Label
    Friend lstStyles As ImageListBoxControl
    Friend lstCharts As ImageListBoxControl
    Friend cboGarmentType As ComboBoxEdit
    Friend cboSeasons As ComboBoxEdit
    Friend txtStyleNum As FocusedTextBox.FocusedTextBox
    Friend txtSizeRange As FocusedTextBox.FocusedTextBox
    Friend txtStyleName As FocusedTextBox.FocusedTextBox
    Friend chkStyleActive As CheckEdit
    Friend chkShowAllStyles As CheckEdit
    Friend txtDescription As FocusedTextBox.FocusedTextBox
    Friend txtNumColors As FocusedTextBox.FocusedTextBox
    Friend cmbAge As DevExpress.XtraEditors.ComboBoxEdit
    Friend tvTables As TreeView
    Friend tvTags As TreeView
    Friend tvStyles As TreeView
    ''' <summary>
    ''' Sized with upper bounds 10 and 6, so there are 11 colour slots and 7 dart slots. None of
    ''' these arrays is filled in this module.
    ''' </summary>
    Friend cboColor(10) As DevExpress.XtraEditors.ColorEdit
    Friend cboDarts(6) As DevExpress.XtraEditors.ComboBoxEdit
    Friend chkDarts(6) As DevExpress.XtraEditors.CheckEdit
    Friend btnAttach As DevExpress.XtraBars.BarButtonItem
    Friend btnSave As DevExpress.XtraBars.BarButtonItem
    Friend btnNext As DevExpress.XtraBars.BarButtonItem
    Friend btnSkip As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Each of these has slots 0 to 3. Only BodySideBtns slots 0 and 1 are set here, by the tag
    ''' loaders.
    ''' </summary>
    Friend BodySideBtns(3) As CheckEdit
    Friend BodyTypeBtns(3) As CheckEdit
    Friend ChartTypeBtns(3) As CheckEdit
    ''' <summary>
    ''' txtLabel runs 0 to 10, and the label loader fills 0 to 9. Both measurement arrays run 0 to
    ''' 20, and the loaders fill only 1 to 18, so index 0 lines up with no measurement.
    ''' </summary>
    Friend txtLabel(10) As FocusedTextBox.FocusedTextBox
    Friend txtMeasure(20) As FocusedTextBox.FocusedTextBox
    Friend txtBMeasure(20) As FocusedTextBox.FocusedTextBox
    Friend sbPatternName As BarStaticItem
    Friend sbPatternType As BarStaticItem
    Friend picMeasPhoto(3) As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Points the help variables at frmHelp, including rtfEdit and the print pair. Those three are
    ''' also claimed by the report and measurement loaders, so this must run again after either of
    ''' them before printing from help.
    ''' </summary>
    Friend Sub LoadHelpControlArrays()
        ' The player on frmHelp is named WPM1 and lands in WMP; WMPHelp is not set here.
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
    ''' Repoints only the rich editor and the print pair, so later print or edit calls act on
    ''' frmReport.
    ''' </summary>
    Friend Sub LoadReportControlArrays()
        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1
    End Sub

    Friend Sub LoadPrintSettingsArrays()
        cboBaseSize = frmPrintSettings.cboBaseSize
    End Sub


    ''' <summary>
    ''' This loader and LoadPrintControlArrays share lblCmdLine, and whichever ran last decides
    ''' which form's label is updated.
    ''' </summary>
    Friend Sub LoadEditControlArrays()
        lblCmdLine = frmEdit.lblCmdLine
    End Sub

    Friend Sub LoadPrintControlArrays()
        lblCmdLine = frmPrint.lblCmdLine
    End Sub


    ''' <summary>
    ''' Shares tvStyles and the three cboShow filters with the view and alter setup loaders, so the
    ''' filter and style-tree code acts on the last setup form loaded.
    ''' </summary>
    Friend Sub LoadTagsSetupArrays()
        tvStyles = frmTagsSetup.tvStyles
        cboShowBodyType = frmTagsSetup.cboShowBodyType
        cboShowGarment = frmTagsSetup.cboShowGarment
        cboShowSeason = frmTagsSetup.cboShowSeason
    End Sub

    ''' <summary>
    ''' frmChangeTags and frmTags both feed tvTags and BodySideBtns(0..1), so code using these acts
    ''' on whichever of the two was loaded last.
    ''' </summary>
    Friend Sub LoadChangeTagsControlArrays()
        tvTags = frmChangeTags.tvTags

        BodySideBtns(0) = frmChangeTags.optBodySide0
        BodySideBtns(1) = frmChangeTags.optBodySide1
    End Sub

    Friend Sub LoadLabelControlArrays()
        txtLabel(0) = frmLabels.txtLabel0
        txtLabel(1) = frmLabels.txtLabel1
        txtLabel(2) = frmLabels.txtLabel2
        txtLabel(3) = frmLabels.txtLabel3
        txtLabel(4) = frmLabels.txtLabel4
        txtLabel(5) = frmLabels.txtLabel5
        txtLabel(6) = frmLabels.txtLabel6
        txtLabel(7) = frmLabels.txtLabel7
        txtLabel(8) = frmLabels.txtLabel8
        txtLabel(9) = frmLabels.txtLabel9

    End Sub

    ''' <summary>
    ''' Also collects the toolbar buttons and the pattern status items, which only frmTags provides
    ''' here.
    ''' </summary>
    Friend Sub LoadTagsControlArrays()
        tvTags = frmTags.tvTags

        BodySideBtns(0) = frmTags.optBodySide0
        BodySideBtns(1) = frmTags.optBodySide1

        btnAttach = frmTags.btnAttach
        btnNext = frmTags.btnNext
        btnSave = frmTags.btnSave
        btnSkip = frmTags.btnSkip

        sbPatternName = frmTags.sbPatternName
        sbPatternType = frmTags.sbPatternType

    End Sub

    ''' <summary>
    ''' Reads from frmEditSetup even though the routine is named for a view setup. It leaves
    ''' cboBaseSize alone, unlike the alter setup loader.
    ''' </summary>
    Friend Sub LoadViewSetupArrays()
        tvStyles = frmEditSetup.tvStyles
        lstCharts = frmEditSetup.lstCharts
        cboShowSeason = frmEditSetup.cboShowSeason
        cboShowBodyType = frmEditSetup.cboShowBodyType
        cboShowGarment = frmEditSetup.cboShowGarment
    End Sub

    ''' <summary>
    ''' Besides the shared setup variables, this sets gActiveCAD to the setup form's CAD1, so
    ''' drawing calls go to that control.
    ''' </summary>
    Friend Sub LoadAlterSetupArrays()
        gActiveCAD = frmAlterSetup.CAD1
        tvStyles = frmAlterSetup.tvStyles
        cboBaseSize = frmAlterSetup.cboBaseSize
        lstCharts = frmAlterSetup.lstCharts
        cboShowBodyType = frmAlterSetup.cboShowBodyType
        cboShowGarment = frmAlterSetup.cboShowGarment
        cboShowSeason = frmAlterSetup.cboShowSeason
    End Sub

    ''' <summary>
    ''' Assigns nothing, so the variables keep whatever the last loader set.
    ''' </summary>
    Friend Sub LoadCreateTableArrays()

    End Sub

    ''' <summary>
    ''' Fills both measurement sets from frmAlter and moves gActiveCAD to its CAD1. The main set
    ''' uses the same index-to-measurement order as LoadMeasurementControlArrays; for example, index
    ''' 6 is waist on both forms.
    ''' </summary>
    Friend Sub LoadAlterControlArrays()
        gActiveCAD = frmAlter.CAD1
        cmbBraSize = frmAlter.cmbBraSize
        cboBBraSize = frmAlter.cmbBBraSize
        txtMeasure(1) = frmAlter.txtChest
        txtMeasure(2) = frmAlter.txtCb
        txtMeasure(3) = frmAlter.txtBWidth
        txtMeasure(4) = frmAlter.txtBSlope
        txtMeasure(5) = frmAlter.txtNeck
        txtMeasure(6) = frmAlter.txtWaist
        txtMeasure(7) = frmAlter.txtHip
        txtMeasure(8) = frmAlter.txtCrotchLength
        txtMeasure(9) = frmAlter.txtShWrist
        txtMeasure(10) = frmAlter.txtBicep
        txtMeasure(11) = frmAlter.txtHeight
        txtMeasure(12) = frmAlter.txtBustDepth
        txtMeasure(13) = frmAlter.txtBustPt
        txtMeasure(14) = frmAlter.txtBraBustCir
        txtMeasure(15) = frmAlter.txtBraBustPt
        txtMeasure(16) = frmAlter.txtBustMound
        txtMeasure(17) = frmAlter.txtBustCurve
        txtMeasure(18) = frmAlter.txtBustRadius
        ' The second set repeats the same 1 to 18 order with frmAlter's B-prefixed boxes, so
        ' txtMeasure(k) and txtBMeasure(k) form a pair for each measurement. cboBBraSize is paired
        ' with cmbBraSize in the same way.
        txtBMeasure(1) = frmAlter.txtBChest
        txtBMeasure(2) = frmAlter.txtBCb
        txtBMeasure(3) = frmAlter.txtBBWidth
        txtBMeasure(4) = frmAlter.txtBBSlope
        txtBMeasure(5) = frmAlter.txtBNeck
        txtBMeasure(6) = frmAlter.txtBWaist
        txtBMeasure(7) = frmAlter.txtBHip
        txtBMeasure(8) = frmAlter.txtBCrotchLength
        txtBMeasure(9) = frmAlter.txtBShWrist
        txtBMeasure(10) = frmAlter.txtBBicep
        txtBMeasure(11) = frmAlter.txtBHeight
        txtBMeasure(12) = frmAlter.txtBBustDepth
        txtBMeasure(13) = frmAlter.txtBBustPt
        txtBMeasure(14) = frmAlter.txtBBraBustCir
        txtBMeasure(15) = frmAlter.txtBBraBustPt
        txtBMeasure(16) = frmAlter.txtBBustMound
        txtBMeasure(17) = frmAlter.txtBBustCurve
        txtBMeasure(18) = frmAlter.txtBBustRadius
    End Sub

    ''' <summary>
    ''' Reuses txtMeasure and cmbBraSize, so after this runs those slots point at frmMeasure and no
    ''' longer at frmAlter. txtBMeasure keeps any frmAlter references from earlier.
    ''' </summary>
    Friend Sub LoadMeasurementControlArrays()
        ' Fills picMeasPhoto from index 1, leaving slot 0 unset, to match the 1-based measurement
        ' numbering.
        picMeasPhoto(1) = frmMeasure.picPhoto1
        picMeasPhoto(2) = frmMeasure.picPhoto2
        picMeasPhoto(3) = frmMeasure.picPhoto3
        chkSeatedFigure = frmMeasure.chkSeated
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
        cmbBraSize = frmMeasure.cmbBraSize
        cmbAge = frmMeasure.cmbAge
        ' Takes over the rich editor and print pair, replacing any help or report references
        ' loaded earlier.
        rtfEdit = frmMeasure.rtfEdit
        ctrlPrintLink = frmMeasure.PrintableComponentLink1
        ctrlPrintSys = frmMeasure.PrintingSystem1
        webChartSummary = frmMeasure.webChartSummary
    End Sub


End Module
