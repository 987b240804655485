' Binds the program's shared control variables to the controls of whichever form is about to be
' used, and declares the module's control arrays. Each Load routine copies one form's controls
' into the shared globals, such as rtfEdit, ctrlPrintLink, ctrlPrintSys and the CAD views. The
' routine called most recently decides which form later code works on. A caller must run the
' matching Load routine before using these globals for that form. Any global a routine does not
' assign keeps whatever the previous routine set.
Option Strict Off
Option Explicit On

Imports CADEngine.NET
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraNavBar
Imports FocusedTextBox
Imports AxWMPLib
Imports DevExpress.XtraRichEdit

Partial Module modControlArrays

    ''' <summary>
    ''' Arrays are declared by upper bound, so picPhoto(5) has six slots (0 to 5). This file fills
    ''' only slots 1 to 3, so slot 0 and slots 4 to 5 stay Nothing here.
    ''' </summary>
    Friend picPhoto(5) As PictureBox
    Friend picMeasPhoto(3) As PictureBox
    ''' <summary>
    ''' This array has 26 slots. LoadMeasurementControlArrays fills indexes 1 to 18 and leaves the
    ''' others Nothing.
    ''' </summary>
    Friend txtMeasure(25) As FocusedTextBox.FocusedTextBox
    ''' <summary>
    ''' None of the option arrays from here down is filled by the routines in this file. Each holds
    ''' one more slot than its bound; for example, StyleBtns(50) has 51 slots.
    ''' </summary>
    Friend BodySideBtns(2) As CheckEdit
    Friend cmbPocket(10) As ComboBoxEdit
    Friend cmbPocketWidth(10) As ComboBoxEdit
    Friend cmbPocketHeight(10) As ComboBoxEdit
    Friend DTopLengthBtns(5) As CheckEdit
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
    ''' <summary>
    ''' grpCtrls has 101 slots (0 to 100).
    ''' </summary>
    Friend grpCtrls(100) As GroupControl
    Friend StyleBtns(50) As CheckEdit
    Friend FNeckBtns(40) As CheckEdit
    Friend BNeckBtns(20) As CheckEdit
    Friend UClosureBtns(25) As CheckEdit
    Friend BClosureBtns(25) As CheckEdit
    Friend LClosureBtns(25) As CheckEdit
    Friend FDartStyleBtns(3) As CheckEdit
    Friend BDartStyleBtns(3) As CheckEdit
    Friend CorsetTabBtns(2) As CheckEdit
    Friend UFDartBtns(16) As CheckEdit
    Friend UBDartBtns(12) As CheckEdit
    Friend YokeStyleBtns(4) As CheckEdit
    Friend YokeSeamBtns(5) As CheckEdit
    Friend HemSweepBtns(5) As CheckEdit
    Friend WaistFitBtns(3) As CheckEdit
    Friend LDartBtns(4) As CheckEdit
    Friend ULengthBtns(6) As CheckEdit
    Friend DressSkirtBtns(25) As CheckEdit
    Friend MidriffBtns(4) As CheckEdit
    Friend KimonoStyleBtns(2) As CheckEdit
    Friend FWaistShapeBtns(3) As CheckEdit
    Friend BWaistShapeBtns(3) As CheckEdit
    Friend StylelineBtns(5) As CheckEdit
    Friend PeplumBtns(11) As CheckEdit
    Friend CbStyleBtns(2) As CheckEdit
    Friend LiningBtns(2) As CheckEdit
    Friend PantStyleBtns(6) As CheckEdit
    Friend PantLegStyleBtns(5) As CheckEdit
    Friend SkirtYokeBtns(7) As CheckEdit
    Friend SkirtFlounceBtns(5) As CheckEdit
    Friend InsetBtns(2) As CheckEdit
    Friend TierBtns(3) As CheckEdit
    Friend GoreBtns(2) As CheckEdit
    Friend WrapShapeBtns(6) As CheckEdit
    Friend SkirtLengthBtns(5) As CheckEdit
    Friend JacketLengthBtns(6) As CheckEdit
    Friend SheathLengthBtns(6) As CheckEdit
    Friend PantLengthBtns(5) As CheckEdit
    Friend JumpsuitLengthBtns(5) As CheckEdit
    Friend CrotchCutBtns(4) As CheckEdit
    Friend WaistBtns(12) As CheckEdit
    Friend SleeveBtns(50) As CheckEdit
    Friend SleeveSeamBtns(10) As CheckEdit
    Friend SleeveHemShapeBtns(10) As CheckEdit
    Friend SleeveLengthBtns(4) As CheckEdit
    Friend SleeveCuffBtns(25) As CheckEdit
    Friend SleeveRaglanBtns(3) As CheckEdit
    Friend SleeveGodetBtns(3) As CheckEdit
    Friend SleevePlacketBtns(3) As CheckEdit
    Friend NeckFinishBtns(4) As CheckEdit
    Friend CollarBtns(46) As CheckEdit
    Friend CollarStyleBtns(23) As CheckEdit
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
    Friend HemBtns(10) As CheckEdit
    Friend PantHemBtns(12) As CheckEdit
    Friend HemShapeBtns(10) As CheckEdit
    Friend GodetStyleBtns(3) As CheckEdit
    Friend TrainStyleBtns(3) As CheckEdit
    Friend TrainHemBtns(3) As CheckEdit
    Friend TrainWaistBtns(3) As CheckEdit

    ''' <summary>
    ''' Points the shared rich-edit and print globals at frmReport. Later editing or printing then
    ''' acts on the report form and not on the form loaded before it.
    ''' </summary>
    Friend Sub LoadReportControlArrays()

        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1

    End Sub
    ''' <summary>
    ''' Besides the rich-edit and print globals, this routine binds the help form's tree views, web
    ''' views, combo boxes and media player. WMP takes the form's WPM1 control.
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
    ''' CAD1 is not set here. It keeps the view bound by whichever routine ran before, while CAD2
    ''' and CAD3 move to frmPrint.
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
    ''' Slots 1 to 3 of picPhoto become the catalog's front, back and side pictures, in that order.
    ''' Code indexing picPhoto therefore relies on 1 meaning front.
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

        ' Clears the three slots that LoadCatalogArrays filled, so they no longer refer to
        ' frmCatalog pictures while the save form is active.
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

        ' CAD1 and CADAll now refer to the same frmSave control. Work done through either name
        ' affects that one view.
        CAD1 = frmSave.CADAll
        CAD2 = frmSave.CAD2
        CAD3 = frmSave.CAD3

        ' lstStyles is also bound by LoadStyleNameArrays. It refers to whichever of the two forms
        ' was loaded last.
        lstStyles = frmSave.lstStyles

        ' Only rtfEdit is rebound here. ctrlPrintLink and ctrlPrintSys still refer to the
        ' previously loaded form's print components.
        rtfEdit = frmSave.rtfEdit

    End Sub
    ''' <summary>
    ''' Rebinds only lstStyles and leaves every other shared global unchanged.
    ''' </summary>
    Friend Sub LoadStyleNameArrays()

        lstStyles = frmStyleName.lstStyles

    End Sub
    ''' <summary>
    ''' Only the seven named CAD views move to frmFullScreen. CAD1 to CAD3, rtfEdit and the print
    ''' globals keep their earlier bindings.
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
    Friend Sub LoadMeasurementControlArrays()

        ' Slots 1 to 3 map to the measurement form's three photos, and slot 0 is left empty.
        picMeasPhoto(1) = frmMeasure.picPhoto1
        picMeasPhoto(2) = frmMeasure.picPhoto2
        picMeasPhoto(3) = frmMeasure.picPhoto3

        ' This assignment order sets the meaning of each index: txtMeasure(1) is chest,
        ' txtMeasure(6) is waist and txtMeasure(18) is bust radius. Reordering these lines would
        ' change which field any indexed access reads.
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

        ' The remaining single-control globals, including the seated-figure check box and the
        ' summary web chart, are bound to frmMeasure. The rich-edit and print globals are also
        ' rebound here, as in the other form loaders.
        cmbBraSize = frmMeasure.cmbBraSize
        chkSeatedFigure = frmMeasure.chkSeated
        rtfEdit = frmMeasure.rtfEdit
        ctrlPrintLink = frmMeasure.PrintableComponentLink1
        ctrlPrintSys = frmMeasure.PrintingSystem1
        webChartSummary = frmMeasure.webChartSummary

    End Sub
End Module
