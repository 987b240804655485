' Holds module-wide references to controls that live on many forms, so shared routines can reach
' them through one field name or by array index instead of through a particular form. Each Load
' routine repoints one group of these fields at a single form's controls; nothing here creates or
' disposes a control, it only copies references from the form's members. Several routines write
' the same fields (lblCmdLine, txtSize, tvStyles, tvTags, lstRules, the bar items, and the
' rich-edit and print fields), so whichever routine ran last decides which form such a field
' refers to. The matching Load routine therefore has to run when its form becomes the one being
' worked on, before any code reads these fields. Routines that a form does not need leave the
' other fields as they were, so fields can point at controls from different forms at the same
' time.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports FocusedTextBox
Imports DevExpress.XtraRichEdit

''' <summary>
''' Every member is Friend and module-level, so there is one shared set of references for the whole
''' assembly, not one per form; reassigning a field here changes what every reader sees.
''' </summary>
Module modControlArrays
    ''' <summary>
    ''' Set together with rtfEdit and ctrlPrintSys by the report, help and measurement loaders, and
    ''' by no other routine here, so after any one of those calls the three name controls on that
    ''' same form.
    ''' </summary>
    Friend ctrlPrintLink As PrintableComponentLink
    Friend ctrlPrintSys As PrintingSystem

    ''' <summary>
    ''' A VB bound is the highest index, so each of these arrays has four slots, 0 to 3; among these
    ''' routines only the measurement loader writes picMeasPhoto, and only slots 1 to 3.
    ''' </summary>
    Friend picPhoto(3), picMeasPhoto(3) As PictureBox
    ''' <summary>
    ''' The three help combo boxes and the help tree views below are written only by
    ''' LoadHelpControlArrays among these routines.
    ''' </summary>
    Friend cmbLearning As ComboBoxEdit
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
    ''' Taken from frmHelp.WPM1 by the help loader.
    ''' </summary>
    Friend WMP As AxWMPLib.AxWindowsMediaPlayer
    Friend WMPHelp As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' The help loader writes webClasses, webArticles, webLearning, webContents and webSettings.
    ''' </summary>
    Friend webArticles As WebBrowser
    Friend webDictionary As WebBrowser
    Friend webLearning As WebBrowser
    Friend webClasses As WebBrowser
    Friend webContents As WebBrowser
    Friend webSettings As WebBrowser
    Friend rtfSummary As RichTextBox
    ''' <summary>
    ''' Written by three loaders (report, help, measurement); the last of them to run owns this
    ''' field, so editing code that reads it works on that form's editor.
    ''' </summary>
    Friend rtfEdit As RichEditControl

    Friend ChartTypeBtns(3) As CheckEdit
    ''' <summary>
    ''' Declared with bound 20, so it has 21 slots, 0 to 20; the size range loader fills 0 to 19,
    ''' one colour picker per txtSize index, and no routine here writes index 20.
    ''' </summary>
    Friend cboColor(20) As ColorEdit
    ''' <summary>
    ''' chkDarts has seven slots, 0 to 6, and the CALRAFEN table loader fills all of them.
    ''' </summary>
    Friend cboDarts(6) As ComboBoxEdit
    Friend chkDarts(6) As CheckEdit
    Friend chkTemplates(17) As CheckEdit

    ''' <summary>
    ''' Both table loaders fill slots 0 to 2 of the four; slot 3 is not written by any routine here.
    ''' </summary>
    Friend BodyTypeBtns(3) As CheckEdit
    ''' <summary>
    ''' Only slots 0 and 1 are written, by the tags and change-tags loaders.
    ''' </summary>
    Friend BodySideBtns(3) As CheckEdit
    ''' <summary>
    ''' txtMeasure is filled from index 1 to 18 by the measurement loader, so index 0 and indexes 19
    ''' and 20 are not written here; txtLabel is filled 0 to 9, leaving index 10.
    ''' </summary>
    Friend txtMeasure(20), txtLabel(10) As FocusedTextBox.FocusedTextBox

    ''' <summary>
    ''' txtSize is written by three loaders (both table forms and the size range form), always
    ''' indexes 0 to 19; lblSizeFrom and lblSizeTo are written only by the two table loaders,
    ''' indexes 0 to 18.
    ''' </summary>
    Friend txtSize(20), lblSizeFrom(20), lblSizeTo(20) As FocusedTextBox.FocusedTextBox
    ''' <summary>
    ''' Filled 0 to 18 by both table loaders, the same nineteen indexes as lblSizeFrom and
    ''' lblSizeTo.
    ''' </summary>
    Friend cboInc(20) As ComboBoxEdit

    ''' <summary>
    ''' These three arrays are filled together by the point grade loader, indexes 0 to 19, so index
    ''' i in each refers to controls with the same number suffix on that form.
    ''' </summary>
    Friend lblSize(20) As FocusedTextBox.FocusedTextBox
    Friend txtXCoor(20) As FocusedTextBox.FocusedTextBox
    Friend txtYCoor(20) As FocusedTextBox.FocusedTextBox

    Friend txtChest(20), txtBWidth(20), txtNeck(20), txtWaist(20), txtHip(20), txtCrotch(20), txtHeight(20) As FocusedTextBox.FocusedTextBox
    Friend txtCb(20), txtBSlope(20), txtCf(20), txtFWidth(20), txtFSlope(20), txtShlth(20), txtShWrist(20) As FocusedTextBox.FocusedTextBox
    Friend txtBicep(20), txtBraCupSize(20), txtBustDepth(20), txtBustPt(20) As FocusedTextBox.FocusedTextBox

    Friend picLogo As PictureBox
    ''' <summary>
    ''' Set from frmMeasure.chkSeated by the measurement loader.
    ''' </summary>
    Friend chkSeatedFigure As CheckEdit
    Friend webChartSummary As WebBrowser
    ''' <summary>
    ''' The three setup loaders each write cboShowBodyType, cboShowSeason and cboShowGarment, so
    ''' these follow whichever setup form was loaded last.
    ''' </summary>
    Friend cboShowBodyType, cboShowView, cboShowSeason, cboShowGarment As ComboBoxEdit

    Friend lstSizeRanges As ListBoxControl
    Friend lstStyles As ImageListBoxControl
    ''' <summary>
    ''' Written by seven loaders (edit, print, tags, rules, change rules, change tags, grade style);
    ''' status text sent through this field goes to the label on the form whose loader ran most
    ''' recently.
    ''' </summary>
    Friend lblCmdLine As Label
    Friend cboSeasons As ComboBoxEdit
    Friend txtStyleNum, txtSizeRange, txtStyleName As FocusedTextBox.FocusedTextBox
    Friend chkStyleActive As CheckEdit
    Friend chkShowAllStyles As CheckEdit
    Friend txtDescription As FocusedTextBox.FocusedTextBox
    Friend txtNumColors As FocusedTextBox.FocusedTextBox
    ''' <summary>
    ''' Written by the tags setup and grade setup loaders but not by the view setup loader, so after
    ''' LoadViewSetupArrays it still refers to whichever of the other two setup forms ran before.
    ''' </summary>
    Friend cboRuleTables As ComboBoxEdit
    Friend cmbBraSize As ComboBoxEdit
    Friend cmbAge As ComboBoxEdit
    ''' <summary>
    ''' Written by both table loaders, alongside tvTables.
    ''' </summary>
    Friend cboSizeRange As ComboBoxEdit
    ''' <summary>
    ''' Kept apart from cboRuleTables and filled from frmPointGrade.cboRules, so loading a setup
    ''' form does not move it.
    ''' </summary>
    Friend cboPGRRules As ComboBoxEdit
    Friend lstRuleTables As ListBoxControl
    ''' <summary>
    ''' Written by the rules and change-rules loaders.
    ''' </summary>
    Friend lstRules As ListBoxControl

    ' tags
    Friend tvTags As TreeView
    ''' <summary>
    ''' Each of the three setup loaders repoints this tree, so style lists built through it land on
    ''' the last setup form loaded.
    ''' </summary>
    Friend tvStyles As TreeView
    Friend tvTables As TreeView
    ''' <summary>
    ''' The tags and rules loaders both write all four buttons, so button state set through these
    ''' fields affects the form loaded last of those two.
    ''' </summary>
    Friend btnAttach As BarButtonItem
    Friend btnSave As BarButtonItem
    Friend btnNext As BarButtonItem
    Friend btnSkip As BarButtonItem
    Friend sbPatternName As BarStaticItem
    ''' <summary>
    ''' Only the tags loader writes this item; LoadRulesControlArrays sets sbPatternName but leaves
    ''' this field holding whatever it last held.
    ''' </summary>
    Friend sbPatternType As BarStaticItem
    
    ''' <summary>
    ''' Repoints only lblCmdLine; every other field keeps the form it last referred to.
    ''' </summary>
    Friend Sub LoadEditControlArrays()
        lblCmdLine = frmEdit.lblCmdLine
    End Sub

    ''' <summary>
    ''' The same single-field repoint as the edit loader, aimed at the print form's label.
    ''' </summary>
    Friend Sub LoadPrintControlArrays()
        lblCmdLine = frmPrint.lblCmdLine
    End Sub

    ''' <summary>
    ''' Sets the rich editor and both print components as one group, so all three refer to the
    ''' report form after this call.
    ''' </summary>
    Friend Sub LoadReportControlArrays()
        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Fills every help tree, browser and combo field plus the media player, and also takes over
    ''' rtfEdit and the print pair, so after this call those three no longer reach the report or
    ''' measurement form until that form's loader runs again.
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
    ''' Among these routines, the only one that fills chkDarts; like the MGR loader it also repoints
    ''' BodyTypeBtns, tvTables, cboSizeRange and the size arrays.
    ''' </summary>
    Friend Sub LoadCreateCALRAFENTableControlArrays()
        ' Three body-type options fill slots 0 to 2; slot 3 is left as it was.
        BodyTypeBtns(0) = frmCreateCALRAFENTable.optBodyType0
        BodyTypeBtns(1) = frmCreateCALRAFENTable.optBodyType1
        BodyTypeBtns(2) = frmCreateCALRAFENTable.optBodyType2

        tvTables = frmCreateCALRAFENTable.tvTables
        cboSizeRange = frmCreateCALRAFENTable.cboSizeRange

        chkDarts(0) = frmCreateCALRAFENTable.chkDarts0
        chkDarts(1) = frmCreateCALRAFENTable.chkDarts1
        chkDarts(2) = frmCreateCALRAFENTable.chkDarts2
        chkDarts(3) = frmCreateCALRAFENTable.chkDarts3
        chkDarts(4) = frmCreateCALRAFENTable.chkDarts4
        chkDarts(5) = frmCreateCALRAFENTable.chkDarts5
        chkDarts(6) = frmCreateCALRAFENTable.chkDarts6

        ' Twenty size boxes, indexes 0 to 19.
        txtSize(0) = frmCreateCALRAFENTable.txtSize0
        txtSize(1) = frmCreateCALRAFENTable.txtSize1
        txtSize(2) = frmCreateCALRAFENTable.txtSize2
        txtSize(3) = frmCreateCALRAFENTable.txtSize3
        txtSize(4) = frmCreateCALRAFENTable.txtSize4
        txtSize(5) = frmCreateCALRAFENTable.txtSize5
        txtSize(6) = frmCreateCALRAFENTable.txtSize6
        txtSize(7) = frmCreateCALRAFENTable.txtSize7
        txtSize(8) = frmCreateCALRAFENTable.txtSize8
        txtSize(9) = frmCreateCALRAFENTable.txtSize9
        txtSize(10) = frmCreateCALRAFENTable.txtSize10
        txtSize(11) = frmCreateCALRAFENTable.txtSize11
        txtSize(12) = frmCreateCALRAFENTable.txtSize12
        txtSize(13) = frmCreateCALRAFENTable.txtSize13
        txtSize(14) = frmCreateCALRAFENTable.txtSize14
        txtSize(15) = frmCreateCALRAFENTable.txtSize15
        txtSize(16) = frmCreateCALRAFENTable.txtSize16
        txtSize(17) = frmCreateCALRAFENTable.txtSize17
        txtSize(18) = frmCreateCALRAFENTable.txtSize18
        txtSize(19) = frmCreateCALRAFENTable.txtSize19

        ' Nineteen entries, 0 to 18, one fewer than txtSize; index 19 of lblSizeFrom, lblSizeTo
        ' and cboInc is not written by this loader, so code walking these arrays with txtSize's
        ' bound reaches an entry this call did not set.
        lblSizeFrom(0) = frmCreateCALRAFENTable.lblSizeFrom0
        lblSizeFrom(1) = frmCreateCALRAFENTable.lblSizeFrom1
        lblSizeFrom(2) = frmCreateCALRAFENTable.lblSizeFrom2
        lblSizeFrom(3) = frmCreateCALRAFENTable.lblSizeFrom3
        lblSizeFrom(4) = frmCreateCALRAFENTable.lblSizeFrom4
        lblSizeFrom(5) = frmCreateCALRAFENTable.lblSizeFrom5
        lblSizeFrom(6) = frmCreateCALRAFENTable.lblSizeFrom6
        lblSizeFrom(7) = frmCreateCALRAFENTable.lblSizeFrom7
        lblSizeFrom(8) = frmCreateCALRAFENTable.lblSizeFrom8
        lblSizeFrom(9) = frmCreateCALRAFENTable.lblSizeFrom9
        lblSizeFrom(10) = frmCreateCALRAFENTable.lblSizeFrom10
        lblSizeFrom(11) = frmCreateCALRAFENTable.lblSizeFrom11
        lblSizeFrom(12) = frmCreateCALRAFENTable.lblSizeFrom12
        lblSizeFrom(13) = frmCreateCALRAFENTable.lblSizeFrom13
        lblSizeFrom(14) = frmCreateCALRAFENTable.lblSizeFrom14
        lblSizeFrom(15) = frmCreateCALRAFENTable.lblSizeFrom15
        lblSizeFrom(16) = frmCreateCALRAFENTable.lblSizeFrom16
        lblSizeFrom(17) = frmCreateCALRAFENTable.lblSizeFrom17
        lblSizeFrom(18) = frmCreateCALRAFENTable.lblSizeFrom18

        lblSizeTo(0) = frmCreateCALRAFENTable.lblSizeTo0
        lblSizeTo(1) = frmCreateCALRAFENTable.lblSizeTo1
        lblSizeTo(2) = frmCreateCALRAFENTable.lblSizeTo2
        lblSizeTo(3) = frmCreateCALRAFENTable.lblSizeTo3
        lblSizeTo(4) = frmCreateCALRAFENTable.lblSizeTo4
        lblSizeTo(5) = frmCreateCALRAFENTable.lblSizeTo5
        lblSizeTo(6) = frmCreateCALRAFENTable.lblSizeTo6
        lblSizeTo(7) = frmCreateCALRAFENTable.lblSizeTo7
        lblSizeTo(8) = frmCreateCALRAFENTable.lblSizeTo8
        lblSizeTo(9) = frmCreateCALRAFENTable.lblSizeTo9
        lblSizeTo(10) = frmCreateCALRAFENTable.lblSizeTo10
        lblSizeTo(11) = frmCreateCALRAFENTable.lblSizeTo11
        lblSizeTo(12) = frmCreateCALRAFENTable.lblSizeTo12
        lblSizeTo(13) = frmCreateCALRAFENTable.lblSizeTo13
        lblSizeTo(14) = frmCreateCALRAFENTable.lblSizeTo14
        lblSizeTo(15) = frmCreateCALRAFENTable.lblSizeTo15
        lblSizeTo(16) = frmCreateCALRAFENTable.lblSizeTo16
        lblSizeTo(17) = frmCreateCALRAFENTable.lblSizeTo17
        lblSizeTo(18) = frmCreateCALRAFENTable.lblSizeTo18

        ' Same nineteen indexes as the from/to labels, so cboInc(i), lblSizeFrom(i) and
        ' lblSizeTo(i) come from controls with suffix i.
        cboInc(0) = frmCreateCALRAFENTable.cboInc0
        cboInc(1) = frmCreateCALRAFENTable.cboInc1
        cboInc(2) = frmCreateCALRAFENTable.cboInc2
        cboInc(3) = frmCreateCALRAFENTable.cboInc3
        cboInc(4) = frmCreateCALRAFENTable.cboInc4
        cboInc(5) = frmCreateCALRAFENTable.cboInc5
        cboInc(6) = frmCreateCALRAFENTable.cboInc6
        cboInc(7) = frmCreateCALRAFENTable.cboInc7
        cboInc(8) = frmCreateCALRAFENTable.cboInc8
        cboInc(9) = frmCreateCALRAFENTable.cboInc9
        cboInc(10) = frmCreateCALRAFENTable.cboInc10
        cboInc(11) = frmCreateCALRAFENTable.cboInc11
        cboInc(12) = frmCreateCALRAFENTable.cboInc12
        cboInc(13) = frmCreateCALRAFENTable.cboInc13
        cboInc(14) = frmCreateCALRAFENTable.cboInc14
        cboInc(15) = frmCreateCALRAFENTable.cboInc15
        cboInc(16) = frmCreateCALRAFENTable.cboInc16
        cboInc(17) = frmCreateCALRAFENTable.cboInc17
        cboInc(18) = frmCreateCALRAFENTable.cboInc18
    End Sub

    ''' <summary>
    ''' This fills the same slots as the CALRAFEN table routine, except chkDarts, which it leaves alone.
    ''' If the CALRAFEN routine ran earlier, chkDarts still points at that form's check boxes after
    ''' switching to this form.
    ''' </summary>
    Friend Sub LoadCreateMGRTableControlArrays()
        BodyTypeBtns(0) = frmCreateMGRTable.optBodyType0
        BodyTypeBtns(1) = frmCreateMGRTable.optBodyType1
        BodyTypeBtns(2) = frmCreateMGRTable.optBodyType2

        cboSizeRange = frmCreateMGRTable.cboSizeRange
        tvTables = frmCreateMGRTable.tvTables

        ' The same twenty size boxes and nineteen from, to and increment slots as the CALRAFEN
        ' routine, so code written against these arrays handles either table form once that form's
        ' loader has run.
        txtSize(0) = frmCreateMGRTable.txtSize0
        txtSize(1) = frmCreateMGRTable.txtSize1
        txtSize(2) = frmCreateMGRTable.txtSize2
        txtSize(3) = frmCreateMGRTable.txtSize3
        txtSize(4) = frmCreateMGRTable.txtSize4
        txtSize(5) = frmCreateMGRTable.txtSize5
        txtSize(6) = frmCreateMGRTable.txtSize6
        txtSize(7) = frmCreateMGRTable.txtSize7
        txtSize(8) = frmCreateMGRTable.txtSize8
        txtSize(9) = frmCreateMGRTable.txtSize9
        txtSize(10) = frmCreateMGRTable.txtSize10
        txtSize(11) = frmCreateMGRTable.txtSize11
        txtSize(12) = frmCreateMGRTable.txtSize12
        txtSize(13) = frmCreateMGRTable.txtSize13
        txtSize(14) = frmCreateMGRTable.txtSize14
        txtSize(15) = frmCreateMGRTable.txtSize15
        txtSize(16) = frmCreateMGRTable.txtSize16
        txtSize(17) = frmCreateMGRTable.txtSize17
        txtSize(18) = frmCreateMGRTable.txtSize18
        txtSize(19) = frmCreateMGRTable.txtSize19

        lblSizeFrom(0) = frmCreateMGRTable.lblSizeFrom0
        lblSizeFrom(1) = frmCreateMGRTable.lblSizeFrom1
        lblSizeFrom(2) = frmCreateMGRTable.lblSizeFrom2
        lblSizeFrom(3) = frmCreateMGRTable.lblSizeFrom3
        lblSizeFrom(4) = frmCreateMGRTable.lblSizeFrom4
        lblSizeFrom(5) = frmCreateMGRTable.lblSizeFrom5
        lblSizeFrom(6) = frmCreateMGRTable.lblSizeFrom6
        lblSizeFrom(7) = frmCreateMGRTable.lblSizeFrom7
        lblSizeFrom(8) = frmCreateMGRTable.lblSizeFrom8
        lblSizeFrom(9) = frmCreateMGRTable.lblSizeFrom9
        lblSizeFrom(10) = frmCreateMGRTable.lblSizeFrom10
        lblSizeFrom(11) = frmCreateMGRTable.lblSizeFrom11
        lblSizeFrom(12) = frmCreateMGRTable.lblSizeFrom12
        lblSizeFrom(13) = frmCreateMGRTable.lblSizeFrom13
        lblSizeFrom(14) = frmCreateMGRTable.lblSizeFrom14
        lblSizeFrom(15) = frmCreateMGRTable.lblSizeFrom15
        lblSizeFrom(16) = frmCreateMGRTable.lblSizeFrom16
        lblSizeFrom(17) = frmCreateMGRTable.lblSizeFrom17
        lblSizeFrom(18) = frmCreateMGRTable.lblSizeFrom18

        lblSizeTo(0) = frmCreateMGRTable.lblSizeTo0
        lblSizeTo(1) = frmCreateMGRTable.lblSizeTo1
        lblSizeTo(2) = frmCreateMGRTable.lblSizeTo2
        lblSizeTo(3) = frmCreateMGRTable.lblSizeTo3
        lblSizeTo(4) = frmCreateMGRTable.lblSizeTo4
        lblSizeTo(5) = frmCreateMGRTable.lblSizeTo5
        lblSizeTo(6) = frmCreateMGRTable.lblSizeTo6
        lblSizeTo(7) = frmCreateMGRTable.lblSizeTo7
        lblSizeTo(8) = frmCreateMGRTable.lblSizeTo8
        lblSizeTo(9) = frmCreateMGRTable.lblSizeTo9
        lblSizeTo(10) = frmCreateMGRTable.lblSizeTo10
        lblSizeTo(11) = frmCreateMGRTable.lblSizeTo11
        lblSizeTo(12) = frmCreateMGRTable.lblSizeTo12
        lblSizeTo(13) = frmCreateMGRTable.lblSizeTo13
        lblSizeTo(14) = frmCreateMGRTable.lblSizeTo14
        lblSizeTo(15) = frmCreateMGRTable.lblSizeTo15
        lblSizeTo(16) = frmCreateMGRTable.lblSizeTo16
        lblSizeTo(17) = frmCreateMGRTable.lblSizeTo17
        lblSizeTo(18) = frmCreateMGRTable.lblSizeTo18

        cboInc(0) = frmCreateMGRTable.cboInc0
        cboInc(1) = frmCreateMGRTable.cboInc1
        cboInc(2) = frmCreateMGRTable.cboInc2
        cboInc(3) = frmCreateMGRTable.cboInc3
        cboInc(4) = frmCreateMGRTable.cboInc4
        cboInc(5) = frmCreateMGRTable.cboInc5
        cboInc(6) = frmCreateMGRTable.cboInc6
        cboInc(7) = frmCreateMGRTable.cboInc7
        cboInc(8) = frmCreateMGRTable.cboInc8
        cboInc(9) = frmCreateMGRTable.cboInc9
        cboInc(10) = frmCreateMGRTable.cboInc10
        cboInc(11) = frmCreateMGRTable.cboInc11
        cboInc(12) = frmCreateMGRTable.cboInc12
        cboInc(13) = frmCreateMGRTable.cboInc13
        cboInc(14) = frmCreateMGRTable.cboInc14
        cboInc(15) = frmCreateMGRTable.cboInc15
        cboInc(16) = frmCreateMGRTable.cboInc16
        cboInc(17) = frmCreateMGRTable.cboInc17
        cboInc(18) = frmCreateMGRTable.cboInc18
    End Sub

    ''' <summary>
    ''' Reuses txtSize slots 0 to 19, which the table loaders also write, but does not touch
    ''' lblSizeFrom, lblSizeTo or cboInc, so after this call txtSize can refer to this form while
    ''' those arrays still refer to a table form.
    ''' </summary>
    Friend Sub LoadSizeRangeControlArrays()
        lstSizeRanges = frmSizeRanges.lstSizeRanges

        txtSize(0) = frmSizeRanges.txtSize0
        txtSize(1) = frmSizeRanges.txtSize1
        txtSize(2) = frmSizeRanges.txtSize2
        txtSize(3) = frmSizeRanges.txtSize3
        txtSize(4) = frmSizeRanges.txtSize4
        txtSize(5) = frmSizeRanges.txtSize5
        txtSize(6) = frmSizeRanges.txtSize6
        txtSize(7) = frmSizeRanges.txtSize7
        txtSize(8) = frmSizeRanges.txtSize8
        txtSize(9) = frmSizeRanges.txtSize9
        txtSize(10) = frmSizeRanges.txtSize10
        txtSize(11) = frmSizeRanges.txtSize11
        txtSize(12) = frmSizeRanges.txtSize12
        txtSize(13) = frmSizeRanges.txtSize13
        txtSize(14) = frmSizeRanges.txtSize14
        txtSize(15) = frmSizeRanges.txtSize15
        txtSize(16) = frmSizeRanges.txtSize16
        txtSize(17) = frmSizeRanges.txtSize17
        txtSize(18) = frmSizeRanges.txtSize18
        txtSize(19) = frmSizeRanges.txtSize19

        ' One colour picker per size box, the same index range 0 to 19 as txtSize.
        cboColor(0) = frmSizeRanges.cboColor0
        cboColor(1) = frmSizeRanges.cboColor1
        cboColor(2) = frmSizeRanges.cboColor2
        cboColor(3) = frmSizeRanges.cboColor3
        cboColor(4) = frmSizeRanges.cboColor4
        cboColor(5) = frmSizeRanges.cboColor5
        cboColor(6) = frmSizeRanges.cboColor6
        cboColor(7) = frmSizeRanges.cboColor7
        cboColor(8) = frmSizeRanges.cboColor8
        cboColor(9) = frmSizeRanges.cboColor9
        cboColor(10) = frmSizeRanges.cboColor10
        cboColor(11) = frmSizeRanges.cboColor11
        cboColor(12) = frmSizeRanges.cboColor12
        cboColor(13) = frmSizeRanges.cboColor13
        cboColor(14) = frmSizeRanges.cboColor14
        cboColor(15) = frmSizeRanges.cboColor15
        cboColor(16) = frmSizeRanges.cboColor16
        cboColor(17) = frmSizeRanges.cboColor17
        cboColor(18) = frmSizeRanges.cboColor18
        cboColor(19) = frmSizeRanges.cboColor19
    End Sub

    ''' <summary>
    ''' Ten label boxes, indexes 0 to 9; index 10 is not written.
    ''' </summary>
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
    ''' Writes cboPGRRules and the three twenty-entry arrays, and no field that another loader
    ''' shares.
    ''' </summary>
    Friend Sub LoadPointGradeControlArrays()
        cboPGRRules = frmPointGrade.cboRules

        lblSize(0) = frmPointGrade.lblSize0
        lblSize(1) = frmPointGrade.lblSize1
        lblSize(2) = frmPointGrade.lblSize2
        lblSize(3) = frmPointGrade.lblSize3
        lblSize(4) = frmPointGrade.lblSize4
        lblSize(5) = frmPointGrade.lblSize5
        lblSize(6) = frmPointGrade.lblSize6
        lblSize(7) = frmPointGrade.lblSize7
        lblSize(8) = frmPointGrade.lblSize8
        lblSize(9) = frmPointGrade.lblSize9
        lblSize(10) = frmPointGrade.lblSize10
        lblSize(11) = frmPointGrade.lblSize11
        lblSize(12) = frmPointGrade.lblSize12
        lblSize(13) = frmPointGrade.lblSize13
        lblSize(14) = frmPointGrade.lblSize14
        lblSize(15) = frmPointGrade.lblSize15
        lblSize(16) = frmPointGrade.lblSize16
        lblSize(17) = frmPointGrade.lblSize17
        lblSize(18) = frmPointGrade.lblSize18
        lblSize(19) = frmPointGrade.lblSize19

        txtXCoor(0) = frmPointGrade.txtXCoor0
        txtXCoor(1) = frmPointGrade.txtXCoor1
        txtXCoor(2) = frmPointGrade.txtXCoor2
        txtXCoor(3) = frmPointGrade.txtXCoor3
        txtXCoor(4) = frmPointGrade.txtXCoor4
        txtXCoor(5) = frmPointGrade.txtXCoor5
        txtXCoor(6) = frmPointGrade.txtXCoor6
        txtXCoor(7) = frmPointGrade.txtXCoor7
        txtXCoor(8) = frmPointGrade.txtXCoor8
        txtXCoor(9) = frmPointGrade.txtXCoor9
        txtXCoor(10) = frmPointGrade.txtXCoor10
        txtXCoor(11) = frmPointGrade.txtXCoor11
        txtXCoor(12) = frmPointGrade.txtXCoor12
        txtXCoor(13) = frmPointGrade.txtXCoor13
        txtXCoor(14) = frmPointGrade.txtXCoor14
        txtXCoor(15) = frmPointGrade.txtXCoor15
        txtXCoor(16) = frmPointGrade.txtXCoor16
        txtXCoor(17) = frmPointGrade.txtXCoor17
        txtXCoor(18) = frmPointGrade.txtXCoor18
        txtXCoor(19) = frmPointGrade.txtXCoor19

        txtYCoor(0) = frmPointGrade.txtYCoor0
        txtYCoor(1) = frmPointGrade.txtYCoor1
        txtYCoor(2) = frmPointGrade.txtYCoor2
        txtYCoor(3) = frmPointGrade.txtYCoor3
        txtYCoor(4) = frmPointGrade.txtYCoor4
        txtYCoor(5) = frmPointGrade.txtYCoor5
        txtYCoor(6) = frmPointGrade.txtYCoor6
        txtYCoor(7) = frmPointGrade.txtYCoor7
        txtYCoor(8) = frmPointGrade.txtYCoor8
        txtYCoor(9) = frmPointGrade.txtYCoor9
        txtYCoor(10) = frmPointGrade.txtYCoor10
        txtYCoor(11) = frmPointGrade.txtYCoor11
        txtYCoor(12) = frmPointGrade.txtYCoor12
        txtYCoor(13) = frmPointGrade.txtYCoor13
        txtYCoor(14) = frmPointGrade.txtYCoor14
        txtYCoor(15) = frmPointGrade.txtYCoor15
        txtYCoor(16) = frmPointGrade.txtYCoor16
        txtYCoor(17) = frmPointGrade.txtYCoor17
        txtYCoor(18) = frmPointGrade.txtYCoor18
        txtYCoor(19) = frmPointGrade.txtYCoor19
    End Sub

    ''' <summary>
    ''' Sets the tree, both body-side options, the four bar buttons, both status items and
    ''' lblCmdLine; apart from sbPatternType, tvTags and BodySideBtns, the rules loader writes the
    ''' same fields.
    ''' </summary>
    Friend Sub LoadTagsControlArrays()
        tvTags = frmTags.tvTags

        ' Only two sides are loaded; slots 2 and 3 of BodySideBtns stay as they were.
        BodySideBtns(0) = frmTags.optBodySide0
        BodySideBtns(1) = frmTags.optBodySide1

        btnAttach = frmTags.btnAttach
        btnNext = frmTags.btnNext
        btnSave = frmTags.btnSave
        btnSkip = frmTags.btnSkip
        sbPatternName = frmTags.sbPatternName
        sbPatternType = frmTags.sbPatternType
        lblCmdLine = frmTags.lblCmdLine
    End Sub

    ''' <summary>
    ''' Covers the same buttons and pattern-name item as the tags loader but not sbPatternType,
    ''' tvTags or BodySideBtns.
    ''' </summary>
    Friend Sub LoadRulesControlArrays()
        lstRules = frmRules.lstRules
        btnAttach = frmRules.btnAttach
        btnNext = frmRules.btnNext
        btnSave = frmRules.btnSave
        btnSkip = frmRules.btnSkip
        sbPatternName = frmRules.sbPatternName
        lblCmdLine = frmRules.lblCmdLine
    End Sub

    ''' <summary>
    ''' Only the rule list and command label move; the bar buttons and status items keep pointing at
    ''' the tags or rules form loaded earlier.
    ''' </summary>
    Friend Sub LoadChangeRulesControlArrays()
        lstRules = frmChangeRules.lstRules
        lblCmdLine = frmChangeRules.lblCmdLine
    End Sub

    ''' <summary>
    ''' Repoints the tag tree, both body-side options and the command label, but none of the bar
    ''' buttons or status items.
    ''' </summary>
    Friend Sub LoadChangeTagsControlArrays()
        tvTags = frmChangeTags.tvTags

        BodySideBtns(0) = frmChangeTags.optBodySide0
        BodySideBtns(1) = frmChangeTags.optBodySide1

        lblCmdLine = frmChangeTags.lblCmdLine
    End Sub

    ''' <summary>
    ''' Writes the style tree, the three filter combos and cboRuleTables, taking the last from
    ''' frmTagsSetup.cboRuleTable.
    ''' </summary>
    Friend Sub LoadTagsSetupArrays()
        tvStyles = frmTagsSetup.tvStyles

        cboShowBodyType = frmTagsSetup.cboShowBodyType
        cboShowGarment = frmTagsSetup.cboShowGarment
        cboShowSeason = frmTagsSetup.cboShowSeason
        cboRuleTables = frmTagsSetup.cboRuleTable
    End Sub

    ''' <summary>
    ''' Writes the style tree and the three filter combos but leaves cboRuleTables unchanged.
    ''' </summary>
    Friend Sub LoadViewSetupArrays()
        tvStyles = frmEditSetup.tvStyles
        cboShowSeason = frmEditSetup.cboShowSeason
        cboShowBodyType = frmEditSetup.cboShowBodyType
        cboShowGarment = frmEditSetup.cboShowGarment
    End Sub

    ''' <summary>
    ''' Writes the same five fields as the tags setup loader, with cboRuleTables taken from
    ''' frmGradeSetup.cboRuleTable.
    ''' </summary>
    Friend Sub LoadGradeSetupArrays()
        tvStyles = frmGradeSetup.tvStyles
        cboRuleTables = frmGradeSetup.cboRuleTable
        cboShowBodyType = frmGradeSetup.cboShowBodyType
        cboShowGarment = frmGradeSetup.cboShowGarment
        cboShowSeason = frmGradeSetup.cboShowSeason
    End Sub

    ''' <summary>
    ''' Repoints only lblCmdLine.
    ''' </summary>
    Friend Sub LoadGradeStyleControlArrays()
        lblCmdLine = frmGradeStyle.lblCmdLine
    End Sub

    ''' <summary>
    ''' Measurement slots start at 1: index 0 of picMeasPhoto and txtMeasure is not written here, so
    ''' index-based loops over them must begin at 1 to reach these controls.
    ''' </summary>
    Friend Sub LoadMeasurementControlArrays()
        picMeasPhoto(1) = frmMeasure.picPhoto1
        picMeasPhoto(2) = frmMeasure.picPhoto2
        picMeasPhoto(3) = frmMeasure.picPhoto3

        chkSeatedFigure = frmMeasure.chkSeated

        ' Code that reads txtMeasure by number depends on this order; for example txtMeasure(8) is
        ' frmMeasure.txtCrotchLength and txtMeasure(14) is frmMeasure.txtBraBustCir.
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

        ' Among these routines, cmbBraSize and cmbAge are written only here.
        cmbBraSize = frmMeasure.cmbBraSize
        cmbAge = frmMeasure.cmbAge
        ' Takes over the rich editor and print pair from the report or help form, as the report
        ' and help loaders do in turn.
        rtfEdit = frmMeasure.rtfEdit
        ctrlPrintLink = frmMeasure.PrintableComponentLink1
        ctrlPrintSys = frmMeasure.PrintingSystem1
        ' Among these routines, only the measurement loader writes webChartSummary.
        webChartSummary = frmMeasure.webChartSummary
    End Sub

End Module
