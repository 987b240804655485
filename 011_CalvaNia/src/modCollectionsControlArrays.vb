' Gives the rest of the program one shared set of references to the style lists, toolbar buttons,
' CAD views, pickers and option buttons on frmHistoric, so pattern code can reach these controls
' without naming the form. Nothing here is filled until LoadHistoricControlArrays runs. That sub
' copies each form control into its shared variable or array slot, so code that reads these
' references depends on it having run first. A module's members are shared for the whole
' application, and each call overwrites every reference the sub sets.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Module modCollectionsControlArrays

    ' 04/03/2022
    ' Semi Leg Patterns from frmHistoric GetPieces() and Drawing() Code now can use these
    ' declarations instead of the CAD Form frmStyleLibrary2 and frmGeneral ControlArrays.
    ' General Code Cleanup and Prep for FrmHistoric ReWrite
    ' Largest Code Changes are made to frmGeneral, frmStyleLibrary2 plus the 14 forms of Pattern Index 15-28
    Friend lstSkirtStyles As ImageListBoxControl
    ''' <summary>
    ''' These image list fields start as Nothing. LoadHistoricControlArrays fills only
    ''' lstSleeveStyles, lstCollarStyles and lstSleeveCuffStyles from this group, and this module
    ''' sets none of the others.
    ''' </summary>
    Friend lstFNeckStyles As ImageListBoxControl
    Friend lstBNeckStyles As ImageListBoxControl
    Friend lstCollarStyles As ImageListBoxControl
    Friend lstSleeveStyles As ImageListBoxControl
    Friend lstSleeveCuffStyles As ImageListBoxControl
    Friend lstSleeveTreatments As ImageListBoxControl
    Friend lstFrontDarts As ImageListBoxControl
    Friend lstBackDarts As ImageListBoxControl
    Friend lstLength As ImageListBoxControl
    Friend lstFClosures As ImageListBoxControl
    Friend lstBClosures As ImageListBoxControl
    Friend lstWaistFit As ImageListBoxControl
    Friend lstHemSweep As ImageListBoxControl
    Friend lstKimonoDolman As ImageListBoxControl
    Friend lstYokeStyles As ImageListBoxControl
    Friend lstYokeSeams As ImageListBoxControl
    Friend lstInsetPanel As ImageListBoxControl
    Friend lstNumGores As ImageListBoxControl
    Friend lstNumTiers As ImageListBoxControl
    Friend lstYokeSkirtStyles As ImageListBoxControl
    Friend lstFlounceStyles As ImageListBoxControl
    Friend lstWrapShape As ImageListBoxControl
    Friend lstArmscyeStyle As ImageListBoxControl
    Friend lstPanelStyle As ImageListBoxControl
    Friend lstCorsetTabs As ImageListBoxControl
    Friend lstNeckFinish As ImageListBoxControl
    Friend lstSleeveSeam As ImageListBoxControl
    Friend lstPantStyle As ImageListBoxControl
    Friend lstPantCrotchCut As ImageListBoxControl
    Friend lstPantLegStyle As ImageListBoxControl
    Friend lstPantHemline As ImageListBoxControl
    Friend lstPantDartStyle As ImageListBoxControl
    Friend lstWaistline As ImageListBoxControl
    Friend lstLClosures As ImageListBoxControl
    Friend lstSkortShape As ImageListBoxControl
    Friend lstTrainStyle As ImageListBoxControl
    Friend lstTrainWaist As ImageListBoxControl
    Friend lstTrainHem As ImageListBoxControl
    Friend lstCBackStyle As ImageListBoxControl
    Friend lstLining As ImageListBoxControl
    Friend lstStyleline As ImageListBoxControl
    Friend lstMidriffStyle As ImageListBoxControl
    Friend lstBodiceLength As ImageListBoxControl
    Friend lstFWaistStyle As ImageListBoxControl
    Friend lstBWaistStyle As ImageListBoxControl
    Friend lstSkirtLength As ImageListBoxControl
    Friend lstSheathLength As ImageListBoxControl
    Friend lstPantLength As ImageListBoxControl
    Friend lstFDartStyles As ImageListBoxControl
    Friend lstBDartStyles As ImageListBoxControl
    Friend lstFTorsoDarts As ImageListBoxControl
    Friend lstBTorsoDarts As ImageListBoxControl
    Friend lstFWaistDarts As ImageListBoxControl
    Friend lstBWaistDarts As ImageListBoxControl
    Friend lstRaglan As ImageListBoxControl
    Friend lstSleeveGodet As ImageListBoxControl
    Friend lstSleeveUnderarm As ImageListBoxControl
    Friend lstSleeveHemline As ImageListBoxControl
    Friend lstSleeveLength As ImageListBoxControl
    Friend lstSleevePlacket As ImageListBoxControl
    Friend lstCollarStyleline As ImageListBoxControl
    Friend lstCollarShawl As ImageListBoxControl
    Friend lstCollarShawlNotch As ImageListBoxControl
    Friend lstCollarRollType As ImageListBoxControl
    Friend lstCollarNotchShape As ImageListBoxControl
    Friend lstCollarLapelStyle As ImageListBoxControl
    Friend lstCollarLapelShape As ImageListBoxControl
    Friend lstHemShape As ImageListBoxControl
    Friend lstHemTreatment As ImageListBoxControl
    Friend lstPeplumStyle As ImageListBoxControl
    Friend lstBeltStyle As ImageListBoxControl
    Friend lstHemGodetStyle As ImageListBoxControl
    Friend lstPocketIntegrated As ImageListBoxControl
    ''' <summary>
    ''' Run this before any code reads these shared references, and only once frmHistoric's controls
    ''' exist. ImageListBoxControl is a class, so each list field points at the form's own control,
    ''' and a selection made on the form is seen through the field. Calling the sub again reassigns
    ''' every slot it touches.
    ''' </summary>
    Friend Sub LoadHistoricControlArrays()
        ' The form's list is lstStyles while the shared variable is lstMainStyles. Several later
        ' pairs differ the same way, so search by the form-side name when tracing a control back
        ' to frmHistoric.
        lstMainStyles = frmHistoric.lstStyles
        lstSleeveStyles = frmHistoric.lstSleeveStyles
        lstCollarStyles = frmHistoric.lstCollarStyles
        lstSleeveCuffStyles = frmHistoric.lstSleeveCuffs
        tbHome = frmHistoric.tbHome
        tbCharts = frmHistoric.tbCharts
        tbDefaults = frmHistoric.tbDefaults
        tbSave = frmHistoric.tbSave
        tbPrint = frmHistoric.tbPrint
        tbGuideSheet = frmHistoric.tbGuideSheet
        tbSloper = frmHistoric.tbSloper
        tbHelp = frmHistoric.tbHelp
        tbZoomAll = frmHistoric.tbZoomAll
        tbZoomWin = frmHistoric.tbZoomWin
        tbFullScreen = frmHistoric.tbFullScreen
        tbEase = frmHistoric.tbEase
        tbDecimal = frmHistoric.tbDecimal

        CAD1 = frmHistoric.CAD1
        CAD2 = frmHistoric.CAD2
        CAD3 = frmHistoric.CAD3

        ' picStyleFront and picStyleBack read the form's picStylePicFront and picStylePicBack, not
        ' controls named like themselves.
        picStyle = frmHistoric.picStyle
        picStyleFront = frmHistoric.picStylePicFront
        picStyleBack = frmHistoric.picStylePicBack
        webSummary = frmHistoric.webSummary
        webDimensions = frmHistoric.webDimensions
        cmbSeams = frmHistoric.cmbSeams
        cmbChestEase = frmHistoric.cmbChestEase
        cmbWaistEase = frmHistoric.cmbWaistEase
        cmbHipEase = frmHistoric.cmbHipEase
        cmbCrotchEase = frmHistoric.cmbCrotchEase
        cmbFNeckDepth = frmHistoric.cmbFNeckDepth
        cmbBNeckDepth = frmHistoric.cmbBNeckDepth
        cmbNeckWidth = frmHistoric.cmbNeckWidth
        cmbCollar = frmHistoric.cmbCollar
        cmbShoulderHeight = frmHistoric.cmbShoulderHeight
        cmbShoulderLength = frmHistoric.cmbShoulderLength
        cmbShoulderPoint = frmHistoric.cmbShoulderPoint
        cmbArmhole = frmHistoric.cmbArmhole
        cmbRaiseWaistline = frmHistoric.cmbRaiseWaistline
        cmbButton = frmHistoric.cmbButton
        cmbZipperType = frmHistoric.cmbZipperType
        cmbBodiceGathers = frmHistoric.cmbBodiceGathers
        cmbSkirtGathers = frmHistoric.cmbSkirtGathers
        cmbBodiceLength = frmHistoric.cmbBodiceLength
        cmbCfLength = frmHistoric.cmbCfLength
        cmbSkirtLength = frmHistoric.cmbSkirtLength
        txtTrainLength = frmHistoric.txtTrainLength
        cmbFlare = frmHistoric.cmbFlare
        cmbGodetHeight = frmHistoric.cmbGodetHeight
        cmbGodetWidth = frmHistoric.cmbGodetWidth
        cmbCfWaistDepth = frmHistoric.cmbCfWaistDepth
        cmbCbWaistDepth = frmHistoric.cmbCbWaistDepth
        cmbFLDartLength = frmHistoric.cmbFLDartLength
        cmbFUDartLength = frmHistoric.cmbFUDartLength
        ' txtSleeveHemCir is filled from txtSleeveHem, so the shared name carries a Cir suffix
        ' that the form control lacks.
        txtSleeveHemCir = frmHistoric.txtSleeveHem
        txtSleeveLength = frmHistoric.txtSleeveLength
        cmbSleeveCuffWidth = frmHistoric.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmHistoric.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmHistoric.cmbSleeveCapHeight
        cmbSleeveGathers = frmHistoric.cmbSleeveGathers
        cmbSleeveFlare = frmHistoric.cmbSleeveFlare
        cmbSleeveElbowCir = frmHistoric.cmbSleeveElbowCir
        cmbSleeveElbowDepth = frmHistoric.cmbSleeveElbowDepth
        ' The cmbA shared names map to the form's cmbMisc controls, pairing Width, Length, Circum,
        ' Height and Depth by suffix.
        cmbAWidth = frmHistoric.cmbMiscWidth
        cmbALength = frmHistoric.cmbMiscLength
        cmbACircum = frmHistoric.cmbMiscCircum
        cmbAHeight = frmHistoric.cmbMiscHeight
        cmbADepth = frmHistoric.cmbMiscDepth
        cmbRuffleWidth = frmHistoric.cmbRuffleWidth
        cmbRuffleGathers = frmHistoric.cmbRuffleGathers

        ' Closure buttons go into arrays by the number in the control's name, which leaves gaps.
        ' UClosureBtns gets only slots 0, 1, 3, 15, 17 and 18, so its upper bound must be at least
        ' 18 or these lines throw IndexOutOfRangeException. The skipped slots keep whatever they
        ' held before.
        UClosureBtns(0) = frmHistoric.optClosure0
        UClosureBtns(1) = frmHistoric.optClosure1
        UClosureBtns(3) = frmHistoric.optClosure3
        UClosureBtns(15) = frmHistoric.optClosure15
        UClosureBtns(17) = frmHistoric.optClosure17
        UClosureBtns(18) = frmHistoric.optClosure18
        ' BClosureBtns reaches index 20, so it needs a bound of at least 20. Slots 4, 6 through 15
        ' and 17 through 19 are left unassigned here.
        BClosureBtns(0) = frmHistoric.optBClosure0
        BClosureBtns(1) = frmHistoric.optBClosure1
        BClosureBtns(2) = frmHistoric.optBClosure2
        BClosureBtns(3) = frmHistoric.optBClosure3
        BClosureBtns(5) = frmHistoric.optBClosure5
        BClosureBtns(16) = frmHistoric.optBClosure16
        BClosureBtns(20) = frmHistoric.optBClosure20
        HemSweepBtns(1) = frmHistoric.optHemSweep1
        HemSweepBtns(2) = frmHistoric.optHemSweep2
        ' Here the slot number and the control's number part ways. Slot 4 receives optHemSweep11,
        ' so HemSweepBtns(4) returns that button and this sub never fills HemSweepBtns(11).
        HemSweepBtns(4) = frmHistoric.optHemSweep11
        ' FNeckBtns reaches index 37, the largest slot used in this sub. Indexes 0, 4, 7 through
        ' 27 and 29 through 36 are not filled.
        FNeckBtns(1) = frmHistoric.optFNeck1
        FNeckBtns(2) = frmHistoric.optFNeck2
        FNeckBtns(3) = frmHistoric.optFNeck3
        FNeckBtns(5) = frmHistoric.optFNeck5
        FNeckBtns(6) = frmHistoric.optFNeck6
        FNeckBtns(28) = frmHistoric.optFNeck28
        FNeckBtns(37) = frmHistoric.optFNeck37

        ' NeckFinishBtns is the only contiguous run, 0 through 3. It is taken from the form's
        ' optFacing buttons rather than controls named for neck finishes.
        NeckFinishBtns(0) = frmHistoric.optFacing0
        NeckFinishBtns(1) = frmHistoric.optFacing1
        NeckFinishBtns(2) = frmHistoric.optFacing2
        NeckFinishBtns(3) = frmHistoric.optFacing3

        ' SleeveSeamBtns starts at 7, so slots 0 through 6 stay unassigned by this sub.
        ' CorsetTabBtns below likewise starts at 1 and leaves slot 0 alone.
        SleeveSeamBtns(7) = frmHistoric.optSleeveSeam7
        SleeveSeamBtns(8) = frmHistoric.optSleeveSeam8
        SleeveSeamBtns(9) = frmHistoric.optSleeveSeam9

        CorsetTabBtns(1) = frmHistoric.optTabs1
        CorsetTabBtns(2) = frmHistoric.optTabs2

        ' chkLacingAdj takes the form's chkLacing. The neck and armhole spin editors and their
        ' reset buttons follow in front and back pairs, each with the same name on both sides.
        chkLacingAdj = frmHistoric.chkLacing
        seBNeckUpDown = frmHistoric.seBNeckUpDown
        seBNeckLeftRight = frmHistoric.seBNeckLeftRight
        seFNeckUpDown = frmHistoric.seFNeckUpDown
        seFNeckLeftRight = frmHistoric.seFNeckLeftRight
        btnFNeckReset = frmHistoric.btnFNeckReset
        btnBNeckReset = frmHistoric.btnBNeckReset
        seBArmUpDown = frmHistoric.seBArmUpDown
        seBArmLeftRight = frmHistoric.seBArmLeftRight
        seFArmUpDown = frmHistoric.seFArmUpDown
        seFArmLeftRight = frmHistoric.seFArmLeftRight
        btnFArmReset = frmHistoric.btnFArmReset
        btnBArmReset = frmHistoric.btnBArmReset

        ' cmbHemWidth comes from the form's cmbHem, and cmbTorsoCir further down comes from
        ' cmbTorsoCirc, so these two shared names do not match their sources.
        cmbFacings = frmHistoric.cmbFacings
        cmbHemWidth = frmHistoric.cmbHem
        cmbBustCupAdj = frmHistoric.cmbBustCupAdj
        cmbDartOverride = frmHistoric.cmbDartOverride
        cmbDartPtVert = frmHistoric.cmbDartPtVert
        cmbDartPtHorz = frmHistoric.cmbDartPtHorz

        ' The side point pickers for arm, waist and hip are the last references set. No array or
        ' list field is touched after this point, so anything added below runs after every slot
        ' above is filled.
        cmbTorsoCir = frmHistoric.cmbTorsoCirc
        cmbBLDartLength = frmHistoric.cmbBLDartLength
        cmbBUDartLength = frmHistoric.cmbBUDartLength
        cmbSideArmPoint = frmHistoric.cmbSideArmPoint
        cmbSideWaistPoint = frmHistoric.cmbSideWaistPoint
        cmbSideHipPoint = frmHistoric.cmbSideHipPoint
    End Sub
End Module
