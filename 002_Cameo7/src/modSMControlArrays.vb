' Gives the rest of the program shared names and indexed arrays for controls that live on several
' forms, so code can loop over a row index instead of naming each control. Each Load routine
' copies one form's controls into these module-level slots, and that routine must run before code
' uses the slots, because reference fields start as Nothing. Some slots are filled by more than
' one routine: tvStyles, the cboShow boxes, ctrlPrintLink, ctrlPrintSys and rtfEdit. They point at
' whichever form was loaded last, so the order of the Load calls decides which form's controls
' later code touches.
Option Strict Off
Option Explicit On
Module modSMControlArrays
    ''' <summary>
    ''' These single-control slots stay Nothing until the matching Load routine assigns them.
    ''' </summary>
    Friend cboSizeRange As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboBodyType As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboGarmentType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend cboSeasons As DevExpress.XtraEditors.ComboBoxEdit
    Friend txtDate As FocusedTextBox.FocusedTextBox
    Friend txtStyleNum As FocusedTextBox.FocusedTextBox
    Friend txtStyleName As FocusedTextBox.FocusedTextBox
    Friend chkStyleActive As DevExpress.XtraEditors.CheckEdit
    Friend chkShowAllStyles As DevExpress.XtraEditors.CheckEdit
    Friend txtDescription As FocusedTextBox.FocusedTextBox
    Friend txtNumColors As FocusedTextBox.FocusedTextBox
    Friend tvStyles As System.Windows.Forms.TreeView
    Friend lvwStyles As System.Windows.Forms.ListView
    Friend tvPatterns As System.Windows.Forms.TreeView
    ''' <summary>
    ''' These arrays are parallel by milestone row: index i in txtMilestone, txtBy, chkUse, dtTarget
    ''' and dtActual refers to the same row. LoadStyleArrays fills indices 0 to 11 of each.
    ''' </summary>
    Friend txtMilestone(12) As FocusedTextBox.FocusedTextBox
    Friend txtBy(12) As FocusedTextBox.FocusedTextBox
    Friend chkUse(12) As DevExpress.XtraEditors.CheckEdit
    Friend dtTarget(12) As DevExpress.XtraEditors.DateEdit
    Friend dtActual(12) As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' The stripe arrays are parallel by stripe index, and LoadStripeControlArrays fills indices 0
    ''' to 9.
    ''' </summary>
    Friend txtStripeLength(10) As FocusedTextBox.FocusedTextBox
    Friend txtStripeWidth(10) As FocusedTextBox.FocusedTextBox
    Friend cboLengthColor(10) As DevExpress.XtraEditors.ColorEdit
    Friend cboWidthColor(10) As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' LoadPatternInfoArrays fills cboDarts 0 to 6 and optBodySide 0 to 2.
    ''' </summary>
    Friend cboDarts(6) As DevExpress.XtraEditors.ComboBoxEdit
    Friend optBodySide(3) As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Points the shared print and rich text slots at the viewer form's components. Any later call
    ''' to LoadStyleArrays redirects them to frmStyles.
    ''' </summary>
    Friend Sub LoadViewerArrays()



        lvwStyles = frmViewer.lvwStyles

        ' Print output from shared code goes through ctrlPrintLink and ctrlPrintSys. Whichever
        ' form set them last is the one printed from.
        ctrlPrintLink = frmViewer.PrintableComponentLink1
        ctrlPrintSys = frmViewer.PrintingSystem1
        rtfEdit = frmViewer.rtfEdit

    End Sub
    ''' <summary>
    ''' Index n maps to the control whose name ends in n, so loops over cboDarts or optBodySide
    ''' follow the form's own numbering.
    ''' </summary>
    Friend Sub LoadPatternInfoArrays()
        'Dart boxes
        cboDarts(0) = frmPatternInfo.cboDarts0
        cboDarts(1) = frmPatternInfo.cboDarts1
        cboDarts(2) = frmPatternInfo.cboDarts2
        cboDarts(3) = frmPatternInfo.cboDarts3
        cboDarts(4) = frmPatternInfo.cboDarts4
        cboDarts(5) = frmPatternInfo.cboDarts5
        cboDarts(6) = frmPatternInfo.cboDarts6
        'Body sides
        optBodySide(0) = frmPatternInfo.optBodySide0
        optBodySide(1) = frmPatternInfo.optBodySide1
        optBodySide(2) = frmPatternInfo.optBodySide2
    End Sub
    ''' <summary>
    ''' Rebinds tvStyles and the cboShow filter boxes to the pattern setup form, replacing any
    ''' binding made by LoadStyleArrays.
    ''' </summary>
    Friend Sub LoadPatternSetupArrays()

        tvStyles = frmPatternSetup.tvStyles
        cboShowView = frmPatternSetup.cboShowView
        cboShowBodyType = frmPatternSetup.cboShowBodyType
        cboShowGarment = frmPatternSetup.cboShowGarment
        cboShowSeason = frmPatternSetup.cboShowSeason
        ' gActiveCAD becomes this form's CAD control, so CAD calls made through it act on the
        ' pattern setup form until something reassigns it.
        gActiveCAD = frmPatternSetup.CAD1
    End Sub
    ''' <summary>
    ''' Binds every style screen control, including the milestone rows, into the shared slots. It
    ''' also takes over the print and rich text slots from the viewer.
    ''' </summary>
    Friend Sub LoadStyleArrays()

        ctrlPrintLink = frmStyles.PrintableComponentLink1
        ctrlPrintSys = frmStyles.PrintingSystem1
        rtfEdit = frmStyles.rtfEdit

        tvStyles = frmStyles.tvStyles
        tvPatterns = frmStyles.tvPatterns
        cboBodyType = frmStyles.cboBodyType
        ' The shared cboSeasons slot is bound to the form control named cboSeason.
        cboSeasons = frmStyles.cboSeason
        cboGarmentType = frmStyles.cboGarmentType
        cboShowView = frmStyles.cboShowView
        cboShowGarment = frmStyles.cboShowGarment
        cboShowSeason = frmStyles.cboShowSeason
        cboShowBodyType = frmStyles.cboShowBodyType
        ' picPhoto is used from index 1, while picColors below is used from index 0.
        picPhoto(1) = frmStyles.picPhoto1
        picPhoto(2) = frmStyles.picPhoto2

        txtStyleNum = frmStyles.txtStyleNum
        txtStyleName = frmStyles.txtStyleName
        txtDescription = frmStyles.txtDescription
        txtDate = frmStyles.txtDate
        txtColors = frmStyles.txtColors
        chkStyleActive = frmStyles.chkStyleActive

        picColors(0) = frmStyles.picColor0
        picColors(1) = frmStyles.picColor1
        picColors(2) = frmStyles.picColor2
        picColors(3) = frmStyles.picColor3
        picColors(4) = frmStyles.picColor4
        picColors(5) = frmStyles.picColor5
        picColors(6) = frmStyles.picColor6
        picColors(7) = frmStyles.picColor7
        picColors(8) = frmStyles.picColor8
        picColors(9) = frmStyles.picColor9

        ' Milestone rows run from 0 to 11. The same index is used across chkUse, dtTarget,
        ' dtActual, txtBy and txtMilestone, so a row's fields must stay aligned.
        chkUse(0) = frmStyles.chkUse0
        chkUse(1) = frmStyles.chkUse1
        chkUse(2) = frmStyles.chkUse2
        chkUse(3) = frmStyles.chkUse3
        chkUse(4) = frmStyles.chkUse4
        chkUse(5) = frmStyles.chkUse5
        chkUse(6) = frmStyles.chkUse6
        chkUse(7) = frmStyles.chkUse7
        chkUse(8) = frmStyles.chkUse8
        chkUse(9) = frmStyles.chkUse9
        chkUse(10) = frmStyles.chkUse10
        chkUse(11) = frmStyles.chkUse11

        dtTarget(0) = frmStyles.dtTarget0
        dtTarget(1) = frmStyles.dtTarget1
        dtTarget(2) = frmStyles.dtTarget2
        dtTarget(3) = frmStyles.dtTarget3
        dtTarget(4) = frmStyles.dtTarget4
        dtTarget(5) = frmStyles.dtTarget5
        dtTarget(6) = frmStyles.dtTarget6
        dtTarget(7) = frmStyles.dtTarget7
        dtTarget(8) = frmStyles.dtTarget8
        dtTarget(9) = frmStyles.dtTarget9
        dtTarget(10) = frmStyles.dtTarget10
        dtTarget(11) = frmStyles.dtTarget11

        ' dtActual is bound to the form controls named dtDone.
        dtActual(0) = frmStyles.dtDone0
        dtActual(1) = frmStyles.dtDone1
        dtActual(2) = frmStyles.dtDone2
        dtActual(3) = frmStyles.dtDone3
        dtActual(4) = frmStyles.dtDone4
        dtActual(5) = frmStyles.dtDone5
        dtActual(6) = frmStyles.dtDone6
        dtActual(7) = frmStyles.dtDone7
        dtActual(8) = frmStyles.dtDone8
        dtActual(9) = frmStyles.dtDone9
        dtActual(10) = frmStyles.dtDone10
        dtActual(11) = frmStyles.dtDone11

        txtBy(0) = frmStyles.txtBy0
        txtBy(1) = frmStyles.txtBy1
        txtBy(2) = frmStyles.txtBy2
        txtBy(3) = frmStyles.txtBy3
        txtBy(4) = frmStyles.txtBy4
        txtBy(5) = frmStyles.txtBy5
        txtBy(6) = frmStyles.txtBy6
        txtBy(7) = frmStyles.txtBy7
        txtBy(8) = frmStyles.txtBy8
        txtBy(9) = frmStyles.txtBy9
        txtBy(10) = frmStyles.txtBy10
        txtBy(11) = frmStyles.txtBy11

        txtMilestone(0) = frmStyles.txtMilestone0
        txtMilestone(1) = frmStyles.txtMilestone1
        txtMilestone(2) = frmStyles.txtMilestone2
        txtMilestone(3) = frmStyles.txtMilestone3
        txtMilestone(4) = frmStyles.txtMilestone4
        txtMilestone(5) = frmStyles.txtMilestone5
        txtMilestone(6) = frmStyles.txtMilestone6
        txtMilestone(7) = frmStyles.txtMilestone7
        txtMilestone(8) = frmStyles.txtMilestone8
        txtMilestone(9) = frmStyles.txtMilestone9
        txtMilestone(10) = frmStyles.txtMilestone10
        txtMilestone(11) = frmStyles.txtMilestone11

    End Sub
    ''' <summary>
    ''' Resets the udtStripe storage and binds the stripe editor controls to the shared stripe
    ''' arrays.
    ''' </summary>
    Friend Sub LoadStripeControlArrays()

        ' ReDim without Preserve discards any existing stripe values and leaves each array with
        ' upper bound 10. Calling this after stripe data has been loaded therefore clears it.
        ReDim udtStripe.WidthColor(10)
        ReDim udtStripe.LengthColor(10)
        ReDim udtStripe.StripeLength(10)
        ReDim udtStripe.StripeWidth(10)

        ' Length and width boxes and their color pickers share index i, so stripe i is read from
        ' four parallel controls.
        txtStripeLength(0) = frmStripes.txtLength0
        txtStripeLength(1) = frmStripes.txtLength1
        txtStripeLength(2) = frmStripes.txtLength2
        txtStripeLength(3) = frmStripes.txtLength3
        txtStripeLength(4) = frmStripes.txtLength4
        txtStripeLength(5) = frmStripes.txtLength5
        txtStripeLength(6) = frmStripes.txtLength6
        txtStripeLength(7) = frmStripes.txtLength7
        txtStripeLength(8) = frmStripes.txtLength8
        txtStripeLength(9) = frmStripes.txtLength9

        txtStripeWidth(0) = frmStripes.txtWidth0
        txtStripeWidth(1) = frmStripes.txtWidth1
        txtStripeWidth(2) = frmStripes.txtWidth2
        txtStripeWidth(3) = frmStripes.txtWidth3
        txtStripeWidth(4) = frmStripes.txtWidth4
        txtStripeWidth(5) = frmStripes.txtWidth5
        txtStripeWidth(6) = frmStripes.txtWidth6
        txtStripeWidth(7) = frmStripes.txtWidth7
        txtStripeWidth(8) = frmStripes.txtWidth8
        txtStripeWidth(9) = frmStripes.txtWidth9

        ' The cboWidth controls go to cboWidthColor and the cboLength controls to cboLengthColor.
        ' Keep the pairing when adding stripe rows.
        cboWidthColor(0) = frmStripes.cboWidth0
        cboWidthColor(1) = frmStripes.cboWidth1
        cboWidthColor(2) = frmStripes.cboWidth2
        cboWidthColor(3) = frmStripes.cboWidth3
        cboWidthColor(4) = frmStripes.cboWidth4
        cboWidthColor(5) = frmStripes.cboWidth5
        cboWidthColor(6) = frmStripes.cboWidth6
        cboWidthColor(7) = frmStripes.cboWidth7
        cboWidthColor(8) = frmStripes.cboWidth8
        cboWidthColor(9) = frmStripes.cboWidth9

        cboLengthColor(0) = frmStripes.cboLength0
        cboLengthColor(1) = frmStripes.cboLength1
        cboLengthColor(2) = frmStripes.cboLength2
        cboLengthColor(3) = frmStripes.cboLength3
        cboLengthColor(4) = frmStripes.cboLength4
        cboLengthColor(5) = frmStripes.cboLength5
        cboLengthColor(6) = frmStripes.cboLength6
        cboLengthColor(7) = frmStripes.cboLength7
        cboLengthColor(8) = frmStripes.cboLength8
        cboLengthColor(9) = frmStripes.cboLength9


    End Sub
End Module
