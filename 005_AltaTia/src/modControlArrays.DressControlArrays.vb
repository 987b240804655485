' Binds names and indexed arrays in modControlArrays to individual controls on frmDresses, so
' other code can reach a control by a short name or by an option number instead of going through
' the form. One method does all the work: it reads each control from frmDresses once and stores
' the reference. The stored names therefore share the form's live control objects rather than
' holding copies of their values. Each array slot index equals the numeric suffix of the control
' it holds, so a stored option number leads straight to its control. The method must run after
' frmDresses has its controls and before any code reads these names; with Option Strict Off, a
' type mismatch between a name and its control shows up only at run time, inside the method's
' Catch.
Option Strict Off
Option Explicit On
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Customization
Imports Microsoft.VisualBasic.CompilerServices
Imports MyUtillities
Imports System.Windows.Forms
Imports WMPLib
Imports NSToolbar
Imports AltaTia.clsGlobalData
Partial Module modControlArrays
    ''' <summary>
    ''' Copies references, not values: after this runs, reading or changing cmbLength, StyleBtns(3)
    ''' and the rest acts on the controls of frmDresses themselves. Calling it again rebinds every
    ''' name to whatever controls frmDresses exposes at that moment, so it must be called again if
    ''' those controls are ever replaced. No array is resized here, so each array must already exist
    ''' and reach the highest index written to it, such as 41 for CollarBtns and SleeveBtns.
    ''' </summary>
    Friend Sub LoadDressControlArrays()
        ' One Try block covers every assignment, so the first exception (an index past an array's
        ' upper bound, an array that is Nothing, or a failed run-time cast) skips every assignment
        ' after it. Names bound before the failing line keep their new values; the rest keep
        ' whatever they held before.
        Try

            'Toolbar tools
            tbHome = frmDresses.tbHome
            tbCharts = frmDresses.tbCharts
            tbDefaults = frmDresses.tbDefaults
            tbSave = frmDresses.tbSave
            tbPrint = frmDresses.tbPrint
            tbSloper = frmDresses.tbSloper
            tbHelp = frmDresses.tbHelp
            tbZoomAll = frmDresses.tbZoomAll
            tbZoomWin = frmDresses.tbZoomWin
            tbFullScreen = frmDresses.tbFullScreen
            tbEase = frmDresses.tbEase
            tbDecimal = frmDresses.tbDecimal

            ' CAD1, CAD2 and CAD3 are three separate names rather than an array, so code must
            ' address each one by name; their digits are not indices.
            CAD1 = frmDresses.CAD1
            CAD2 = frmDresses.CAD2
            CAD3 = frmDresses.CAD3

            'Information and Dimensions tabs
            webSummary = frmDresses.webSummary
            webDimensions = frmDresses.webDimensions

            'Style 
            picStyleFront = frmDresses.picStylePicFront
            ' picStyleFront and picStyleBack are shorter than the form's picStylePicFront and
            ' picStylePicBack, so when tracing uses, search for both spellings.
            picStyleBack = frmDresses.picStylePicBack

            'Defaults
            cmbStretch = frmDresses.cmbStretch
            ' Most of this group keeps the form control's name unchanged. The few renamed bindings
            ' are noted where they occur, because a search for one spelling will not find the
            ' other.
            cmbFNeckDepth = frmDresses.cmbFNeckDepth
            cmbBNeckDepth = frmDresses.cmbBNeckDepth
            cmbNeckPoint = frmDresses.cmbNeckPoint
            cmbNeckWidth = frmDresses.cmbNeckWidth
            cmbButton = frmDresses.cmbButton
            cmbShoulderDartPos = frmDresses.cmbShoulderDartPos
            cmbFLDartLength = frmDresses.cmbFLDartLength
            cmbBLDartLength = frmDresses.cmbBLDartLength
            cmbFUDartLength = frmDresses.cmbFUDartLength
            cmbBUDartLength = frmDresses.cmbBUDartLength
            ' The module names spell out Position, while the form's controls are cmbFTorsoDartPos
            ' and cmbBTorsoDartPos.
            cmbFTorsoDartPosition = frmDresses.cmbFTorsoDartPos
            cmbBTorsoDartPosition = frmDresses.cmbBTorsoDartPos
            cmbSideArmPoint = frmDresses.cmbSideArmPoint
            cmbShoulderLength = frmDresses.cmbShoulderLength
            cmbShoulderPoint = frmDresses.cmbShoulderPoint
            cmbShoulderHeight = frmDresses.cmbShoulderHeight
            cmbArmhole = frmDresses.cmbArmhole
            cmbFYokeDepth = frmDresses.cmbFYokeDepth
            cmbBYokeDepth = frmDresses.cmbBYokeDepth
            cmbCfWaistDepth = frmDresses.cmbCfWaistDepth
            cmbCbWaistDepth = frmDresses.cmbCbWaistDepth
            cmbLength = frmDresses.cmbLength
            cmbSkirtLength = frmDresses.cmbSkirtLength
            cmbHipDepth = frmDresses.cmbHipDepth
            cmbLPocketWidth = frmDresses.cmbLPocketWidth
            cmbLPocketHeight = frmDresses.cmbLPocketHeight
            cmbPktDepth = frmDresses.cmbPktDepth
            cmbPktOpen = frmDresses.cmbPktOpen
            cmbPktBag = frmDresses.cmbPktBag
            cmbSleeveHemCir = frmDresses.cmbSleeveHemCir
            cmbSleeveCuffWidth = frmDresses.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmDresses.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmDresses.cmbSleeveCapHeight
            cmbSleeveLength = frmDresses.cmbSleeveLength
            cmbSleeveHemWidth = frmDresses.cmbSleeveHemWidth
            cmbSleeveGathers = frmDresses.cmbSleeveGathers
            cmbSleeveFlare = frmDresses.cmbSleeveFlare
            ' cmbSleeveElbowCir is bound to the form's cmbSleeveElbow; there is no form control
            ' named cmbSleeveElbowCir.
            cmbSleeveElbowCir = frmDresses.cmbSleeveElbow
            cmbSleeveElbowDepth = frmDresses.cmbSleeveElbowDepth
            cmbSleevePleatWidth = frmDresses.cmbSleevePleatWidth
            cmbCollar = frmDresses.cmbCollar
            cmbCollarBandWidth = frmDresses.cmbCollarBandWidth
            cmbCollarBandHeight = frmDresses.cmbCollarBandHeight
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
            chkCfBoxPleat = frmDresses.chkCfBoxPleat
            chkCbBoxPleat = frmDresses.chkCbBoxPleat
            chkFKickPleat = frmDresses.chkFKickPleat
            chkBKickPleat = frmDresses.chkBKickPleat
            ' chkSfBoxPleat is bound to the form's chkSFPleat; the extra word Box means a name
            ' search on either side misses the other.
            chkSfBoxPleat = frmDresses.chkSFPleat
            cmbChestEase = frmDresses.cmbChestEase
            cmbWaistEase = frmDresses.cmbWaistEase
            cmbHipEase = frmDresses.cmbHipEase
            cmbSeams = frmDresses.cmbSeams
            cmbFacings = frmDresses.cmbFacings
            ' cmbHemWidth is bound to the form's cmbHem. The HemBtns and HemShapeBtns arrays
            ' further down are separate and do not include this control.
            cmbHemWidth = frmDresses.cmbHem

            'Style Buttons
            StyleBtns(1) = frmDresses.optStyle1
            ' StyleBtns fills slots 1 through 21 with optStyle1 to optStyle21, and this method
            ' never writes slot 0, so loops over this array should start at 1. The same holds for
            ' every array here whose lowest assigned index is 1.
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
            StyleBtns(21) = frmDresses.optStyle21

            'Dress Length buttons
            ULengthBtns(1) = frmDresses.optBodLength1
            ULengthBtns(2) = frmDresses.optBodLength2
            ULengthBtns(3) = frmDresses.optBodLength3
            ULengthBtns(4) = frmDresses.optBodLength4
            ' Slot 0 of ULengthBtns is written after slots 1 to 4. The order has no effect because
            ' each line writes a different slot, so ULengthBtns ends up covering 0 through 4.
            ULengthBtns(0) = frmDresses.optBodLength0

            'Midriff Styles
            MidriffBtns(1) = frmDresses.optMidriffStyle1
            MidriffBtns(2) = frmDresses.optMidriffStyle2
            MidriffBtns(3) = frmDresses.optMidriffStyle3
            MidriffBtns(4) = frmDresses.optMidriffStyle4

            'Skirt Style Buttons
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

            'Skirt Yoke Buttons
            SkirtYokeBtns(1) = frmDresses.optSkirtYoke1
            SkirtYokeBtns(2) = frmDresses.optSkirtYoke2
            SkirtYokeBtns(3) = frmDresses.optSkirtYoke3
            SkirtYokeBtns(4) = frmDresses.optSkirtYoke4
            SkirtYokeBtns(5) = frmDresses.optSkirtYoke5
            SkirtYokeBtns(6) = frmDresses.optSkirtYoke6
            SkirtYokeBtns(7) = frmDresses.optSkirtYoke7

            'Skirt Flounce Buttons
            SkirtFlounceBtns(1) = frmDresses.optFlounce1
            SkirtFlounceBtns(2) = frmDresses.optFlounce2
            SkirtFlounceBtns(3) = frmDresses.optFlounce3
            SkirtFlounceBtns(4) = frmDresses.optFlounce4
            SkirtFlounceBtns(5) = frmDresses.optFlounce5

            'Tiers Buttons
            TierBtns(1) = frmDresses.optTiers1
            TierBtns(2) = frmDresses.optTiers2
            TierBtns(3) = frmDresses.optTiers3

            'Gore Buttons
            GoreBtns(1) = frmDresses.optGores1
            GoreBtns(2) = frmDresses.optGores2

            'Kimono Style Buttons
            KimonoStyleBtns(1) = frmDresses.optKimonoStyle1
            KimonoStyleBtns(2) = frmDresses.optKimonoStyle2

            'Wrap Shape Buttons
            WrapShapeBtns(1) = frmDresses.optWrapShape1
            WrapShapeBtns(2) = frmDresses.optWrapShape2
            WrapShapeBtns(3) = frmDresses.optWrapShape3
            WrapShapeBtns(4) = frmDresses.optWrapShape4
            WrapShapeBtns(5) = frmDresses.optWrapShape5
            WrapShapeBtns(6) = frmDresses.optWrapShape6

            'Skirt Length Buttons
            SkirtLengthBtns(1) = frmDresses.optSkirtLength1
            SkirtLengthBtns(2) = frmDresses.optSkirtLength2
            SkirtLengthBtns(3) = frmDresses.optSkirtLength3
            SkirtLengthBtns(4) = frmDresses.optSkirtLength4
            SkirtLengthBtns(5) = frmDresses.optSkirtLength5

            'Front Neckline Buttons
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
            ' FNeckBtns jumps from 30 to 34, so slots 31, 32 and 33 get no control here. An option
            ' value of 34 reads FNeckBtns(34) and finds optFNeck34. A loop from 1 to 35 would meet
            ' three slots this method did not fill, so it must not assume every slot holds a
            ' control.
            FNeckBtns(34) = frmDresses.optFNeck34
            FNeckBtns(35) = frmDresses.optFNeck35

            'Back Neckline Buttons
            BNeckBtns(1) = frmDresses.optBNeck1
            BNeckBtns(2) = frmDresses.optBNeck2
            BNeckBtns(3) = frmDresses.optBNeck3
            BNeckBtns(4) = frmDresses.optBNeck4
            BNeckBtns(5) = frmDresses.optBNeck5
            BNeckBtns(6) = frmDresses.optBNeck6
            BNeckBtns(7) = frmDresses.optBNeck7
            BNeckBtns(8) = frmDresses.optBNeck8
            BNeckBtns(9) = frmDresses.optBNeck9
            ' BNeckBtns jumps from 9 to 14, leaving slots 10 to 13 unassigned. The index still
            ' mirrors the control suffix, so BNeckBtns(14) is optBNeck14, and the array must reach
            ' at least index 14.
            BNeckBtns(14) = frmDresses.optBNeck14

            'Closure Position Buttons
            UClosureBtns(0) = frmDresses.optClosure0
            ' UClosureBtns is 0-based: slot 0 holds optClosure0. Unlike StyleBtns, a loop over it
            ' must start at 0 to include that control.
            UClosureBtns(1) = frmDresses.optClosure1
            UClosureBtns(2) = frmDresses.optClosure2
            UClosureBtns(3) = frmDresses.optClosure3
            UClosureBtns(4) = frmDresses.optClosure4
            UClosureBtns(5) = frmDresses.optClosure5
            UClosureBtns(6) = frmDresses.optClosure6
            UClosureBtns(7) = frmDresses.optClosure7
            UClosureBtns(8) = frmDresses.optClosure8
            ' After slot 8 the next assignment is slot 17, so this method leaves slots 9 through
            ' 16 unassigned. The array must reach at least index 17, or this line throws and every
            ' later group stays unbound.
            UClosureBtns(17) = frmDresses.optClosure17

            'Back Closure Position Buttons
            BClosureBtns(0) = frmDresses.optBClosure0
            ' BClosureBtns fills 0 to 4 with no gaps. Its range is independent of UClosureBtns, so
            ' an index valid for one need not be valid for the other.
            BClosureBtns(1) = frmDresses.optBClosure1
            BClosureBtns(2) = frmDresses.optBClosure2
            BClosureBtns(3) = frmDresses.optBClosure3
            BClosureBtns(4) = frmDresses.optBClosure4

            'Front Dart Buttons
            UFDartBtns(0) = frmDresses.optFDarts0
            UFDartBtns(1) = frmDresses.optFDarts1
            UFDartBtns(2) = frmDresses.optFDarts2

            'Back Dart Buttons
            UBDartBtns(0) = frmDresses.optBDarts0
            ' UFDartBtns and UBDartBtns both span 0 to 2, so the same index picks optFDartsn and
            ' optBDartsn on the two sides.
            UBDartBtns(1) = frmDresses.optBDarts1
            UBDartBtns(2) = frmDresses.optBDarts2

            'Yoke
            chkFYoke = frmDresses.chkFYoke
            ' chkFYoke, chkBYoke and cmbYokeGathers are plain names bound next to the yoke arrays;
            ' they are not slots of YokeStyleBtns or YokeSeamBtns.
            chkBYoke = frmDresses.chkBYoke
            cmbYokeGathers = frmDresses.cmbYokeGathers

            'Yoke Style Buttons
            YokeStyleBtns(1) = frmDresses.optYokeStyle1
            YokeStyleBtns(2) = frmDresses.optYokeStyle2
            YokeStyleBtns(3) = frmDresses.optYokeStyle3
            YokeStyleBtns(4) = frmDresses.optYokeStyle4

            'Yoke Seam Buttons
            YokeSeamBtns(1) = frmDresses.optYokeSeam1
            YokeSeamBtns(2) = frmDresses.optYokeSeam2
            YokeSeamBtns(3) = frmDresses.optYokeSeam3
            YokeSeamBtns(4) = frmDresses.optYokeSeam4
            YokeSeamBtns(5) = frmDresses.optYokeSeam5

            'Hem Sweep Buttons
            HemSweepBtns(1) = frmDresses.optHemSweep1
            HemSweepBtns(2) = frmDresses.optHemSweep2
            HemSweepBtns(3) = frmDresses.optHemSweep3

            'Collar buttons
            CollarBtns(0) = frmDresses.optCollar0
            ' CollarBtns runs from 0 to 41 with no gaps, 42 slots in all, so unlike the neckline
            ' and sleeve arrays every index in its range holds a control after this call.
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
            ' chkCollarBand is a separate name, not slot 42 of CollarBtns, although it is bound in
            ' the same block.
            chkCollarBand = frmDresses.chkCollarBand

            'Collar Style Buttons
            CollarStyleBtns(1) = frmDresses.optCollarLine1
            CollarStyleBtns(2) = frmDresses.optCollarLine2
            CollarStyleBtns(3) = frmDresses.optCollarLine3

            'CollarShawl Buttons
            CollarShawlBtns(1) = frmDresses.optShawl1
            CollarShawlBtns(2) = frmDresses.optShawl2
            CollarShawlBtns(3) = frmDresses.optShawl3
            CollarShawlBtns(4) = frmDresses.optShawl4

            'Collar Shawl Notch Buttons
            CollarShawlNotchBtns(1) = frmDresses.optShawlNotchType1
            CollarShawlNotchBtns(2) = frmDresses.optShawlNotchType2
            CollarShawlNotchBtns(3) = frmDresses.optShawlNotchType3

            'Collar Notch Buttons
            CollarNotchBtns(1) = frmDresses.optNotchType1
            CollarNotchBtns(2) = frmDresses.optNotchType2

            'Collar Roll Buttons
            CollarRollBtns(1) = frmDresses.optRollType1
            CollarRollBtns(2) = frmDresses.optRollType2
            CollarRollBtns(3) = frmDresses.optRollType3
            CollarRollBtns(4) = frmDresses.optRollType4

            'Lapel Shape Buttons
            LapelShapeBtns(1) = frmDresses.optLapelShape1
            LapelShapeBtns(2) = frmDresses.optLapelShape2

            'Lapel Types
            LapelBtns(1) = frmDresses.optLapel1
            LapelBtns(2) = frmDresses.optLapel2
            LapelBtns(3) = frmDresses.optLapel3

            'Sleeve Buttons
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
            ' Slot 41 follows 35, so this method leaves SleeveBtns slots 36 to 40 unassigned.
            ' SleeveBtns(41) holds optSleeve41, which keeps each index equal to its control
            ' suffix; the array must reach at least 41.
            SleeveBtns(41) = frmDresses.optSleeve41
            ' cmdCapReset, cmdCapDown and cmdCapUp are plain names bound beside the sleeve
            ' options. lblCapEase is bound separately further down.
            cmdCapReset = frmDresses.cmdCapReset
            cmdCapDown = frmDresses.cmdCapDown
            cmdCapUp = frmDresses.cmdCapUp

            'Underarm Seam Buttons
            SleeveSeamBtns(1) = frmDresses.optUnderarmSeam1
            ' SleeveSeamBtns takes the optUnderarmSeam controls, so the array name and the form
            ' names differ; slot n holds optUnderarmSeamn for n from 1 to 6.
            SleeveSeamBtns(2) = frmDresses.optUnderarmSeam2
            SleeveSeamBtns(3) = frmDresses.optUnderarmSeam3
            SleeveSeamBtns(4) = frmDresses.optUnderarmSeam4
            SleeveSeamBtns(5) = frmDresses.optUnderarmSeam5
            SleeveSeamBtns(6) = frmDresses.optUnderarmSeam6

            'Sleeve hem buttons
            SleeveHemShapeBtns(1) = frmDresses.optSleeveHemShape1
            SleeveHemShapeBtns(2) = frmDresses.optSleeveHemShape2
            SleeveHemShapeBtns(3) = frmDresses.optSleeveHemShape3
            SleeveHemShapeBtns(4) = frmDresses.optSleeveHemShape4
            SleeveHemShapeBtns(5) = frmDresses.optSleeveHemShape5
            SleeveHemShapeBtns(6) = frmDresses.optSleeveHemShape6
            SleeveHemShapeBtns(7) = frmDresses.optSleeveHemShape7
            SleeveHemShapeBtns(8) = frmDresses.optSleeveHemShape8

            'Sleeve Length Buttons
            SleeveLengthBtns(1) = frmDresses.optSlvLength1
            SleeveLengthBtns(2) = frmDresses.optSlvLength2
            SleeveLengthBtns(3) = frmDresses.optSlvLength3
            SleeveLengthBtns(4) = frmDresses.optSlvLength4

            'Sleeve Cuff buttons
            SleeveCuffBtns(0) = frmDresses.optSlvCuff0
            ' SleeveCuffBtns is 0-based and fills 0 through 19 with no gaps, so it needs at least
            ' 20 slots.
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

            'Sleeve Raglan buttons
            SleeveRaglanBtns(1) = frmDresses.optRaglan1
            SleeveRaglanBtns(2) = frmDresses.optRaglan2
            SleeveRaglanBtns(3) = frmDresses.optRaglan3

            'Sleeve Godet buttons
            SleeveGodetBtns(1) = frmDresses.optSleeveGodet1
            SleeveGodetBtns(2) = frmDresses.optSleeveGodet2
            SleeveGodetBtns(3) = frmDresses.optSleeveGodet3

            'Sleeve placket buttons
            SleevePlacketBtns(0) = frmDresses.optPlacket0
            ' SleevePlacketBtns spans 0 to 2; slot 0 holds optPlacket0, so loops over it start at
            ' 0.
            SleevePlacketBtns(1) = frmDresses.optPlacket1
            SleevePlacketBtns(2) = frmDresses.optPlacket2

            chkSleeveGusset = frmDresses.chkSleeveGusset
            ' chkDetachableSleeve is bound to the form's chkDetachable, a shorter name.
            chkDetachableSleeve = frmDresses.chkDetachable
            chkShoulderPlacket = frmDresses.chkShoulderPlacket

            'Left Pocket Buttons
            LPockets(0) = frmDresses.optLPocket0
            ' LPockets takes optLPocket0 to optLPocket10 in slots 0 to 10. The array name drops
            ' the opt prefix and the Btns suffix used by the other arrays.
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
            chkFWaistPleats = frmDresses.chkFWaistPleats
            chkBWaistPleats = frmDresses.chkBWaistPleats

            'Torso darts
            FTorsoDartBtns(0) = frmDresses.optFTorsoDarts0
            ' The front and back torso dart arrays each hold slots 0 and 1, filled side by side,
            ' so one index selects optFTorsoDartsn and optBTorsoDartsn together.
            FTorsoDartBtns(1) = frmDresses.optFTorsoDarts1
            BTorsoDartBtns(0) = frmDresses.optBTorsoDarts0
            BTorsoDartBtns(1) = frmDresses.optBTorsoDarts1

            'Waist dart buttons
            FWaistDartBtns(0) = frmDresses.optFWaistDarts0
            ' FWaistDartBtns and BWaistDartBtns each span 0 to 3, four slots per side.
            FWaistDartBtns(1) = frmDresses.optFWaistDarts1
            FWaistDartBtns(2) = frmDresses.optFWaistDarts2
            FWaistDartBtns(3) = frmDresses.optFWaistDarts3
            BWaistDartBtns(0) = frmDresses.optBWaistDarts0
            BWaistDartBtns(1) = frmDresses.optBWaistDarts1
            BWaistDartBtns(2) = frmDresses.optBWaistDarts2
            BWaistDartBtns(3) = frmDresses.optBWaistDarts3

            'Hem buttons
            HemBtns(0) = frmDresses.optHem0
            ' HemBtns spans 0 to 9, while HemShapeBtns below spans 1 to 9, so loops over the two
            ' arrays need different lower bounds.
            HemBtns(1) = frmDresses.optHem1
            HemBtns(2) = frmDresses.optHem2
            HemBtns(3) = frmDresses.optHem3
            HemBtns(4) = frmDresses.optHem4
            HemBtns(5) = frmDresses.optHem5
            HemBtns(6) = frmDresses.optHem6
            HemBtns(7) = frmDresses.optHem7
            HemBtns(8) = frmDresses.optHem8
            HemBtns(9) = frmDresses.optHem9

            'Hem Shape buttons
            HemShapeBtns(1) = frmDresses.optHemShape1
            HemShapeBtns(2) = frmDresses.optHemShape2
            HemShapeBtns(3) = frmDresses.optHemShape3
            HemShapeBtns(4) = frmDresses.optHemShape4
            HemShapeBtns(5) = frmDresses.optHemShape5
            HemShapeBtns(6) = frmDresses.optHemShape6
            HemShapeBtns(7) = frmDresses.optHemShape7
            HemShapeBtns(8) = frmDresses.optHemShape8
            HemShapeBtns(9) = frmDresses.optHemShape9

            'Godet Style buttons
            GodetStyleBtns(1) = frmDresses.optGodetStyle1
            GodetStyleBtns(2) = frmDresses.optGodetStyle2
            GodetStyleBtns(3) = frmDresses.optGodetStyle3

            'Waist Fit buttons
            WaistFitBtns(1) = frmDresses.optWaistFit1
            WaistFitBtns(2) = frmDresses.optWaistFit2
            WaistFitBtns(3) = frmDresses.optWaistFit3

            'Shape of Waist buttons
            FWaistShapeBtns(1) = frmDresses.optFWaistStyle1
            ' FWaistShapeBtns and BWaistShapeBtns take the optFWaistStyle and optBWaistStyle
            ' controls, so search the form for WaistStyle, not WaistShape.
            FWaistShapeBtns(2) = frmDresses.optFWaistStyle2
            FWaistShapeBtns(3) = frmDresses.optFWaistStyle3

            'Shape of Back Waist buttons
            BWaistShapeBtns(1) = frmDresses.optBWaistStyle1
            BWaistShapeBtns(2) = frmDresses.optBWaistStyle2
            BWaistShapeBtns(3) = frmDresses.optBWaistStyle3

            'Sleeve Cap Ease label
            lblCapEase = frmDresses.lblCapEase

            ' cmbPocket is 1-based with slots 1 to 8, and this method never writes slot 0.
            cmbPocket(1) = frmDresses.cmbPocket1
            cmbPocket(2) = frmDresses.cmbPocket2
            cmbPocket(3) = frmDresses.cmbPocket3
            cmbPocket(4) = frmDresses.cmbPocket4
            cmbPocket(5) = frmDresses.cmbPocket5
            cmbPocket(6) = frmDresses.cmbPocket6
            cmbPocket(7) = frmDresses.cmbPocket7
            cmbPocket(8) = frmDresses.cmbPocket8
            ' Width and height are bound in pairs for each number, so cmbPocket(3),
            ' cmbPocketWidth(3) and cmbPocketHeight(3) hold the form's cmbPocket3, cmbPktWidth3
            ' and cmbPktHeight3. Both new arrays use indices 1 to 8, like cmbPocket.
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

            ' The neck group binds four se controls and two reset buttons as plain names. Their
            ' order within the group has no effect because no line reads another line's result.
            seBNeckUpDown = frmDresses.seBNeckUpDown
            seBNeckLeftRight = frmDresses.seBNeckLeftRight
            seFNeckUpDown = frmDresses.seFNeckUpDown
            seFNeckLeftRight = frmDresses.seFNeckLeftRight
            btnFNeckReset = frmDresses.btnFNeckReset
            btnBNeckReset = frmDresses.btnBNeckReset

            ' The arm group mirrors the neck group name for name, with Arm in place of Neck. It is
            ' the last block inside the Try, so any earlier exception leaves all six of these
            ' names unbound by this call.
            seBArmUpDown = frmDresses.seBArmUpDown
            seBArmLeftRight = frmDresses.seBArmLeftRight
            seFArmUpDown = frmDresses.seFArmUpDown
            seFArmLeftRight = frmDresses.seFArmLeftRight
            btnFArmReset = frmDresses.btnFArmReset
            btnBArmReset = frmDresses.btnBArmReset

        Catch ex As Exception
            ' Reflection supplies the running method's name, LoadDressControlArrays, so the
            ' reported name stays correct if the method is renamed.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The exception goes to GeneralError and is not rethrown, so the caller returns
            ' normally and cannot tell from this method alone that some names were left unbound.
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
