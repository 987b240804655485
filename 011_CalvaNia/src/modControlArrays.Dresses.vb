' Collects the dress form's controls into shared module names so other code can reach them without
' going through frmDresses. The single method copies each control from frmDresses into a
' module-level variable or into a numbered slot of an array. Toolbar buttons, web views, drawing
' controls, pictures, combo boxes, check boxes, spin controls, buttons and one label are kept as
' single names. Groups of numbered option buttons are kept in arrays, so a choice can be handled
' by its number. Each slot number equals the number at the end of the form control's name. The
' method has to run before any code reads these names.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports FocusedTextBox.FocusedTextBox
Imports AxWMPLib

Partial Module modControlArrays

    ''' <summary>
    ''' Takes no arguments and returns nothing, and its assignments do not depend on each other, so
    ''' their order does not matter. It reads frmDresses when it runs, so that form's controls must
    ''' already exist. Each target array must already exist and reach the highest slot used for it
    ''' below. Otherwise the assignment throws (NullReferenceException or IndexOutOfRangeException),
    ''' and the assignments before it stay in place. Running it again writes every listed name and
    ''' slot again from frmDresses.
    ''' </summary>
    Friend Sub LoadDressControlArrays()

        ' Toolbar controls are copied one for one, and every module name here is the same as the
        ' form's name, so a search for either name finds the other.
        tbHome = frmDresses.tbHome
        tbCharts = frmDresses.tbCharts
        tbDefaults = frmDresses.tbDefaults
        tbSave = frmDresses.tbSave
        tbPrint = frmDresses.tbPrint

        ' The same one-for-one copy as the group above. It is kept as a separate group only for
        ' grouping, and nothing below depends on it.
        tbSloper = frmDresses.tbSloper
        tbHelp = frmDresses.tbHelp

        ' These five toolbar controls go into single variables, not an array, so code has to refer
        ' to each one by name and not by number.
        tbZoomAll = frmDresses.tbZoomAll
        tbZoomWin = frmDresses.tbZoomWin
        tbFullScreen = frmDresses.tbFullScreen
        tbEase = frmDresses.tbEase
        tbDecimal = frmDresses.tbDecimal

        ' Two web controls are copied in as separate names. Code that fills or reads either one
        ' goes through these module names once this method has run.
        webSummary = frmDresses.webSummary
        webDimensions = frmDresses.webDimensions

        ' Three numbered controls are stored as three separate names, not as an array. Code
        ' therefore has to choose among CAD1, CAD2 and CAD3 by name, and cannot loop over them by
        ' number.
        CAD1 = frmDresses.CAD1
        CAD2 = frmDresses.CAD2
        CAD3 = frmDresses.CAD3

        ' The module names are shorter than the form's names here: picStyleFront holds
        ' picStylePicFront, and picStyleBack holds picStylePicBack. Search for both spellings when
        ' you trace these pictures.
        picStyleFront = frmDresses.picStylePicFront
        picStyleBack = frmDresses.picStylePicBack

        ' The long run of combo boxes that follows mostly keeps the form's names. Where it does
        ' not, the line says so, for example the back torso dart position and the sleeve hem lines
        ' below.
        cmbBraSize = frmDresses.cmbBraSize
        cmbFNeckDepth = frmDresses.cmbFNeckDepth
        cmbBNeckDepth = frmDresses.cmbBNeckDepth
        cmbNeckPoint = frmDresses.cmbNeckPoint
        cmbNeckWidth = frmDresses.cmbNeckWidth
        cmbNeckSplit = frmDresses.cmbNeckSplit
        cmbButton = frmDresses.cmbButton
        cmbSideDartPos = frmDresses.cmbSideDartPos
        cmbShoulderDartPos = frmDresses.cmbShoulderDartPos
        cmbBShoulderDartLen = frmDresses.cmbBShoulderDartLen
        cmbFLDartLength = frmDresses.cmbFLDartLength
        cmbBLDartLength = frmDresses.cmbBLDartLength
        cmbFUDartLength = frmDresses.cmbFUDartLength
        cmbBUDartLength = frmDresses.cmbBUDartLength
        ' The name changes here. The module's cmbBTorsoDartPosition holds the form's
        ' cmbBTorsoDartPos, so a search for one name will not find the other.
        cmbBTorsoDartPosition = frmDresses.cmbBTorsoDartPos
        cmbSideArmPoint = frmDresses.cmbSideArmPoint
        cmbSideWaistPoint = frmDresses.cmbSideWaistPoint
        cmbSideHipPoint = frmDresses.cmbSideHipPoint
        cmbShoulderHeight = frmDresses.cmbShoulderHeight
        cmbShoulderLength = frmDresses.cmbShoulderLength
        cmbShoulderPoint = frmDresses.cmbShoulderPoint
        cmbArmhole = frmDresses.cmbArmhole
        cmbDartOverride = frmDresses.cmbDartOverride
        cmbDartPtVert = frmDresses.cmbDartPtVert
        cmbDartPtHorz = frmDresses.cmbDartPtHorz
        cmbFYokeDepth = frmDresses.cmbFYokeDepth
        cmbBYokeDepth = frmDresses.cmbBYokeDepth
        cmbCfWaistDepth = frmDresses.cmbCfWaistDepth
        cmbCbWaistDepth = frmDresses.cmbCbWaistDepth
        cmbLength = frmDresses.cmbLength
        cmbHipDepth = frmDresses.cmbHipDepth
        cmbLPocketWidth = frmDresses.cmbLPocketWidth
        cmbLPocketHeight = frmDresses.cmbLPocketHeight
        cmbPktDepth = frmDresses.cmbPktDepth
        cmbPktOpen = frmDresses.cmbPktOpen
        cmbPktBag = frmDresses.cmbPktBag
        ' The name changes here too. cmbSleeveHemCir holds the form's cmbSleeveHem, which has no
        ' "Cir" at the end, so a rename on either side must keep this pairing.
        cmbSleeveHemCir = frmDresses.cmbSleeveHem
        cmbSleeveCuffWidth = frmDresses.cmbSleeveCuffWidth
        cmbSleeveCuffLength = frmDresses.cmbSleeveCuffLength
        cmbSleeveCapHeight = frmDresses.cmbSleeveCapHeight
        cmbSleeveLength = frmDresses.cmbSleeveLength
        cmbSleeveHemWidth = frmDresses.cmbSleeveHemWidth
        cmbSleeveGathers = frmDresses.cmbSleeveGathers
        cmbSleeveFlare = frmDresses.cmbSleeveFlare
        cmbSleeveElbowCir = frmDresses.cmbSleeveElbowCir
        cmbSleeveElbowDepth = frmDresses.cmbSleeveElbowDepth
        cmbSleevePleatWidth = frmDresses.cmbSleevePleatWidth
        cmbCollar = frmDresses.cmbCollar
        cmbCollarPoints = frmDresses.cmbCollarPoints
        cmbCollarSpread = frmDresses.cmbCollarSpread
        cmbNotchWidth = frmDresses.cmbNotchWidth
        cmbNotchDepth = frmDresses.cmbNotchDepth
        cmbNotchPoint = frmDresses.cmbNotchPoint
        cmbLapelAngle = frmDresses.cmbLapelAngle
        cmbLapelWidth = frmDresses.cmbLapelWidth
        cmbPeakDepth = frmDresses.cmbPeakDepth
        cmbNotchAngle = frmDresses.cmbNotchAngle
        cmbCfExtension = frmDresses.cmbCfExtension
        cmbCbExtension = frmDresses.cmbCbExtension
        cmbFlare = frmDresses.cmbFlare
        cmbFlareDepth = frmDresses.cmbFlareDepth
        cmbGodetHeight = frmDresses.cmbGodetHeight
        cmbGodetWidth = frmDresses.cmbGodetWidth
        cmbRuffleWidth = frmDresses.cmbRuffleWidth
        cmbRuffleGathers = frmDresses.cmbRuffleGathers
        cmbFHemDepth = frmDresses.cmbFHemDepth
        cmbPleatWidth = frmDresses.cmbPleatWidth
        cmbNumPleats = frmDresses.cmbNumPleats
        cmbSkirtGathers = frmDresses.cmbSkirtGathers
        cmbLYokeDepth = frmDresses.cmbLYokeDepth
        cmbKickPleat = frmDresses.cmbKickPleat
        cmbBlousing = frmDresses.cmbBlousing
        cmbRaiseWaistline = frmDresses.cmbRaiseWaistline

        ' Pleat check boxes are copied as single names. The last one differs: chkSfBoxPleat holds
        ' the form's chkSFPleat.
        chkCfBoxPleat = frmDresses.chkCfBoxPleat
        chkCbBoxPleat = frmDresses.chkCbBoxPleat
        chkFKickPleat = frmDresses.chkFKickPleat
        chkBKickPleat = frmDresses.chkBKickPleat
        chkSfBoxPleat = frmDresses.chkSFPleat

        ' Ease, seam, facing and hem combos are copied here. cmbHemWidth takes the form's cmbHem,
        ' which is not the same name.
        cmbChestEase = frmDresses.cmbChestEase
        cmbWaistEase = frmDresses.cmbWaistEase
        cmbHipEase = frmDresses.cmbHipEase
        cmbSeams = frmDresses.cmbSeams
        cmbFacings = frmDresses.cmbFacings
        cmbHemWidth = frmDresses.cmbHem

        ' Slots 1 to 20 are filled, which is 20 controls, and slot 0 is not written. If StyleBtns
        ' starts at 0, then a loop from 0 to 20 reads slot 0 as whatever it held before. For a new
        ' array of controls that is Nothing, so the loop must skip it or start at 1.
        StyleBtns(1) = frmDresses.optStyle1
        StyleBtns(2) = frmDresses.optStyle2
        StyleBtns(3) = frmDresses.optStyle3
        StyleBtns(4) = frmDresses.optStyle4
        StyleBtns(5) = frmDresses.optStyle5
        StyleBtns(6) = frmDresses.optStyle6
        StyleBtns(7) = frmDresses.optStyle7
        StyleBtns(8) = frmDresses.optStyle8
        StyleBtns(9) = frmDresses.optStyle9
        StyleBtns(10) = frmDresses.optStyle10
        StyleBtns(11) = frmDresses.optStyle11
        StyleBtns(12) = frmDresses.optStyle12
        StyleBtns(13) = frmDresses.optStyle13
        StyleBtns(14) = frmDresses.optStyle14
        StyleBtns(15) = frmDresses.optStyle15
        StyleBtns(16) = frmDresses.optStyle16
        StyleBtns(17) = frmDresses.optStyle17
        StyleBtns(18) = frmDresses.optStyle18
        StyleBtns(19) = frmDresses.optStyle19
        StyleBtns(20) = frmDresses.optStyle20

        ' Unlike StyleBtns, this array starts at slot 0: the five controls optBodLength0 to
        ' optBodLength4 fill slots 0 to 4, so a chosen number of 0 is a real button here.
        ULengthBtns(0) = frmDresses.optBodLength0
        ULengthBtns(1) = frmDresses.optBodLength1
        ULengthBtns(2) = frmDresses.optBodLength2
        ULengthBtns(3) = frmDresses.optBodLength3
        ULengthBtns(4) = frmDresses.optBodLength4

        ' Slots 1 to 20 are filled in order. After that the next slot filled is 23, so slots 21
        ' and 22 are not written by this method.
        DressSkirtBtns(1) = frmDresses.optDressSkirt1
        DressSkirtBtns(2) = frmDresses.optDressSkirt2
        DressSkirtBtns(3) = frmDresses.optDressSkirt3
        DressSkirtBtns(4) = frmDresses.optDressSkirt4
        DressSkirtBtns(5) = frmDresses.optDressSkirt5
        DressSkirtBtns(6) = frmDresses.optDressSkirt6
        DressSkirtBtns(7) = frmDresses.optDressSkirt7
        DressSkirtBtns(8) = frmDresses.optDressSkirt8
        DressSkirtBtns(9) = frmDresses.optDressSkirt9
        DressSkirtBtns(10) = frmDresses.optDressSkirt10
        DressSkirtBtns(11) = frmDresses.optDressSkirt11
        DressSkirtBtns(12) = frmDresses.optDressSkirt12
        DressSkirtBtns(13) = frmDresses.optDressSkirt13
        DressSkirtBtns(14) = frmDresses.optDressSkirt14
        DressSkirtBtns(15) = frmDresses.optDressSkirt15
        DressSkirtBtns(16) = frmDresses.optDressSkirt16
        DressSkirtBtns(17) = frmDresses.optDressSkirt17
        DressSkirtBtns(18) = frmDresses.optDressSkirt18
        DressSkirtBtns(19) = frmDresses.optDressSkirt19
        DressSkirtBtns(20) = frmDresses.optDressSkirt20
        ' Because of this line, DressSkirtBtns must reach at least slot 23. Code that loops over
        ' slots 1 to 23 will meet slots 21 and 22 unwritten and must allow for that.
        DressSkirtBtns(23) = frmDresses.optDressSkirt23

        ' Five flounce buttons fill slots 1 to 5. The blank line after the first one does not
        ' change anything.
        SkirtFlounceBtns(1) = frmDresses.optFlounce1

        SkirtFlounceBtns(2) = frmDresses.optFlounce2
        SkirtFlounceBtns(3) = frmDresses.optFlounce3
        SkirtFlounceBtns(4) = frmDresses.optFlounce4
        SkirtFlounceBtns(5) = frmDresses.optFlounce5

        ' The inset, yoke, tier, gore and kimono groups that follow all start at slot 1 and fill
        ' their slots without gaps.
        InsetBtns(1) = frmDresses.optInsetPleats1
        InsetBtns(2) = frmDresses.optInsetPleats2

        SkirtYokeBtns(1) = frmDresses.optSkirtYoke1
        SkirtYokeBtns(2) = frmDresses.optSkirtYoke2
        SkirtYokeBtns(3) = frmDresses.optSkirtYoke3
        SkirtYokeBtns(4) = frmDresses.optSkirtYoke4
        SkirtYokeBtns(5) = frmDresses.optSkirtYoke5
        SkirtYokeBtns(6) = frmDresses.optSkirtYoke6
        SkirtYokeBtns(7) = frmDresses.optSkirtYoke7

        TierBtns(1) = frmDresses.optTiers1
        TierBtns(2) = frmDresses.optTiers2
        TierBtns(3) = frmDresses.optTiers3

        GoreBtns(1) = frmDresses.optGores1
        GoreBtns(2) = frmDresses.optGores2

        KimonoStyleBtns(1) = frmDresses.optKimonoStyle1
        KimonoStyleBtns(2) = frmDresses.optKimonoStyle2

        ' The front and back dart style groups start at slot 0, each with three controls in slots
        ' 0 to 2, unlike the groups just above them that start at 1.
        FDartStyleBtns(0) = frmDresses.optFDartStyle0
        FDartStyleBtns(1) = frmDresses.optFDartStyle1
        FDartStyleBtns(2) = frmDresses.optFDartStyle2

        BDartStyleBtns(0) = frmDresses.optBDartStyle0
        BDartStyleBtns(1) = frmDresses.optBDartStyle1
        BDartStyleBtns(2) = frmDresses.optBDartStyle2

        ' Seven wrap shape buttons fill slots 0 to 6 without gaps.
        WrapShapeBtns(0) = frmDresses.optWrapShape0
        WrapShapeBtns(1) = frmDresses.optWrapShape1
        WrapShapeBtns(2) = frmDresses.optWrapShape2
        WrapShapeBtns(3) = frmDresses.optWrapShape3
        WrapShapeBtns(4) = frmDresses.optWrapShape4
        WrapShapeBtns(5) = frmDresses.optWrapShape5
        WrapShapeBtns(6) = frmDresses.optWrapShape6

        ' Skirt length buttons use slots 1 to 5. Slot 0 is not written, as in the other groups
        ' that start at 1.
        SkirtLengthBtns(1) = frmDresses.optSkirtLength1
        SkirtLengthBtns(2) = frmDresses.optSkirtLength2
        SkirtLengthBtns(3) = frmDresses.optSkirtLength3
        SkirtLengthBtns(4) = frmDresses.optSkirtLength4
        SkirtLengthBtns(5) = frmDresses.optSkirtLength5

        ' Slots 1 to 30 are filled in order, and then slots 33 to 35. That is 33 controls in an
        ' array that must reach at least slot 35.
        FNeckBtns(1) = frmDresses.optFNeck1
        FNeckBtns(2) = frmDresses.optFNeck2
        FNeckBtns(3) = frmDresses.optFNeck3
        FNeckBtns(4) = frmDresses.optFNeck4
        FNeckBtns(5) = frmDresses.optFNeck5
        FNeckBtns(6) = frmDresses.optFNeck6
        FNeckBtns(7) = frmDresses.optFNeck7
        FNeckBtns(8) = frmDresses.optFNeck8
        FNeckBtns(9) = frmDresses.optFNeck9
        FNeckBtns(10) = frmDresses.optFNeck10
        FNeckBtns(11) = frmDresses.optFNeck11
        FNeckBtns(12) = frmDresses.optFNeck12
        FNeckBtns(13) = frmDresses.optFNeck13
        FNeckBtns(14) = frmDresses.optFNeck14
        FNeckBtns(15) = frmDresses.optFNeck15
        FNeckBtns(16) = frmDresses.optFNeck16
        FNeckBtns(17) = frmDresses.optFNeck17
        FNeckBtns(18) = frmDresses.optFNeck18
        FNeckBtns(19) = frmDresses.optFNeck19
        FNeckBtns(20) = frmDresses.optFNeck20
        FNeckBtns(21) = frmDresses.optFNeck21
        FNeckBtns(22) = frmDresses.optFNeck22
        FNeckBtns(23) = frmDresses.optFNeck23
        FNeckBtns(24) = frmDresses.optFNeck24
        FNeckBtns(25) = frmDresses.optFNeck25
        FNeckBtns(26) = frmDresses.optFNeck26
        FNeckBtns(27) = frmDresses.optFNeck27
        FNeckBtns(28) = frmDresses.optFNeck28
        FNeckBtns(29) = frmDresses.optFNeck29
        FNeckBtns(30) = frmDresses.optFNeck30

        ' The filling starts again at slot 33, so slots 31 and 32 are not written here. A loop
        ' over the front neckline buttons has to allow for those two slots.
        FNeckBtns(33) = frmDresses.optFNeck33
        FNeckBtns(34) = frmDresses.optFNeck34
        FNeckBtns(35) = frmDresses.optFNeck35

        ' Back neckline buttons fill slots 1 to 9 and then jump to 14, so slots 10 to 13 are not
        ' written here.
        BNeckBtns(1) = frmDresses.optBNeck1
        BNeckBtns(2) = frmDresses.optBNeck2
        BNeckBtns(3) = frmDresses.optBNeck3
        BNeckBtns(4) = frmDresses.optBNeck4
        BNeckBtns(5) = frmDresses.optBNeck5
        BNeckBtns(6) = frmDresses.optBNeck6
        BNeckBtns(7) = frmDresses.optBNeck7
        BNeckBtns(8) = frmDresses.optBNeck8
        BNeckBtns(9) = frmDresses.optBNeck9

        ' This is the highest back neckline slot written. It means BNeckBtns must reach at least
        ' slot 14 for this line not to throw.
        BNeckBtns(14) = frmDresses.optBNeck14

        ' Closure buttons start at slot 0, fill up to 8, and then jump to slot 15. Slots 9 to 14
        ' are not written here, and the array must reach slot 15.
        UClosureBtns(0) = frmDresses.optClosure0
        UClosureBtns(1) = frmDresses.optClosure1
        UClosureBtns(2) = frmDresses.optClosure2
        UClosureBtns(3) = frmDresses.optClosure3
        UClosureBtns(4) = frmDresses.optClosure4
        UClosureBtns(5) = frmDresses.optClosure5
        UClosureBtns(6) = frmDresses.optClosure6
        UClosureBtns(7) = frmDresses.optClosure7
        UClosureBtns(8) = frmDresses.optClosure8
        UClosureBtns(15) = frmDresses.optClosure15

        ' Back closure buttons fill slots 0 to 4 without gaps, so this group is shorter than the
        ' front closure group above it.
        BClosureBtns(0) = frmDresses.optBClosure0
        BClosureBtns(1) = frmDresses.optBClosure1
        BClosureBtns(2) = frmDresses.optBClosure2
        BClosureBtns(3) = frmDresses.optBClosure3
        BClosureBtns(4) = frmDresses.optBClosure4

        ' UFDartBtns takes the form's optFDarts controls, which have no "U" in front. Seventeen
        ' controls fill slots 0 to 16.
        UFDartBtns(0) = frmDresses.optFDarts0
        UFDartBtns(1) = frmDresses.optFDarts1
        UFDartBtns(2) = frmDresses.optFDarts2
        UFDartBtns(3) = frmDresses.optFDarts3
        UFDartBtns(4) = frmDresses.optFDarts4
        UFDartBtns(5) = frmDresses.optFDarts5
        UFDartBtns(6) = frmDresses.optFDarts6
        UFDartBtns(7) = frmDresses.optFDarts7
        UFDartBtns(8) = frmDresses.optFDarts8
        UFDartBtns(9) = frmDresses.optFDarts9
        UFDartBtns(10) = frmDresses.optFDarts10
        UFDartBtns(11) = frmDresses.optFDarts11
        UFDartBtns(12) = frmDresses.optFDarts12
        UFDartBtns(13) = frmDresses.optFDarts13
        UFDartBtns(14) = frmDresses.optFDarts14
        UFDartBtns(15) = frmDresses.optFDarts15
        UFDartBtns(16) = frmDresses.optFDarts16

        ' Back dart buttons take optBDarts0 to optBDarts9 and fill slots 0 to 9, so this group has
        ' ten slots, against seventeen for the front group.
        UBDartBtns(0) = frmDresses.optBDarts0
        UBDartBtns(1) = frmDresses.optBDarts1
        UBDartBtns(2) = frmDresses.optBDarts2
        UBDartBtns(3) = frmDresses.optBDarts3
        UBDartBtns(4) = frmDresses.optBDarts4
        UBDartBtns(5) = frmDresses.optBDarts5
        UBDartBtns(6) = frmDresses.optBDarts6
        UBDartBtns(7) = frmDresses.optBDarts7
        UBDartBtns(8) = frmDresses.optBDarts8
        UBDartBtns(9) = frmDresses.optBDarts9

        ' Yoke style buttons fill slots 1 to 3, and yoke seam buttons fill slots 1 to 5.
        YokeStyleBtns(1) = frmDresses.optYokeStyle1
        YokeStyleBtns(2) = frmDresses.optYokeStyle2
        YokeStyleBtns(3) = frmDresses.optYokeStyle3

        YokeSeamBtns(1) = frmDresses.optYokeSeam1
        YokeSeamBtns(2) = frmDresses.optYokeSeam2
        YokeSeamBtns(3) = frmDresses.optYokeSeam3
        YokeSeamBtns(4) = frmDresses.optYokeSeam4
        YokeSeamBtns(5) = frmDresses.optYokeSeam5
        ' Two yoke check boxes and two combos are kept as single names in the middle of the
        ' arrays. cmbTrainLength sits here and not with the train buttons further down.
        chkFYoke = frmDresses.chkFYoke
        chkBYoke = frmDresses.chkBYoke
        cmbYokeGathers = frmDresses.cmbYokeGathers
        cmbTrainLength = frmDresses.cmbTrainLength

        ' Hem sweep and waist fit buttons each fill slots 1 to 3.
        HemSweepBtns(1) = frmDresses.optHemSweep1
        HemSweepBtns(2) = frmDresses.optHemSweep2
        HemSweepBtns(3) = frmDresses.optHemSweep3

        WaistFitBtns(1) = frmDresses.optWaistFit1
        WaistFitBtns(2) = frmDresses.optWaistFit2
        WaistFitBtns(3) = frmDresses.optWaistFit3

        ' Collar buttons fill slots 0 to 43 without gaps, which is 44 controls, so CollarBtns must
        ' reach at least slot 43.
        CollarBtns(0) = frmDresses.optCollar0
        CollarBtns(1) = frmDresses.optCollar1
        CollarBtns(2) = frmDresses.optCollar2
        CollarBtns(3) = frmDresses.optCollar3
        CollarBtns(4) = frmDresses.optCollar4
        CollarBtns(5) = frmDresses.optCollar5
        CollarBtns(6) = frmDresses.optCollar6
        CollarBtns(7) = frmDresses.optCollar7
        CollarBtns(8) = frmDresses.optCollar8
        CollarBtns(9) = frmDresses.optCollar9
        CollarBtns(10) = frmDresses.optCollar10

        ' The blank line before this one does not mark a gap: slot 11 follows slot 10 directly.
        CollarBtns(11) = frmDresses.optCollar11
        CollarBtns(12) = frmDresses.optCollar12
        CollarBtns(13) = frmDresses.optCollar13
        CollarBtns(14) = frmDresses.optCollar14
        CollarBtns(15) = frmDresses.optCollar15
        CollarBtns(16) = frmDresses.optCollar16
        CollarBtns(17) = frmDresses.optCollar17
        CollarBtns(18) = frmDresses.optCollar18
        CollarBtns(19) = frmDresses.optCollar19
        CollarBtns(20) = frmDresses.optCollar20
        CollarBtns(21) = frmDresses.optCollar21
        CollarBtns(22) = frmDresses.optCollar22
        CollarBtns(23) = frmDresses.optCollar23
        CollarBtns(24) = frmDresses.optCollar24
        CollarBtns(25) = frmDresses.optCollar25
        CollarBtns(26) = frmDresses.optCollar26
        CollarBtns(27) = frmDresses.optCollar27
        CollarBtns(28) = frmDresses.optCollar28
        CollarBtns(29) = frmDresses.optCollar29
        CollarBtns(30) = frmDresses.optCollar30
        CollarBtns(31) = frmDresses.optCollar31
        CollarBtns(32) = frmDresses.optCollar32
        CollarBtns(33) = frmDresses.optCollar33
        CollarBtns(34) = frmDresses.optCollar34
        CollarBtns(35) = frmDresses.optCollar35
        CollarBtns(36) = frmDresses.optCollar36
        CollarBtns(37) = frmDresses.optCollar37
        CollarBtns(38) = frmDresses.optCollar38
        CollarBtns(39) = frmDresses.optCollar39
        CollarBtns(40) = frmDresses.optCollar40
        CollarBtns(41) = frmDresses.optCollar41
        CollarBtns(42) = frmDresses.optCollar42
        CollarBtns(43) = frmDresses.optCollar43

        ' Lapel shape buttons fill slots 1 to 2, and lapel buttons fill slots 1 to 3. Neither
        ' group writes slot 0.
        LapelShapeBtns(1) = frmDresses.optLapelShape1
        LapelShapeBtns(2) = frmDresses.optLapelShape2

        LapelBtns(1) = frmDresses.optLapel1
        LapelBtns(2) = frmDresses.optLapel2
        LapelBtns(3) = frmDresses.optLapel3

        ' The collar band check box and its width and height combos are kept as single names, not
        ' in an array.
        chkCollarBand = frmDresses.chkCollarBand
        cmbCollarBandWidth = frmDresses.cmbCollarBandWidth
        cmbCollarBandHeight = frmDresses.cmbCollarBandHeight

        ' CollarStyleBtns takes the form's optCollarLine controls. The names do not match, so a
        ' search for optCollarStyle will find nothing.
        CollarStyleBtns(1) = frmDresses.optCollarLine1
        CollarStyleBtns(2) = frmDresses.optCollarLine2
        CollarStyleBtns(3) = frmDresses.optCollarLine3

        ' Shawl, shawl notch, notch and roll groups all start at slot 1, with four, three, two and
        ' four controls in turn.
        CollarShawlBtns(1) = frmDresses.optShawl1
        CollarShawlBtns(2) = frmDresses.optShawl2
        CollarShawlBtns(3) = frmDresses.optShawl3
        CollarShawlBtns(4) = frmDresses.optShawl4

        CollarShawlNotchBtns(1) = frmDresses.optShawlNotchType1
        CollarShawlNotchBtns(2) = frmDresses.optShawlNotchType2
        CollarShawlNotchBtns(3) = frmDresses.optShawlNotchType3

        CollarNotchBtns(1) = frmDresses.optNotchType1
        CollarNotchBtns(2) = frmDresses.optNotchType2

        CollarRollBtns(1) = frmDresses.optRollType1
        CollarRollBtns(2) = frmDresses.optRollType2
        CollarRollBtns(3) = frmDresses.optRollType3
        CollarRollBtns(4) = frmDresses.optRollType4

        ' Sleeve buttons fill slots 0 to 47 without gaps, which is 48 controls, so SleeveBtns must
        ' reach at least slot 47.
        SleeveBtns(0) = frmDresses.optSleeve0
        SleeveBtns(1) = frmDresses.optSleeve1
        SleeveBtns(2) = frmDresses.optSleeve2
        SleeveBtns(3) = frmDresses.optSleeve3
        SleeveBtns(4) = frmDresses.optSleeve4
        SleeveBtns(5) = frmDresses.optSleeve5
        SleeveBtns(6) = frmDresses.optSleeve6
        SleeveBtns(7) = frmDresses.optSleeve7
        SleeveBtns(8) = frmDresses.optSleeve8
        SleeveBtns(9) = frmDresses.optSleeve9
        SleeveBtns(10) = frmDresses.optSleeve10
        SleeveBtns(11) = frmDresses.optSleeve11
        SleeveBtns(12) = frmDresses.optSleeve12
        SleeveBtns(13) = frmDresses.optSleeve13
        SleeveBtns(14) = frmDresses.optSleeve14
        SleeveBtns(15) = frmDresses.optSleeve15
        SleeveBtns(16) = frmDresses.optSleeve16
        SleeveBtns(17) = frmDresses.optSleeve17
        SleeveBtns(18) = frmDresses.optSleeve18
        SleeveBtns(19) = frmDresses.optSleeve19
        SleeveBtns(20) = frmDresses.optSleeve20
        SleeveBtns(21) = frmDresses.optSleeve21
        SleeveBtns(22) = frmDresses.optSleeve22
        SleeveBtns(23) = frmDresses.optSleeve23
        SleeveBtns(24) = frmDresses.optSleeve24
        SleeveBtns(25) = frmDresses.optSleeve25
        SleeveBtns(26) = frmDresses.optSleeve26
        SleeveBtns(27) = frmDresses.optSleeve27
        SleeveBtns(28) = frmDresses.optSleeve28
        SleeveBtns(29) = frmDresses.optSleeve29
        SleeveBtns(30) = frmDresses.optSleeve30
        SleeveBtns(31) = frmDresses.optSleeve31
        SleeveBtns(32) = frmDresses.optSleeve32
        SleeveBtns(33) = frmDresses.optSleeve33
        SleeveBtns(34) = frmDresses.optSleeve34
        SleeveBtns(35) = frmDresses.optSleeve35
        SleeveBtns(36) = frmDresses.optSleeve36
        SleeveBtns(37) = frmDresses.optSleeve37
        SleeveBtns(38) = frmDresses.optSleeve38
        SleeveBtns(39) = frmDresses.optSleeve39
        SleeveBtns(40) = frmDresses.optSleeve40
        SleeveBtns(41) = frmDresses.optSleeve41
        SleeveBtns(42) = frmDresses.optSleeve42
        SleeveBtns(43) = frmDresses.optSleeve43
        SleeveBtns(44) = frmDresses.optSleeve44
        SleeveBtns(45) = frmDresses.optSleeve45
        SleeveBtns(46) = frmDresses.optSleeve46
        SleeveBtns(47) = frmDresses.optSleeve47

        ' The three cap buttons are single names, split by blank lines that change nothing. They
        ' go with lblCapEase, which is copied further down.
        cmdCapReset = frmDresses.cmdCapReset

        cmdCapDown = frmDresses.cmdCapDown

        cmdCapUp = frmDresses.cmdCapUp

        ' SleeveSeamBtns takes the form's optUnderarmSeam1 to optUnderarmSeam6 in slots 1 to 6, so
        ' the two names differ.
        SleeveSeamBtns(1) = frmDresses.optUnderarmSeam1
        SleeveSeamBtns(2) = frmDresses.optUnderarmSeam2
        SleeveSeamBtns(3) = frmDresses.optUnderarmSeam3
        SleeveSeamBtns(4) = frmDresses.optUnderarmSeam4
        SleeveSeamBtns(5) = frmDresses.optUnderarmSeam5
        SleeveSeamBtns(6) = frmDresses.optUnderarmSeam6

        ' Sleeve hem shape buttons fill slots 1 to 8, and slot 0 is not written.
        SleeveHemShapeBtns(1) = frmDresses.optSleeveHemShape1
        SleeveHemShapeBtns(2) = frmDresses.optSleeveHemShape2
        SleeveHemShapeBtns(3) = frmDresses.optSleeveHemShape3
        SleeveHemShapeBtns(4) = frmDresses.optSleeveHemShape4
        SleeveHemShapeBtns(5) = frmDresses.optSleeveHemShape5
        SleeveHemShapeBtns(6) = frmDresses.optSleeveHemShape6
        SleeveHemShapeBtns(7) = frmDresses.optSleeveHemShape7
        SleeveHemShapeBtns(8) = frmDresses.optSleeveHemShape8

        ' SleeveLengthBtns takes the shorter form names optSlvLength1 to optSlvLength4.
        SleeveLengthBtns(1) = frmDresses.optSlvLength1
        SleeveLengthBtns(2) = frmDresses.optSlvLength2
        SleeveLengthBtns(3) = frmDresses.optSlvLength3
        SleeveLengthBtns(4) = frmDresses.optSlvLength4

        ' Cuff buttons take optSlvCuff0 to optSlvCuff19, which is 20 controls in slots 0 to 19, so
        ' the array must reach slot 19.
        SleeveCuffBtns(0) = frmDresses.optSlvCuff0
        SleeveCuffBtns(1) = frmDresses.optSlvCuff1
        SleeveCuffBtns(2) = frmDresses.optSlvCuff2
        SleeveCuffBtns(3) = frmDresses.optSlvCuff3
        SleeveCuffBtns(4) = frmDresses.optSlvCuff4
        SleeveCuffBtns(5) = frmDresses.optSlvCuff5
        SleeveCuffBtns(6) = frmDresses.optSlvCuff6
        SleeveCuffBtns(7) = frmDresses.optSlvCuff7
        SleeveCuffBtns(8) = frmDresses.optSlvCuff8
        SleeveCuffBtns(9) = frmDresses.optSlvCuff9
        SleeveCuffBtns(10) = frmDresses.optSlvCuff10
        SleeveCuffBtns(11) = frmDresses.optSlvCuff11
        SleeveCuffBtns(12) = frmDresses.optSlvCuff12
        SleeveCuffBtns(13) = frmDresses.optSlvCuff13
        SleeveCuffBtns(14) = frmDresses.optSlvCuff14
        SleeveCuffBtns(15) = frmDresses.optSlvCuff15
        SleeveCuffBtns(16) = frmDresses.optSlvCuff16
        SleeveCuffBtns(17) = frmDresses.optSlvCuff17
        SleeveCuffBtns(18) = frmDresses.optSlvCuff18
        SleeveCuffBtns(19) = frmDresses.optSlvCuff19

        ' Raglan and sleeve godet buttons each fill slots 1 to 3, while the placket buttons below
        ' start at slot 0.
        SleeveRaglanBtns(1) = frmDresses.optRaglan1
        SleeveRaglanBtns(2) = frmDresses.optRaglan2
        SleeveRaglanBtns(3) = frmDresses.optRaglan3

        SleeveGodetBtns(1) = frmDresses.optSleeveGodet1
        SleeveGodetBtns(2) = frmDresses.optSleeveGodet2
        SleeveGodetBtns(3) = frmDresses.optSleeveGodet3

        SleevePlacketBtns(0) = frmDresses.optPlacket0
        SleevePlacketBtns(1) = frmDresses.optPlacket1
        SleevePlacketBtns(2) = frmDresses.optPlacket2

        ' chkDetachableSleeve takes the form's chkDetachable. The other two check boxes here keep
        ' the form's names.
        chkSleeveGusset = frmDresses.chkSleeveGusset
        chkDetachableSleeve = frmDresses.chkDetachable
        chkShoulderPlacket = frmDresses.chkShoulderPlacket

        ' Pocket buttons go into LPockets, which has no "Btns" in its name, unlike the other
        ' button arrays. Twelve controls fill slots 0 to 11.
        LPockets(0) = frmDresses.optLPocket0
        LPockets(1) = frmDresses.optLPocket1
        LPockets(2) = frmDresses.optLPocket2
        LPockets(3) = frmDresses.optLPocket3
        LPockets(4) = frmDresses.optLPocket4
        LPockets(5) = frmDresses.optLPocket5
        LPockets(6) = frmDresses.optLPocket6
        LPockets(7) = frmDresses.optLPocket7
        LPockets(8) = frmDresses.optLPocket8
        LPockets(9) = frmDresses.optLPocket9
        LPockets(10) = frmDresses.optLPocket10
        LPockets(11) = frmDresses.optLPocket11

        ' Two waist pleat check boxes are copied as single names before the dart arrays.
        chkFWaistPleats = frmDresses.chkFWaistPleats
        chkBWaistPleats = frmDresses.chkBWaistPleats

        ' The four torso and waist dart arrays, front and back, all take five controls in slots 0
        ' to 4. A number from one of these groups therefore lies in the range 0 to 4.
        FTorsoDartBtns(0) = frmDresses.optFTorsoDarts0
        FTorsoDartBtns(1) = frmDresses.optFTorsoDarts1
        FTorsoDartBtns(2) = frmDresses.optFTorsoDarts2
        FTorsoDartBtns(3) = frmDresses.optFTorsoDarts3
        FTorsoDartBtns(4) = frmDresses.optFTorsoDarts4

        BTorsoDartBtns(0) = frmDresses.optBTorsoDarts0
        BTorsoDartBtns(1) = frmDresses.optBTorsoDarts1
        BTorsoDartBtns(2) = frmDresses.optBTorsoDarts2
        BTorsoDartBtns(3) = frmDresses.optBTorsoDarts3
        BTorsoDartBtns(4) = frmDresses.optBTorsoDarts4

        FWaistDartBtns(0) = frmDresses.optFWaistDarts0
        FWaistDartBtns(1) = frmDresses.optFWaistDarts1
        FWaistDartBtns(2) = frmDresses.optFWaistDarts2
        FWaistDartBtns(3) = frmDresses.optFWaistDarts3
        FWaistDartBtns(4) = frmDresses.optFWaistDarts4

        BWaistDartBtns(0) = frmDresses.optBWaistDarts0
        BWaistDartBtns(1) = frmDresses.optBWaistDarts1
        BWaistDartBtns(2) = frmDresses.optBWaistDarts2
        BWaistDartBtns(3) = frmDresses.optBWaistDarts3
        BWaistDartBtns(4) = frmDresses.optBWaistDarts4

        ' Hem buttons fill slots 0 to 9, and the hem shape buttons below fill slots 0 to 10. The
        ' two arrays are not the same length.
        HemBtns(0) = frmDresses.optHem0
        HemBtns(1) = frmDresses.optHem1
        HemBtns(2) = frmDresses.optHem2
        HemBtns(3) = frmDresses.optHem3
        HemBtns(4) = frmDresses.optHem4
        HemBtns(5) = frmDresses.optHem5
        HemBtns(6) = frmDresses.optHem6
        HemBtns(7) = frmDresses.optHem7
        HemBtns(8) = frmDresses.optHem8
        HemBtns(9) = frmDresses.optHem9

        HemShapeBtns(0) = frmDresses.optHemShape0
        HemShapeBtns(1) = frmDresses.optHemShape1
        HemShapeBtns(2) = frmDresses.optHemShape2
        HemShapeBtns(3) = frmDresses.optHemShape3
        HemShapeBtns(4) = frmDresses.optHemShape4
        HemShapeBtns(5) = frmDresses.optHemShape5
        HemShapeBtns(6) = frmDresses.optHemShape6
        HemShapeBtns(7) = frmDresses.optHemShape7
        HemShapeBtns(8) = frmDresses.optHemShape8
        HemShapeBtns(9) = frmDresses.optHemShape9
        HemShapeBtns(10) = frmDresses.optHemShape10

        ' Train style buttons start at slot 0, while the train waist and train hem buttons below
        ' start at slot 1. Code that reads a chosen number must use the right base for each array.
        TrainStyleBtns(0) = frmDresses.optTrain0
        TrainStyleBtns(1) = frmDresses.optTrain1
        TrainStyleBtns(2) = frmDresses.optTrain2

        TrainWaistBtns(1) = frmDresses.optTrainWaist1
        TrainWaistBtns(2) = frmDresses.optTrainWaist2
        TrainWaistBtns(3) = frmDresses.optTrainWaist3

        TrainHemBtns(1) = frmDresses.optTrainHem1
        TrainHemBtns(2) = frmDresses.optTrainHem2
        TrainHemBtns(3) = frmDresses.optTrainHem3

        ' Godet style buttons fill slots 1 to 3 and are a separate group from the sleeve godet
        ' buttons above.
        GodetStyleBtns(1) = frmDresses.optGodetStyle1
        GodetStyleBtns(2) = frmDresses.optGodetStyle2
        GodetStyleBtns(3) = frmDresses.optGodetStyle3

        ' MidriffBtns takes the form's optMidriffStyle controls in slots 1 to 4. The waist shape
        ' arrays below take optFWaistStyle and optBWaistStyle.
        MidriffBtns(1) = frmDresses.optMidriffStyle1
        MidriffBtns(2) = frmDresses.optMidriffStyle2
        MidriffBtns(3) = frmDresses.optMidriffStyle3
        MidriffBtns(4) = frmDresses.optMidriffStyle4

        FWaistShapeBtns(1) = frmDresses.optFWaistStyle1
        FWaistShapeBtns(2) = frmDresses.optFWaistStyle2
        FWaistShapeBtns(3) = frmDresses.optFWaistStyle3

        BWaistShapeBtns(1) = frmDresses.optBWaistStyle1
        BWaistShapeBtns(2) = frmDresses.optBWaistStyle2
        BWaistShapeBtns(3) = frmDresses.optBWaistStyle3

        ' Style line buttons fill slots 1 to 4 without gaps.
        StylelineBtns(1) = frmDresses.optStyleline1
        StylelineBtns(2) = frmDresses.optStyleline2
        StylelineBtns(3) = frmDresses.optStyleline3
        StylelineBtns(4) = frmDresses.optStyleline4

        ' Spin controls and reset buttons for the neckline and armhole are copied as single names
        ' in front/back and up-down/left-right sets, one reset button for each set.
        seBNeckUpDown = frmDresses.seBNeckUpDown
        seBNeckLeftRight = frmDresses.seBNeckLeftRight
        seFNeckUpDown = frmDresses.seFNeckUpDown
        seFNeckLeftRight = frmDresses.seFNeckLeftRight
        btnFNeckReset = frmDresses.btnFNeckReset
        btnBNeckReset = frmDresses.btnBNeckReset
        seBArmUpDown = frmDresses.seBArmUpDown
        seBArmLeftRight = frmDresses.seBArmLeftRight
        seFArmUpDown = frmDresses.seFArmUpDown
        seFArmLeftRight = frmDresses.seFArmLeftRight
        btnFArmReset = frmDresses.btnFArmReset
        btnBArmReset = frmDresses.btnBArmReset

        ' This label is the only label copied by this method, and it is kept as a single name.
        lblCapEase = frmDresses.lblCapEase

        ' Front and back dart position combos are kept as single names, apart from the pocket
        ' combo arrays that follow.
        cmbFDartPosition = frmDresses.cmbFDartPosition
        cmbBDartPosition = frmDresses.cmbBDartPosition

        ' Pocket combos fill slots 1 to 8 from cmbPocket1 to cmbPocket8, and slot 0 is not
        ' written.
        cmbPocket(1) = frmDresses.cmbPocket1
        cmbPocket(2) = frmDresses.cmbPocket2
        cmbPocket(3) = frmDresses.cmbPocket3
        cmbPocket(4) = frmDresses.cmbPocket4
        cmbPocket(5) = frmDresses.cmbPocket5
        cmbPocket(6) = frmDresses.cmbPocket6
        cmbPocket(7) = frmDresses.cmbPocket7
        cmbPocket(8) = frmDresses.cmbPocket8

        ' Width and height combos share a slot number with cmbPocket. For example, slot 3 of
        ' cmbPocket, cmbPocketWidth and cmbPocketHeight holds cmbPocket3, cmbPktWidth3 and
        ' cmbPktHeight3. The form's names shorten "Pocket" to "Pkt".
        cmbPocketWidth(1) = frmDresses.cmbPktWidth1
        cmbPocketHeight(1) = frmDresses.cmbPktHeight1
        cmbPocketWidth(2) = frmDresses.cmbPktWidth2
        cmbPocketHeight(2) = frmDresses.cmbPktHeight2
        cmbPocketWidth(3) = frmDresses.cmbPktWidth3
        cmbPocketHeight(3) = frmDresses.cmbPktHeight3
        cmbPocketWidth(4) = frmDresses.cmbPktWidth4
        cmbPocketHeight(4) = frmDresses.cmbPktHeight4
        cmbPocketWidth(5) = frmDresses.cmbPktWidth5
        cmbPocketHeight(5) = frmDresses.cmbPktHeight5
        cmbPocketWidth(6) = frmDresses.cmbPktWidth6
        cmbPocketHeight(6) = frmDresses.cmbPktHeight6
        cmbPocketWidth(7) = frmDresses.cmbPktWidth7
        cmbPocketHeight(7) = frmDresses.cmbPktHeight7
        cmbPocketWidth(8) = frmDresses.cmbPktWidth8
        cmbPocketHeight(8) = frmDresses.cmbPktHeight8

    End Sub

End Module
