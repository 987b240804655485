' Keeps shared references to controls so that other code can reach whichever form is in use
' through one set of names. Fixed-size arrays of picture boxes, text boxes, combo boxes and check
' edits group similar controls by index. Each Load routine points these arrays, and single-control
' names such as rtfEdit, ctrlPrintLink, ctrlPrintSys and the CAD views, at the controls of one
' form. Several routines assign the same names, so each call rebinds them and the most recent call
' decides which form they reach. A routine must run before code uses those names for its form.
Option Explicit On
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports FocusedTextBox
Imports AxWMPLib
Imports CADEngine.NET
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit

Partial Module modControlArrays
     
    ''' <summary>
    ''' Visual Basic bounds are upper indices, so picPhoto(5) has six slots numbered 0 to 5. The
    ''' routines here fill only slots 1 to 3, and slot 0 and slots 4 and 5 stay Nothing.
    ''' </summary>
    Friend picPhoto(5) As PictureBox
    Friend picMeasPhoto(3) As PictureBox
    ''' <summary>
    ''' Has twenty-six slots, 0 to 25. LoadMeasurementControlArrays fills slots 1 to 11 in a fixed
    ''' order, so a number such as 6 always selects the waist field once that routine has run.
    ''' </summary>
    Friend txtMeasure(25) As FocusedTextBox.FocusedTextBox
    Friend cmbPocket(10) As ComboBoxEdit
    Friend cmbPocketWidth(10) As ComboBoxEdit
    Friend cmbPocketHeight(10) As ComboBoxEdit
    ''' <summary>
    ''' Each CheckEdit array groups the option buttons for one garment feature, and its bound is the
    ''' highest usable index: DSheathLengthBtns(6) accepts 0 to 6. No routine here assigns any of
    ''' them.
    ''' </summary>
    Friend DSheathLengthBtns(6) As CheckEdit
    Friend DSleeveLengthBtns(4) As CheckEdit
    Friend DSkirtLengthBtns(5) As CheckEdit
    Friend DPantLengthBtns(5) As CheckEdit
    Friend DFTorsoDartBtns(5) As CheckEdit
    Friend DBTorsoDartBtns(5) As CheckEdit
    Friend DFWaistDartBtns(4) As CheckEdit
    Friend DBWaistDartBtns(4) As CheckEdit
    Friend DBDartBtns(5) As CheckEdit
    Friend DCrotchCutBtns(4) As CheckEdit
    Friend LeotardLegCutBtns(7) As CheckEdit
    Friend PantyBtns(7) As CheckEdit
    Friend StyleBtns(42) As CheckEdit
    Friend BodiceStyleBtns(6) As CheckEdit
    Friend FNeckBtns(40) As CheckEdit
    Friend BNeckBtns(15) As CheckEdit
    Friend UClosureBtns(20) As CheckEdit
    Friend BClosureBtns(10) As CheckEdit
    Friend LClosureBtns(20) As CheckEdit
    Friend UFDartBtns(15) As CheckEdit
    Friend UBDartBtns(10) As CheckEdit
    Friend YokeStyleBtns(4) As CheckEdit
    Friend YokeSeamBtns(5) As CheckEdit
    Friend HemSweepBtns(3) As CheckEdit
    Friend SideseamShapeBtns(2) As CheckEdit
    Friend LDartBtns(4) As CheckEdit
    Friend ULengthBtns(6) As CheckEdit
    Friend DressSkirtBtns(22) As CheckEdit
    Friend MidriffBtns(4) As CheckEdit
    Friend KimonoStyleBtns(2) As CheckEdit
    Friend FWaistShapeBtns(3) As CheckEdit
    Friend BWaistShapeBtns(3) As CheckEdit
    Friend PeplumBtns(11) As CheckEdit
    Friend CbStyleBtns(2) As CheckEdit
    Friend LiningBtns(2) As CheckEdit
    Friend PantStyleBtns(6) As CheckEdit
    Friend PantLegStyleBtns(6) As CheckEdit
    Friend SkirtYokeBtns(7) As CheckEdit
    Friend SkirtFlounceBtns(5) As CheckEdit
    Friend TierBtns(3) As CheckEdit
    Friend GoreBtns(4) As CheckEdit
    Friend WrapShapeBtns(6) As CheckEdit
    Friend WaistFitBtns(3) As CheckEdit
    Friend SkirtLengthBtns(5) As CheckEdit
    Friend JacketLengthBtns(6) As CheckEdit
    Friend SheathLengthBtns(6) As CheckEdit
    Friend PantLengthBtns(5) As CheckEdit
    Friend CrotchCutBtns(4) As CheckEdit
    Friend WaistBtns(13) As CheckEdit
    Friend SleeveBtns(45) As CheckEdit
    Friend SleeveSeamBtns(7) As CheckEdit
    Friend SleeveHemShapeBtns(8) As CheckEdit
    Friend SleeveLengthBtns(4) As CheckEdit
    Friend SleeveCuffBtns(20) As CheckEdit
    Friend SleeveRaglanBtns(3) As CheckEdit
    Friend SleeveGodetBtns(3) As CheckEdit
    Friend SleevePlacketBtns(3) As CheckEdit
    Friend CollarBtns(45) As CheckEdit
    Friend CollarStyleBtns(3) As CheckEdit
    Friend CollarShawlBtns(4) As CheckEdit
    Friend CollarShawlNotchBtns(3) As CheckEdit
    Friend CollarNotchBtns(3) As CheckEdit
    Friend CollarRollBtns(4) As CheckEdit
    Friend LapelBtns(5) As CheckEdit
    Friend LapelShapeBtns(3) As CheckEdit
    Friend LPockets(12) As CheckEdit
    Friend FTorsoDartBtns(5) As CheckEdit
    Friend BTorsoDartBtns(5) As CheckEdit
    Friend FWaistDartBtns(5) As CheckEdit
    Friend BWaistDartBtns(5) As CheckEdit
    Friend HemBtns(15) As CheckEdit
    Friend PantHemBtns(13) As CheckEdit
    Friend HemShapeBtns(10) As CheckEdit
    Friend GodetStyleBtns(3) As CheckEdit

    ''' <summary>
    ''' Points lstStyles at the style-name form's list. LoadSaveArrays later points the same name at
    ''' the save form's list, so whichever routine ran last wins.
    ''' </summary>
    Friend Sub LoadStyleNameArrays()
        lstStyles = frmStyleName.lstStyles
    End Sub
    ''' <summary>
    ''' After this call, uses of rtfEdit and the two print names act on the report form until
    ''' another Load routine replaces them.
    ''' </summary>
    Friend Sub LoadReportControlArrays()
        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1
    End Sub
    ''' <summary>
    ''' Besides the help form's player, tree views, browsers and combos, this also takes over
    ''' rtfEdit, ctrlPrintLink and ctrlPrintSys, replacing the form that set them before.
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
    ''' Binds all nine CAD views, including CAD2 and CAD3, along with the editor and print
    ''' components, to the print form.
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
        rtfEdit = frmPrint.rtfEdit
        ctrlPrintLink = frmPrint.PrintableComponentLink1
        ctrlPrintSys = frmPrint.PrintingSystem1
    End Sub
    ''' <summary>
    ''' Sets CAD1 to CAD3 and fills picPhoto slots 1, 2 and 3 with the front, back and side
    ''' pictures, in that order.
    ''' </summary>
    Friend Sub LoadCatalogArrays()
        CAD1 = frmCatalog.CAD1
        CAD2 = frmCatalog.CAD2
        CAD3 = frmCatalog.CAD3
        picPhoto(1) = frmCatalog.picFront
        picPhoto(2) = frmCatalog.picBack
        picPhoto(3) = frmCatalog.picSide
        navbarGarments = frmCatalog.navbarGarments
        rtfEdit = frmCatalog.rtfEdit
        ctrlPrintLink = frmCatalog.PrintableComponentLink1
        ctrlPrintSys = frmCatalog.PrintingSystem1
    End Sub
    Friend Sub LoadSaveArrays()
        ' Clears the slots that LoadCatalogArrays filled, so after this call they no longer point
        ' at the catalog form's picture boxes.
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
        CAD2 = frmSave.CAD2
        CAD3 = frmSave.CAD3
        ' Moves lstStyles from the style-name form to the save form's list.
        lstStyles = frmSave.lstStyles
        webSummary = frmSave.webSaveSummary
        rtfEdit = frmSave.rtfEdit
    End Sub
    ''' <summary>
    ''' Rebinds only the seven named CAD views. CAD2, CAD3, rtfEdit and the print components keep
    ''' the form an earlier Load routine gave them.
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
    ''' Fills picMeasPhoto slots 1 to 3, then txtMeasure slots 1 to 11, from chest (1) to height
    ''' (11). Other code can then read each measurement by number.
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
        ' The age combo and seated checkbox are held as single references, not as part of
        ' txtMeasure.
        cmbAge = frmMeasure.cmbAge
        chkSeatedFigure = frmMeasure.chkSeated
        rtfEdit = frmMeasure.rtfEdit
        ctrlPrintLink = frmMeasure.PrintableComponentLink1
        ctrlPrintSys = frmMeasure.PrintingSystem1
        webChartSummary = frmMeasure.webChartSummary
    End Sub

End Module
