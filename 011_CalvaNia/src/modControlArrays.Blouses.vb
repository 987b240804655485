' Binds the module's shared control variables and control arrays to the individual controls of
' frmBlouses, so that any code working through these variables and arrays reaches the blouse
' form's controls. The single routine does nothing but assignment. Plain variables each take one
' form member, and indexed arrays take numbered option controls and combo boxes into slots that
' match the number at the end of the member's name. Nothing here creates, sizes or checks
' anything, so every array must already be dimensioned up to the highest index used on it. Several
' arrays start at 0 and others at 1, and some skip numbers, so the arrays are not all filled the
' same way.
Partial Module modControlArrays
    ''' <summary>
    ''' Runs as one straight sequence of independent assignments with no branching, so the order
    ''' between them carries no meaning. If one assignment throws, for example because an array's
    ''' upper bound is below the index used, every assignment after it is skipped and the shared
    ''' state is left only partly bound. Calling it again rebinds the same variables and slots to
    ''' the same members. Reassigning a member of frmBlouses afterwards is not seen here until this
    ''' routine runs again.
    ''' </summary>
    Friend Sub LoadBlouseControlArrays()
        ' Each plain variable takes the frmBlouses member of the same name unless noted below.
        ' Where the two names differ, a text search for the variable name will not lead to the
        ' form member.
        tbHome = frmBlouses.tbHome
        tbCharts = frmBlouses.tbCharts
        tbDefaults = frmBlouses.tbDefaults
        tbSave = frmBlouses.tbSave
        tbPrint = frmBlouses.tbPrint
        tbSloper = frmBlouses.tbSloper
        tbHelp = frmBlouses.tbHelp
        tbZoomAll = frmBlouses.tbZoomAll
        tbZoomWin = frmBlouses.tbZoomWin
        tbFullScreen = frmBlouses.tbFullScreen
        tbEase = frmBlouses.tbEase
        tbDecimal = frmBlouses.tbDecimal
        ' These three are separate variables rather than an array, so code that works on all of
        ' them has to name each one.
        CAD1 = frmBlouses.CAD1
        CAD2 = frmBlouses.CAD2
        CAD3 = frmBlouses.CAD3
        ' The variable names drop the middle "Pic" of the form members: picStyleFront takes
        ' picStylePicFront and picStyleBack takes picStylePicBack.
        picStyleFront = frmBlouses.picStylePicFront
        picStyleBack = frmBlouses.picStylePicBack
        webSummary = frmBlouses.webSummary
        webDimensions = frmBlouses.webDimensions

        ' From here the cmb variables take the form's measurement and option combo boxes. Most
        ' names match the form member exactly, and the exceptions are noted where they occur.
        cmbBraSize = frmBlouses.cmbBraSize
        cmbTummyAdj = frmBlouses.cmbTummyAdj
        cmbFNeckDepth = frmBlouses.cmbFNeckDepth
        cmbBNeckDepth = frmBlouses.cmbBNeckDepth
        cmbNeckPoint = frmBlouses.cmbNeckPoint
        cmbNeckWidth = frmBlouses.cmbNeckWidth
        cmbNeckSplit = frmBlouses.cmbNeckSplit
        cmbButton = frmBlouses.cmbButton
        cmbRaiseWaistline = frmBlouses.cmbRaiseWaistline
        cmbKickPleat = frmBlouses.cmbKickPleat
        cmbBeltWidth = frmBlouses.cmbBeltWidth
        cmbSideDartPos = frmBlouses.cmbSideDartPos
        cmbShoulderDartPos = frmBlouses.cmbShoulderDartPos
        cmbBShoulderDartLen = frmBlouses.cmbBShoulderDartLen
        cmbFLDartLength = frmBlouses.cmbFLDartLength
        cmbBLDartLength = frmBlouses.cmbBLDartLength
        cmbFUDartLength = frmBlouses.cmbFUDartLength
        cmbBUDartLength = frmBlouses.cmbBUDartLength
        ' The names differ here: cmbBTorsoDartPosition takes the member cmbBTorsoDartPos.
        cmbBTorsoDartPosition = frmBlouses.cmbBTorsoDartPos
        cmbSideArmPoint = frmBlouses.cmbSideArmPoint
        cmbSideWaistPoint = frmBlouses.cmbSideWaistPoint
        cmbSideHipPoint = frmBlouses.cmbSideHipPoint
        cmbShoulderHeight = frmBlouses.cmbShoulderHeight
        cmbShoulderLength = frmBlouses.cmbShoulderLength
        cmbShoulderPoint = frmBlouses.cmbShoulderPoint
        cmbArmhole = frmBlouses.cmbArmhole
        cmbDartOverride = frmBlouses.cmbDartOverride
        cmbDartPtVert = frmBlouses.cmbDartPtVert
        cmbDartPtHorz = frmBlouses.cmbDartPtHorz
        cmbPleatWidth = frmBlouses.cmbPleatWidth

        cmbFYokeDepth = frmBlouses.cmbFYokeDepth
        cmbBYokeDepth = frmBlouses.cmbBYokeDepth
        cmbLength = frmBlouses.cmbLength
        cmbHipDepth = frmBlouses.cmbHipDepth
        ' These single pocket combo boxes are separate from the per-pocket cmbPocketWidth and
        ' cmbPocketHeight arrays bound at the end of the routine.
        cmbLPocketWidth = frmBlouses.cmbLPocketWidth
        cmbLPocketHeight = frmBlouses.cmbLPocketHeight
        cmbPktDepth = frmBlouses.cmbPktDepth
        cmbPktOpen = frmBlouses.cmbPktOpen
        cmbPktBag = frmBlouses.cmbPktBag
        ' The names differ here: cmbSleeveHemCir takes cmbSleeveHem. cmbSleeveHemWidth, a few
        ' lines down, is a separate member bound to its own variable.
        cmbSleeveHemCir = frmBlouses.cmbSleeveHem
        cmbSleeveCuffWidth = frmBlouses.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmBlouses.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmBlouses.cmbSleeveCapHeight
        cmbSleeveLength = frmBlouses.cmbSleeveLength
        cmbSleeveHemWidth = frmBlouses.cmbSleeveHemWidth
        cmbSleeveGathers = frmBlouses.cmbSleeveGathers
        cmbSleeveFlare = frmBlouses.cmbSleeveFlare
        cmbSleeveElbowCir = frmBlouses.cmbSleeveElbowCir
        cmbSleeveElbowDepth = frmBlouses.cmbSleeveElbowDepth
        cmbSleevePleatWidth = frmBlouses.cmbSleevePleatWidth

        cmbCollar = frmBlouses.cmbCollar
        cmbCollarPoints = frmBlouses.cmbCollarPoints
        cmbCollarSpread = frmBlouses.cmbCollarSpread
        cmbNotchWidth = frmBlouses.cmbNotchWidth
        cmbNotchDepth = frmBlouses.cmbNotchDepth
        cmbNotchPoint = frmBlouses.cmbNotchPoint
        cmbLapelAngle = frmBlouses.cmbLapelAngle
        cmbLapelWidth = frmBlouses.cmbLapelWidth
        cmbPeakDepth = frmBlouses.cmbPeakDepth
        cmbNotchAngle = frmBlouses.cmbNotchAngle
        cmbCfExtension = frmBlouses.cmbCfExtension
        cmbCbExtension = frmBlouses.cmbCbExtension
        ' Check boxes are bound among the combo boxes here. The third line of this run of check
        ' boxes maps chkSfBoxPleat to the member chkSFPleat, whose name differs in more than
        ' letter case.
        chkCfBoxPleat = frmBlouses.chkCfBoxPleat
        chkCbBoxPleat = frmBlouses.chkCbBoxPleat
        chkFKickPleat = frmBlouses.chkFKickPleat
        chkBKickPleat = frmBlouses.chkBKickPleat
        chkSfBoxPleat = frmBlouses.chkSFPleat
        cmbFlare = frmBlouses.cmbFlare
        cmbFlareDepth = frmBlouses.cmbFlareDepth

        cmbGodetHeight = frmBlouses.cmbGodetHeight
        cmbGodetWidth = frmBlouses.cmbGodetWidth
        cmbRuffleWidth = frmBlouses.cmbRuffleWidth
        cmbRuffleGathers = frmBlouses.cmbRuffleGathers
        cmbFHemDepth = frmBlouses.cmbFHemDepth
        cmbChestEase = frmBlouses.cmbChestEase
        cmbWaistEase = frmBlouses.cmbWaistEase
        cmbHipEase = frmBlouses.cmbHipEase
        cmbSeams = frmBlouses.cmbSeams
        cmbFacings = frmBlouses.cmbFacings
        ' The names differ here: cmbHemWidth takes cmbHem.
        cmbHemWidth = frmBlouses.cmbHem

        ' Slots 1 through 36 each take the option whose name ends in the same number. Slot 0 is
        ' not touched here, so a loop starting at the array's lower bound would read an entry this
        ' routine never set.
        StyleBtns(1) = frmBlouses.optStyle1
        StyleBtns(2) = frmBlouses.optStyle2
        StyleBtns(3) = frmBlouses.optStyle3
        StyleBtns(4) = frmBlouses.optStyle4
        StyleBtns(5) = frmBlouses.optStyle5
        StyleBtns(6) = frmBlouses.optStyle6
        StyleBtns(7) = frmBlouses.optStyle7
        StyleBtns(8) = frmBlouses.optStyle8
        StyleBtns(9) = frmBlouses.optStyle9
        StyleBtns(10) = frmBlouses.optStyle10
        StyleBtns(11) = frmBlouses.optStyle11
        StyleBtns(12) = frmBlouses.optStyle12
        StyleBtns(13) = frmBlouses.optStyle13
        StyleBtns(14) = frmBlouses.optStyle14
        StyleBtns(15) = frmBlouses.optStyle15
        StyleBtns(16) = frmBlouses.optStyle16
        StyleBtns(17) = frmBlouses.optStyle17
        StyleBtns(18) = frmBlouses.optStyle18
        StyleBtns(19) = frmBlouses.optStyle19
        StyleBtns(20) = frmBlouses.optStyle20
        StyleBtns(21) = frmBlouses.optStyle21
        StyleBtns(22) = frmBlouses.optStyle22
        StyleBtns(23) = frmBlouses.optStyle23
        StyleBtns(24) = frmBlouses.optStyle24
        StyleBtns(25) = frmBlouses.optStyle25
        StyleBtns(26) = frmBlouses.optStyle26
        StyleBtns(27) = frmBlouses.optStyle27
        StyleBtns(28) = frmBlouses.optStyle28
        StyleBtns(29) = frmBlouses.optStyle29
        StyleBtns(30) = frmBlouses.optStyle30
        StyleBtns(31) = frmBlouses.optStyle31
        StyleBtns(32) = frmBlouses.optStyle32
        StyleBtns(33) = frmBlouses.optStyle33
        StyleBtns(34) = frmBlouses.optStyle34
        StyleBtns(35) = frmBlouses.optStyle35
        StyleBtns(36) = frmBlouses.optStyle36

        ' The numbers run 1 to 30 and then 33 to 35, so slots 31 and 32 are not assigned. For
        ' example, a loop For i = 1 To 35 over this array would meet two entries this routine
        ' never set. The array must still reach index 35.
        FNeckBtns(1) = frmBlouses.optFNeck1
        FNeckBtns(2) = frmBlouses.optFNeck2
        FNeckBtns(3) = frmBlouses.optFNeck3
        FNeckBtns(4) = frmBlouses.optFNeck4
        FNeckBtns(5) = frmBlouses.optFNeck5
        FNeckBtns(6) = frmBlouses.optFNeck6
        FNeckBtns(7) = frmBlouses.optFNeck7
        FNeckBtns(8) = frmBlouses.optFNeck8
        FNeckBtns(9) = frmBlouses.optFNeck9
        FNeckBtns(10) = frmBlouses.optFNeck10
        FNeckBtns(11) = frmBlouses.optFNeck11
        FNeckBtns(12) = frmBlouses.optFNeck12
        FNeckBtns(13) = frmBlouses.optFNeck13
        FNeckBtns(14) = frmBlouses.optFNeck14
        FNeckBtns(15) = frmBlouses.optFNeck15
        FNeckBtns(16) = frmBlouses.optFNeck16
        FNeckBtns(17) = frmBlouses.optFNeck17
        FNeckBtns(18) = frmBlouses.optFNeck18
        FNeckBtns(19) = frmBlouses.optFNeck19
        FNeckBtns(20) = frmBlouses.optFNeck20
        FNeckBtns(21) = frmBlouses.optFNeck21
        FNeckBtns(22) = frmBlouses.optFNeck22
        FNeckBtns(23) = frmBlouses.optFNeck23
        FNeckBtns(24) = frmBlouses.optFNeck24
        FNeckBtns(25) = frmBlouses.optFNeck25
        FNeckBtns(26) = frmBlouses.optFNeck26
        FNeckBtns(27) = frmBlouses.optFNeck27
        FNeckBtns(28) = frmBlouses.optFNeck28
        FNeckBtns(29) = frmBlouses.optFNeck29
        FNeckBtns(30) = frmBlouses.optFNeck30
        FNeckBtns(33) = frmBlouses.optFNeck33
        FNeckBtns(34) = frmBlouses.optFNeck34
        FNeckBtns(35) = frmBlouses.optFNeck35

        ' Slots 1 to 9 and slot 14 are bound, and 10 to 13 are left unassigned. The array needs an
        ' upper bound of at least 14 even though only ten slots are filled.
        BNeckBtns(1) = frmBlouses.optBNeck1
        BNeckBtns(2) = frmBlouses.optBNeck2
        BNeckBtns(3) = frmBlouses.optBNeck3
        BNeckBtns(4) = frmBlouses.optBNeck4
        BNeckBtns(5) = frmBlouses.optBNeck5
        BNeckBtns(6) = frmBlouses.optBNeck6
        BNeckBtns(7) = frmBlouses.optBNeck7
        BNeckBtns(8) = frmBlouses.optBNeck8
        BNeckBtns(9) = frmBlouses.optBNeck9
        BNeckBtns(14) = frmBlouses.optBNeck14

        ' This array starts at 0, unlike the style and neck arrays above. It fills 0 to 8 and then
        ' jumps to 15, leaving 9 to 14 unassigned.
        UClosureBtns(0) = frmBlouses.optClosure0
        UClosureBtns(1) = frmBlouses.optClosure1
        UClosureBtns(2) = frmBlouses.optClosure2
        UClosureBtns(3) = frmBlouses.optClosure3
        UClosureBtns(4) = frmBlouses.optClosure4
        UClosureBtns(5) = frmBlouses.optClosure5
        UClosureBtns(6) = frmBlouses.optClosure6
        UClosureBtns(7) = frmBlouses.optClosure7
        UClosureBtns(8) = frmBlouses.optClosure8
        UClosureBtns(15) = frmBlouses.optClosure15

        ' The back closure array fills only slots 0 to 4, so an index taken from the upper closure
        ' array above is not valid here beyond 4.
        BClosureBtns(0) = frmBlouses.optBClosure0
        BClosureBtns(1) = frmBlouses.optBClosure1
        BClosureBtns(2) = frmBlouses.optBClosure2
        BClosureBtns(3) = frmBlouses.optBClosure3
        BClosureBtns(4) = frmBlouses.optBClosure4

        ' The front dart array fills 0 to 16 without gaps, which is 17 entries.
        UFDartBtns(0) = frmBlouses.optFDarts0
        UFDartBtns(1) = frmBlouses.optFDarts1
        UFDartBtns(2) = frmBlouses.optFDarts2
        UFDartBtns(3) = frmBlouses.optFDarts3
        UFDartBtns(4) = frmBlouses.optFDarts4
        UFDartBtns(5) = frmBlouses.optFDarts5
        UFDartBtns(6) = frmBlouses.optFDarts6
        UFDartBtns(7) = frmBlouses.optFDarts7
        UFDartBtns(8) = frmBlouses.optFDarts8
        UFDartBtns(9) = frmBlouses.optFDarts9
        UFDartBtns(10) = frmBlouses.optFDarts10
        UFDartBtns(11) = frmBlouses.optFDarts11
        UFDartBtns(12) = frmBlouses.optFDarts12
        UFDartBtns(13) = frmBlouses.optFDarts13
        UFDartBtns(14) = frmBlouses.optFDarts14
        UFDartBtns(15) = frmBlouses.optFDarts15
        UFDartBtns(16) = frmBlouses.optFDarts16

        ' The back dart array fills only 0 to 9, fewer than the front array's 0 to 16. An index
        ' valid for the front darts, such as 12, has no back counterpart.
        UBDartBtns(0) = frmBlouses.optBDarts0
        UBDartBtns(1) = frmBlouses.optBDarts1
        UBDartBtns(2) = frmBlouses.optBDarts2
        UBDartBtns(3) = frmBlouses.optBDarts3
        UBDartBtns(4) = frmBlouses.optBDarts4
        UBDartBtns(5) = frmBlouses.optBDarts5
        UBDartBtns(6) = frmBlouses.optBDarts6
        UBDartBtns(7) = frmBlouses.optBDarts7
        UBDartBtns(8) = frmBlouses.optBDarts8
        UBDartBtns(9) = frmBlouses.optBDarts9

        ' These arrays are 1-based: slots 1 to 3 here and 1 to 5 in the seam array below. Index 0
        ' is left unassigned in both.
        YokeStyleBtns(1) = frmBlouses.optYokeStyle1
        YokeStyleBtns(2) = frmBlouses.optYokeStyle2
        YokeStyleBtns(3) = frmBlouses.optYokeStyle3

        YokeSeamBtns(1) = frmBlouses.optYokeSeam1
        YokeSeamBtns(2) = frmBlouses.optYokeSeam2
        YokeSeamBtns(3) = frmBlouses.optYokeSeam3
        YokeSeamBtns(4) = frmBlouses.optYokeSeam4
        YokeSeamBtns(5) = frmBlouses.optYokeSeam5

        ' Single check box and combo box bindings sit between the yoke and hem arrays. They are
        ' not part of either array.
        chkFYoke = frmBlouses.chkFYoke
        chkBYoke = frmBlouses.chkBYoke
        cmbYokeGathers = frmBlouses.cmbYokeGathers

        ' Both arrays fill slots 1 to 3 only.
        HemSweepBtns(1) = frmBlouses.optHemSweep1
        HemSweepBtns(2) = frmBlouses.optHemSweep2
        HemSweepBtns(3) = frmBlouses.optHemSweep3

        WaistFitBtns(1) = frmBlouses.optWaistFit1
        WaistFitBtns(2) = frmBlouses.optWaistFit2
        WaistFitBtns(3) = frmBlouses.optWaistFit3

        ' The collar array fills 0 to 43 without gaps, which is 44 entries. Its upper bound must
        ' be at least 43.
        CollarBtns(0) = frmBlouses.optCollar0
        CollarBtns(1) = frmBlouses.optCollar1
        CollarBtns(2) = frmBlouses.optCollar2
        CollarBtns(3) = frmBlouses.optCollar3
        CollarBtns(4) = frmBlouses.optCollar4
        CollarBtns(5) = frmBlouses.optCollar5
        CollarBtns(6) = frmBlouses.optCollar6
        CollarBtns(7) = frmBlouses.optCollar7
        CollarBtns(8) = frmBlouses.optCollar8
        CollarBtns(9) = frmBlouses.optCollar9
        CollarBtns(10) = frmBlouses.optCollar10
        CollarBtns(11) = frmBlouses.optCollar11
        CollarBtns(12) = frmBlouses.optCollar12
        CollarBtns(13) = frmBlouses.optCollar13
        CollarBtns(14) = frmBlouses.optCollar14
        CollarBtns(15) = frmBlouses.optCollar15
        CollarBtns(16) = frmBlouses.optCollar16
        CollarBtns(17) = frmBlouses.optCollar17
        CollarBtns(18) = frmBlouses.optCollar18
        CollarBtns(19) = frmBlouses.optCollar19
        CollarBtns(20) = frmBlouses.optCollar20
        CollarBtns(21) = frmBlouses.optCollar21
        CollarBtns(22) = frmBlouses.optCollar22
        CollarBtns(23) = frmBlouses.optCollar23
        CollarBtns(24) = frmBlouses.optCollar24
        CollarBtns(25) = frmBlouses.optCollar25
        CollarBtns(26) = frmBlouses.optCollar26
        CollarBtns(27) = frmBlouses.optCollar27
        CollarBtns(28) = frmBlouses.optCollar28
        CollarBtns(29) = frmBlouses.optCollar29
        CollarBtns(30) = frmBlouses.optCollar30
        CollarBtns(31) = frmBlouses.optCollar31
        CollarBtns(32) = frmBlouses.optCollar32
        CollarBtns(33) = frmBlouses.optCollar33
        CollarBtns(34) = frmBlouses.optCollar34
        CollarBtns(35) = frmBlouses.optCollar35
        CollarBtns(36) = frmBlouses.optCollar36
        CollarBtns(37) = frmBlouses.optCollar37
        CollarBtns(38) = frmBlouses.optCollar38
        CollarBtns(39) = frmBlouses.optCollar39
        CollarBtns(40) = frmBlouses.optCollar40
        CollarBtns(41) = frmBlouses.optCollar41
        CollarBtns(42) = frmBlouses.optCollar42
        CollarBtns(43) = frmBlouses.optCollar43

        ' The lapel arrays are 1-based: slots 1 to 2 here and 1 to 3 below.
        LapelShapeBtns(1) = frmBlouses.optLapelShape1
        LapelShapeBtns(2) = frmBlouses.optLapelShape2

        LapelBtns(1) = frmBlouses.optLapel1
        LapelBtns(2) = frmBlouses.optLapel2
        LapelBtns(3) = frmBlouses.optLapel3

        ' The collar band check box and its two size combo boxes are plain variables, not array
        ' slots.
        chkCollarBand = frmBlouses.chkCollarBand
        cmbCollarBandWidth = frmBlouses.cmbCollarBandWidth
        cmbCollarBandHeight = frmBlouses.cmbCollarBandHeight

        ' The names differ here: CollarStyleBtns takes the optCollarLine members. A search for
        ' "CollarStyle" on the form will not find them.
        CollarStyleBtns(1) = frmBlouses.optCollarLine1
        CollarStyleBtns(2) = frmBlouses.optCollarLine2
        CollarStyleBtns(3) = frmBlouses.optCollarLine3

        ' The shawl collar array fills 1 to 4. The three arrays that follow fill 1 to 3, 1 to 2
        ' and 1 to 4. All leave slot 0 unassigned.
        CollarShawlBtns(1) = frmBlouses.optShawl1
        CollarShawlBtns(2) = frmBlouses.optShawl2
        CollarShawlBtns(3) = frmBlouses.optShawl3
        CollarShawlBtns(4) = frmBlouses.optShawl4

        CollarShawlNotchBtns(1) = frmBlouses.optShawlNotchType1
        CollarShawlNotchBtns(2) = frmBlouses.optShawlNotchType2
        CollarShawlNotchBtns(3) = frmBlouses.optShawlNotchType3

        CollarNotchBtns(1) = frmBlouses.optNotchType1
        CollarNotchBtns(2) = frmBlouses.optNotchType2

        CollarRollBtns(1) = frmBlouses.optRollType1
        CollarRollBtns(2) = frmBlouses.optRollType2
        CollarRollBtns(3) = frmBlouses.optRollType3
        CollarRollBtns(4) = frmBlouses.optRollType4

        ' The sleeve array fills 0 to 47 without gaps, which is 48 entries. It is the largest
        ' array bound here.
        SleeveBtns(0) = frmBlouses.optSleeve0
        SleeveBtns(1) = frmBlouses.optSleeve1
        SleeveBtns(2) = frmBlouses.optSleeve2
        SleeveBtns(3) = frmBlouses.optSleeve3
        SleeveBtns(4) = frmBlouses.optSleeve4
        SleeveBtns(5) = frmBlouses.optSleeve5
        SleeveBtns(6) = frmBlouses.optSleeve6
        SleeveBtns(7) = frmBlouses.optSleeve7
        SleeveBtns(8) = frmBlouses.optSleeve8
        SleeveBtns(9) = frmBlouses.optSleeve9
        SleeveBtns(10) = frmBlouses.optSleeve10
        SleeveBtns(11) = frmBlouses.optSleeve11
        SleeveBtns(12) = frmBlouses.optSleeve12
        SleeveBtns(13) = frmBlouses.optSleeve13
        SleeveBtns(14) = frmBlouses.optSleeve14
        SleeveBtns(15) = frmBlouses.optSleeve15
        SleeveBtns(16) = frmBlouses.optSleeve16
        SleeveBtns(17) = frmBlouses.optSleeve17
        SleeveBtns(18) = frmBlouses.optSleeve18
        SleeveBtns(19) = frmBlouses.optSleeve19
        SleeveBtns(20) = frmBlouses.optSleeve20
        SleeveBtns(21) = frmBlouses.optSleeve21
        SleeveBtns(22) = frmBlouses.optSleeve22
        SleeveBtns(23) = frmBlouses.optSleeve23
        SleeveBtns(24) = frmBlouses.optSleeve24
        SleeveBtns(25) = frmBlouses.optSleeve25
        SleeveBtns(26) = frmBlouses.optSleeve26
        SleeveBtns(27) = frmBlouses.optSleeve27
        SleeveBtns(28) = frmBlouses.optSleeve28
        SleeveBtns(29) = frmBlouses.optSleeve29
        SleeveBtns(30) = frmBlouses.optSleeve30
        SleeveBtns(31) = frmBlouses.optSleeve31
        SleeveBtns(32) = frmBlouses.optSleeve32
        SleeveBtns(33) = frmBlouses.optSleeve33
        SleeveBtns(34) = frmBlouses.optSleeve34
        SleeveBtns(35) = frmBlouses.optSleeve35
        SleeveBtns(36) = frmBlouses.optSleeve36
        SleeveBtns(37) = frmBlouses.optSleeve37
        SleeveBtns(38) = frmBlouses.optSleeve38
        SleeveBtns(39) = frmBlouses.optSleeve39
        SleeveBtns(40) = frmBlouses.optSleeve40
        SleeveBtns(41) = frmBlouses.optSleeve41
        SleeveBtns(42) = frmBlouses.optSleeve42
        SleeveBtns(43) = frmBlouses.optSleeve43
        SleeveBtns(44) = frmBlouses.optSleeve44
        SleeveBtns(45) = frmBlouses.optSleeve45
        SleeveBtns(46) = frmBlouses.optSleeve46
        SleeveBtns(47) = frmBlouses.optSleeve47

        ' The names differ here: SleeveSeamBtns takes the optUnderarmSeam members, slots 1 to 6.
        SleeveSeamBtns(1) = frmBlouses.optUnderarmSeam1
        SleeveSeamBtns(2) = frmBlouses.optUnderarmSeam2
        SleeveSeamBtns(3) = frmBlouses.optUnderarmSeam3
        SleeveSeamBtns(4) = frmBlouses.optUnderarmSeam4
        SleeveSeamBtns(5) = frmBlouses.optUnderarmSeam5
        SleeveSeamBtns(6) = frmBlouses.optUnderarmSeam6

        ' Slots 1 to 8 are filled and slot 0 is not.
        SleeveHemShapeBtns(1) = frmBlouses.optSleeveHemShape1
        SleeveHemShapeBtns(2) = frmBlouses.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmBlouses.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmBlouses.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmBlouses.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmBlouses.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmBlouses.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmBlouses.optSleeveHemShape8

        ' The names differ here: SleeveLengthBtns takes optSlvLength members 1 to 4.
        SleeveLengthBtns(1) = frmBlouses.optSlvLength1
        SleeveLengthBtns(2) = frmBlouses.optSlvLength2
        SleeveLengthBtns(3) = frmBlouses.optSlvLength3
        SleeveLengthBtns(4) = frmBlouses.optSlvLength4

        ' SleeveCuffBtns takes the optSlvCuff members and starts at 0, filling 0 to 19, which is
        ' 20 entries.
        SleeveCuffBtns(0) = frmBlouses.optSlvCuff0
        SleeveCuffBtns(1) = frmBlouses.optSlvCuff1
        SleeveCuffBtns(2) = frmBlouses.optSlvCuff2
        SleeveCuffBtns(3) = frmBlouses.optSlvCuff3
        SleeveCuffBtns(4) = frmBlouses.optSlvCuff4
        SleeveCuffBtns(5) = frmBlouses.optSlvCuff5
        SleeveCuffBtns(6) = frmBlouses.optSlvCuff6
        SleeveCuffBtns(7) = frmBlouses.optSlvCuff7
        SleeveCuffBtns(8) = frmBlouses.optSlvCuff8
        SleeveCuffBtns(9) = frmBlouses.optSlvCuff9
        SleeveCuffBtns(10) = frmBlouses.optSlvCuff10
        SleeveCuffBtns(11) = frmBlouses.optSlvCuff11
        SleeveCuffBtns(12) = frmBlouses.optSlvCuff12
        SleeveCuffBtns(13) = frmBlouses.optSlvCuff13
        SleeveCuffBtns(14) = frmBlouses.optSlvCuff14
        SleeveCuffBtns(15) = frmBlouses.optSlvCuff15
        SleeveCuffBtns(16) = frmBlouses.optSlvCuff16
        SleeveCuffBtns(17) = frmBlouses.optSlvCuff17
        SleeveCuffBtns(18) = frmBlouses.optSlvCuff18
        SleeveCuffBtns(19) = frmBlouses.optSlvCuff19

        ' The three cap buttons are plain variables. The cap height combo box they sit beside was
        ' bound earlier as cmbSleeveCapHeight.
        cmdCapReset = frmBlouses.cmdCapReset
        cmdCapDown = frmBlouses.cmdCapDown
        cmdCapUp = frmBlouses.cmdCapUp

        ' The raglan and sleeve godet arrays are 1-based with slots 1 to 3. The placket array
        ' below starts at 0 and fills 0 to 2.
        SleeveRaglanBtns(1) = frmBlouses.optRaglan1
        SleeveRaglanBtns(2) = frmBlouses.optRaglan2
        SleeveRaglanBtns(3) = frmBlouses.optRaglan3

        SleeveGodetBtns(1) = frmBlouses.optSleeveGodet1
        SleeveGodetBtns(2) = frmBlouses.optSleeveGodet2
        SleeveGodetBtns(3) = frmBlouses.optSleeveGodet3

        SleevePlacketBtns(0) = frmBlouses.optPlacket0
        SleevePlacketBtns(1) = frmBlouses.optPlacket1
        SleevePlacketBtns(2) = frmBlouses.optPlacket2

        ' The names differ on the second line of this group: chkDetachableSleeve takes the member
        ' chkDetachable.
        chkSleeveGusset = frmBlouses.chkSleeveGusset
        chkDetachableSleeve = frmBlouses.chkDetachable
        chkShoulderPlacket = frmBlouses.chkShoulderPlacket

        ' LPockets has no Btns suffix but holds option controls like the other arrays. It fills 0
        ' to 11. The two waist pleat check boxes after it are plain variables.
        LPockets(0) = frmBlouses.optLPocket0
        LPockets(1) = frmBlouses.optLPocket1
        LPockets(2) = frmBlouses.optLPocket2
        LPockets(3) = frmBlouses.optLPocket3
        LPockets(4) = frmBlouses.optLPocket4
        LPockets(5) = frmBlouses.optLPocket5
        LPockets(6) = frmBlouses.optLPocket6
        LPockets(7) = frmBlouses.optLPocket7
        LPockets(8) = frmBlouses.optLPocket8
        LPockets(9) = frmBlouses.optLPocket9
        LPockets(10) = frmBlouses.optLPocket10
        LPockets(11) = frmBlouses.optLPocket11
        chkFWaistPleats = frmBlouses.chkFWaistPleats
        chkBWaistPleats = frmBlouses.chkBWaistPleats

        ' PeplumBtns fills slots 1 to 10.
        PeplumBtns(1) = frmBlouses.optPeplum1
        PeplumBtns(2) = frmBlouses.optPeplum2
        PeplumBtns(3) = frmBlouses.optPeplum3
        PeplumBtns(4) = frmBlouses.optPeplum4
        PeplumBtns(5) = frmBlouses.optPeplum5
        PeplumBtns(6) = frmBlouses.optPeplum6
        PeplumBtns(7) = frmBlouses.optPeplum7
        PeplumBtns(8) = frmBlouses.optPeplum8
        PeplumBtns(9) = frmBlouses.optPeplum9
        PeplumBtns(10) = frmBlouses.optPeplum10

        chkBeltBack = frmBlouses.chkBeltBack
        chkBeltFront = frmBlouses.chkBeltFront

        ' KimonoStyleBtns fills slots 1 to 2 only.
        KimonoStyleBtns(1) = frmBlouses.optKimonoStyle1
        KimonoStyleBtns(2) = frmBlouses.optKimonoStyle2

        ' The front and back dart style arrays both start at 0 and fill 0 to 2, so one index can
        ' address either side.
        FDartStyleBtns(0) = frmBlouses.optFDartStyle0
        FDartStyleBtns(1) = frmBlouses.optFDartStyle1
        FDartStyleBtns(2) = frmBlouses.optFDartStyle2

        BDartStyleBtns(0) = frmBlouses.optBDartStyle0
        BDartStyleBtns(1) = frmBlouses.optBDartStyle1
        BDartStyleBtns(2) = frmBlouses.optBDartStyle2

        ' The front and back torso dart arrays both fill 0 to 4, so an index is valid for either
        ' side.
        FTorsoDartBtns(0) = frmBlouses.optFTorsoDarts0
        FTorsoDartBtns(1) = frmBlouses.optFTorsoDarts1
        FTorsoDartBtns(2) = frmBlouses.optFTorsoDarts2
        FTorsoDartBtns(3) = frmBlouses.optFTorsoDarts3
        FTorsoDartBtns(4) = frmBlouses.optFTorsoDarts4

        BTorsoDartBtns(0) = frmBlouses.optBTorsoDarts0
        BTorsoDartBtns(1) = frmBlouses.optBTorsoDarts1
        BTorsoDartBtns(2) = frmBlouses.optBTorsoDarts2
        BTorsoDartBtns(3) = frmBlouses.optBTorsoDarts3
        BTorsoDartBtns(4) = frmBlouses.optBTorsoDarts4

        ' HemBtns fills 0 to 9, while HemShapeBtns below fills 1 to 10. Both hold ten controls but
        ' are offset by one: HemBtns(9) is optHem9, yet HemShapeBtns(9) is the ninth of ten. Index
        ' 0 is valid only for HemBtns and index 10 only for HemShapeBtns.
        HemBtns(0) = frmBlouses.optHem0
        HemBtns(1) = frmBlouses.optHem1
        HemBtns(2) = frmBlouses.optHem2
        HemBtns(3) = frmBlouses.optHem3
        HemBtns(4) = frmBlouses.optHem4
        HemBtns(5) = frmBlouses.optHem5
        HemBtns(6) = frmBlouses.optHem6
        HemBtns(7) = frmBlouses.optHem7
        HemBtns(8) = frmBlouses.optHem8
        HemBtns(9) = frmBlouses.optHem9

        HemShapeBtns(1) = frmBlouses.optHemShape1
        HemShapeBtns(2) = frmBlouses.optHemShape2
        HemShapeBtns(3) = frmBlouses.optHemShape3
        HemShapeBtns(4) = frmBlouses.optHemShape4
        HemShapeBtns(5) = frmBlouses.optHemShape5
        HemShapeBtns(6) = frmBlouses.optHemShape6
        HemShapeBtns(7) = frmBlouses.optHemShape7
        HemShapeBtns(8) = frmBlouses.optHemShape8
        HemShapeBtns(9) = frmBlouses.optHemShape9
        HemShapeBtns(10) = frmBlouses.optHemShape10

        ' GodetStyleBtns fills 1 to 3. It is separate from SleeveGodetBtns, bound earlier.
        GodetStyleBtns(1) = frmBlouses.optGodetStyle1
        GodetStyleBtns(2) = frmBlouses.optGodetStyle2
        GodetStyleBtns(3) = frmBlouses.optGodetStyle3

        ' The names differ here: MidriffBtns takes the optMidriffStyle members, slots 1 to 4.
        MidriffBtns(1) = frmBlouses.optMidriffStyle1
        MidriffBtns(2) = frmBlouses.optMidriffStyle2
        MidriffBtns(3) = frmBlouses.optMidriffStyle3
        MidriffBtns(4) = frmBlouses.optMidriffStyle4

        ' The neck and armhole up/down and left/right controls and their reset buttons are plain
        ' variables with names matching the form. Front and back each get their own set.
        seBNeckUpDown = frmBlouses.seBNeckUpDown
        seBNeckLeftRight = frmBlouses.seBNeckLeftRight
        seFNeckUpDown = frmBlouses.seFNeckUpDown
        seFNeckLeftRight = frmBlouses.seFNeckLeftRight
        btnFNeckReset = frmBlouses.btnFNeckReset
        btnBNeckReset = frmBlouses.btnBNeckReset
        seBArmUpDown = frmBlouses.seBArmUpDown
        seBArmLeftRight = frmBlouses.seBArmLeftRight
        seFArmUpDown = frmBlouses.seFArmUpDown
        seFArmLeftRight = frmBlouses.seFArmLeftRight
        btnFArmReset = frmBlouses.btnFArmReset
        btnBArmReset = frmBlouses.btnBArmReset
        ' A label is bound among the combo boxes here. It is the only label in this routine.
        lblCapEase = frmBlouses.lblCapEase
        cmbFDartPosition = frmBlouses.cmbFDartPosition
        cmbBDartPosition = frmBlouses.cmbBDartPosition
        cmbCfWaistDepth = frmBlouses.cmbCfWaistDepth
        cmbCbWaistDepth = frmBlouses.cmbCbWaistDepth
        ' cmbPocket fills 1 to 8 and leaves slot 0 unassigned.
        cmbPocket(1) = frmBlouses.cmbPocket1
        cmbPocket(2) = frmBlouses.cmbPocket2
        cmbPocket(3) = frmBlouses.cmbPocket3
        cmbPocket(4) = frmBlouses.cmbPocket4
        cmbPocket(5) = frmBlouses.cmbPocket5
        cmbPocket(6) = frmBlouses.cmbPocket6
        cmbPocket(7) = frmBlouses.cmbPocket7
        cmbPocket(8) = frmBlouses.cmbPocket8

        ' Width and height are bound pocket by pocket, and they take the members named
        ' cmbPktWidthN and cmbPktHeightN. The same index n in cmbPocket, cmbPocketWidth and
        ' cmbPocketHeight reaches the form controls numbered n. For example, index 3 gives
        ' cmbPocket3, cmbPktWidth3 and cmbPktHeight3. Each of the three arrays must reach index 8.
        cmbPocketWidth(1) = frmBlouses.cmbPktWidth1
        cmbPocketHeight(1) = frmBlouses.cmbPktHeight1
        cmbPocketWidth(2) = frmBlouses.cmbPktWidth2
        cmbPocketHeight(2) = frmBlouses.cmbPktHeight2
        cmbPocketWidth(3) = frmBlouses.cmbPktWidth3
        cmbPocketHeight(3) = frmBlouses.cmbPktHeight3
        cmbPocketWidth(4) = frmBlouses.cmbPktWidth4
        cmbPocketHeight(4) = frmBlouses.cmbPktHeight4
        cmbPocketWidth(5) = frmBlouses.cmbPktWidth5
        cmbPocketHeight(5) = frmBlouses.cmbPktHeight5
        cmbPocketWidth(6) = frmBlouses.cmbPktWidth6
        cmbPocketHeight(6) = frmBlouses.cmbPktHeight6
        cmbPocketWidth(7) = frmBlouses.cmbPktWidth7
        cmbPocketHeight(7) = frmBlouses.cmbPktHeight7
        cmbPocketWidth(8) = frmBlouses.cmbPktWidth8
        cmbPocketHeight(8) = frmBlouses.cmbPktHeight8
    End Sub

End Module
