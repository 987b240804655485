' Binds the shared control variables and button arrays of modControlArrays to the controls on
' either the skirt form or the accessories form, so other code can reach the active form through
' one set of names. Each sub only copies control references; it sets no values, wires no events
' and reads nothing back from the controls. Both subs write many of the same variables, so the one
' called last decides which form those names refer to. The accessories loader fills a smaller set,
' and anything it skips keeps whatever reference was there before, which is a skirt form control
' if LoadSkirtControlArrays ran earlier. Each array must already exist with room for the highest
' index a sub writes, or the assignment fails.
Partial Module modControlArrays

    '---------------------------------------------------------------------------------------
    ' Procedure : LoadSkirtControlArrays
    ' Date      : 6/9/2014
    ' Purpose   : populate arrays
    '---------------------------------------------------------------------------------------
    Friend Sub LoadSkirtControlArrays()
        ' These toolbar references are shared with LoadAccessoriesControlArrays, so calling that
        ' sub afterwards repoints tbHome, tbSave, tbPrint and tbHelp at the accessories form.
        tbHome = frmSkirts.tbHome
        tbCharts = frmSkirts.tbCharts
        tbDefaults = frmSkirts.tbDefaults
        tbSave = frmSkirts.tbSave
        tbPrint = frmSkirts.tbPrint
        tbSloper = frmSkirts.tbSloper
        tbHelp = frmSkirts.tbHelp

        ' tbEase, like tbCharts, tbDefaults, tbSloper and tbDecimal, is set only by this sub, so
        ' after an accessories load it still holds what this sub stored.
        tbZoomAll = frmSkirts.tbZoomAll
        tbZoomWin = frmSkirts.tbZoomWin
        tbFullScreen = frmSkirts.tbFullScreen
        tbEase = frmSkirts.tbEase

        '--- for decimal or fractional sized patterns
        tbDecimal = frmSkirts.tbDecimal

        ' webDimensions has no counterpart in the accessories loader, unlike webSummary, which
        ' both loaders reassign.
        webSummary = frmSkirts.webSummary
        webDimensions = frmSkirts.webDimensions

        ' Both loaders reassign CAD1 to CAD3, so code that draws through them targets whichever
        ' form was loaded last.
        CAD1 = frmSkirts.CAD1
        CAD2 = frmSkirts.CAD2
        CAD3 = frmSkirts.CAD3

        ' The module names drop the Pic part of the form's control names: picStyleFront holds
        ' picStylePicFront and picStyleBack holds picStylePicBack.
        picStyleFront = frmSkirts.picStylePicFront
        picStyleBack = frmSkirts.picStylePicBack

        ' Most controls keep the form's control name in the module. The exceptions in this sub are
        ' chkSfBoxPleat, read from chkSFPleat, and cmbHemWidth, read from cmbHem, so a search by
        ' the form's name will not find them.
        cmbButton = frmSkirts.cmbButton
        cmbFLDartLength = frmSkirts.cmbFLDartLength
        cmbBLDartLength = frmSkirts.cmbBLDartLength

        cmbLength = frmSkirts.cmbLength
        cmbHipDepth = frmSkirts.cmbHipDepth
        cmbLowWaist = frmSkirts.cmbLowWaist

        cmbLPocketWidth = frmSkirts.cmbLPocketWidth
        cmbLPocketHeight = frmSkirts.cmbLPocketHeight

        cmbPktDepth = frmSkirts.cmbPktDepth
        cmbPktOpen = frmSkirts.cmbPktOpen
        cmbPktBag = frmSkirts.cmbPktBag

        cmbCfExtension = frmSkirts.cmbCfExtension
        cmbCbExtension = frmSkirts.cmbCbExtension

        cmbFlare = frmSkirts.cmbFlare
        cmbFlareDepth = frmSkirts.cmbFlareDepth

        cmbTrainLength = frmSkirts.cmbTrainLength
        cmbGodetHeight = frmSkirts.cmbGodetHeight
        cmbGodetWidth = frmSkirts.cmbGodetWidth
        cmbRuffleWidth = frmSkirts.cmbRuffleWidth
        cmbRuffleGathers = frmSkirts.cmbRuffleGathers

        cmbFHemDepth = frmSkirts.cmbFHemDepth

        cmbPleatWidth = frmSkirts.cmbPleatWidth
        cmbNumPleats = frmSkirts.cmbNumPleats

        cmbPleatWidth = frmSkirts.cmbPleatWidth
        cmbSkirtGathers = frmSkirts.cmbSkirtGathers
        cmbLYokeDepth = frmSkirts.cmbLYokeDepth

        cmbWaistband = frmSkirts.cmbWaistband

        cmbFDartPosition = frmSkirts.cmbFDartPosition
        cmbBDartPosition = frmSkirts.cmbBDartPosition
        cmbSsMove = frmSkirts.cmbSsMove

        cmbCfDrop = frmSkirts.cmbCfDrop
        cmbCbDrop = frmSkirts.cmbCbDrop
        cmbSsDrop = frmSkirts.cmbSsDrop

        cmbKickPleat = frmSkirts.cmbKickPleat

        chkBeltLoops = frmSkirts.chkBeltLoops
        chkCfBoxPleat = frmSkirts.chkCfBoxPleat
        chkCbBoxPleat = frmSkirts.chkCbBoxPleat
        chkFKickPleat = frmSkirts.chkFKickPleat
        chkBKickPleat = frmSkirts.chkBKickPleat
        chkSfBoxPleat = frmSkirts.chkSFPleat

        ' cmbSeams is also written by the accessories loader and so follows the last form loaded.
        ' cmbChestEase, cmbWaistEase, cmbHipEase, cmbFacings and cmbHemWidth are set only here.
        cmbChestEase = frmSkirts.cmbChestEase
        cmbWaistEase = frmSkirts.cmbWaistEase
        cmbHipEase = frmSkirts.cmbHipEase
        cmbSeams = frmSkirts.cmbSeams
        cmbFacings = frmSkirts.cmbFacings
        cmbHemWidth = frmSkirts.cmbHem


        '---------------------------------
        StyleBtns(1) = frmSkirts.optStyle1
        ' StyleBtns is filled from slot 1 through 28 and slot 0 is never set by this sub, so the
        ' array needs an upper bound of at least 28.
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
        StyleBtns(12) = frmSkirts.optStyle12
        StyleBtns(13) = frmSkirts.optStyle13
        StyleBtns(14) = frmSkirts.optStyle14
        StyleBtns(15) = frmSkirts.optStyle15
        StyleBtns(16) = frmSkirts.optStyle16
        StyleBtns(17) = frmSkirts.optStyle17
        StyleBtns(18) = frmSkirts.optStyle18
        StyleBtns(19) = frmSkirts.optStyle19
        StyleBtns(20) = frmSkirts.optStyle20
        StyleBtns(21) = frmSkirts.optStyle21
        StyleBtns(22) = frmSkirts.optStyle22
        StyleBtns(23) = frmSkirts.optStyle23
        StyleBtns(24) = frmSkirts.optStyle24
        StyleBtns(25) = frmSkirts.optStyle25
        StyleBtns(26) = frmSkirts.optStyle26
        StyleBtns(27) = frmSkirts.optStyle27
        StyleBtns(28) = frmSkirts.optStyle28

        ' Most button arrays in this sub start at slot 1, so the number in each control's name
        ' matches its array slot. LClosureBtns, LPockets, HemBtns and TrainStyleBtns also fill
        ' slot 0.
        WaistBtns(1) = frmSkirts.optWaist1
        WaistBtns(2) = frmSkirts.optWaist2
        WaistBtns(3) = frmSkirts.optWaist3
        WaistBtns(4) = frmSkirts.optWaist4
        WaistBtns(5) = frmSkirts.optWaist5
        WaistBtns(6) = frmSkirts.optWaist6
        WaistBtns(7) = frmSkirts.optWaist7
        WaistBtns(8) = frmSkirts.optWaist8
        WaistBtns(9) = frmSkirts.optWaist9
        WaistBtns(10) = frmSkirts.optWaist10
        WaistBtns(11) = frmSkirts.optWaist11

        SkirtFlounceBtns(1) = frmSkirts.optFlounce1
        SkirtFlounceBtns(2) = frmSkirts.optFlounce2
        SkirtFlounceBtns(3) = frmSkirts.optFlounce3
        SkirtFlounceBtns(4) = frmSkirts.optFlounce4
        SkirtFlounceBtns(5) = frmSkirts.optFlounce5

        InsetBtns(1) = frmSkirts.optInsetPleats1
        InsetBtns(2) = frmSkirts.optInsetPleats2

        TierBtns(1) = frmSkirts.optTiers1
        TierBtns(2) = frmSkirts.optTiers2
        TierBtns(3) = frmSkirts.optTiers3

        GoreBtns(1) = frmSkirts.optGores1
        GoreBtns(2) = frmSkirts.optGores2

        WrapShapeBtns(1) = frmSkirts.optWrapShape1
        WrapShapeBtns(2) = frmSkirts.optWrapShape2
        WrapShapeBtns(3) = frmSkirts.optWrapShape3
        WrapShapeBtns(4) = frmSkirts.optWrapShape4
        WrapShapeBtns(5) = frmSkirts.optWrapShape5
        WrapShapeBtns(6) = frmSkirts.optWrapShape6

        SkirtLengthBtns(1) = frmSkirts.optSkirtLength1
        SkirtLengthBtns(2) = frmSkirts.optSkirtLength2
        SkirtLengthBtns(3) = frmSkirts.optSkirtLength3
        SkirtLengthBtns(4) = frmSkirts.optSkirtLength4
        SkirtLengthBtns(5) = frmSkirts.optSkirtLength5

        ' Closure slots run 0 to 10 and then jump to 21 to 23. Slots 11 to 20 are not assigned
        ' here, so code that loops over LClosureBtns must not assume those slots hold a button,
        ' and the array needs room up to index 23.
        LClosureBtns(0) = frmSkirts.optClosure0
        LClosureBtns(1) = frmSkirts.optClosure1
        LClosureBtns(2) = frmSkirts.optClosure2
        LClosureBtns(3) = frmSkirts.optClosure3
        LClosureBtns(4) = frmSkirts.optClosure4
        LClosureBtns(5) = frmSkirts.optClosure5
        LClosureBtns(6) = frmSkirts.optClosure6
        LClosureBtns(7) = frmSkirts.optClosure7
        LClosureBtns(8) = frmSkirts.optClosure8
        LClosureBtns(9) = frmSkirts.optClosure9
        LClosureBtns(10) = frmSkirts.optClosure10
        LClosureBtns(21) = frmSkirts.optClosure21
        LClosureBtns(22) = frmSkirts.optClosure22
        LClosureBtns(23) = frmSkirts.optClosure23

        SkirtYokeBtns(1) = frmSkirts.optSkirtYoke1
        SkirtYokeBtns(2) = frmSkirts.optSkirtYoke2
        SkirtYokeBtns(3) = frmSkirts.optSkirtYoke3
        SkirtYokeBtns(4) = frmSkirts.optSkirtYoke4
        SkirtYokeBtns(5) = frmSkirts.optSkirtYoke5
        SkirtYokeBtns(6) = frmSkirts.optSkirtYoke6
        SkirtYokeBtns(7) = frmSkirts.optSkirtYoke7

        HemSweepBtns(1) = frmSkirts.optHemSweep1
        HemSweepBtns(2) = frmSkirts.optHemSweep2
        HemSweepBtns(3) = frmSkirts.optHemSweep3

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
        LPockets(11) = frmSkirts.optLPocket11

        FWaistDartBtns(1) = frmSkirts.optFWaistDarts1
        FWaistDartBtns(2) = frmSkirts.optFWaistDarts2
        FWaistDartBtns(3) = frmSkirts.optFWaistDarts3

        BWaistDartBtns(1) = frmSkirts.optBWaistDarts1
        BWaistDartBtns(2) = frmSkirts.optBWaistDarts2
        BWaistDartBtns(3) = frmSkirts.optBWaistDarts3

        ' HemBtns uses slots 0 to 9 while HemShapeBtns below uses 1 to 10, so the same number does
        ' not pick matching slots in the two hem arrays.
        HemBtns(0) = frmSkirts.optHem0
        HemBtns(1) = frmSkirts.optHem1
        HemBtns(2) = frmSkirts.optHem2
        HemBtns(3) = frmSkirts.optHem3
        HemBtns(4) = frmSkirts.optHem4
        HemBtns(5) = frmSkirts.optHem5
        HemBtns(6) = frmSkirts.optHem6
        HemBtns(7) = frmSkirts.optHem7
        HemBtns(8) = frmSkirts.optHem8
        HemBtns(9) = frmSkirts.optHem9

        HemShapeBtns(1) = frmSkirts.optHemShape1
        HemShapeBtns(2) = frmSkirts.optHemShape2
        HemShapeBtns(3) = frmSkirts.optHemShape3
        HemShapeBtns(4) = frmSkirts.optHemShape4
        HemShapeBtns(5) = frmSkirts.optHemShape5
        HemShapeBtns(6) = frmSkirts.optHemShape6
        HemShapeBtns(7) = frmSkirts.optHemShape7
        HemShapeBtns(8) = frmSkirts.optHemShape8
        HemShapeBtns(9) = frmSkirts.optHemShape9
        HemShapeBtns(10) = frmSkirts.optHemShape10

        GodetStyleBtns(1) = frmSkirts.optGodetStyle1
        GodetStyleBtns(2) = frmSkirts.optGodetStyle2
        GodetStyleBtns(3) = frmSkirts.optGodetStyle3

        ' TrainStyleBtns includes slot 0, while TrainWaistBtns and TrainHemBtns use slots 1 to 3
        ' only.
        TrainStyleBtns(0) = frmSkirts.optTrain0
        TrainStyleBtns(1) = frmSkirts.optTrain1
        TrainStyleBtns(2) = frmSkirts.optTrain2

        TrainWaistBtns(1) = frmSkirts.optTrainWaist1
        TrainWaistBtns(2) = frmSkirts.optTrainWaist2
        TrainWaistBtns(3) = frmSkirts.optTrainWaist3

        TrainHemBtns(1) = frmSkirts.optTrainHem1
        TrainHemBtns(2) = frmSkirts.optTrainHem2
        TrainHemBtns(3) = frmSkirts.optTrainHem3

        ' cmbPocket, cmbPocketWidth and cmbPocketHeight share indexes 1 to 8, so pocket n's type,
        ' width and height combos sit at the same slot n in each array. For example, slot 3 holds
        ' cmbPocket3, cmbPktWidth3 and cmbPktHeight3.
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

    '---------------------------------------------------------------------------------------
    ' Procedure : LoadAccessoriesControlArrays
    ' Date      : 6/9/2014
    ' Purpose   : populate arrays
    '---------------------------------------------------------------------------------------
    Friend Sub LoadAccessoriesControlArrays()
        ' Only the toolbar buttons that exist on the accessories form are reassigned. tbCharts,
        ' tbDefaults, tbSloper, tbEase and tbDecimal are left pointing wherever the skirt loader
        ' last put them.
        tbHome = frmAccessories.tbHome
        tbSave = frmAccessories.tbSave
        tbPrint = frmAccessories.tbPrint
        tbHelp = frmAccessories.tbHelp

        tbZoomAll = frmAccessories.tbZoomAll
        tbZoomWin = frmAccessories.tbZoomWin
        tbFullScreen = frmAccessories.tbFullScreen

        CAD1 = frmAccessories.CAD1
        CAD2 = frmAccessories.CAD2
        CAD3 = frmAccessories.CAD3

        ' Only webSummary is rebound here. webDimensions keeps its earlier value, and likewise
        ' only the front style picture is taken, leaving picStyleBack unchanged.
        webSummary = frmAccessories.webSummary

        picStyleFront = frmAccessories.picStylePicFront

        ' The form's length, width, depth, height, circumference and diameter combos go into
        ' cmbALength, cmbAWidth, cmbADepth, cmbAHeight, cmbACircum and cmbADiameter. They
        ' therefore do not overwrite cmbLength and the skirt measurement variables. cmbSeams is
        ' the one name in this group that both loaders share.
        cmbALength = frmAccessories.cmbLength
        cmbAWidth = frmAccessories.cmbWidth
        cmbADepth = frmAccessories.cmbDepth
        cmbAHeight = frmAccessories.cmbHeight
        cmbACircum = frmAccessories.cmbCircum
        cmbSeams = frmAccessories.cmbSeams
        cmbADiameter = frmAccessories.cmbDiameter
        cmbOpenHeight = frmAccessories.cmbOpenHeight
        cmbOpenWidth = frmAccessories.cmbOpenWidth

        ' Only pocket slots 1 and 5 are filled, each with its matching height and width combo.
        ' Slots 2 to 4 and 6 to 8 of all three pocket arrays keep what the skirt loader stored
        ' there, if it ran.
        cmbPocket(1) = frmAccessories.cmbPocket1
        cmbPocket(5) = frmAccessories.cmbPocket5

        cmbPocketHeight(1) = frmAccessories.cmbPktHeight1
        cmbPocketWidth(1) = frmAccessories.cmbPktWidth1

        cmbPocketHeight(5) = frmAccessories.cmbPktHeight5
        cmbPocketWidth(5) = frmAccessories.cmbPktWidth5

        '---------------------------------
        StyleBtns(1) = frmAccessories.optStyle1
        ' Slots 1 to 23 of StyleBtns are rebound to this form's buttons. Slots 24 to 28 are left
        ' as they were, so code that walks StyleBtns for the accessories form must stop at 23 or
        ' it reaches skirt buttons.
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
        StyleBtns(19) = frmAccessories.optStyle19
        StyleBtns(20) = frmAccessories.optStyle20
        StyleBtns(21) = frmAccessories.optStyle21
        StyleBtns(22) = frmAccessories.optStyle22
        StyleBtns(23) = frmAccessories.optStyle23

    End Sub


End Module
