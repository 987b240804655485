' Binds the module's shared control variables and indexed option arrays to the controls on
' frmJumpsuits, so that any code working through these shared names acts on the jumpsuit screen.
' LoadJumpsuitControlArrays does this in one pass of reference assignments. It starts with the
' toolbar items, CAD views, summary panes and style pictures, then the measurement combo boxes,
' then the option-button groups, then the check boxes, pocket combos and neck and armhole spin
' editors. It must run before any code reads these names for this form, and it overwrites whatever
' the same shared names held before. Any exception stops the pass at the failing line and is
' handed to GeneralError.
Imports CADEngineCameo.NET
Imports DevExpress.XtraBars

Partial Module modControlArrays
#Region "Jumpsuit Form"

    ''' <summary>
    ''' Each assignment stores a reference to the existing control, not a copy. Reading or setting a
    ''' property through a shared name such as cmbStretch therefore acts directly on the control on
    ''' frmJumpsuits. The method takes no arguments and returns nothing; its whole effect is the new
    ''' contents of the shared variables.
    ''' </summary>
    Friend Sub LoadJumpsuitControlArrays()
        ' One Try covers every assignment, so a single failure abandons the rest of the pass. An
        ' index beyond an array's bounds is one such failure. Names above the failing line then
        ' point at this form, while names below it keep their earlier values.
        Try
            ' Toolbar entries map one to one, each shared name taking the form control of the
            ' identical name.
            tbHome = frmJumpsuits.tbHome
            tbCharts = frmJumpsuits.tbCharts
            tbDefaults = frmJumpsuits.tbDefaults
            tbSave = frmJumpsuits.tbSave
            tbPrint = frmJumpsuits.tbPrint
            tbSloper = frmJumpsuits.tbSloper
            tbHelp = frmJumpsuits.tbHelp
            tbZoomAll = frmJumpsuits.tbZoomAll
            tbZoomWin = frmJumpsuits.tbZoomWin
            tbFullScreen = frmJumpsuits.tbFullScreen
            tbEase = frmJumpsuits.tbEase
            tbDecimal = frmJumpsuits.tbDecimal
            ' The three CAD drawing surfaces keep their names, so CAD1 here is exactly
            ' frmJumpsuits.CAD1, and the same holds for CAD2 and CAD3.
            CAD1 = frmJumpsuits.CAD1
            CAD2 = frmJumpsuits.CAD2
            CAD3 = frmJumpsuits.CAD3
            webSummary = frmJumpsuits.webSummary
            webDimensions = frmJumpsuits.webDimensions
            ' The shared names drop the form's inner "Pic": picStyleFront takes picStylePicFront
            ' and picStyleBack takes picStylePicBack. Searching the form for the shared name will
            ' not find these controls.
            picStyleFront = frmJumpsuits.picStylePicFront
            picStyleBack = frmJumpsuits.picStylePicBack

            ' Measurement combo boxes start here. Most share the form control's name, but a few
            ' differ, so check the right-hand side before renaming anything on the form.
            cmbStretch = frmJumpsuits.cmbStretch
            cmbCrotchWidth = frmJumpsuits.cmbCrotchWidth
            cmbFNeckDepth = frmJumpsuits.cmbFNeckDepth
            cmbBNeckDepth = frmJumpsuits.cmbBNeckDepth
            cmbNeckPoint = frmJumpsuits.cmbNeckPoint
            cmbNeckWidth = frmJumpsuits.cmbNeckWidth
            cmbButton = frmJumpsuits.cmbButton
            cmbShoulderDartPos = frmJumpsuits.cmbShoulderDartPos
            cmbFLDartLength = frmJumpsuits.cmbFLDartLength
            cmbBLDartLength = frmJumpsuits.cmbBLDartLength
            cmbFUDartLength = frmJumpsuits.cmbFUDartLength
            cmbBUDartLength = frmJumpsuits.cmbBUDartLength
            ' The front and back torso dart combos are named ...Position here but ...Pos on the
            ' form.
            cmbFTorsoDartPosition = frmJumpsuits.cmbFTorsoDartPos
            cmbBTorsoDartPosition = frmJumpsuits.cmbBTorsoDartPos
            cmbSideArmPoint = frmJumpsuits.cmbSideArmPoint
            cmbShoulderLength = frmJumpsuits.cmbShoulderLength
            cmbShoulderPoint = frmJumpsuits.cmbShoulderPoint
            cmbShoulderHeight = frmJumpsuits.cmbShoulderHeight
            cmbArmhole = frmJumpsuits.cmbArmhole
            cmbCfExtension = frmJumpsuits.cmbCfExtension
            cmbCbExtension = frmJumpsuits.cmbCbExtension
            cmbFYokeDepth = frmJumpsuits.cmbFYokeDepth
            cmbBYokeDepth = frmJumpsuits.cmbBYokeDepth

            ' cmbLength and cmbPantLength, on the next line, both receive frmJumpsuits.cmbLength.
            ' Code using either name reads and changes one and the same combo box, so a value set
            ' through cmbPantLength shows up when cmbLength is read.
            cmbLength = frmJumpsuits.cmbLength

            cmbPantLength = frmJumpsuits.cmbLength
            cmbHipDepth = frmJumpsuits.cmbHipDepth
            cmbHipShape = frmJumpsuits.cmbHipShape
            cmbKneeDepth = frmJumpsuits.cmbKneeDepth
            ' cmbFlare and cmbPantFlare are likewise two names for the single control
            ' frmJumpsuits.cmbFlare; there is no separate pant flare box on this screen.
            cmbFlare = frmJumpsuits.cmbFlare
            cmbPantFlare = frmJumpsuits.cmbFlare
            cmbKneeWidth = frmJumpsuits.cmbKneeWidth

            ' These single combos for the lower pocket are separate from the numbered cmbPocket,
            ' cmbPocketWidth and cmbPocketHeight arrays filled near the end.
            cmbLPocketWidth = frmJumpsuits.cmbLPocketWidth
            cmbLPocketHeight = frmJumpsuits.cmbLPocketHeight
            cmbPktDepth = frmJumpsuits.cmbPktDepth
            cmbPktOpen = frmJumpsuits.cmbPktOpen
            cmbPktBag = frmJumpsuits.cmbPktBag

            cmbSleeveHemCir = frmJumpsuits.cmbSleeveHemCir
            cmbSleeveCuffWidth = frmJumpsuits.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmJumpsuits.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmJumpsuits.cmbSleeveCapHeight
            cmbSleeveLength = frmJumpsuits.cmbSleeveLength
            cmbSleeveHemWidth = frmJumpsuits.cmbSleeveHemWidth
            cmbSleeveGathers = frmJumpsuits.cmbSleeveGathers
            cmbSleeveFlare = frmJumpsuits.cmbSleeveFlare
            ' cmbSleeveElbowCir is bound to the form's cmbSleeveElbow; the shared name carries a
            ' suffix the form control lacks.
            cmbSleeveElbowCir = frmJumpsuits.cmbSleeveElbow
            cmbSleeveElbowDepth = frmJumpsuits.cmbSleeveElbowDepth
            cmbSleevePleatWidth = frmJumpsuits.cmbSleevePleatWidth

            cmbCollar = frmJumpsuits.cmbCollar
            cmbCollarBandWidth = frmJumpsuits.cmbCollarBandWidth
            cmbCollarBandHeight = frmJumpsuits.cmbCollarBandHeight
            cmbCollarPoints = frmJumpsuits.cmbCollarPoints
            cmbCollarSpread = frmJumpsuits.cmbCollarSpread
            cmbNotchWidth = frmJumpsuits.cmbNotchWidth
            cmbNotchDepth = frmJumpsuits.cmbNotchDepth
            cmbNotchPoint = frmJumpsuits.cmbNotchPoint
            cmbLapelAngle = frmJumpsuits.cmbLapelAngle
            cmbLapelWidth = frmJumpsuits.cmbLapelWidth
            cmbPeakDepth = frmJumpsuits.cmbPeakDepth
            cmbNotchAngle = frmJumpsuits.cmbNotchAngle

            ' Front and back crotch extension combos keep their form names unchanged.
            cmbFCrotchExt = frmJumpsuits.cmbFCrotchExt
            cmbBCrotchExt = frmJumpsuits.cmbBCrotchExt

            cmbGodetHeight = frmJumpsuits.cmbGodetHeight
            cmbGodetWidth = frmJumpsuits.cmbGodetWidth
            cmbRuffleWidth = frmJumpsuits.cmbRuffleWidth
            cmbRuffleGathers = frmJumpsuits.cmbRuffleGathers
            cmbCuffWidth = frmJumpsuits.cmbCuffWidth
            cmbBlousing = frmJumpsuits.cmbBlousing
            cmbRaiseWaistline = frmJumpsuits.cmbRaiseWaistline
            cmbHemCir = frmJumpsuits.cmbHemCir

            ' Ease, seam, facing and hem combos follow. The last of them, cmbHemWidth, takes the
            ' form's plain cmbHem.
            cmbChestEase = frmJumpsuits.cmbChestEase
            cmbWaistEase = frmJumpsuits.cmbWaistEase
            cmbHipEase = frmJumpsuits.cmbHipEase
            cmbCrotchEase = frmJumpsuits.cmbCrotchEase
            cmbSeams = frmJumpsuits.cmbSeams
            cmbFacings = frmJumpsuits.cmbFacings
            cmbHemWidth = frmJumpsuits.cmbHem

            'style options
            StyleBtns(1) = frmJumpsuits.optStyle1
            ' In every array below, the index equals the number at the end of the control's name,
            ' so a stored option number picks its button directly. For example, style 7 is
            ' StyleBtns(7), which is optStyle7. Slots 12, 15 and 16 are not assigned and keep
            ' their previous contents, Nothing if never set, so any loop over StyleBtns must allow
            ' for empty slots.
            StyleBtns(2) = frmJumpsuits.optStyle2
            StyleBtns(3) = frmJumpsuits.optStyle3
            StyleBtns(4) = frmJumpsuits.optStyle4
            StyleBtns(5) = frmJumpsuits.optStyle5
            StyleBtns(6) = frmJumpsuits.optStyle6
            StyleBtns(7) = frmJumpsuits.optStyle7
            StyleBtns(8) = frmJumpsuits.optStyle8
            StyleBtns(9) = frmJumpsuits.optStyle9
            StyleBtns(10) = frmJumpsuits.optStyle10
            StyleBtns(11) = frmJumpsuits.optStyle11
            StyleBtns(13) = frmJumpsuits.optStyle13
            StyleBtns(14) = frmJumpsuits.optStyle14
            StyleBtns(17) = frmJumpsuits.optStyle17
            StyleBtns(18) = frmJumpsuits.optStyle18
            StyleBtns(19) = frmJumpsuits.optStyle19
            StyleBtns(20) = frmJumpsuits.optStyle20

            ' Pant style buttons fill slots 1 to 4 without gaps.
            PantStyleBtns(1) = frmJumpsuits.optPStyle1
            PantStyleBtns(2) = frmJumpsuits.optPStyle2
            PantStyleBtns(3) = frmJumpsuits.optPStyle3
            PantStyleBtns(4) = frmJumpsuits.optPStyle4

            ' Leg cut buttons go to PantLegStyleBtns, slots 1 to 5.
            PantLegStyleBtns(1) = frmJumpsuits.optLegCut1
            PantLegStyleBtns(2) = frmJumpsuits.optLegCut2
            PantLegStyleBtns(3) = frmJumpsuits.optLegCut3
            PantLegStyleBtns(4) = frmJumpsuits.optLegCut4
            PantLegStyleBtns(5) = frmJumpsuits.optLegCut5

            ' ULengthBtns is filled from the form's optBodLength controls and starts at index 0,
            ' unlike StyleBtns. Slot 0 holds a real button here, and the arrays in this method
            ' differ in base, so code must not assume they all start at 1.
            ULengthBtns(0) = frmJumpsuits.optBodLength0
            ULengthBtns(1) = frmJumpsuits.optBodLength1
            ULengthBtns(2) = frmJumpsuits.optBodLength2
            ULengthBtns(3) = frmJumpsuits.optBodLength3
            ULengthBtns(4) = frmJumpsuits.optBodLength4

            'Midriff Styles
            MidriffBtns(1) = frmJumpsuits.optMidriffStyle1
            ' Midriff style buttons occupy slots 1 to 4.
            MidriffBtns(2) = frmJumpsuits.optMidriffStyle2
            MidriffBtns(3) = frmJumpsuits.optMidriffStyle3
            MidriffBtns(4) = frmJumpsuits.optMidriffStyle4

            'Kimono Styles
            KimonoStyleBtns(1) = frmJumpsuits.optKimonoStyle1
            ' Only two kimono style buttons exist, in slots 1 and 2.
            KimonoStyleBtns(2) = frmJumpsuits.optKimonoStyle2

            'front neck shapes
            FNeckBtns(1) = frmJumpsuits.optFNeck1
            ' Front neck buttons run without gaps from 1 through 30, then jump to 34 and 35. Slots
            ' 31 to 33 are left as they were, and the array must hold at least index 35.
            FNeckBtns(2) = frmJumpsuits.optFNeck2
            FNeckBtns(3) = frmJumpsuits.optFNeck3
            FNeckBtns(4) = frmJumpsuits.optFNeck4
            FNeckBtns(5) = frmJumpsuits.optFNeck5
            FNeckBtns(6) = frmJumpsuits.optFNeck6
            FNeckBtns(7) = frmJumpsuits.optFNeck7
            FNeckBtns(8) = frmJumpsuits.optFNeck8
            FNeckBtns(9) = frmJumpsuits.optFNeck9
            FNeckBtns(10) = frmJumpsuits.optFNeck10
            FNeckBtns(11) = frmJumpsuits.optFNeck11
            FNeckBtns(12) = frmJumpsuits.optFNeck12
            FNeckBtns(13) = frmJumpsuits.optFNeck13
            FNeckBtns(14) = frmJumpsuits.optFNeck14
            FNeckBtns(15) = frmJumpsuits.optFNeck15
            FNeckBtns(16) = frmJumpsuits.optFNeck16
            FNeckBtns(17) = frmJumpsuits.optFNeck17
            FNeckBtns(18) = frmJumpsuits.optFNeck18
            FNeckBtns(19) = frmJumpsuits.optFNeck19
            FNeckBtns(20) = frmJumpsuits.optFNeck20
            FNeckBtns(21) = frmJumpsuits.optFNeck21
            FNeckBtns(22) = frmJumpsuits.optFNeck22
            FNeckBtns(23) = frmJumpsuits.optFNeck23
            FNeckBtns(24) = frmJumpsuits.optFNeck24
            FNeckBtns(25) = frmJumpsuits.optFNeck25
            FNeckBtns(26) = frmJumpsuits.optFNeck26
            FNeckBtns(27) = frmJumpsuits.optFNeck27
            FNeckBtns(28) = frmJumpsuits.optFNeck28
            FNeckBtns(29) = frmJumpsuits.optFNeck29
            FNeckBtns(30) = frmJumpsuits.optFNeck30
            FNeckBtns(34) = frmJumpsuits.optFNeck34
            FNeckBtns(35) = frmJumpsuits.optFNeck35

            'back neck shapes
            BNeckBtns(1) = frmJumpsuits.optBNeck1
            ' Back neck slots 1 to 9 and slot 14 are set. Slots 10 to 13 are untouched, so
            ' BNeckBtns needs room for index 14.
            BNeckBtns(2) = frmJumpsuits.optBNeck2
            BNeckBtns(3) = frmJumpsuits.optBNeck3
            BNeckBtns(4) = frmJumpsuits.optBNeck4
            BNeckBtns(5) = frmJumpsuits.optBNeck5
            BNeckBtns(6) = frmJumpsuits.optBNeck6
            BNeckBtns(7) = frmJumpsuits.optBNeck7
            BNeckBtns(8) = frmJumpsuits.optBNeck8
            BNeckBtns(9) = frmJumpsuits.optBNeck9
            BNeckBtns(14) = frmJumpsuits.optBNeck14

            ' Closure buttons use slots 0 to 8 and then 17 alone. A stored closure number of 17
            ' therefore reaches optClosure17, even though slots 9 to 16 are not set here.
            UClosureBtns(0) = frmJumpsuits.optClosure0
            UClosureBtns(1) = frmJumpsuits.optClosure1
            UClosureBtns(2) = frmJumpsuits.optClosure2
            UClosureBtns(3) = frmJumpsuits.optClosure3
            UClosureBtns(4) = frmJumpsuits.optClosure4
            UClosureBtns(5) = frmJumpsuits.optClosure5
            UClosureBtns(6) = frmJumpsuits.optClosure6
            UClosureBtns(7) = frmJumpsuits.optClosure7
            UClosureBtns(8) = frmJumpsuits.optClosure8
            UClosureBtns(17) = frmJumpsuits.optClosure17

            ' Back closure buttons occupy slots 0 to 4, starting at zero like the closure group
            ' above.
            BClosureBtns(0) = frmJumpsuits.optBClosure0
            BClosureBtns(1) = frmJumpsuits.optBClosure1
            BClosureBtns(2) = frmJumpsuits.optBClosure2
            BClosureBtns(3) = frmJumpsuits.optBClosure3
            BClosureBtns(4) = frmJumpsuits.optBClosure4

            ' Front and back bodice dart groups each use slots 0 to 2, taken from optFDarts and
            ' optBDarts respectively.
            UFDartBtns(0) = frmJumpsuits.optFDarts0
            UFDartBtns(1) = frmJumpsuits.optFDarts1
            UFDartBtns(2) = frmJumpsuits.optFDarts2
            UBDartBtns(0) = frmJumpsuits.optBDarts0
            UBDartBtns(1) = frmJumpsuits.optBDarts1
            UBDartBtns(2) = frmJumpsuits.optBDarts2

            'Yokes
            chkFYoke = frmJumpsuits.chkFYoke
            ' The yoke check boxes and the yoke gathers combo are single controls, not array
            ' members.
            chkBYoke = frmJumpsuits.chkBYoke
            cmbYokeGathers = frmJumpsuits.cmbYokeGathers

            ' Yoke style uses slots 1 to 4 and yoke seam uses slots 1 to 5, in two separate
            ' arrays.
            YokeStyleBtns(1) = frmJumpsuits.optYokeStyle1
            YokeStyleBtns(2) = frmJumpsuits.optYokeStyle2
            YokeStyleBtns(3) = frmJumpsuits.optYokeStyle3
            YokeStyleBtns(4) = frmJumpsuits.optYokeStyle4
            YokeSeamBtns(1) = frmJumpsuits.optYokeSeam1
            YokeSeamBtns(2) = frmJumpsuits.optYokeSeam2
            YokeSeamBtns(3) = frmJumpsuits.optYokeSeam3
            YokeSeamBtns(4) = frmJumpsuits.optYokeSeam4
            YokeSeamBtns(5) = frmJumpsuits.optYokeSeam5

            'Collars
            CollarBtns(0) = frmJumpsuits.optCollar0
            ' Collar buttons fill every slot from 0 to 41 with no gaps, so CollarBtns needs at
            ' least 42 elements or the last assignments throw.
            CollarBtns(1) = frmJumpsuits.optCollar1
            CollarBtns(2) = frmJumpsuits.optCollar2
            CollarBtns(3) = frmJumpsuits.optCollar3
            CollarBtns(4) = frmJumpsuits.optCollar4
            CollarBtns(5) = frmJumpsuits.optCollar5
            CollarBtns(6) = frmJumpsuits.optCollar6
            CollarBtns(7) = frmJumpsuits.optCollar7
            CollarBtns(8) = frmJumpsuits.optCollar8
            CollarBtns(9) = frmJumpsuits.optCollar9
            CollarBtns(10) = frmJumpsuits.optCollar10
            CollarBtns(11) = frmJumpsuits.optCollar11
            CollarBtns(12) = frmJumpsuits.optCollar12
            CollarBtns(13) = frmJumpsuits.optCollar13
            CollarBtns(14) = frmJumpsuits.optCollar14
            CollarBtns(15) = frmJumpsuits.optCollar15
            CollarBtns(16) = frmJumpsuits.optCollar16
            CollarBtns(17) = frmJumpsuits.optCollar17
            CollarBtns(18) = frmJumpsuits.optCollar18
            CollarBtns(19) = frmJumpsuits.optCollar19
            CollarBtns(20) = frmJumpsuits.optCollar20
            CollarBtns(21) = frmJumpsuits.optCollar21
            CollarBtns(22) = frmJumpsuits.optCollar22
            CollarBtns(23) = frmJumpsuits.optCollar23
            CollarBtns(24) = frmJumpsuits.optCollar24
            CollarBtns(25) = frmJumpsuits.optCollar25
            CollarBtns(26) = frmJumpsuits.optCollar26
            CollarBtns(27) = frmJumpsuits.optCollar27
            CollarBtns(28) = frmJumpsuits.optCollar28
            CollarBtns(29) = frmJumpsuits.optCollar29
            CollarBtns(30) = frmJumpsuits.optCollar30
            CollarBtns(31) = frmJumpsuits.optCollar31
            CollarBtns(32) = frmJumpsuits.optCollar32
            CollarBtns(33) = frmJumpsuits.optCollar33
            CollarBtns(34) = frmJumpsuits.optCollar34
            CollarBtns(35) = frmJumpsuits.optCollar35
            CollarBtns(36) = frmJumpsuits.optCollar36
            CollarBtns(37) = frmJumpsuits.optCollar37
            CollarBtns(38) = frmJumpsuits.optCollar38
            CollarBtns(39) = frmJumpsuits.optCollar39
            CollarBtns(40) = frmJumpsuits.optCollar40
            CollarBtns(41) = frmJumpsuits.optCollar41

            ' The collar band check box is a single control placed between the collar arrays.
            chkCollarBand = frmJumpsuits.chkCollarBand

            ' CollarStyleBtns is filled from the form's optCollarLine buttons, so the shared and
            ' form names differ.
            CollarStyleBtns(1) = frmJumpsuits.optCollarLine1
            CollarStyleBtns(2) = frmJumpsuits.optCollarLine2
            CollarStyleBtns(3) = frmJumpsuits.optCollarLine3

            ' Shawl collar buttons fill slots 1 to 4.
            CollarShawlBtns(1) = frmJumpsuits.optShawl1
            CollarShawlBtns(2) = frmJumpsuits.optShawl2
            CollarShawlBtns(3) = frmJumpsuits.optShawl3
            CollarShawlBtns(4) = frmJumpsuits.optShawl4

            ' The shawl notch and plain notch groups are separate arrays, with three and two slots
            ' from 1.
            CollarShawlNotchBtns(1) = frmJumpsuits.optShawlNotchType1
            CollarShawlNotchBtns(2) = frmJumpsuits.optShawlNotchType2
            CollarShawlNotchBtns(3) = frmJumpsuits.optShawlNotchType3

            CollarNotchBtns(1) = frmJumpsuits.optNotchType1
            CollarNotchBtns(2) = frmJumpsuits.optNotchType2

            ' Roll type buttons fill slots 1 to 4.
            CollarRollBtns(1) = frmJumpsuits.optRollType1
            CollarRollBtns(2) = frmJumpsuits.optRollType2
            CollarRollBtns(3) = frmJumpsuits.optRollType3
            CollarRollBtns(4) = frmJumpsuits.optRollType4

            ' Lapel shape, with two slots, and lapel, with three, are separate groups that both
            ' start at 1.
            LapelShapeBtns(1) = frmJumpsuits.optLapelShape1
            LapelShapeBtns(2) = frmJumpsuits.optLapelShape2

            LapelBtns(1) = frmJumpsuits.optLapel1
            LapelBtns(2) = frmJumpsuits.optLapel2
            LapelBtns(3) = frmJumpsuits.optLapel3

            ' Sleeve buttons cover 0 to 35 continuously and then 41, which the inline note marks
            ' as the two-piece sleeve. Slots 36 to 40 are left as they were, so the array must
            ' hold index 41.
            SleeveBtns(0) = frmJumpsuits.optSleeve0
            SleeveBtns(1) = frmJumpsuits.optSleeve1
            SleeveBtns(2) = frmJumpsuits.optSleeve2
            SleeveBtns(3) = frmJumpsuits.optSleeve3
            SleeveBtns(4) = frmJumpsuits.optSleeve4
            SleeveBtns(5) = frmJumpsuits.optSleeve5
            SleeveBtns(6) = frmJumpsuits.optSleeve6
            SleeveBtns(7) = frmJumpsuits.optSleeve7
            SleeveBtns(8) = frmJumpsuits.optSleeve8
            SleeveBtns(9) = frmJumpsuits.optSleeve9
            SleeveBtns(10) = frmJumpsuits.optSleeve10
            SleeveBtns(11) = frmJumpsuits.optSleeve11
            SleeveBtns(12) = frmJumpsuits.optSleeve12
            SleeveBtns(13) = frmJumpsuits.optSleeve13
            SleeveBtns(14) = frmJumpsuits.optSleeve14
            SleeveBtns(15) = frmJumpsuits.optSleeve15
            SleeveBtns(16) = frmJumpsuits.optSleeve16
            SleeveBtns(17) = frmJumpsuits.optSleeve17
            SleeveBtns(18) = frmJumpsuits.optSleeve18
            SleeveBtns(19) = frmJumpsuits.optSleeve19
            SleeveBtns(20) = frmJumpsuits.optSleeve20
            SleeveBtns(21) = frmJumpsuits.optSleeve21
            SleeveBtns(22) = frmJumpsuits.optSleeve22
            SleeveBtns(23) = frmJumpsuits.optSleeve23
            SleeveBtns(24) = frmJumpsuits.optSleeve24
            SleeveBtns(25) = frmJumpsuits.optSleeve25
            SleeveBtns(26) = frmJumpsuits.optSleeve26
            SleeveBtns(27) = frmJumpsuits.optSleeve27
            SleeveBtns(28) = frmJumpsuits.optSleeve28
            SleeveBtns(29) = frmJumpsuits.optSleeve29
            SleeveBtns(30) = frmJumpsuits.optSleeve30
            SleeveBtns(31) = frmJumpsuits.optSleeve31
            SleeveBtns(32) = frmJumpsuits.optSleeve32
            SleeveBtns(33) = frmJumpsuits.optSleeve33
            SleeveBtns(34) = frmJumpsuits.optSleeve34
            SleeveBtns(35) = frmJumpsuits.optSleeve35
            SleeveBtns(41) = frmJumpsuits.optSleeve41 '2 - piece

            ' The cap height buttons, like the lblCapEase label bound further down, are single
            ' controls rather than array members.
            cmdCapReset = frmJumpsuits.cmdCapReset
            cmdCapDown = frmJumpsuits.cmdCapDown
            cmdCapUp = frmJumpsuits.cmdCapUp

            ' SleeveSeamBtns is filled from the form's optUnderarmSeam buttons, slots 1 to 6.
            SleeveSeamBtns(1) = frmJumpsuits.optUnderarmSeam1
            SleeveSeamBtns(2) = frmJumpsuits.optUnderarmSeam2
            SleeveSeamBtns(3) = frmJumpsuits.optUnderarmSeam3
            SleeveSeamBtns(4) = frmJumpsuits.optUnderarmSeam4
            SleeveSeamBtns(5) = frmJumpsuits.optUnderarmSeam5
            SleeveSeamBtns(6) = frmJumpsuits.optUnderarmSeam6

            ' Sleeve hem shapes fill slots 1 to 8 without gaps.
            SleeveHemShapeBtns(1) = frmJumpsuits.optSleeveHemShape1
            SleeveHemShapeBtns(2) = frmJumpsuits.optSleeveHemShape2
            SleeveHemShapeBtns(3) = frmJumpsuits.optSleeveHemShape3
            SleeveHemShapeBtns(4) = frmJumpsuits.optSleeveHemShape4
            SleeveHemShapeBtns(5) = frmJumpsuits.optSleeveHemShape5
            SleeveHemShapeBtns(6) = frmJumpsuits.optSleeveHemShape6
            SleeveHemShapeBtns(7) = frmJumpsuits.optSleeveHemShape7
            SleeveHemShapeBtns(8) = frmJumpsuits.optSleeveHemShape8

            ' SleeveLengthBtns comes from the form's optSlvLength buttons, slots 1 to 4.
            SleeveLengthBtns(1) = frmJumpsuits.optSlvLength1
            SleeveLengthBtns(2) = frmJumpsuits.optSlvLength2
            SleeveLengthBtns(3) = frmJumpsuits.optSlvLength3
            SleeveLengthBtns(4) = frmJumpsuits.optSlvLength4

            ' Sleeve cuff buttons run from 0 to 19 without gaps, so slot 0 is a real button.
            SleeveCuffBtns(0) = frmJumpsuits.optSlvCuff0
            SleeveCuffBtns(1) = frmJumpsuits.optSlvCuff1
            SleeveCuffBtns(2) = frmJumpsuits.optSlvCuff2
            SleeveCuffBtns(3) = frmJumpsuits.optSlvCuff3
            SleeveCuffBtns(4) = frmJumpsuits.optSlvCuff4
            SleeveCuffBtns(5) = frmJumpsuits.optSlvCuff5
            SleeveCuffBtns(6) = frmJumpsuits.optSlvCuff6
            SleeveCuffBtns(7) = frmJumpsuits.optSlvCuff7
            SleeveCuffBtns(8) = frmJumpsuits.optSlvCuff8
            SleeveCuffBtns(9) = frmJumpsuits.optSlvCuff9
            SleeveCuffBtns(10) = frmJumpsuits.optSlvCuff10
            SleeveCuffBtns(11) = frmJumpsuits.optSlvCuff11
            SleeveCuffBtns(12) = frmJumpsuits.optSlvCuff12
            SleeveCuffBtns(13) = frmJumpsuits.optSlvCuff13
            SleeveCuffBtns(14) = frmJumpsuits.optSlvCuff14
            SleeveCuffBtns(15) = frmJumpsuits.optSlvCuff15
            SleeveCuffBtns(16) = frmJumpsuits.optSlvCuff16
            SleeveCuffBtns(17) = frmJumpsuits.optSlvCuff17
            SleeveCuffBtns(18) = frmJumpsuits.optSlvCuff18
            SleeveCuffBtns(19) = frmJumpsuits.optSlvCuff19

            'Raglan
            SleeveRaglanBtns(1) = frmJumpsuits.optRaglan1
            ' Raglan buttons fill slots 1 to 3.
            SleeveRaglanBtns(2) = frmJumpsuits.optRaglan2
            SleeveRaglanBtns(3) = frmJumpsuits.optRaglan3

            'Godet
            SleeveGodetBtns(1) = frmJumpsuits.optSleeveGodet1
            ' Sleeve godet buttons fill slots 1 to 3.
            SleeveGodetBtns(2) = frmJumpsuits.optSleeveGodet2
            SleeveGodetBtns(3) = frmJumpsuits.optSleeveGodet3

            'Placket
            SleevePlacketBtns(0) = frmJumpsuits.optPlacket0
            ' Placket buttons start at 0 and run to 2.
            SleevePlacketBtns(1) = frmJumpsuits.optPlacket1
            SleevePlacketBtns(2) = frmJumpsuits.optPlacket2

            ' chkDetachableSleeve is bound to the form's shorter-named chkDetachable; the other
            ' two check boxes keep their form names.
            chkSleeveGusset = frmJumpsuits.chkSleeveGusset
            chkDetachableSleeve = frmJumpsuits.chkDetachable
            chkShoulderPlacket = frmJumpsuits.chkShoulderPlacket

            'pockets
            LPockets(0) = frmJumpsuits.optLPocket0
            ' LPockets holds option buttons in slots 0 to 10 without gaps. It is distinct from the
            ' cmbLPocket width and height combos bound earlier.
            LPockets(1) = frmJumpsuits.optLPocket1
            LPockets(2) = frmJumpsuits.optLPocket2
            LPockets(3) = frmJumpsuits.optLPocket3
            LPockets(4) = frmJumpsuits.optLPocket4
            LPockets(5) = frmJumpsuits.optLPocket5
            LPockets(6) = frmJumpsuits.optLPocket6
            LPockets(7) = frmJumpsuits.optLPocket7
            LPockets(8) = frmJumpsuits.optLPocket8
            LPockets(9) = frmJumpsuits.optLPocket9
            LPockets(10) = frmJumpsuits.optLPocket10

            'waist
            chkFWaistPleats = frmJumpsuits.chkFWaistPleats
            ' The torso dart arrays use slots 0 and 1, while the waist dart arrays start at 1 and
            ' run to 4. Neighbouring dart groups therefore differ in base.
            chkBWaistPleats = frmJumpsuits.chkBWaistPleats
            FTorsoDartBtns(0) = frmJumpsuits.optFTorsoDarts0
            FTorsoDartBtns(1) = frmJumpsuits.optFTorsoDarts1
            BTorsoDartBtns(0) = frmJumpsuits.optBTorsoDarts0
            BTorsoDartBtns(1) = frmJumpsuits.optBTorsoDarts1
            FWaistDartBtns(1) = frmJumpsuits.optFWaistDarts1
            FWaistDartBtns(2) = frmJumpsuits.optFWaistDarts2
            FWaistDartBtns(3) = frmJumpsuits.optFWaistDarts3
            FWaistDartBtns(4) = frmJumpsuits.optFWaistDarts4
            BWaistDartBtns(1) = frmJumpsuits.optBWaistDarts1
            BWaistDartBtns(2) = frmJumpsuits.optBWaistDarts2
            BWaistDartBtns(3) = frmJumpsuits.optBWaistDarts3
            BWaistDartBtns(4) = frmJumpsuits.optBWaistDarts4
            'Pants
            PantHemBtns(0) = frmJumpsuits.optHem0
            ' Pant hem buttons run from 0 to 12 without gaps.
            PantHemBtns(1) = frmJumpsuits.optHem1
            PantHemBtns(2) = frmJumpsuits.optHem2
            PantHemBtns(3) = frmJumpsuits.optHem3
            PantHemBtns(4) = frmJumpsuits.optHem4
            PantHemBtns(5) = frmJumpsuits.optHem5
            PantHemBtns(6) = frmJumpsuits.optHem6
            PantHemBtns(7) = frmJumpsuits.optHem7
            PantHemBtns(8) = frmJumpsuits.optHem8
            PantHemBtns(9) = frmJumpsuits.optHem9
            PantHemBtns(10) = frmJumpsuits.optHem10
            PantHemBtns(11) = frmJumpsuits.optHem11
            PantHemBtns(12) = frmJumpsuits.optHem12
            'Pant Godet Style
            GodetStyleBtns(1) = frmJumpsuits.optGodetStyle1
            ' Pant godet style buttons fill slots 1 to 3.
            GodetStyleBtns(2) = frmJumpsuits.optGodetStyle2
            GodetStyleBtns(3) = frmJumpsuits.optGodetStyle3
            'Pant Lengths
            PantLengthBtns(1) = frmJumpsuits.optPantLength1
            ' Pant length buttons fill slots 1 to 5.
            PantLengthBtns(2) = frmJumpsuits.optPantLength2
            PantLengthBtns(3) = frmJumpsuits.optPantLength3
            PantLengthBtns(4) = frmJumpsuits.optPantLength4
            PantLengthBtns(5) = frmJumpsuits.optPantLength5
            'size values
            lblCapEase = frmJumpsuits.lblCapEase
            'hemshapes
            HemShapeBtns(1) = frmJumpsuits.optHemShape1
            ' Hem shape buttons fill slots 1 to 7.
            HemShapeBtns(2) = frmJumpsuits.optHemShape2
            HemShapeBtns(3) = frmJumpsuits.optHemShape3
            HemShapeBtns(4) = frmJumpsuits.optHemShape4
            HemShapeBtns(5) = frmJumpsuits.optHemShape5
            HemShapeBtns(6) = frmJumpsuits.optHemShape6
            HemShapeBtns(7) = frmJumpsuits.optHemShape7
            'Waist Fit
            WaistFitBtns(1) = frmJumpsuits.optWaistFit1
            ' Waist fit buttons fill slots 1 to 3.
            WaistFitBtns(2) = frmJumpsuits.optWaistFit2
            WaistFitBtns(3) = frmJumpsuits.optWaistFit3
            'Leg Cut
            CrotchCutBtns(1) = frmJumpsuits.optPantCut1
            ' Despite the "Leg Cut" heading, CrotchCutBtns takes the form's optPantCut buttons.
            ' The optLegCut buttons went to PantLegStyleBtns earlier, so these are two different
            ' groups.
            CrotchCutBtns(2) = frmJumpsuits.optPantCut2
            CrotchCutBtns(3) = frmJumpsuits.optPantCut3
            ' The screen offers no fourth cut (the Defaults' Culotte Cut), so none is checked for it.
            CrotchCutBtns(4) = Nothing
            'Pant Gusset
            chkPantGusset = frmJumpsuits.chkPantGusset
            'Box pleats
            chkCfBoxPleat = frmJumpsuits.chkCfBoxPleat
            ' Box and kick pleat check boxes follow. The shared name chkSfBoxPleat is bound to the
            ' form's chkSFPleat, which differs in both case and wording.
            chkCbBoxPleat = frmJumpsuits.chkCbBoxPleat
            chkSfBoxPleat = frmJumpsuits.chkSFPleat
            chkFKickPleat = frmJumpsuits.chkFKickPleat
            chkBKickPleat = frmJumpsuits.chkBKickPleat
            'leotard leg cut
            LeotardLegCutBtns(1) = frmJumpsuits.optLeotardLegCut1
            ' Leotard leg cut buttons fill slots 1 to 6.
            LeotardLegCutBtns(2) = frmJumpsuits.optLeotardLegCut2
            LeotardLegCutBtns(3) = frmJumpsuits.optLeotardLegCut3
            LeotardLegCutBtns(4) = frmJumpsuits.optLeotardLegCut4
            LeotardLegCutBtns(5) = frmJumpsuits.optLeotardLegCut5
            LeotardLegCutBtns(6) = frmJumpsuits.optLeotardLegCut6
            'POCKETS
            '1
            cmbPocket(1) = frmJumpsuits.cmbPocket1
            '2
            cmbPocket(2) = frmJumpsuits.cmbPocket2
            '3
            cmbPocket(3) = frmJumpsuits.cmbPocket3
            '4
            cmbPocket(4) = frmJumpsuits.cmbPocket4
            '5
            cmbPocket(5) = frmJumpsuits.cmbPocket5
            '6
            cmbPocket(6) = frmJumpsuits.cmbPocket6
            '7
            cmbPocket(7) = frmJumpsuits.cmbPocket7
            '8
            cmbPocket(8) = frmJumpsuits.cmbPocket8

            'define the pocket w/h comboboxes
            cmbPocketWidth(1) = frmJumpsuits.cmbPktWidth1
            ' cmbPocketWidth and cmbPocketHeight pair up by slot from cmbPktWidthN and
            ' cmbPktHeightN, over the same slots 1 to 8 as cmbPocket. Index n in all three arrays
            ' therefore comes from form controls numbered n.
            cmbPocketHeight(1) = frmJumpsuits.cmbPktHeight1
            cmbPocketWidth(2) = frmJumpsuits.cmbPktWidth2
            cmbPocketHeight(2) = frmJumpsuits.cmbPktHeight2
            cmbPocketWidth(3) = frmJumpsuits.cmbPktWidth3
            cmbPocketHeight(3) = frmJumpsuits.cmbPktHeight3
            cmbPocketWidth(4) = frmJumpsuits.cmbPktWidth4
            cmbPocketHeight(4) = frmJumpsuits.cmbPktHeight4
            cmbPocketWidth(5) = frmJumpsuits.cmbPktWidth5
            cmbPocketHeight(5) = frmJumpsuits.cmbPktHeight5
            cmbPocketWidth(6) = frmJumpsuits.cmbPktWidth6
            cmbPocketHeight(6) = frmJumpsuits.cmbPktHeight6
            cmbPocketWidth(7) = frmJumpsuits.cmbPktWidth7
            cmbPocketHeight(7) = frmJumpsuits.cmbPktHeight7
            cmbPocketWidth(8) = frmJumpsuits.cmbPktWidth8
            cmbPocketHeight(8) = frmJumpsuits.cmbPktHeight8

            ' The back and front neck spin editors, one for each direction, and their two reset
            ' buttons are single controls bound under their form names.
            seBNeckUpDown = frmJumpsuits.seBNeckUpDown
            seBNeckLeftRight = frmJumpsuits.seBNeckLeftRight
            seFNeckUpDown = frmJumpsuits.seFNeckUpDown
            seFNeckLeftRight = frmJumpsuits.seFNeckLeftRight
            btnFNeckReset = frmJumpsuits.btnFNeckReset
            btnBNeckReset = frmJumpsuits.btnBNeckReset

            ' The armhole group mirrors the neck group: four spin editors for back and front in
            ' two directions, plus a reset button for each side.
            seBArmUpDown = frmJumpsuits.seBArmUpDown
            seBArmLeftRight = frmJumpsuits.seBArmLeftRight
            seFArmUpDown = frmJumpsuits.seFArmUpDown
            seFArmLeftRight = frmJumpsuits.seFArmLeftRight
            btnFArmReset = frmJumpsuits.btnFArmReset
            btnBArmReset = frmJumpsuits.btnBArmReset

        Catch exc As Exception
            ' GetCurrentMethod.Name yields the method's own name, LoadJumpsuitControlArrays, so
            ' the error report identifies this routine without a hard-coded string.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The exception goes to GeneralError, and the Catch itself rethrows nothing. The
            ' caller therefore carries on with only the assignments that finished before the
            ' failure.
            GeneralError(strProc, exc)
        End Try
    End Sub
#End Region
End Module
