' Copies references to the controls of frmSheaths into shared variables and index-addressed
' arrays, so that other code can reach the toolbar buttons, panes, dropdowns, check boxes and
' numbered option buttons by one common name or by a number instead of going through the form. The
' single procedure does no computation; every line stores one control reference. In each numbered
' group the index written equals the trailing number in the control's name, so the position of the
' selected option can be used directly as a style code. The routine must run before any code reads
' these variables, and it captures whatever frmSheaths refers to at the moment of the call.
Option Strict Off
Option Explicit On

Partial Module modControlArrays
    ''' <summary>
    ''' Every variable it writes lives outside the procedure, so the effect is purely shared state.
    ''' If the form instance behind frmSheaths is later replaced, these variables keep pointing at
    ''' the old controls until this routine runs again.
    ''' </summary>
    Sub LoadSheathControlArrays()

        ' Toolbar buttons are copied one-to-one under identical names, so anything that reads
        ' tbHome or tbPrint afterward acts on this form's buttons.
        tbHome = frmSheaths.tbHome
        tbCharts = frmSheaths.tbCharts
        tbDefaults = frmSheaths.tbDefaults
        tbSave = frmSheaths.tbSave
        tbPrint = frmSheaths.tbPrint
        tbSloper = frmSheaths.tbSloper
        tbHelp = frmSheaths.tbHelp
        tbZoomAll = frmSheaths.tbZoomAll
        tbZoomWin = frmSheaths.tbZoomWin
        tbFullScreen = frmSheaths.tbFullScreen
        tbEase = frmSheaths.tbEase
        tbDecimal = frmSheaths.tbDecimal

        ' The two display panes and the three drawing surfaces are exposed under the same names
        ' the form uses, so shared code can address whichever form's controls were most recently
        ' loaded.
        webSummary = frmSheaths.webSummary
        webDimensions = frmSheaths.webDimensions

        CAD1 = frmSheaths.CAD1
        CAD2 = frmSheaths.CAD2
        CAD3 = frmSheaths.CAD3

        ' The shared names drop the "Pic" part of the form's names (picStyleFront takes
        ' picStylePicFront), so a text search for one name will not find the other.
        picStyleFront = frmSheaths.picStylePicFront
        picStyleBack = frmSheaths.picStylePicBack

        ' Dropdowns are copied one-to-one, and most shared names match the form's names exactly.
        cmbBraSize = frmSheaths.cmbBraSize
        cmbTummyAdj = frmSheaths.cmbTummyAdj
        cmbFNeckDepth = frmSheaths.cmbFNeckDepth
        cmbBNeckDepth = frmSheaths.cmbBNeckDepth
        cmbNeckPoint = frmSheaths.cmbNeckPoint
        cmbNeckWidth = frmSheaths.cmbNeckWidth
        cmbNeckSplit = frmSheaths.cmbNeckSplit
        cmbButton = frmSheaths.cmbButton
        cmbSideDartPos = frmSheaths.cmbSideDartPos
        cmbShoulderDartPos = frmSheaths.cmbShoulderDartPos
        cmbBShoulderDartLen = frmSheaths.cmbBShoulderDartLen
        cmbFLDartLength = frmSheaths.cmbFLDartLength
        cmbBLDartLength = frmSheaths.cmbBLDartLength
        cmbFUDartLength = frmSheaths.cmbFUDartLength
        cmbBUDartLength = frmSheaths.cmbBUDartLength
        ' The shared and form names differ here: cmbBTorsoDartPosition takes the form's
        ' cmbBTorsoDartPos.
        cmbBTorsoDartPosition = frmSheaths.cmbBTorsoDartPos
        cmbSideArmPoint = frmSheaths.cmbSideArmPoint
        cmbSideWaistPoint = frmSheaths.cmbSideWaistPoint
        cmbSideHipPoint = frmSheaths.cmbSideHipPoint
        cmbShoulderHeight = frmSheaths.cmbShoulderHeight
        cmbShoulderLength = frmSheaths.cmbShoulderLength
        cmbShoulderPoint = frmSheaths.cmbShoulderPoint
        cmbArmhole = frmSheaths.cmbArmhole
        cmbDartOverride = frmSheaths.cmbDartOverride
        cmbDartPtVert = frmSheaths.cmbDartPtVert
        cmbDartPtHorz = frmSheaths.cmbDartPtHorz
        cmbFYokeDepth = frmSheaths.cmbFYokeDepth
        cmbBYokeDepth = frmSheaths.cmbBYokeDepth
        cmbPleatWidth = frmSheaths.cmbPleatWidth
        cmbLength = frmSheaths.cmbLength
        cmbHipDepth = frmSheaths.cmbHipDepth
        cmbLPocketWidth = frmSheaths.cmbLPocketWidth
        cmbLPocketHeight = frmSheaths.cmbLPocketHeight
        cmbPktDepth = frmSheaths.cmbPktDepth
        cmbPktOpen = frmSheaths.cmbPktOpen
        cmbPktBag = frmSheaths.cmbPktBag
        ' The shared name cmbSleeveHemCir takes the form's cmbSleeveHem, whereas the next
        ' dropdown, cmbSleeveHemWidth, is a separate control under its own matching name.
        cmbSleeveHemCir = frmSheaths.cmbSleeveHem
        cmbSleeveCuffWidth = frmSheaths.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmSheaths.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmSheaths.cmbSleeveCapHeight
        cmbSleeveLength = frmSheaths.cmbSleeveLength
        cmbSleeveHemWidth = frmSheaths.cmbSleeveHemWidth
        cmbSleeveGathers = frmSheaths.cmbSleeveGathers
        cmbSleeveFlare = frmSheaths.cmbSleeveFlare
        cmbSleeveElbowCir = frmSheaths.cmbSleeveElbowCir
        cmbSleeveElbowDepth = frmSheaths.cmbSleeveElbowDepth
        cmbSleevePleatWidth = frmSheaths.cmbSleevePleatWidth
        cmbCollar = frmSheaths.cmbCollar
        cmbCollarPoints = frmSheaths.cmbCollarPoints
        cmbCollarSpread = frmSheaths.cmbCollarSpread
        cmbNotchWidth = frmSheaths.cmbNotchWidth
        cmbNotchDepth = frmSheaths.cmbNotchDepth
        cmbNotchPoint = frmSheaths.cmbNotchPoint
        cmbLapelAngle = frmSheaths.cmbLapelAngle
        cmbLapelWidth = frmSheaths.cmbLapelWidth
        cmbPeakDepth = frmSheaths.cmbPeakDepth
        cmbNotchAngle = frmSheaths.cmbNotchAngle
        cmbCfExtension = frmSheaths.cmbCfExtension
        cmbCbExtension = frmSheaths.cmbCbExtension
        cmbFlare = frmSheaths.cmbFlare
        cmbFlareDepth = frmSheaths.cmbFlareDepth
        cmbGodetHeight = frmSheaths.cmbGodetHeight
        cmbGodetWidth = frmSheaths.cmbGodetWidth
        cmbRuffleWidth = frmSheaths.cmbRuffleWidth
        cmbRuffleGathers = frmSheaths.cmbRuffleGathers
        cmbFHemDepth = frmSheaths.cmbFHemDepth
        cmbKickPleat = frmSheaths.cmbKickPleat
        cmbTrainLength = frmSheaths.cmbTrainLength
        ' Box and kick pleat check boxes are copied singly rather than grouped into an array, so
        ' each is read by its own name.
        chkCfBoxPleat = frmSheaths.chkCfBoxPleat
        chkCbBoxPleat = frmSheaths.chkCbBoxPleat
        chkFKickPleat = frmSheaths.chkFKickPleat
        chkBKickPleat = frmSheaths.chkBKickPleat
        ' The shared name chkSfBoxPleat takes the form's chkSFPleat, so both spellings need to be
        ' searched when tracing this check box.
        chkSfBoxPleat = frmSheaths.chkSFPleat
        ' The three ease dropdowns are kept as separate variables, not an indexed group.
        cmbChestEase = frmSheaths.cmbChestEase
        cmbWaistEase = frmSheaths.cmbWaistEase
        cmbHipEase = frmSheaths.cmbHipEase
        cmbSeams = frmSheaths.cmbSeams
        cmbFacings = frmSheaths.cmbFacings
        ' The shared name cmbHemWidth takes the form's cmbHem. It is a different variable from the
        ' HemBtns and HemShapeBtns groups below.
        cmbHemWidth = frmSheaths.cmbHem

        ' Style option buttons fill indexes 1 to 34, which is 34 entries, and slot 0 is not
        ' written. Whatever StyleBtns refers to must already accept index 34, because this routine
        ' does no resizing.
        StyleBtns(1) = frmSheaths.optStyle1
        StyleBtns(2) = frmSheaths.optStyle2
        StyleBtns(3) = frmSheaths.optStyle3
        StyleBtns(4) = frmSheaths.optStyle4
        StyleBtns(5) = frmSheaths.optStyle5
        StyleBtns(6) = frmSheaths.optStyle6
        StyleBtns(7) = frmSheaths.optStyle7
        StyleBtns(8) = frmSheaths.optStyle8
        StyleBtns(9) = frmSheaths.optStyle9
        StyleBtns(10) = frmSheaths.optStyle10
        StyleBtns(11) = frmSheaths.optStyle11
        StyleBtns(12) = frmSheaths.optStyle12
        StyleBtns(13) = frmSheaths.optStyle13
        StyleBtns(14) = frmSheaths.optStyle14
        StyleBtns(15) = frmSheaths.optStyle15
        StyleBtns(16) = frmSheaths.optStyle16
        StyleBtns(17) = frmSheaths.optStyle17
        StyleBtns(18) = frmSheaths.optStyle18
        StyleBtns(19) = frmSheaths.optStyle19
        StyleBtns(20) = frmSheaths.optStyle20
        StyleBtns(21) = frmSheaths.optStyle21
        StyleBtns(22) = frmSheaths.optStyle22
        StyleBtns(23) = frmSheaths.optStyle23
        StyleBtns(24) = frmSheaths.optStyle24
        StyleBtns(25) = frmSheaths.optStyle25
        StyleBtns(26) = frmSheaths.optStyle26
        StyleBtns(27) = frmSheaths.optStyle27
        StyleBtns(28) = frmSheaths.optStyle28
        StyleBtns(29) = frmSheaths.optStyle29
        StyleBtns(30) = frmSheaths.optStyle30
        StyleBtns(31) = frmSheaths.optStyle31
        StyleBtns(32) = frmSheaths.optStyle32
        StyleBtns(33) = frmSheaths.optStyle33
        StyleBtns(34) = frmSheaths.optStyle34


        ' Front neckline buttons fill indexes 1 to 30 here, and 33 to 35 follow, giving 33 entries
        ' in total.
        FNeckBtns(1) = frmSheaths.optFNeck1
        FNeckBtns(2) = frmSheaths.optFNeck2
        FNeckBtns(3) = frmSheaths.optFNeck3
        FNeckBtns(4) = frmSheaths.optFNeck4
        FNeckBtns(5) = frmSheaths.optFNeck5
        FNeckBtns(6) = frmSheaths.optFNeck6
        FNeckBtns(7) = frmSheaths.optFNeck7
        FNeckBtns(8) = frmSheaths.optFNeck8
        FNeckBtns(9) = frmSheaths.optFNeck9
        FNeckBtns(10) = frmSheaths.optFNeck10
        FNeckBtns(11) = frmSheaths.optFNeck11
        FNeckBtns(12) = frmSheaths.optFNeck12
        FNeckBtns(13) = frmSheaths.optFNeck13
        FNeckBtns(14) = frmSheaths.optFNeck14
        FNeckBtns(15) = frmSheaths.optFNeck15
        FNeckBtns(16) = frmSheaths.optFNeck16
        FNeckBtns(17) = frmSheaths.optFNeck17
        FNeckBtns(18) = frmSheaths.optFNeck18
        FNeckBtns(19) = frmSheaths.optFNeck19
        FNeckBtns(20) = frmSheaths.optFNeck20
        FNeckBtns(21) = frmSheaths.optFNeck21
        FNeckBtns(22) = frmSheaths.optFNeck22
        FNeckBtns(23) = frmSheaths.optFNeck23
        FNeckBtns(24) = frmSheaths.optFNeck24
        FNeckBtns(25) = frmSheaths.optFNeck25
        FNeckBtns(26) = frmSheaths.optFNeck26
        FNeckBtns(27) = frmSheaths.optFNeck27
        FNeckBtns(28) = frmSheaths.optFNeck28
        FNeckBtns(29) = frmSheaths.optFNeck29
        FNeckBtns(30) = frmSheaths.optFNeck30
        ' Indexes 31 and 32 are skipped, so those two slots are not set by this routine. Any loop
        ' from 1 to 35 over FNeckBtns must allow for the two entries this routine does not fill.
        FNeckBtns(33) = frmSheaths.optFNeck33
        FNeckBtns(34) = frmSheaths.optFNeck34
        FNeckBtns(35) = frmSheaths.optFNeck35

        ' Back neckline buttons fill indexes 1 to 9 and then jump straight to 14.
        BNeckBtns(1) = frmSheaths.optBNeck1
        BNeckBtns(2) = frmSheaths.optBNeck2
        BNeckBtns(3) = frmSheaths.optBNeck3
        BNeckBtns(4) = frmSheaths.optBNeck4
        BNeckBtns(5) = frmSheaths.optBNeck5
        BNeckBtns(6) = frmSheaths.optBNeck6
        BNeckBtns(7) = frmSheaths.optBNeck7
        BNeckBtns(8) = frmSheaths.optBNeck8
        BNeckBtns(9) = frmSheaths.optBNeck9
        ' Index 14 is written while 10 to 13 are not, so the target must accept index 14 even
        ' though only 10 slots are filled. Code that maps a selected index back to a style must
        ' not expect 10 to 13 here.
        BNeckBtns(14) = frmSheaths.optBNeck14

        ' Closure buttons start at index 0, unlike the 1-based style and neckline groups, so a
        ' selection value of 0 refers to a real button here.
        UClosureBtns(0) = frmSheaths.optClosure0
        UClosureBtns(1) = frmSheaths.optClosure1
        UClosureBtns(2) = frmSheaths.optClosure2
        UClosureBtns(3) = frmSheaths.optClosure3
        UClosureBtns(4) = frmSheaths.optClosure4
        UClosureBtns(5) = frmSheaths.optClosure5
        UClosureBtns(6) = frmSheaths.optClosure6
        UClosureBtns(7) = frmSheaths.optClosure7
        UClosureBtns(8) = frmSheaths.optClosure8
        ' As with the back necklines, the closure group skips from 8 to 15. This leaves 10 filled
        ' entries spread over indexes 0 to 15.
        UClosureBtns(15) = frmSheaths.optClosure15

        ' Back closure buttons occupy indexes 0 to 4, which is five contiguous entries.
        BClosureBtns(0) = frmSheaths.optBClosure0
        BClosureBtns(1) = frmSheaths.optBClosure1
        BClosureBtns(2) = frmSheaths.optBClosure2
        BClosureBtns(3) = frmSheaths.optBClosure3
        BClosureBtns(4) = frmSheaths.optBClosure4

        ' Front dart buttons occupy indexes 0 to 16, which is 17 entries. Each index equals the
        ' number at the end of the form's optFDarts name.
        UFDartBtns(0) = frmSheaths.optFDarts0
        UFDartBtns(1) = frmSheaths.optFDarts1
        UFDartBtns(2) = frmSheaths.optFDarts2
        UFDartBtns(3) = frmSheaths.optFDarts3
        UFDartBtns(4) = frmSheaths.optFDarts4
        UFDartBtns(5) = frmSheaths.optFDarts5
        UFDartBtns(6) = frmSheaths.optFDarts6
        UFDartBtns(7) = frmSheaths.optFDarts7
        UFDartBtns(8) = frmSheaths.optFDarts8
        UFDartBtns(9) = frmSheaths.optFDarts9
        UFDartBtns(10) = frmSheaths.optFDarts10
        UFDartBtns(11) = frmSheaths.optFDarts11
        UFDartBtns(12) = frmSheaths.optFDarts12
        UFDartBtns(13) = frmSheaths.optFDarts13
        UFDartBtns(14) = frmSheaths.optFDarts14
        UFDartBtns(15) = frmSheaths.optFDarts15
        UFDartBtns(16) = frmSheaths.optFDarts16

        ' Back dart buttons occupy indexes 0 to 9, which is 10 entries. This is a different range
        ' from the 17 front dart buttons, so front and back code cannot share one loop bound.
        UBDartBtns(0) = frmSheaths.optBDarts0
        UBDartBtns(1) = frmSheaths.optBDarts1
        UBDartBtns(2) = frmSheaths.optBDarts2
        UBDartBtns(3) = frmSheaths.optBDarts3
        UBDartBtns(4) = frmSheaths.optBDarts4
        UBDartBtns(5) = frmSheaths.optBDarts5
        UBDartBtns(6) = frmSheaths.optBDarts6
        UBDartBtns(7) = frmSheaths.optBDarts7
        UBDartBtns(8) = frmSheaths.optBDarts8
        UBDartBtns(9) = frmSheaths.optBDarts9

        ' Yoke style buttons use indexes 1 to 3 and yoke seam buttons use indexes 1 to 5. Slot 0
        ' is left unwritten in both groups.
        YokeStyleBtns(1) = frmSheaths.optYokeStyle1
        YokeStyleBtns(2) = frmSheaths.optYokeStyle2
        YokeStyleBtns(3) = frmSheaths.optYokeStyle3

        YokeSeamBtns(1) = frmSheaths.optYokeSeam1
        YokeSeamBtns(2) = frmSheaths.optYokeSeam2
        YokeSeamBtns(3) = frmSheaths.optYokeSeam3
        YokeSeamBtns(4) = frmSheaths.optYokeSeam4
        YokeSeamBtns(5) = frmSheaths.optYokeSeam5

        ' The yoke check boxes and the gathers dropdown are copied singly, alongside the yoke
        ' arrays they relate to by name.
        chkFYoke = frmSheaths.chkFYoke
        chkBYoke = frmSheaths.chkBYoke
        cmbYokeGathers = frmSheaths.cmbYokeGathers

        ' The hem sweep, waist fit and kimono groups are 1-based, holding three, three and two
        ' entries.
        HemSweepBtns(1) = frmSheaths.optHemSweep1
        HemSweepBtns(2) = frmSheaths.optHemSweep2
        HemSweepBtns(3) = frmSheaths.optHemSweep3

        WaistFitBtns(1) = frmSheaths.optWaistFit1
        WaistFitBtns(2) = frmSheaths.optWaistFit2
        WaistFitBtns(3) = frmSheaths.optWaistFit3

        KimonoStyleBtns(1) = frmSheaths.optKimonoStyle1
        KimonoStyleBtns(2) = frmSheaths.optKimonoStyle2

        ' The front and back dart style groups are 0-based with three entries each (0, 1, 2),
        ' unlike the neighbouring 1-based groups.
        FDartStyleBtns(0) = frmSheaths.optFDartStyle0
        FDartStyleBtns(1) = frmSheaths.optFDartStyle1
        FDartStyleBtns(2) = frmSheaths.optFDartStyle2

        BDartStyleBtns(0) = frmSheaths.optBDartStyle0
        BDartStyleBtns(1) = frmSheaths.optBDartStyle1
        BDartStyleBtns(2) = frmSheaths.optBDartStyle2

        ' Styleline buttons fill indexes 1 to 4.
        StylelineBtns(1) = frmSheaths.optStyleline1
        StylelineBtns(2) = frmSheaths.optStyleline2
        StylelineBtns(3) = frmSheaths.optStyleline3
        StylelineBtns(4) = frmSheaths.optStyleline4

        ' Collar buttons occupy indexes 0 to 43, which is 44 contiguous entries. This is one of
        ' the largest groups, so the target must accept index 43.
        CollarBtns(0) = frmSheaths.optCollar0
        CollarBtns(1) = frmSheaths.optCollar1
        CollarBtns(2) = frmSheaths.optCollar2
        CollarBtns(3) = frmSheaths.optCollar3
        CollarBtns(4) = frmSheaths.optCollar4
        CollarBtns(5) = frmSheaths.optCollar5
        CollarBtns(6) = frmSheaths.optCollar6
        CollarBtns(7) = frmSheaths.optCollar7
        CollarBtns(8) = frmSheaths.optCollar8
        CollarBtns(9) = frmSheaths.optCollar9
        CollarBtns(10) = frmSheaths.optCollar10
        CollarBtns(11) = frmSheaths.optCollar11
        CollarBtns(12) = frmSheaths.optCollar12
        CollarBtns(13) = frmSheaths.optCollar13
        CollarBtns(14) = frmSheaths.optCollar14
        CollarBtns(15) = frmSheaths.optCollar15
        CollarBtns(16) = frmSheaths.optCollar16
        CollarBtns(17) = frmSheaths.optCollar17
        CollarBtns(18) = frmSheaths.optCollar18
        CollarBtns(19) = frmSheaths.optCollar19
        CollarBtns(20) = frmSheaths.optCollar20
        CollarBtns(21) = frmSheaths.optCollar21
        CollarBtns(22) = frmSheaths.optCollar22
        CollarBtns(23) = frmSheaths.optCollar23
        CollarBtns(24) = frmSheaths.optCollar24
        CollarBtns(25) = frmSheaths.optCollar25
        CollarBtns(26) = frmSheaths.optCollar26
        CollarBtns(27) = frmSheaths.optCollar27
        CollarBtns(28) = frmSheaths.optCollar28
        CollarBtns(29) = frmSheaths.optCollar29
        CollarBtns(30) = frmSheaths.optCollar30
        CollarBtns(31) = frmSheaths.optCollar31
        CollarBtns(32) = frmSheaths.optCollar32
        CollarBtns(33) = frmSheaths.optCollar33
        CollarBtns(34) = frmSheaths.optCollar34
        CollarBtns(35) = frmSheaths.optCollar35
        CollarBtns(36) = frmSheaths.optCollar36
        CollarBtns(37) = frmSheaths.optCollar37
        CollarBtns(38) = frmSheaths.optCollar38
        CollarBtns(39) = frmSheaths.optCollar39
        CollarBtns(40) = frmSheaths.optCollar40
        CollarBtns(41) = frmSheaths.optCollar41
        CollarBtns(42) = frmSheaths.optCollar42
        CollarBtns(43) = frmSheaths.optCollar43

        ' The lapel shape and lapel groups are 1-based, with two and three entries.
        LapelShapeBtns(1) = frmSheaths.optLapelShape1
        LapelShapeBtns(2) = frmSheaths.optLapelShape2

        LapelBtns(1) = frmSheaths.optLapel1
        LapelBtns(2) = frmSheaths.optLapel2
        LapelBtns(3) = frmSheaths.optLapel3

        ' The collar band check box and its two size dropdowns are copied singly rather than
        ' indexed.
        chkCollarBand = frmSheaths.chkCollarBand
        cmbCollarBandWidth = frmSheaths.cmbCollarBandWidth
        cmbCollarBandHeight = frmSheaths.cmbCollarBandHeight

        ' The shared name differs from the form's names here: CollarStyleBtns is filled from the
        ' optCollarLine controls, indexes 1 to 3.
        CollarStyleBtns(1) = frmSheaths.optCollarLine1
        CollarStyleBtns(2) = frmSheaths.optCollarLine2
        CollarStyleBtns(3) = frmSheaths.optCollarLine3

        ' Shawl buttons fill indexes 1 to 4 and shawl notch buttons fill 1 to 3. These are
        ' separate arrays from the plain notch group that follows.
        CollarShawlBtns(1) = frmSheaths.optShawl1
        CollarShawlBtns(2) = frmSheaths.optShawl2
        CollarShawlBtns(3) = frmSheaths.optShawl3
        CollarShawlBtns(4) = frmSheaths.optShawl4

        CollarShawlNotchBtns(1) = frmSheaths.optShawlNotchType1
        CollarShawlNotchBtns(2) = frmSheaths.optShawlNotchType2
        CollarShawlNotchBtns(3) = frmSheaths.optShawlNotchType3

        ' Notch type buttons fill indexes 1 and 2, and roll type buttons fill 1 to 4.
        CollarNotchBtns(1) = frmSheaths.optNotchType1
        CollarNotchBtns(2) = frmSheaths.optNotchType2

        CollarRollBtns(1) = frmSheaths.optRollType1
        CollarRollBtns(2) = frmSheaths.optRollType2
        CollarRollBtns(3) = frmSheaths.optRollType3
        CollarRollBtns(4) = frmSheaths.optRollType4

        ' Sleeve buttons occupy indexes 0 to 47, which is 48 entries and the highest index written
        ' in this routine. The target must accept index 47.
        SleeveBtns(0) = frmSheaths.optSleeve0
        SleeveBtns(1) = frmSheaths.optSleeve1
        SleeveBtns(2) = frmSheaths.optSleeve2
        SleeveBtns(3) = frmSheaths.optSleeve3
        SleeveBtns(4) = frmSheaths.optSleeve4
        SleeveBtns(5) = frmSheaths.optSleeve5
        SleeveBtns(6) = frmSheaths.optSleeve6
        SleeveBtns(7) = frmSheaths.optSleeve7
        SleeveBtns(8) = frmSheaths.optSleeve8
        SleeveBtns(9) = frmSheaths.optSleeve9
        SleeveBtns(10) = frmSheaths.optSleeve10
        SleeveBtns(11) = frmSheaths.optSleeve11
        SleeveBtns(12) = frmSheaths.optSleeve12
        SleeveBtns(13) = frmSheaths.optSleeve13
        SleeveBtns(14) = frmSheaths.optSleeve14
        SleeveBtns(15) = frmSheaths.optSleeve15
        SleeveBtns(16) = frmSheaths.optSleeve16
        SleeveBtns(17) = frmSheaths.optSleeve17
        SleeveBtns(18) = frmSheaths.optSleeve18
        SleeveBtns(19) = frmSheaths.optSleeve19
        SleeveBtns(20) = frmSheaths.optSleeve20
        SleeveBtns(21) = frmSheaths.optSleeve21
        SleeveBtns(22) = frmSheaths.optSleeve22
        SleeveBtns(23) = frmSheaths.optSleeve23
        SleeveBtns(24) = frmSheaths.optSleeve24
        SleeveBtns(25) = frmSheaths.optSleeve25
        SleeveBtns(26) = frmSheaths.optSleeve26
        SleeveBtns(27) = frmSheaths.optSleeve27
        SleeveBtns(28) = frmSheaths.optSleeve28
        SleeveBtns(29) = frmSheaths.optSleeve29
        SleeveBtns(30) = frmSheaths.optSleeve30
        SleeveBtns(31) = frmSheaths.optSleeve31
        SleeveBtns(32) = frmSheaths.optSleeve32
        SleeveBtns(33) = frmSheaths.optSleeve33
        SleeveBtns(34) = frmSheaths.optSleeve34
        SleeveBtns(35) = frmSheaths.optSleeve35
        SleeveBtns(36) = frmSheaths.optSleeve36
        SleeveBtns(37) = frmSheaths.optSleeve37
        SleeveBtns(38) = frmSheaths.optSleeve38
        SleeveBtns(39) = frmSheaths.optSleeve39
        SleeveBtns(40) = frmSheaths.optSleeve40
        SleeveBtns(41) = frmSheaths.optSleeve41
        SleeveBtns(42) = frmSheaths.optSleeve42
        SleeveBtns(43) = frmSheaths.optSleeve43
        SleeveBtns(44) = frmSheaths.optSleeve44
        SleeveBtns(45) = frmSheaths.optSleeve45
        SleeveBtns(46) = frmSheaths.optSleeve46
        SleeveBtns(47) = frmSheaths.optSleeve47

        ' The three sleeve cap command buttons are copied singly under their form names.
        cmdCapReset = frmSheaths.cmdCapReset
        cmdCapDown = frmSheaths.cmdCapDown
        cmdCapUp = frmSheaths.cmdCapUp

        ' The shared name SleeveSeamBtns is filled from the form's optUnderarmSeam controls,
        ' indexes 1 to 6.
        SleeveSeamBtns(1) = frmSheaths.optUnderarmSeam1
        SleeveSeamBtns(2) = frmSheaths.optUnderarmSeam2
        SleeveSeamBtns(3) = frmSheaths.optUnderarmSeam3
        SleeveSeamBtns(4) = frmSheaths.optUnderarmSeam4
        SleeveSeamBtns(5) = frmSheaths.optUnderarmSeam5
        SleeveSeamBtns(6) = frmSheaths.optUnderarmSeam6

        ' Sleeve hem shape buttons fill indexes 1 to 8, and sleeve length buttons (from the
        ' optSlvLength controls) fill 1 to 4.
        SleeveHemShapeBtns(1) = frmSheaths.optSleeveHemShape1
        SleeveHemShapeBtns(2) = frmSheaths.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmSheaths.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmSheaths.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmSheaths.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmSheaths.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmSheaths.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmSheaths.optSleeveHemShape8

        SleeveLengthBtns(1) = frmSheaths.optSlvLength1
        SleeveLengthBtns(2) = frmSheaths.optSlvLength2
        SleeveLengthBtns(3) = frmSheaths.optSlvLength3
        SleeveLengthBtns(4) = frmSheaths.optSlvLength4

        ' Cuff buttons occupy indexes 0 to 19, which is 20 entries, and are taken from the
        ' optSlvCuff controls.
        SleeveCuffBtns(0) = frmSheaths.optSlvCuff0
        SleeveCuffBtns(1) = frmSheaths.optSlvCuff1
        SleeveCuffBtns(2) = frmSheaths.optSlvCuff2
        SleeveCuffBtns(3) = frmSheaths.optSlvCuff3
        SleeveCuffBtns(4) = frmSheaths.optSlvCuff4
        SleeveCuffBtns(5) = frmSheaths.optSlvCuff5
        SleeveCuffBtns(6) = frmSheaths.optSlvCuff6
        SleeveCuffBtns(7) = frmSheaths.optSlvCuff7
        SleeveCuffBtns(8) = frmSheaths.optSlvCuff8
        SleeveCuffBtns(9) = frmSheaths.optSlvCuff9
        SleeveCuffBtns(10) = frmSheaths.optSlvCuff10
        SleeveCuffBtns(11) = frmSheaths.optSlvCuff11
        SleeveCuffBtns(12) = frmSheaths.optSlvCuff12
        SleeveCuffBtns(13) = frmSheaths.optSlvCuff13
        SleeveCuffBtns(14) = frmSheaths.optSlvCuff14
        SleeveCuffBtns(15) = frmSheaths.optSlvCuff15
        SleeveCuffBtns(16) = frmSheaths.optSlvCuff16
        SleeveCuffBtns(17) = frmSheaths.optSlvCuff17
        SleeveCuffBtns(18) = frmSheaths.optSlvCuff18
        SleeveCuffBtns(19) = frmSheaths.optSlvCuff19

        ' The raglan and sleeve godet groups are 1-based with three entries each.
        SleeveRaglanBtns(1) = frmSheaths.optRaglan1
        SleeveRaglanBtns(2) = frmSheaths.optRaglan2
        SleeveRaglanBtns(3) = frmSheaths.optRaglan3

        SleeveGodetBtns(1) = frmSheaths.optSleeveGodet1
        SleeveGodetBtns(2) = frmSheaths.optSleeveGodet2
        SleeveGodetBtns(3) = frmSheaths.optSleeveGodet3

        ' Placket buttons are 0-based, with indexes 0 to 2.
        SleevePlacketBtns(0) = frmSheaths.optPlacket0
        SleevePlacketBtns(1) = frmSheaths.optPlacket1
        SleevePlacketBtns(2) = frmSheaths.optPlacket2

        ' The shared name chkDetachableSleeve takes the form's chkDetachable. The other two check
        ' boxes keep their form names.
        chkSleeveGusset = frmSheaths.chkSleeveGusset
        chkDetachableSleeve = frmSheaths.chkDetachable
        chkShoulderPlacket = frmSheaths.chkShoulderPlacket

        ' Pocket option buttons occupy indexes 0 to 11, which is 12 entries. This group is
        ' separate from the cmbPocket dropdown array below.
        LPockets(0) = frmSheaths.optLPocket0
        LPockets(1) = frmSheaths.optLPocket1
        LPockets(2) = frmSheaths.optLPocket2
        LPockets(3) = frmSheaths.optLPocket3
        LPockets(4) = frmSheaths.optLPocket4
        LPockets(5) = frmSheaths.optLPocket5
        LPockets(6) = frmSheaths.optLPocket6
        LPockets(7) = frmSheaths.optLPocket7
        LPockets(8) = frmSheaths.optLPocket8
        LPockets(9) = frmSheaths.optLPocket9
        LPockets(10) = frmSheaths.optLPocket10
        LPockets(11) = frmSheaths.optLPocket11

        ' The front and back waist pleat check boxes are copied singly.
        chkFWaistPleats = frmSheaths.chkFWaistPleats
        chkBWaistPleats = frmSheaths.chkBWaistPleats

        ' Front and back torso dart buttons are both 0-based with five entries (0 to 4), so one
        ' loop bound serves both.
        FTorsoDartBtns(0) = frmSheaths.optFTorsoDarts0
        FTorsoDartBtns(1) = frmSheaths.optFTorsoDarts1
        FTorsoDartBtns(2) = frmSheaths.optFTorsoDarts2
        FTorsoDartBtns(3) = frmSheaths.optFTorsoDarts3
        FTorsoDartBtns(4) = frmSheaths.optFTorsoDarts4

        BTorsoDartBtns(0) = frmSheaths.optBTorsoDarts0
        BTorsoDartBtns(1) = frmSheaths.optBTorsoDarts1
        BTorsoDartBtns(2) = frmSheaths.optBTorsoDarts2
        BTorsoDartBtns(3) = frmSheaths.optBTorsoDarts3
        BTorsoDartBtns(4) = frmSheaths.optBTorsoDarts4

        ' Hem buttons occupy indexes 0 to 9 (10 entries), while the hem shape buttons that follow
        ' occupy 1 to 10. The same count is shifted by one, so an index taken from one group
        ' cannot be reused on the other.
        HemBtns(0) = frmSheaths.optHem0
        HemBtns(1) = frmSheaths.optHem1
        HemBtns(2) = frmSheaths.optHem2
        HemBtns(3) = frmSheaths.optHem3
        HemBtns(4) = frmSheaths.optHem4
        HemBtns(5) = frmSheaths.optHem5
        HemBtns(6) = frmSheaths.optHem6
        HemBtns(7) = frmSheaths.optHem7
        HemBtns(8) = frmSheaths.optHem8
        HemBtns(9) = frmSheaths.optHem9

        HemShapeBtns(1) = frmSheaths.optHemShape1
        HemShapeBtns(2) = frmSheaths.optHemShape2
        HemShapeBtns(3) = frmSheaths.optHemShape3
        HemShapeBtns(4) = frmSheaths.optHemShape4
        HemShapeBtns(5) = frmSheaths.optHemShape5
        HemShapeBtns(6) = frmSheaths.optHemShape6
        HemShapeBtns(7) = frmSheaths.optHemShape7
        HemShapeBtns(8) = frmSheaths.optHemShape8
        HemShapeBtns(9) = frmSheaths.optHemShape9
        HemShapeBtns(10) = frmSheaths.optHemShape10

        ' Train style buttons are 0-based (0 to 2), while train waist and train hem buttons are
        ' 1-based (1 to 3).
        TrainStyleBtns(0) = frmSheaths.optTrain0
        TrainStyleBtns(1) = frmSheaths.optTrain1
        TrainStyleBtns(2) = frmSheaths.optTrain2

        TrainWaistBtns(1) = frmSheaths.optTrainWaist1
        TrainWaistBtns(2) = frmSheaths.optTrainWaist2
        TrainWaistBtns(3) = frmSheaths.optTrainWaist3

        TrainHemBtns(1) = frmSheaths.optTrainHem1
        TrainHemBtns(2) = frmSheaths.optTrainHem2
        TrainHemBtns(3) = frmSheaths.optTrainHem3

        ' Godet style buttons fill indexes 1 to 3.
        GodetStyleBtns(1) = frmSheaths.optGodetStyle1
        GodetStyleBtns(2) = frmSheaths.optGodetStyle2
        GodetStyleBtns(3) = frmSheaths.optGodetStyle3

        ' Sheath length buttons fill indexes 1 to 6.
        SheathLengthBtns(1) = frmSheaths.optSheathLength1
        SheathLengthBtns(2) = frmSheaths.optSheathLength2
        SheathLengthBtns(3) = frmSheaths.optSheathLength3
        SheathLengthBtns(4) = frmSheaths.optSheathLength4
        SheathLengthBtns(5) = frmSheaths.optSheathLength5
        SheathLengthBtns(6) = frmSheaths.optSheathLength6

        ' The neckline up/down and left/right controls, together with the neckline reset buttons,
        ' are copied singly for front and back.
        seBNeckUpDown = frmSheaths.seBNeckUpDown
        seBNeckLeftRight = frmSheaths.seBNeckLeftRight
        seFNeckUpDown = frmSheaths.seFNeckUpDown
        seFNeckLeftRight = frmSheaths.seFNeckLeftRight

        btnFNeckReset = frmSheaths.btnFNeckReset
        btnBNeckReset = frmSheaths.btnBNeckReset

        ' The armhole position controls and their reset buttons follow the same front/back pattern
        ' as the neckline controls above.
        seBArmUpDown = frmSheaths.seBArmUpDown
        seBArmLeftRight = frmSheaths.seBArmLeftRight
        seFArmUpDown = frmSheaths.seFArmUpDown
        seFArmLeftRight = frmSheaths.seFArmLeftRight


        btnFArmReset = frmSheaths.btnFArmReset
        btnBArmReset = frmSheaths.btnBArmReset

        ' The cap ease label is copied so that shared code can update its text on this form.
        lblCapEase = frmSheaths.lblCapEase

        ' The front and back dart position dropdowns are copied singly and are separate from the
        ' dart button arrays.
        cmbFDartPosition = frmSheaths.cmbFDartPosition
        cmbBDartPosition = frmSheaths.cmbBDartPosition

        ' The pocket dropdowns fill indexes 1 to 8, and slot 0 is not written. Each index pairs
        ' with the width and height entries of the same number below.
        cmbPocket(1) = frmSheaths.cmbPocket1
        cmbPocket(2) = frmSheaths.cmbPocket2
        cmbPocket(3) = frmSheaths.cmbPocket3
        cmbPocket(4) = frmSheaths.cmbPocket4
        cmbPocket(5) = frmSheaths.cmbPocket5
        cmbPocket(6) = frmSheaths.cmbPocket6
        cmbPocket(7) = frmSheaths.cmbPocket7
        cmbPocket(8) = frmSheaths.cmbPocket8

        ' Width and height are written in pairs per pocket, so cmbPocketWidth(n) and
        ' cmbPocketHeight(n) belong to the same pocket as cmbPocket(n). For example, n = 3 links
        ' the form's cmbPocket3, cmbPktWidth3 and cmbPktHeight3. The shared names spell out
        ' "Pocket" where the form uses "Pkt".
        cmbPocketWidth(1) = frmSheaths.cmbPktWidth1
        cmbPocketHeight(1) = frmSheaths.cmbPktHeight1
        cmbPocketWidth(2) = frmSheaths.cmbPktWidth2
        cmbPocketHeight(2) = frmSheaths.cmbPktHeight2
        cmbPocketWidth(3) = frmSheaths.cmbPktWidth3
        cmbPocketHeight(3) = frmSheaths.cmbPktHeight3
        cmbPocketWidth(4) = frmSheaths.cmbPktWidth4
        cmbPocketHeight(4) = frmSheaths.cmbPktHeight4
        cmbPocketWidth(5) = frmSheaths.cmbPktWidth5
        cmbPocketHeight(5) = frmSheaths.cmbPktHeight5
        cmbPocketWidth(6) = frmSheaths.cmbPktWidth6
        cmbPocketHeight(6) = frmSheaths.cmbPktHeight6
        cmbPocketWidth(7) = frmSheaths.cmbPktWidth7
        cmbPocketHeight(7) = frmSheaths.cmbPktHeight7
        cmbPocketWidth(8) = frmSheaths.cmbPktWidth8
        cmbPocketHeight(8) = frmSheaths.cmbPktHeight8

    End Sub
End Module
