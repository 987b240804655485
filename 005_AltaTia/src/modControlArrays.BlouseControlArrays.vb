' Collects references to the controls of frmBlouses into the module's own variables and indexed
' arrays. Afterwards, the blouse screen's tb, CAD, web, pic, cmb, chk, cmd, se, btn, lbl and
' numbered opt members can be reached through one set of names. LoadBlouseControlArrays does all
' the work in a single straight pass of assignments, grouped roughly by area of the garment. Each
' array it fills must already be allocated with enough slots, since every assignment writes a
' fixed index. Any exception stops the pass and goes to GeneralError, which leaves earlier
' bindings in place and later ones unmade.
Partial Module modControlArrays

    ''' <summary>
    ''' Only assigns: nothing here reads or sets a property of any control. Running it again simply
    ''' rebinds each variable to what frmBlouses exposes at that time.
    ''' </summary>
    Friend Sub LoadBlouseControlArrays()
        ' One Try wraps every assignment, so a failure at any line skips all the lines after it,
        ' not just the failing one. A missing or too-short array part-way down leaves every later
        ' group unbound.
        Try

            ' Toolbar items are bound first, and each module variable here has the same name as
            ' the frmBlouses member it points to.
            tbHome = frmBlouses.tbHome
            tbCharts = frmBlouses.tbCharts
            tbDefaults = frmBlouses.tbDefaults
            tbSave = frmBlouses.tbSave
            tbPrint = frmBlouses.tbPrint
            tbSloper = frmBlouses.tbSloper
            tbHelp = frmBlouses.tbHelp

            ' Second toolbar group, again bound name for name.
            tbZoomAll = frmBlouses.tbZoomAll
            tbZoomWin = frmBlouses.tbZoomWin
            tbFullScreen = frmBlouses.tbFullScreen
            tbEase = frmBlouses.tbEase
            tbDecimal = frmBlouses.tbDecimal

            ' CAD1, CAD2, CAD3 and the two web members are bound name for name.
            CAD1 = frmBlouses.CAD1
            CAD2 = frmBlouses.CAD2
            CAD3 = frmBlouses.CAD3
            webSummary = frmBlouses.webSummary
            webDimensions = frmBlouses.webDimensions

            ' Here the names diverge: picStyleFront and picStyleBack point to the form's
            ' picStylePicFront and picStylePicBack, so a text search for one name will not find
            ' the other.
            picStyleFront = frmBlouses.picStylePicFront
            picStyleBack = frmBlouses.picStylePicBack

            ' From here the cmb variables mostly mirror the form's names one to one; the few that
            ' differ are noted where they occur.
            cmbStretch = frmBlouses.cmbStretch
            cmbFNeckDepth = frmBlouses.cmbFNeckDepth
            cmbBNeckDepth = frmBlouses.cmbBNeckDepth
            cmbNeckPoint = frmBlouses.cmbNeckPoint
            cmbNeckWidth = frmBlouses.cmbNeckWidth
            cmbButton = frmBlouses.cmbButton
            cmbRaiseWaistline = frmBlouses.cmbRaiseWaistline
            cmbKickPleat = frmBlouses.cmbKickPleat

            cmbHipDepth = frmBlouses.cmbHipDepth
            cmbBeltWidth = frmBlouses.cmbBeltWidth
            cmbShoulderDartPos = frmBlouses.cmbShoulderDartPos
            cmbFLDartLength = frmBlouses.cmbFLDartLength
            cmbBLDartLength = frmBlouses.cmbBLDartLength
            cmbFUDartLength = frmBlouses.cmbFUDartLength
            cmbBUDartLength = frmBlouses.cmbBUDartLength
            ' cmbFTorsoDartPosition and cmbBTorsoDartPosition take the form's shorter
            ' cmbFTorsoDartPos and cmbBTorsoDartPos.
            cmbFTorsoDartPosition = frmBlouses.cmbFTorsoDartPos
            cmbBTorsoDartPosition = frmBlouses.cmbBTorsoDartPos
            cmbSideArmPoint = frmBlouses.cmbSideArmPoint

            cmbShoulderLength = frmBlouses.cmbShoulderLength
            cmbShoulderPoint = frmBlouses.cmbShoulderPoint
            cmbShoulderHeight = frmBlouses.cmbShoulderHeight
            cmbArmhole = frmBlouses.cmbArmhole
            cmbPleatWidth = frmBlouses.cmbPleatWidth
            cmbFYokeDepth = frmBlouses.cmbFYokeDepth
            cmbBYokeDepth = frmBlouses.cmbBYokeDepth
            cmbLength = frmBlouses.cmbLength

            cmbLPocketWidth = frmBlouses.cmbLPocketWidth
            cmbLPocketHeight = frmBlouses.cmbLPocketHeight
            cmbPktDepth = frmBlouses.cmbPktDepth
            cmbPktOpen = frmBlouses.cmbPktOpen
            cmbPktBag = frmBlouses.cmbPktBag

            cmbSleeveHemCir = frmBlouses.cmbSleeveHemCir
            cmbSleeveCuffWidth = frmBlouses.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmBlouses.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmBlouses.cmbSleeveCapHeight
            cmbSleeveLength = frmBlouses.cmbSleeveLength
            cmbSleeveHemWidth = frmBlouses.cmbSleeveHemWidth
            cmbSleeveGathers = frmBlouses.cmbSleeveGathers
            cmbSleeveFlare = frmBlouses.cmbSleeveFlare
            ' cmbSleeveElbowCir is bound to the form's cmbSleeveElbow, not to a member with the
            ' same name.
            cmbSleeveElbowCir = frmBlouses.cmbSleeveElbow
            cmbSleeveElbowDepth = frmBlouses.cmbSleeveElbowDepth
            cmbSleevePleatWidth = frmBlouses.cmbSleevePleatWidth

            cmbCollar = frmBlouses.cmbCollar
            cmbCollarBandWidth = frmBlouses.cmbCollarBandWidth
            cmbCollarBandHeight = frmBlouses.cmbCollarBandHeight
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

            chkCfBoxPleat = frmBlouses.chkCfBoxPleat
            chkCbBoxPleat = frmBlouses.chkCbBoxPleat
            chkFKickPleat = frmBlouses.chkFKickPleat
            chkBKickPleat = frmBlouses.chkBKickPleat
            ' chkSfBoxPleat differs from its source name: it points to frmBlouses.chkSFPleat.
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
            ' cmbHemWidth takes the form's cmbHem, so the two names refer to one control.
            cmbHemWidth = frmBlouses.cmbHem

            ' StyleBtns uses slots 1 to 30 and leaves slot 0 untouched, so the array needs an
            ' upper bound of at least 30, and slot 0 keeps whatever it held before.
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

            ' FNeckBtns fills 1 to 30, then jumps to 34 and 35, so slots 0 and 31 to 33 are not
            ' touched here. The array must reach index 35; otherwise the first out-of-range write
            ' throws and the pass ends there.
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
            FNeckBtns(34) = frmBlouses.optFNeck34
            FNeckBtns(35) = frmBlouses.optFNeck35

            ' BNeckBtns fills 1 to 9 and then 14, leaving 0 and 10 to 13 as they were, so the
            ' array needs an upper bound of at least 14.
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

            ' UClosureBtns is zero-based here, running 0 to 8 and then 17 and leaving 9 to 16
            ' untouched, so its upper bound must be at least 17.
            UClosureBtns(0) = frmBlouses.optClosure0
            UClosureBtns(1) = frmBlouses.optClosure1
            UClosureBtns(2) = frmBlouses.optClosure2
            UClosureBtns(3) = frmBlouses.optClosure3
            UClosureBtns(4) = frmBlouses.optClosure4
            UClosureBtns(5) = frmBlouses.optClosure5
            UClosureBtns(6) = frmBlouses.optClosure6
            UClosureBtns(7) = frmBlouses.optClosure7
            UClosureBtns(8) = frmBlouses.optClosure8
            UClosureBtns(17) = frmBlouses.optClosure17

            ' BClosureBtns, UFDartBtns and UBDartBtns all start at index 0 and run without gaps.
            BClosureBtns(0) = frmBlouses.optBClosure0
            BClosureBtns(1) = frmBlouses.optBClosure1
            BClosureBtns(2) = frmBlouses.optBClosure2
            BClosureBtns(3) = frmBlouses.optBClosure3
            BClosureBtns(4) = frmBlouses.optBClosure4

            UFDartBtns(0) = frmBlouses.optFDarts0
            UFDartBtns(1) = frmBlouses.optFDarts1
            UFDartBtns(2) = frmBlouses.optFDarts2

            UBDartBtns(0) = frmBlouses.optBDarts0
            UBDartBtns(1) = frmBlouses.optBDarts1
            UBDartBtns(2) = frmBlouses.optBDarts2

            ' HemSweepBtns starts at 1, like StyleBtns, so its slot 0 is not set here.
            HemSweepBtns(1) = frmBlouses.optHemSweep1
            HemSweepBtns(2) = frmBlouses.optHemSweep2
            HemSweepBtns(3) = frmBlouses.optHemSweep3

            ' CollarBtns is the largest contiguous block, 0 through 41, so it needs 42 slots. For
            ' example, an array declared with upper bound 40 would throw at CollarBtns(41) and
            ' leave chkCollarBand and every later control unbound.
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
            ' chkCollarBand is a single variable placed with the collar group, not an element of
            ' CollarBtns.
            chkCollarBand = frmBlouses.chkCollarBand

            ' The collar line, shawl, shawl notch, notch, roll, lapel shape and lapel arrays that
            ' follow are all filled from index 1 upward with no gaps.
            CollarStyleBtns(1) = frmBlouses.optCollarLine1
            CollarStyleBtns(2) = frmBlouses.optCollarLine2
            CollarStyleBtns(3) = frmBlouses.optCollarLine3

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

            LapelShapeBtns(1) = frmBlouses.optLapelShape1
            LapelShapeBtns(2) = frmBlouses.optLapelShape2

            LapelBtns(1) = frmBlouses.optLapel1
            LapelBtns(2) = frmBlouses.optLapel2
            LapelBtns(3) = frmBlouses.optLapel3

            ' SleeveBtns runs 0 to 35 and then 41, so slots 36 to 40 are left untouched and the
            ' array must reach index 41.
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
            SleeveBtns(41) = frmBlouses.optSleeve41

            ' The underarm seam, sleeve hem shape and sleeve length arrays are one-based and
            ' contiguous, with 6, 8 and 4 entries respectively.
            SleeveSeamBtns(1) = frmBlouses.optUnderarmSeam1
            SleeveSeamBtns(2) = frmBlouses.optUnderarmSeam2
            SleeveSeamBtns(3) = frmBlouses.optUnderarmSeam3
            SleeveSeamBtns(4) = frmBlouses.optUnderarmSeam4
            SleeveSeamBtns(5) = frmBlouses.optUnderarmSeam5
            SleeveSeamBtns(6) = frmBlouses.optUnderarmSeam6

            SleeveHemShapeBtns(1) = frmBlouses.optSleeveHemShape1
            SleeveHemShapeBtns(2) = frmBlouses.optSleeveHemShape2
            SleeveHemShapeBtns(3) = frmBlouses.optSleeveHemShape3
            SleeveHemShapeBtns(4) = frmBlouses.optSleeveHemShape4
            SleeveHemShapeBtns(5) = frmBlouses.optSleeveHemShape5
            SleeveHemShapeBtns(6) = frmBlouses.optSleeveHemShape6
            SleeveHemShapeBtns(7) = frmBlouses.optSleeveHemShape7
            SleeveHemShapeBtns(8) = frmBlouses.optSleeveHemShape8

            SleeveLengthBtns(1) = frmBlouses.optSlvLength1
            SleeveLengthBtns(2) = frmBlouses.optSlvLength2
            SleeveLengthBtns(3) = frmBlouses.optSlvLength3
            SleeveLengthBtns(4) = frmBlouses.optSlvLength4

            ' SleeveCuffBtns is zero-based and contiguous, 0 to 19, twenty slots in all.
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

            'sleeve cap graphic
            cmdCapReset = frmBlouses.cmdCapReset
            ' cmdCapDown and cmdCapUp join cmdCapReset as single variables rather than array
            ' elements.
            cmdCapDown = frmBlouses.cmdCapDown
            cmdCapUp = frmBlouses.cmdCapUp

            ' The raglan and sleeve godet arrays start at 1, while SleevePlacketBtns below starts
            ' at 0.
            SleeveRaglanBtns(1) = frmBlouses.optRaglan1
            SleeveRaglanBtns(2) = frmBlouses.optRaglan2
            SleeveRaglanBtns(3) = frmBlouses.optRaglan3

            SleeveGodetBtns(1) = frmBlouses.optSleeveGodet1
            SleeveGodetBtns(2) = frmBlouses.optSleeveGodet2
            SleeveGodetBtns(3) = frmBlouses.optSleeveGodet3

            SleevePlacketBtns(0) = frmBlouses.optPlacket0
            SleevePlacketBtns(1) = frmBlouses.optPlacket1
            SleevePlacketBtns(2) = frmBlouses.optPlacket2

            ' chkDetachableSleeve points to the form's chkDetachable; the other two keep their
            ' form names.
            chkSleeveGusset = frmBlouses.chkSleeveGusset
            chkDetachableSleeve = frmBlouses.chkDetachable
            chkShoulderPlacket = frmBlouses.chkShoulderPlacket

            ' LPockets is zero-based and contiguous, 0 to 10, eleven slots.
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

            ' chkFWaistPleats and chkBWaistPleats are single variables placed between the pocket
            ' and peplum arrays.
            chkFWaistPleats = frmBlouses.chkFWaistPleats
            chkBWaistPleats = frmBlouses.chkBWaistPleats

            ' PeplumBtns is one-based, 1 to 10, with slot 0 not set here.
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

            ' Belt, yoke and casing check boxes; chkWaistCasing maps to the form's chkCasing.
            chkBeltBack = frmBlouses.chkBeltBack
            chkBeltFront = frmBlouses.chkBeltFront
            chkFYoke = frmBlouses.chkFYoke
            chkBYoke = frmBlouses.chkBYoke
            chkWaistCasing = frmBlouses.chkCasing
            ' cmbYokeGathers is grouped here with the yoke check boxes rather than with the other
            ' cmb variables near the top.
            cmbYokeGathers = frmBlouses.cmbYokeGathers

            ' YokeStyleBtns (1 to 4) and YokeSeamBtns (1 to 5) are one-based, and KimonoStyleBtns
            ' has just two slots, 1 and 2.
            YokeStyleBtns(1) = frmBlouses.optYokeStyle1
            YokeStyleBtns(2) = frmBlouses.optYokeStyle2
            YokeStyleBtns(3) = frmBlouses.optYokeStyle3
            YokeStyleBtns(4) = frmBlouses.optYokeStyle4

            YokeSeamBtns(1) = frmBlouses.optYokeSeam1
            YokeSeamBtns(2) = frmBlouses.optYokeSeam2
            YokeSeamBtns(3) = frmBlouses.optYokeSeam3
            YokeSeamBtns(4) = frmBlouses.optYokeSeam4
            YokeSeamBtns(5) = frmBlouses.optYokeSeam5

            KimonoStyleBtns(1) = frmBlouses.optKimonoStyle1
            KimonoStyleBtns(2) = frmBlouses.optKimonoStyle2

            ' The front and back torso dart arrays each have only slots 0 and 1 set here.
            FTorsoDartBtns(0) = frmBlouses.optFTorsoDarts0
            FTorsoDartBtns(1) = frmBlouses.optFTorsoDarts1

            BTorsoDartBtns(0) = frmBlouses.optBTorsoDarts0
            BTorsoDartBtns(1) = frmBlouses.optBTorsoDarts1

            ' HemBtns is zero-based, 0 to 9, while HemShapeBtns below uses 1 to 9, so two arrays
            ' of similar size are indexed differently.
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

            ' GodetStyleBtns, MidriffBtns and WaistFitBtns are one-based, with 3, 4 and 3 entries.
            GodetStyleBtns(1) = frmBlouses.optGodetStyle1
            GodetStyleBtns(2) = frmBlouses.optGodetStyle2
            GodetStyleBtns(3) = frmBlouses.optGodetStyle3

            MidriffBtns(1) = frmBlouses.optMidriffStyle1
            MidriffBtns(2) = frmBlouses.optMidriffStyle2
            MidriffBtns(3) = frmBlouses.optMidriffStyle3
            MidriffBtns(4) = frmBlouses.optMidriffStyle4

            WaistFitBtns(1) = frmBlouses.optWaistFit1
            WaistFitBtns(2) = frmBlouses.optWaistFit2
            WaistFitBtns(3) = frmBlouses.optWaistFit3

            ' lblCapEase is a single variable bound name for name.
            lblCapEase = frmBlouses.lblCapEase

            ' cmbPocket, cmbPocketWidth and cmbPocketHeight share indexes 1 to 8, so entry n in
            ' each array refers to the form's controls numbered n. Slot 0 is not set in any of
            ' them.
            cmbPocket(1) = frmBlouses.cmbPocket1
            cmbPocket(2) = frmBlouses.cmbPocket2
            cmbPocket(3) = frmBlouses.cmbPocket3
            cmbPocket(4) = frmBlouses.cmbPocket4
            cmbPocket(5) = frmBlouses.cmbPocket5
            cmbPocket(6) = frmBlouses.cmbPocket6
            cmbPocket(7) = frmBlouses.cmbPocket7
            cmbPocket(8) = frmBlouses.cmbPocket8

            ' Width and height are bound in pairs per index. The form's sources are cmbPktWidthN
            ' and cmbPktHeightN, shorter than the module's cmbPocketWidth and cmbPocketHeight.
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

            ' The back and front neck members come in matched sets: an UpDown and a LeftRight for
            ' each side, plus a reset button each, all bound name for name.
            seBNeckUpDown = frmBlouses.seBNeckUpDown
            seBNeckLeftRight = frmBlouses.seBNeckLeftRight
            seFNeckUpDown = frmBlouses.seFNeckUpDown
            seFNeckLeftRight = frmBlouses.seFNeckLeftRight
            btnFNeckReset = frmBlouses.btnFNeckReset
            btnBNeckReset = frmBlouses.btnBNeckReset

            ' The arm set repeats the neck pattern. These are the last bindings, so they are also
            ' the first to be skipped if any earlier line throws.
            seBArmUpDown = frmBlouses.seBArmUpDown
            seBArmLeftRight = frmBlouses.seBArmLeftRight
            seFArmUpDown = frmBlouses.seFArmUpDown
            seFArmLeftRight = frmBlouses.seFArmLeftRight
            btnFArmReset = frmBlouses.btnFArmReset
            btnBArmReset = frmBlouses.btnBArmReset

        Catch ex As Exception
            ' GetCurrentMethod.Name supplies LoadBlouseControlArrays as the name passed to
            ' GeneralError together with the exception. Nothing is rethrown, so the caller gets no
            ' exception and cannot tell from the return that part of the pass was skipped.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
