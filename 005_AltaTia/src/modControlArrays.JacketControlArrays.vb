' Copies references to the jacket form's members (tb items, the CAD views, web and picture panes,
' combo boxes, check boxes, buttons and option buttons) into shared module-level names, so other
' code can reach the jacket controls without going through frmJackets each time. Single controls
' get one name each. Option-button groups are gathered into indexed arrays whose slot number
' always equals the digit at the end of the form member's name, which lets code loop over a group
' or pick a button from a stored number. Everything runs inside one Try block, so a failure
' partway leaves earlier names set and later ones at their previous values, then reports through
' GeneralError.
Partial Module modControlArrays
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effect is the assignments below, each read
    ''' from frmJackets at the moment of the call. A repeat call writes the same member into each
    ''' name again. If frmJackets comes to refer to a different object, calling this again is what
    ''' moves the shared names onto that object's members.
    ''' </summary>
    Friend Sub LoadJacketControlArrays()
        ' One Try covers every assignment. The first line that throws skips all later lines: for
        ' example an index outside an array's bounds, or any member access while frmJackets is
        ' Nothing. Because of this, groups near the end of the routine are the ones left stale
        ' when something earlier fails.
        Try
#Region "Jacket Form Variables"
            'tool Bar
            tbHome = frmJackets.tbHome
            ' The tb group copies names one-to-one, so a search for a tb name finds both the
            ' module use and the form member. Several later lines break this pattern, with the
            ' module name differing from the form member it reads.
            tbCharts = frmJackets.tbCharts
            tbDefaults = frmJackets.tbDefaults
            tbSave = frmJackets.tbSave
            tbPrint = frmJackets.tbPrint
            tbSloper = frmJackets.tbSloper
            tbHelp = frmJackets.tbHelp
            tbZoomAll = frmJackets.tbZoomAll
            tbZoomWin = frmJackets.tbZoomWin
            tbFullScreen = frmJackets.tbFullScreen
            tbEase = frmJackets.tbEase
            tbDecimal = frmJackets.tbDecimal
            'Ocx handles
            CAD1 = frmJackets.CAD1
            ' CAD1, CAD2 and CAD3 are three separate names rather than an array, so code that must
            ' act on all three views has to name each one.
            CAD2 = frmJackets.CAD2
            CAD3 = frmJackets.CAD3
            webSummary = frmJackets.webSummary
            webDimensions = frmJackets.webDimensions
            ' These module names drop the second Pic that the form members carry. A search for
            ' picStylePicFront finds the form side only here, not in code that uses picStyleFront.
            picStyleFront = frmJackets.picStylePicFront
            picStyleBack = frmJackets.picStylePicBack
            ' From here to the check boxes each combo box is a single name, so none of them can be
            ' reached by index. Most names match the form member, except where noted below.
            cmbStretch = frmJackets.cmbStretch
            cmbFNeckDepth = frmJackets.cmbFNeckDepth
            cmbBNeckDepth = frmJackets.cmbBNeckDepth
            cmbNeckPoint = frmJackets.cmbNeckPoint
            cmbNeckWidth = frmJackets.cmbNeckWidth
            cmbButton = frmJackets.cmbButton
            cmbShoulderDartPos = frmJackets.cmbShoulderDartPos
            cmbFLDartLength = frmJackets.cmbFLDartLength
            cmbBLDartLength = frmJackets.cmbBLDartLength
            cmbFUDartLength = frmJackets.cmbFUDartLength
            cmbBUDartLength = frmJackets.cmbBUDartLength
            ' The module names end in Position while the form members they read end in Pos.
            cmbFTorsoDartPosition = frmJackets.cmbFTorsoDartPos
            cmbBTorsoDartPosition = frmJackets.cmbBTorsoDartPos
            cmbSideArmPoint = frmJackets.cmbSideArmPoint
            cmbShoulderLength = frmJackets.cmbShoulderLength
            cmbShoulderPoint = frmJackets.cmbShoulderPoint
            cmbShoulderHeight = frmJackets.cmbShoulderHeight
            cmbArmhole = frmJackets.cmbArmhole
            cmbRaiseWaistline = frmJackets.cmbRaiseWaistline
            cmbFYokeDepth = frmJackets.cmbFYokeDepth
            cmbBYokeDepth = frmJackets.cmbBYokeDepth
            cmbPleatWidth = frmJackets.cmbPleatWidth
            cmbLength = frmJackets.cmbLength
            cmbHipDepth = frmJackets.cmbHipDepth
            cmbLPocketWidth = frmJackets.cmbLPocketWidth
            cmbLPocketHeight = frmJackets.cmbLPocketHeight
            cmbPktDepth = frmJackets.cmbPktDepth
            cmbPktOpen = frmJackets.cmbPktOpen
            cmbPktBag = frmJackets.cmbPktBag
            cmbSleeveHemCir = frmJackets.cmbSleeveHemCir
            cmbSleeveCuffWidth = frmJackets.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmJackets.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmJackets.cmbSleeveCapHeight
            cmbSleeveLength = frmJackets.cmbSleeveLength
            cmbSleeveHemWidth = frmJackets.cmbSleeveHemWidth
            cmbSleeveGathers = frmJackets.cmbSleeveGathers
            cmbSleeveFlare = frmJackets.cmbSleeveFlare
            ' cmbSleeveElbowCir is filled from the form's cmbSleeveElbow, not from a member with
            ' Cir in its name.
            cmbSleeveElbowCir = frmJackets.cmbSleeveElbow
            cmbSleeveElbowDepth = frmJackets.cmbSleeveElbowDepth
            cmbSleevePleatWidth = frmJackets.cmbSleevePleatWidth
            cmbCollar = frmJackets.cmbCollar
            cmbCollarBandWidth = frmJackets.cmbCollarBandWidth
            cmbCollarBandHeight = frmJackets.cmbCollarBandHeight
            cmbCollarPoints = frmJackets.cmbCollarPoints
            cmbCollarSpread = frmJackets.cmbCollarSpread
            cmbNotchWidth = frmJackets.cmbNotchWidth
            cmbNotchDepth = frmJackets.cmbNotchDepth
            cmbNotchPoint = frmJackets.cmbNotchPoint
            cmbLapelAngle = frmJackets.cmbLapelAngle
            cmbLapelWidth = frmJackets.cmbLapelWidth
            cmbPeakDepth = frmJackets.cmbPeakDepth
            cmbNotchAngle = frmJackets.cmbNotchAngle
            cmbCfExtension = frmJackets.cmbCfExtension
            cmbCbExtension = frmJackets.cmbCbExtension
            cmbFlare = frmJackets.cmbFlare
            cmbFlareDepth = frmJackets.cmbFlareDepth
            cmbGodetHeight = frmJackets.cmbGodetHeight
            cmbGodetWidth = frmJackets.cmbGodetWidth
            cmbRuffleWidth = frmJackets.cmbRuffleWidth
            cmbRuffleGathers = frmJackets.cmbRuffleGathers
            cmbKickPleat = frmJackets.cmbKickPleat
            cmbFHemDepth = frmJackets.cmbFHemDepth
            cmbBeltWidth = frmJackets.cmbBeltWidth
            ' Check boxes start here, mixed with a few combo boxes. As with the combos, each is a
            ' single name rather than an array slot.
            chkCfBoxPleat = frmJackets.chkCfBoxPleat
            chkCbBoxPleat = frmJackets.chkCbBoxPleat
            chkFKickPleat = frmJackets.chkFKickPleat
            chkBKickPleat = frmJackets.chkBKickPleat
            ' chkSfBoxPleat reads the form's chkSFPleat; the module name carries BoxPleat and
            ' differs in case.
            chkSfBoxPleat = frmJackets.chkSFPleat
            chkBeltBack = frmJackets.chkBeltBack
            chkBeltFront = frmJackets.chkBeltFront
            ' chkWaistCasing is filled from the form's chkCasing.
            chkWaistCasing = frmJackets.chkCasing
            cmbChestEase = frmJackets.cmbChestEase
            cmbWaistEase = frmJackets.cmbWaistEase
            cmbHipEase = frmJackets.cmbHipEase
            cmbSeams = frmJackets.cmbSeams
            cmbFacings = frmJackets.cmbFacings
            ' cmbHemWidth reads the form's cmbHem. It has no link to the HemBtns or HemShapeBtns
            ' arrays loaded further down.
            cmbHemWidth = frmJackets.cmbHem

            ' StyleBtns uses slots 1 to 30 and never writes slot 0, so loops over it should start
            ' at 1. Slot n always holds optStyle n, so a stored style of 12 selects StyleBtns(12),
            ' which is optStyle12.
            StyleBtns(1) = frmJackets.optStyle1
            StyleBtns(2) = frmJackets.optStyle2
            StyleBtns(3) = frmJackets.optStyle3
            StyleBtns(4) = frmJackets.optStyle4
            StyleBtns(5) = frmJackets.optStyle5
            StyleBtns(6) = frmJackets.optStyle6
            StyleBtns(7) = frmJackets.optStyle7
            StyleBtns(8) = frmJackets.optStyle8
            StyleBtns(9) = frmJackets.optStyle9
            StyleBtns(10) = frmJackets.optStyle10
            StyleBtns(11) = frmJackets.optStyle11
            StyleBtns(12) = frmJackets.optStyle12
            StyleBtns(13) = frmJackets.optStyle13
            StyleBtns(14) = frmJackets.optStyle14
            StyleBtns(15) = frmJackets.optStyle15
            StyleBtns(16) = frmJackets.optStyle16
            StyleBtns(17) = frmJackets.optStyle17
            StyleBtns(18) = frmJackets.optStyle18
            StyleBtns(19) = frmJackets.optStyle19
            StyleBtns(20) = frmJackets.optStyle20
            StyleBtns(21) = frmJackets.optStyle21
            StyleBtns(22) = frmJackets.optStyle22
            StyleBtns(23) = frmJackets.optStyle23
            StyleBtns(24) = frmJackets.optStyle24
            StyleBtns(25) = frmJackets.optStyle25
            StyleBtns(26) = frmJackets.optStyle26
            StyleBtns(27) = frmJackets.optStyle27
            StyleBtns(28) = frmJackets.optStyle28
            StyleBtns(29) = frmJackets.optStyle29
            StyleBtns(30) = frmJackets.optStyle30

            ' PeplumBtns follows the same rule as StyleBtns, using slots 1 to 10 with slot n
            ' holding optPeplum n.
            PeplumBtns(1) = frmJackets.optPeplum1
            PeplumBtns(2) = frmJackets.optPeplum2
            PeplumBtns(3) = frmJackets.optPeplum3
            PeplumBtns(4) = frmJackets.optPeplum4
            PeplumBtns(5) = frmJackets.optPeplum5
            PeplumBtns(6) = frmJackets.optPeplum6
            PeplumBtns(7) = frmJackets.optPeplum7
            PeplumBtns(8) = frmJackets.optPeplum8
            PeplumBtns(9) = frmJackets.optPeplum9
            PeplumBtns(10) = frmJackets.optPeplum10

            ' CbStyleBtns, LiningBtns and KimonoStyleBtns below are two-slot groups numbered 1 and
            ' 2. None of them writes slot 0.
            CbStyleBtns(1) = frmJackets.optCbBack1
            CbStyleBtns(2) = frmJackets.optCbBack2

            LiningBtns(1) = frmJackets.optLining1
            LiningBtns(2) = frmJackets.optLining2

            'Kimono jacket
            KimonoStyleBtns(1) = frmJackets.optKimonoStyle1
            KimonoStyleBtns(2) = frmJackets.optKimonoStyle2

            ' FNeckBtns is filled from 1 to 30 contiguously, then jumps to 34 and 35.
            FNeckBtns(1) = frmJackets.optFNeck1
            FNeckBtns(2) = frmJackets.optFNeck2
            FNeckBtns(3) = frmJackets.optFNeck3
            FNeckBtns(4) = frmJackets.optFNeck4
            FNeckBtns(5) = frmJackets.optFNeck5
            FNeckBtns(6) = frmJackets.optFNeck6
            FNeckBtns(7) = frmJackets.optFNeck7
            FNeckBtns(8) = frmJackets.optFNeck8
            FNeckBtns(9) = frmJackets.optFNeck9
            FNeckBtns(10) = frmJackets.optFNeck10
            FNeckBtns(11) = frmJackets.optFNeck11
            FNeckBtns(12) = frmJackets.optFNeck12
            FNeckBtns(13) = frmJackets.optFNeck13
            FNeckBtns(14) = frmJackets.optFNeck14
            FNeckBtns(15) = frmJackets.optFNeck15
            FNeckBtns(16) = frmJackets.optFNeck16
            FNeckBtns(17) = frmJackets.optFNeck17
            FNeckBtns(18) = frmJackets.optFNeck18
            FNeckBtns(19) = frmJackets.optFNeck19
            FNeckBtns(20) = frmJackets.optFNeck20
            FNeckBtns(21) = frmJackets.optFNeck21
            FNeckBtns(22) = frmJackets.optFNeck22
            FNeckBtns(23) = frmJackets.optFNeck23
            FNeckBtns(24) = frmJackets.optFNeck24
            FNeckBtns(25) = frmJackets.optFNeck25
            FNeckBtns(26) = frmJackets.optFNeck26
            FNeckBtns(27) = frmJackets.optFNeck27
            FNeckBtns(28) = frmJackets.optFNeck28
            FNeckBtns(29) = frmJackets.optFNeck29
            FNeckBtns(30) = frmJackets.optFNeck30
            ' Slots 31 to 33 are never written by this routine and keep whatever they held before.
            ' Code walking FNeckBtns from 1 to 35 must allow for those three slots.
            FNeckBtns(34) = frmJackets.optFNeck34
            FNeckBtns(35) = frmJackets.optFNeck35


            ' BNeckBtns fills 1 to 9 and then jumps to slot 14. Slots 10 to 13, and slot 0, are
            ' not written here.
            BNeckBtns(1) = frmJackets.optBNeck1
            BNeckBtns(2) = frmJackets.optBNeck2
            BNeckBtns(3) = frmJackets.optBNeck3
            BNeckBtns(4) = frmJackets.optBNeck4
            BNeckBtns(5) = frmJackets.optBNeck5
            BNeckBtns(6) = frmJackets.optBNeck6
            BNeckBtns(7) = frmJackets.optBNeck7
            BNeckBtns(8) = frmJackets.optBNeck8
            BNeckBtns(9) = frmJackets.optBNeck9
            BNeckBtns(14) = frmJackets.optBNeck14

            ' UClosureBtns starts at slot 0, unlike the neck arrays, and fills 0 to 8 plus 17.
            ' Slots 9 to 16 stay untouched, so a stored closure value in that range has no button
            ' assigned by this routine.
            UClosureBtns(0) = frmJackets.optClosure0
            UClosureBtns(1) = frmJackets.optClosure1
            UClosureBtns(2) = frmJackets.optClosure2
            UClosureBtns(3) = frmJackets.optClosure3
            UClosureBtns(4) = frmJackets.optClosure4
            UClosureBtns(5) = frmJackets.optClosure5
            UClosureBtns(6) = frmJackets.optClosure6
            UClosureBtns(7) = frmJackets.optClosure7
            UClosureBtns(8) = frmJackets.optClosure8
            UClosureBtns(17) = frmJackets.optClosure17

            ' BClosureBtns is contiguous from 0 to 4; it has no slot 17 to match UClosureBtns.
            BClosureBtns(0) = frmJackets.optBClosure0
            BClosureBtns(1) = frmJackets.optBClosure1
            BClosureBtns(2) = frmJackets.optBClosure2
            BClosureBtns(3) = frmJackets.optBClosure3
            BClosureBtns(4) = frmJackets.optBClosure4

            ' UFDartBtns and UBDartBtns below use the same slots, 0 to 2. The same number
            ' therefore picks the matching front and back dart buttons.
            UFDartBtns(0) = frmJackets.optFDarts0
            UFDartBtns(1) = frmJackets.optFDarts1
            UFDartBtns(2) = frmJackets.optFDarts2

            UBDartBtns(0) = frmJackets.optBDarts0
            UBDartBtns(1) = frmJackets.optBDarts1
            UBDartBtns(2) = frmJackets.optBDarts2

            ' HemSweepBtns holds slots 1 to 3 only.
            HemSweepBtns(1) = frmJackets.optHemSweep1
            HemSweepBtns(2) = frmJackets.optHemSweep2
            HemSweepBtns(3) = frmJackets.optHemSweep3

            ' CollarBtns is the largest group, with 42 contiguous slots from 0 through 41, so any
            ' index in that range resolves to optCollar of the same number.
            CollarBtns(0) = frmJackets.optCollar0
            CollarBtns(1) = frmJackets.optCollar1
            CollarBtns(2) = frmJackets.optCollar2
            CollarBtns(3) = frmJackets.optCollar3
            CollarBtns(4) = frmJackets.optCollar4
            CollarBtns(5) = frmJackets.optCollar5
            CollarBtns(6) = frmJackets.optCollar6
            CollarBtns(7) = frmJackets.optCollar7
            CollarBtns(8) = frmJackets.optCollar8
            CollarBtns(9) = frmJackets.optCollar9
            CollarBtns(10) = frmJackets.optCollar10
            CollarBtns(11) = frmJackets.optCollar11
            CollarBtns(12) = frmJackets.optCollar12
            CollarBtns(13) = frmJackets.optCollar13
            CollarBtns(14) = frmJackets.optCollar14
            CollarBtns(15) = frmJackets.optCollar15
            CollarBtns(16) = frmJackets.optCollar16
            CollarBtns(17) = frmJackets.optCollar17
            CollarBtns(18) = frmJackets.optCollar18
            CollarBtns(19) = frmJackets.optCollar19
            CollarBtns(20) = frmJackets.optCollar20
            CollarBtns(21) = frmJackets.optCollar21
            CollarBtns(22) = frmJackets.optCollar22
            CollarBtns(23) = frmJackets.optCollar23
            CollarBtns(24) = frmJackets.optCollar24
            CollarBtns(25) = frmJackets.optCollar25
            CollarBtns(26) = frmJackets.optCollar26
            CollarBtns(27) = frmJackets.optCollar27
            CollarBtns(28) = frmJackets.optCollar28
            CollarBtns(29) = frmJackets.optCollar29
            CollarBtns(30) = frmJackets.optCollar30
            CollarBtns(31) = frmJackets.optCollar31
            CollarBtns(32) = frmJackets.optCollar32
            CollarBtns(33) = frmJackets.optCollar33
            CollarBtns(34) = frmJackets.optCollar34
            CollarBtns(35) = frmJackets.optCollar35
            CollarBtns(36) = frmJackets.optCollar36
            CollarBtns(37) = frmJackets.optCollar37
            CollarBtns(38) = frmJackets.optCollar38
            CollarBtns(39) = frmJackets.optCollar39
            CollarBtns(40) = frmJackets.optCollar40
            CollarBtns(41) = frmJackets.optCollar41
            ' chkCollarBand is a single name even though it sits among the collar arrays.
            chkCollarBand = frmJackets.chkCollarBand

            ' CollarStyleBtns is filled from the form's optCollarLine members, so the digit, not
            ' the name, is what ties each slot to its button.
            CollarStyleBtns(1) = frmJackets.optCollarLine1
            CollarStyleBtns(2) = frmJackets.optCollarLine2
            CollarStyleBtns(3) = frmJackets.optCollarLine3

            ' CollarShawlBtns (1 to 4), CollarShawlNotchBtns (1 to 3), CollarNotchBtns,
            ' CollarRollBtns, LapelShapeBtns and LapelBtns all start at 1. A value of 0 never has
            ' a button in these groups.
            CollarShawlBtns(1) = frmJackets.optShawl1
            CollarShawlBtns(2) = frmJackets.optShawl2
            CollarShawlBtns(3) = frmJackets.optShawl3
            CollarShawlBtns(4) = frmJackets.optShawl4

            CollarShawlNotchBtns(1) = frmJackets.optShawlNotchType1
            CollarShawlNotchBtns(2) = frmJackets.optShawlNotchType2
            CollarShawlNotchBtns(3) = frmJackets.optShawlNotchType3

            CollarNotchBtns(1) = frmJackets.optNotchType1
            CollarNotchBtns(2) = frmJackets.optNotchType2

            CollarRollBtns(1) = frmJackets.optRollType1
            CollarRollBtns(2) = frmJackets.optRollType2
            CollarRollBtns(3) = frmJackets.optRollType3
            CollarRollBtns(4) = frmJackets.optRollType4

            LapelShapeBtns(1) = frmJackets.optLapelShape1
            LapelShapeBtns(2) = frmJackets.optLapelShape2

            LapelBtns(1) = frmJackets.optLapel1
            LapelBtns(2) = frmJackets.optLapel2
            LapelBtns(3) = frmJackets.optLapel3

            ' SleeveBtns fills 0 to 35 contiguously, then writes a lone slot 41.
            SleeveBtns(0) = frmJackets.optSleeve0
            SleeveBtns(1) = frmJackets.optSleeve1
            SleeveBtns(2) = frmJackets.optSleeve2
            SleeveBtns(3) = frmJackets.optSleeve3
            SleeveBtns(4) = frmJackets.optSleeve4
            SleeveBtns(5) = frmJackets.optSleeve5
            SleeveBtns(6) = frmJackets.optSleeve6
            SleeveBtns(7) = frmJackets.optSleeve7
            SleeveBtns(8) = frmJackets.optSleeve8
            SleeveBtns(9) = frmJackets.optSleeve9
            SleeveBtns(10) = frmJackets.optSleeve10
            SleeveBtns(11) = frmJackets.optSleeve11
            SleeveBtns(12) = frmJackets.optSleeve12
            SleeveBtns(13) = frmJackets.optSleeve13
            SleeveBtns(14) = frmJackets.optSleeve14
            SleeveBtns(15) = frmJackets.optSleeve15
            SleeveBtns(16) = frmJackets.optSleeve16
            SleeveBtns(17) = frmJackets.optSleeve17
            SleeveBtns(18) = frmJackets.optSleeve18
            SleeveBtns(19) = frmJackets.optSleeve19
            SleeveBtns(20) = frmJackets.optSleeve20
            SleeveBtns(21) = frmJackets.optSleeve21
            SleeveBtns(22) = frmJackets.optSleeve22
            SleeveBtns(23) = frmJackets.optSleeve23
            SleeveBtns(24) = frmJackets.optSleeve24
            SleeveBtns(25) = frmJackets.optSleeve25
            SleeveBtns(26) = frmJackets.optSleeve26
            SleeveBtns(27) = frmJackets.optSleeve27
            SleeveBtns(28) = frmJackets.optSleeve28
            SleeveBtns(29) = frmJackets.optSleeve29
            SleeveBtns(30) = frmJackets.optSleeve30
            SleeveBtns(31) = frmJackets.optSleeve31
            SleeveBtns(32) = frmJackets.optSleeve32
            SleeveBtns(33) = frmJackets.optSleeve33
            SleeveBtns(34) = frmJackets.optSleeve34
            SleeveBtns(35) = frmJackets.optSleeve35

            ' Slots 36 to 40 are skipped: after this routine, SleeveBtns(36) through
            ' SleeveBtns(40) hold whatever they held before.
            SleeveBtns(41) = frmJackets.optSleeve41

            ' The three cap buttons are single names. Their label, lblCapEase, is loaded much
            ' later in the routine, so a failure in between would leave the buttons set and the
            ' label stale.
            cmdCapReset = frmJackets.cmdCapReset
            cmdCapDown = frmJackets.cmdCapDown
            cmdCapUp = frmJackets.cmdCapUp

            ' SleeveSeamBtns reads the form's optUnderarmSeam members, slots 1 to 6. The sleeve
            ' hem shape group that follows runs 1 to 8.
            SleeveSeamBtns(1) = frmJackets.optUnderarmSeam1
            SleeveSeamBtns(2) = frmJackets.optUnderarmSeam2
            SleeveSeamBtns(3) = frmJackets.optUnderarmSeam3
            SleeveSeamBtns(4) = frmJackets.optUnderarmSeam4
            SleeveSeamBtns(5) = frmJackets.optUnderarmSeam5
            SleeveSeamBtns(6) = frmJackets.optUnderarmSeam6


            SleeveHemShapeBtns(1) = frmJackets.optSleeveHemShape1
            SleeveHemShapeBtns(2) = frmJackets.optSleeveHemShape2
            SleeveHemShapeBtns(3) = frmJackets.optSleeveHemShape3
            SleeveHemShapeBtns(4) = frmJackets.optSleeveHemShape4
            SleeveHemShapeBtns(5) = frmJackets.optSleeveHemShape5
            SleeveHemShapeBtns(6) = frmJackets.optSleeveHemShape6
            SleeveHemShapeBtns(7) = frmJackets.optSleeveHemShape7
            SleeveHemShapeBtns(8) = frmJackets.optSleeveHemShape8

            ' SleeveLengthBtns uses 1 to 4, while the cuff group below starts at 0, so a length of
            ' 0 has no slot here but a cuff of 0 does.
            SleeveLengthBtns(1) = frmJackets.optSlvLength1
            SleeveLengthBtns(2) = frmJackets.optSlvLength2
            SleeveLengthBtns(3) = frmJackets.optSlvLength3
            SleeveLengthBtns(4) = frmJackets.optSlvLength4

            ' SleeveCuffBtns is contiguous from 0 to 19.
            SleeveCuffBtns(0) = frmJackets.optSlvCuff0
            SleeveCuffBtns(1) = frmJackets.optSlvCuff1
            SleeveCuffBtns(2) = frmJackets.optSlvCuff2
            SleeveCuffBtns(3) = frmJackets.optSlvCuff3
            SleeveCuffBtns(4) = frmJackets.optSlvCuff4
            SleeveCuffBtns(5) = frmJackets.optSlvCuff5
            SleeveCuffBtns(6) = frmJackets.optSlvCuff6
            SleeveCuffBtns(7) = frmJackets.optSlvCuff7
            SleeveCuffBtns(8) = frmJackets.optSlvCuff8
            SleeveCuffBtns(9) = frmJackets.optSlvCuff9
            SleeveCuffBtns(10) = frmJackets.optSlvCuff10
            SleeveCuffBtns(11) = frmJackets.optSlvCuff11
            SleeveCuffBtns(12) = frmJackets.optSlvCuff12
            SleeveCuffBtns(13) = frmJackets.optSlvCuff13
            SleeveCuffBtns(14) = frmJackets.optSlvCuff14
            SleeveCuffBtns(15) = frmJackets.optSlvCuff15
            SleeveCuffBtns(16) = frmJackets.optSlvCuff16
            SleeveCuffBtns(17) = frmJackets.optSlvCuff17
            SleeveCuffBtns(18) = frmJackets.optSlvCuff18
            SleeveCuffBtns(19) = frmJackets.optSlvCuff19

            ' SleeveRaglanBtns and SleeveGodetBtns use 1 to 3. SleevePlacketBtns below uses 0 to
            ' 2, so the same three-way choice is numbered differently in each.
            SleeveRaglanBtns(1) = frmJackets.optRaglan1
            SleeveRaglanBtns(2) = frmJackets.optRaglan2
            SleeveRaglanBtns(3) = frmJackets.optRaglan3

            SleeveGodetBtns(1) = frmJackets.optSleeveGodet1
            SleeveGodetBtns(2) = frmJackets.optSleeveGodet2
            SleeveGodetBtns(3) = frmJackets.optSleeveGodet3

            SleevePlacketBtns(0) = frmJackets.optPlacket0
            SleevePlacketBtns(1) = frmJackets.optPlacket1
            SleevePlacketBtns(2) = frmJackets.optPlacket2

            ' The sleeve check boxes are single names, filled after all sleeve arrays.
            chkSleeveGusset = frmJackets.chkSleeveGusset
            ' chkDetachableSleeve is filled from the form's chkDetachable.
            chkDetachableSleeve = frmJackets.chkDetachable
            chkShoulderPlacket = frmJackets.chkShoulderPlacket


            ' LPockets holds slots 0 to 10 and, unlike the other groups, has no Btns suffix.
            LPockets(0) = frmJackets.optLPocket0
            LPockets(1) = frmJackets.optLPocket1
            LPockets(2) = frmJackets.optLPocket2
            LPockets(3) = frmJackets.optLPocket3
            LPockets(4) = frmJackets.optLPocket4
            LPockets(5) = frmJackets.optLPocket5
            LPockets(6) = frmJackets.optLPocket6
            LPockets(7) = frmJackets.optLPocket7
            LPockets(8) = frmJackets.optLPocket8
            LPockets(9) = frmJackets.optLPocket9
            LPockets(10) = frmJackets.optLPocket10

            ' The waist pleat check boxes are single names, one for front and one for back.
            chkFWaistPleats = frmJackets.chkFWaistPleats
            chkBWaistPleats = frmJackets.chkBWaistPleats

            ' Front and back torso dart arrays are filled alternately, each with slots 0 and 1.
            ' The same number therefore selects the matching front and back button.
            FTorsoDartBtns(0) = frmJackets.optFTorsoDarts0
            FTorsoDartBtns(1) = frmJackets.optFTorsoDarts1
            BTorsoDartBtns(0) = frmJackets.optBTorsoDarts0
            BTorsoDartBtns(1) = frmJackets.optBTorsoDarts1

            ' HemBtns uses 0 to 9 while HemShapeBtns below uses 1 to 9. A value of 0 finds optHem0
            ' in HemBtns, but HemShapeBtns(0) is never written by this routine.
            HemBtns(0) = frmJackets.optHem0
            HemBtns(1) = frmJackets.optHem1
            HemBtns(2) = frmJackets.optHem2
            HemBtns(3) = frmJackets.optHem3
            HemBtns(4) = frmJackets.optHem4
            HemBtns(5) = frmJackets.optHem5
            HemBtns(6) = frmJackets.optHem6
            HemBtns(7) = frmJackets.optHem7
            HemBtns(8) = frmJackets.optHem8
            HemBtns(9) = frmJackets.optHem9

            HemShapeBtns(1) = frmJackets.optHemShape1
            HemShapeBtns(2) = frmJackets.optHemShape2
            HemShapeBtns(3) = frmJackets.optHemShape3
            HemShapeBtns(4) = frmJackets.optHemShape4
            HemShapeBtns(5) = frmJackets.optHemShape5
            HemShapeBtns(6) = frmJackets.optHemShape6
            HemShapeBtns(7) = frmJackets.optHemShape7
            HemShapeBtns(8) = frmJackets.optHemShape8
            HemShapeBtns(9) = frmJackets.optHemShape9

            ' YokeStyleBtns (1 to 4), YokeSeamBtns (1 to 5), GodetStyleBtns (1 to 3), MidriffBtns
            ' (1 to 4) and WaistFitBtns (1 to 3) all start at slot 1.
            YokeStyleBtns(1) = frmJackets.optYokeStyle1
            YokeStyleBtns(2) = frmJackets.optYokeStyle2
            YokeStyleBtns(3) = frmJackets.optYokeStyle3
            YokeStyleBtns(4) = frmJackets.optYokeStyle4

            YokeSeamBtns(1) = frmJackets.optYokeSeam1
            YokeSeamBtns(2) = frmJackets.optYokeSeam2
            YokeSeamBtns(3) = frmJackets.optYokeSeam3
            YokeSeamBtns(4) = frmJackets.optYokeSeam4
            YokeSeamBtns(5) = frmJackets.optYokeSeam5

            GodetStyleBtns(1) = frmJackets.optGodetStyle1
            GodetStyleBtns(2) = frmJackets.optGodetStyle2
            GodetStyleBtns(3) = frmJackets.optGodetStyle3

            MidriffBtns(1) = frmJackets.optMidriffStyle1
            MidriffBtns(2) = frmJackets.optMidriffStyle2
            MidriffBtns(3) = frmJackets.optMidriffStyle3
            MidriffBtns(4) = frmJackets.optMidriffStyle4

            WaistFitBtns(1) = frmJackets.optWaistFit1
            WaistFitBtns(2) = frmJackets.optWaistFit2
            WaistFitBtns(3) = frmJackets.optWaistFit3

            ' JacketLengthBtns is filled from the form's optSheathLength members, slots 1 to 6.
            JacketLengthBtns(1) = frmJackets.optSheathLength1
            JacketLengthBtns(2) = frmJackets.optSheathLength2
            JacketLengthBtns(3) = frmJackets.optSheathLength3
            JacketLengthBtns(4) = frmJackets.optSheathLength4
            JacketLengthBtns(5) = frmJackets.optSheathLength5
            JacketLengthBtns(6) = frmJackets.optSheathLength6

            ' lblCapEase and the yoke controls are single names loaded late; an exception in any
            ' earlier line leaves them unset.
            lblCapEase = frmJackets.lblCapEase
            chkFYoke = frmJackets.chkFYoke
            chkBYoke = frmJackets.chkBYoke
            cmbYokeGathers = frmJackets.cmbYokeGathers

            ' cmbPocket uses slots 1 to 8, with cmbPocket(k) holding the form's cmbPocket k.
            cmbPocket(1) = frmJackets.cmbPocket1
            cmbPocket(2) = frmJackets.cmbPocket2
            cmbPocket(3) = frmJackets.cmbPocket3
            cmbPocket(4) = frmJackets.cmbPocket4
            cmbPocket(5) = frmJackets.cmbPocket5
            cmbPocket(6) = frmJackets.cmbPocket6
            cmbPocket(7) = frmJackets.cmbPocket7
            cmbPocket(8) = frmJackets.cmbPocket8

            ' Width and height are loaded in pairs for each slot, so index k in cmbPocket,
            ' cmbPocketWidth and cmbPocketHeight refers to controls with the same digit. For
            ' example, slot 3 ties cmbPocket3, cmbPktWidth3 and cmbPktHeight3 together.
            cmbPocketWidth(1) = frmJackets.cmbPktWidth1
            cmbPocketHeight(1) = frmJackets.cmbPktHeight1
            cmbPocketWidth(2) = frmJackets.cmbPktWidth2
            cmbPocketHeight(2) = frmJackets.cmbPktHeight2
            cmbPocketWidth(3) = frmJackets.cmbPktWidth3
            cmbPocketHeight(3) = frmJackets.cmbPktHeight3
            cmbPocketWidth(4) = frmJackets.cmbPktWidth4
            cmbPocketHeight(4) = frmJackets.cmbPktHeight4
            cmbPocketWidth(5) = frmJackets.cmbPktWidth5
            cmbPocketHeight(5) = frmJackets.cmbPktHeight5
            cmbPocketWidth(6) = frmJackets.cmbPktWidth6
            cmbPocketHeight(6) = frmJackets.cmbPktHeight6
            cmbPocketWidth(7) = frmJackets.cmbPktWidth7
            cmbPocketHeight(7) = frmJackets.cmbPktHeight7
            cmbPocketWidth(8) = frmJackets.cmbPktWidth8
            cmbPocketHeight(8) = frmJackets.cmbPktHeight8

            ' The neck controls come as a back and a front set, each with an up-down and a
            ' left-right member plus a reset button. All of these are single names matching the
            ' form.
            seBNeckUpDown = frmJackets.seBNeckUpDown
            seBNeckLeftRight = frmJackets.seBNeckLeftRight
            seFNeckUpDown = frmJackets.seFNeckUpDown
            seFNeckLeftRight = frmJackets.seFNeckLeftRight
            btnFNeckReset = frmJackets.btnFNeckReset
            btnBNeckReset = frmJackets.btnBNeckReset

            ' The arm controls repeat the neck pattern, with back and front up-down and left-right
            ' members and one reset per side. This makes the arm group the last names loaded.
            seBArmUpDown = frmJackets.seBArmUpDown
            seBArmLeftRight = frmJackets.seBArmLeftRight
            seFArmUpDown = frmJackets.seFArmUpDown
            seFArmLeftRight = frmJackets.seFArmLeftRight
            btnFArmReset = frmJackets.btnFArmReset
            btnBArmReset = frmJackets.btnBArmReset

#End Region

        Catch ex As Exception
            ' GetCurrentMethod().Name yields this routine's own name, LoadJacketControlArrays, so
            ' the report names the routine without a hard-coded string.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The exception is handled here and not rethrown. Whether the caller learns that the
            ' load stopped early depends only on GeneralError.
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
