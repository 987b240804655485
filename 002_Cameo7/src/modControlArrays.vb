' Holds module-wide references to controls on several forms so other code can reach them through
' one set of names. Each Load sub copies one form's controls into these fields, and the shared
' rtfEdit, ctrlPrintLink and ctrlPrintSys keep whatever the last such sub assigned, so the
' matching sub must run before code uses them for a given form. The arrays are declared by upper
' bound, so picPhoto(3) has slots 0 to 3, and the photo and measurement arrays are filled from
' index 1.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Module modControlArrays
    'New measurement screen
    Friend picPhoto(3) As PictureBox
    ''' <summary>
    ''' Indices 1 to 3 hold frmMeasure's three photo boxes; index 0 stays Nothing.
    ''' </summary>
    Friend picMeasPhoto(3) As PictureBox
    Friend rtfEdit As RichEditControl
    Friend chkSeatedFigure As CheckEdit
    Friend rtfSummary As RichTextBox
    ''' <summary>
    ''' Declared with upper bound 20, giving 21 slots; LoadMeasurementControlArrays fills 1 through
    ''' 18, leaving 0, 19 and 20 as Nothing.
    ''' </summary>
    Friend txtMeasure(20) As FocusedTextBox.FocusedTextBox
    Friend webChartSummary, webMeasures As WebBrowser
    Friend picLogo As PictureBox
    Friend cmbBraSize, cmbAge As ComboBoxEdit
    ''' <summary>
    ''' These two and rtfEdit are shared by every form, and each Load sub that sets them replaces
    ''' the previous form's controls.
    ''' </summary>
    Friend ctrlPrintLink As PrintableComponentLink
    Friend ctrlPrintSys As PrintingSystem

    'Terminology
    Friend BodyTypeBtns(3) As CheckEdit
    'Styles
    Friend StyleTypeBtns(3) As CheckEdit

    'Help screen
    Friend cmbLearning, cmbContents, cmbVideos As ComboBoxEdit
    Friend tvLearning, tvContents, tvIndex, tvSettings As TreeView, tvArticles As TreeView, tvVideos As TreeView, tvClasses As TreeView
    Friend WMP, WMPHelp As AxWMPLib.AxWindowsMediaPlayer
    Friend webArticles, webDictionary, webLearning, webClasses, webContents, webSettings As WebBrowser

    Friend Sub LoadReportControlArrays()
        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1
    End Sub

    Friend Sub LoadVendorControlArrays()
        ctrlPrintLink = frmVendors.PrintableComponentLink1
        ctrlPrintSys = frmVendors.PrintingSystem1
        rtfEdit = frmVendors.rtfEdit
    End Sub

    ''' <summary>
    ''' These help-screen trees, browsers and combo boxes are set by no other sub in this module;
    ''' WMP takes frmHelp's WPM1 control.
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
    ''' The client photo goes into picPhoto(1), the same slot LoadSettingsControlArrays fills with
    ''' the settings logo, so that slot points at whichever form loaded last.
    ''' </summary>
    Friend Sub LoadClientControlArrays()
        picPhoto(1) = frmClients.picPhoto
        rtfEdit = frmClients.rtfEdit
        ctrlPrintLink = frmClients.PrintableComponentLink1
        ctrlPrintSys = frmClients.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Leaves rtfEdit and the print fields as the previous Load sub set them, and fills only slots
    ''' 0 to 2 of BodyTypeBtns.
    ''' </summary>
    Friend Sub LoadSettingsControlArrays()
        picPhoto(1) = frmSettings.picLogo
        BodyTypeBtns(0) = frmSettings.optBodyType0
        BodyTypeBtns(1) = frmSettings.optBodyType1
        BodyTypeBtns(2) = frmSettings.optBodyType2
    End Sub

    ''' <summary>
    ''' Slot n of txtMeasure is the nth measurement box, from 1 for txtChest to 18 for
    ''' txtBustRadius; loops over these boxes must run from 1 to 18 because the other slots are
    ''' Nothing.
    ''' </summary>
    Friend Sub LoadMeasurementControlArrays()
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
        rtfEdit = frmMeasure.rtfEdit
        ctrlPrintLink = frmMeasure.PrintableComponentLink1
        ctrlPrintSys = frmMeasure.PrintingSystem1
        webChartSummary = frmMeasure.webChartSummary
        webMeasures = frmMeasure.webMeasures
    End Sub

End Module
