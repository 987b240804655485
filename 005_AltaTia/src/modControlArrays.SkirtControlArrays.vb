' Points the shared control fields and numbered button arrays of modControlArrays at the skirt
' screen's controls, so code written against those names works on whichever form was loaded last.
' The trousers and swimwear loaders fill many of the same fields and slots, and each one
' overwrites only the names and indexes it sets. Anything a loader skips keeps the reference from
' the form loaded before it. Call the matching loader after a form instance exists and before any
' code reads these fields. An exception stops the copying at that point and is reported through
' GeneralError.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Imports CADEngine.NET
Imports System.Windows.Forms

Partial Module modControlArrays

#Region " Toolbar "

#End Region

#Region " Drafting Sheets & Dimension Browsers "

#End Region

#Region " Controls On Frames "

#End Region

    ''' <summary>
    ''' Copies references to frmSkirts' controls into the module fields so other code can reach them
    ''' by a shared name or by a numbered group. Run it after the form instance exists; the fields
    ''' keep pointing at the controls of the instance that was current at the call.
    ''' </summary>
    Friend Sub LoadSkirtControlArrays()

        ' Assignments run in order, so an exception part way leaves earlier fields set and every
        ' later field or slot still Nothing.
        Try
            ' The toolbar fields use the same names the trousers and swimwear loaders set, so
            ' after this call they refer to frmSkirts' buttons until another loader runs.
            tbHome = frmSkirts.tbHome
            tbCharts = frmSkirts.tbCharts
            tbDefaults = frmSkirts.tbDefaults
            tbSave = frmSkirts.tbSave
            tbPrint = frmSkirts.tbPrint
            tbSloper = frmSkirts.tbSloper
            tbHelp = frmSkirts.tbHelp
            tbZoomAll = frmSkirts.tbZoomAll
            tbZoomWin = frmSkirts.tbZoomWin
            tbFullScreen = frmSkirts.tbFullScreen
            tbEase = frmSkirts.tbEase
            tbDecimal = frmSkirts.tbDecimal

            ' Like the toolbar fields, the three CAD fields switch to this form's drawing
            ' controls, so code that draws through CAD1 to CAD3 draws on whichever screen was
            ' loaded last.
            CAD1 = frmSkirts.CAD1
            CAD2 = frmSkirts.CAD2
            CAD3 = frmSkirts.CAD3

            webSummary = frmSkirts.webSummary
            webDimensions = frmSkirts.webDimensions

            ' Several module names differ from the form's control names, for example picStyleFront
            ' comes from picStylePicFront. Search by the form's name when tracing a control back
            ' to the designer.
            picStyleFront = frmSkirts.picStylePicFront
            picStyleBack = frmSkirts.picStylePicBack

            ' cmbStretch is also set by the trousers and swimwear loaders.
            cmbStretch = frmSkirts.cmbStretch
            ' chkBeltLoops is shared with the trousers loader, but that loader's other checkboxes,
            ' such as chkPantGusset and chkWildCut, are not touched here and keep their earlier
            ' references.
            chkBeltLoops = frmSkirts.chkBeltLoops

            cmbButton = frmSkirts.cmbButton
            cmbFLDartLength = frmSkirts.cmbFLDartLength
            cmbBLDartLength = frmSkirts.cmbBLDartLength
            ' The skirt length goes into cmbSkirtLength. cmbLength and cmbPantLength are not
            ' assigned here, so after a trousers load they still point at that form's control.
            cmbSkirtLength = frmSkirts.cmbSkirtLength
            cmbHipDepth = frmSkirts.cmbHipDepth

            cmbLPocketWidth = frmSkirts.cmbLPocketWidth
            cmbLPocketHeight = frmSkirts.cmbLPocketHeight
            cmbPktDepth = frmSkirts.cmbPktDepth
            cmbPktOpen = frmSkirts.cmbPktOpen
            cmbPktBag = frmSkirts.cmbPktBag

            ' The front and back extension fields are filled here. cmbFCrotchExt and cmbBCrotchExt
            ' from the trousers loader are left as they were.
            cmbCfExtension = frmSkirts.cmbCfExtension
            cmbCbExtension = frmSkirts.cmbCbExtension
            cmbLowWaist = frmSkirts.cmbLowWaist
            cmbFlare = frmSkirts.cmbFlare
            cmbFlareDepth = frmSkirts.cmbFlareDepth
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

            ' The side seam move and drop fields are also set by the trousers loader, so after
            ' this call they read and write the skirt screen's boxes.
            cmbSsMove = frmSkirts.cmbSsMove
            cmbCfDrop = frmSkirts.cmbCfDrop
            cmbCbDrop = frmSkirts.cmbCbDrop
            cmbSsDrop = frmSkirts.cmbSsDrop

            ' Among the loaders in this module, only this one fills the pleat checkboxes and
            ' cmbKickPleat.
            cmbKickPleat = frmSkirts.cmbKickPleat
            chkCfBoxPleat = frmSkirts.chkCfBoxPleat
            chkCbBoxPleat = frmSkirts.chkCbBoxPleat
            chkFKickPleat = frmSkirts.chkFKickPleat
            chkBKickPleat = frmSkirts.chkBKickPleat
            ' The form control for this field is named chkSFPleat.
            chkSfBoxPleat = frmSkirts.chkSFPleat

            ' Only waist and hip ease are loaded here. cmbCrotchEase keeps whatever the trousers
            ' loader assigned, if it has run.
            cmbWaistEase = frmSkirts.cmbWaistEase
            cmbHipEase = frmSkirts.cmbHipEase

            cmbSeams = frmSkirts.cmbSeams
            cmbFacings = frmSkirts.cmbFacings
            ' The module calls this cmbHemWidth while the form names it cmbHem.
            cmbHemWidth = frmSkirts.cmbHem

            ' Filled at indexes 1 to 27, and slot 0 stays Nothing.
            StyleBtns(1) = frmSkirts.optStyle1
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
            ' Slots 26 and 27 are filled only by this loader. The trousers loader fills 1 to 25
            ' and the swimwear loader fills 1 to 3, so after a swimwear load, slots 4 to 27 still
            ' hold frmSkirts buttons.
            StyleBtns(26) = frmSkirts.optStyle26
            StyleBtns(27) = frmSkirts.optStyle27

            ' Filled at indexes 1 to 11.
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

            ' Filled at indexes 1 to 7.
            SkirtYokeBtns(1) = frmSkirts.optSkirtYoke1
            SkirtYokeBtns(2) = frmSkirts.optSkirtYoke2
            SkirtYokeBtns(3) = frmSkirts.optSkirtYoke3
            SkirtYokeBtns(4) = frmSkirts.optSkirtYoke4
            SkirtYokeBtns(5) = frmSkirts.optSkirtYoke5
            SkirtYokeBtns(6) = frmSkirts.optSkirtYoke6
            SkirtYokeBtns(7) = frmSkirts.optSkirtYoke7

            ' SkirtFlounceBtns fills slots 1 to 5 and leaves slot 0 empty.
            SkirtFlounceBtns(1) = frmSkirts.optFlounce1
            SkirtFlounceBtns(2) = frmSkirts.optFlounce2
            SkirtFlounceBtns(3) = frmSkirts.optFlounce3
            SkirtFlounceBtns(4) = frmSkirts.optFlounce4
            SkirtFlounceBtns(5) = frmSkirts.optFlounce5

            ' Tier, gore, waist fit, dart and godet groups here each hold indexes 1 to 3, or 1 to
            ' 2 for gores, with slot 0 empty.
            TierBtns(1) = frmSkirts.optTiers1
            TierBtns(2) = frmSkirts.optTiers2
            TierBtns(3) = frmSkirts.optTiers3

            ' Only two gore slots are filled, so this loader needs an upper bound of at least 2.
            GoreBtns(1) = frmSkirts.optGores1
            GoreBtns(2) = frmSkirts.optGores2


            ' WrapShapeBtns uses the same six slots as the trousers loader, so a later load of
            ' either form replaces the whole group.
            WrapShapeBtns(1) = frmSkirts.optWrapShape1
            WrapShapeBtns(2) = frmSkirts.optWrapShape2
            WrapShapeBtns(3) = frmSkirts.optWrapShape3
            WrapShapeBtns(4) = frmSkirts.optWrapShape4
            WrapShapeBtns(5) = frmSkirts.optWrapShape5
            WrapShapeBtns(6) = frmSkirts.optWrapShape6

            ' SkirtLengthBtns fills 1 to 5, the same range as PantLengthBtns, but the two arrays
            ' are separate.
            SkirtLengthBtns(1) = frmSkirts.optSkirtLength1
            SkirtLengthBtns(2) = frmSkirts.optSkirtLength2
            SkirtLengthBtns(3) = frmSkirts.optSkirtLength3
            SkirtLengthBtns(4) = frmSkirts.optSkirtLength4
            SkirtLengthBtns(5) = frmSkirts.optSkirtLength5


            ' This group starts at 0, unlike most others here, which leave slot 0 empty.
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
            LClosureBtns(15) = frmSkirts.optClosure15
            LClosureBtns(16) = frmSkirts.optClosure16
            ' Slot 17 is filled here but not by the trousers loader, which stops at 16, so a
            ' trousers load after this one leaves slot 17 on frmSkirts. Slots 11 to 14 stay
            ' Nothing here too, so loops over this array must skip empty slots.
            LClosureBtns(17) = frmSkirts.optClosure17

            SkirtYokeBtns(1) = frmSkirts.optSkirtYoke1
            SkirtYokeBtns(2) = frmSkirts.optSkirtYoke2
            SkirtYokeBtns(3) = frmSkirts.optSkirtYoke3
            SkirtYokeBtns(4) = frmSkirts.optSkirtYoke4
            SkirtYokeBtns(5) = frmSkirts.optSkirtYoke5
            SkirtYokeBtns(6) = frmSkirts.optSkirtYoke6

            ' HemSweepBtns fills slots 1 to 3 and leaves slot 0 empty.
            HemSweepBtns(1) = frmSkirts.optHemSweep1
            HemSweepBtns(2) = frmSkirts.optHemSweep2
            HemSweepBtns(3) = frmSkirts.optHemSweep3


            ' Index n holds optLPocketn, so a pocket choice number maps straight to its slot.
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

            WaistFitBtns(1) = frmSkirts.optWaistFit1
            WaistFitBtns(2) = frmSkirts.optWaistFit2
            WaistFitBtns(3) = frmSkirts.optWaistFit3

            ' Front darts start at 1 here, but the trousers loader also fills slot 0. If that
            ' loader ran earlier, FWaistDartBtns(0) still holds its button.
            FWaistDartBtns(1) = frmSkirts.optFWaistDarts1
            FWaistDartBtns(2) = frmSkirts.optFWaistDarts2
            FWaistDartBtns(3) = frmSkirts.optFWaistDarts3

            BWaistDartBtns(1) = frmSkirts.optBWaistDarts1
            BWaistDartBtns(2) = frmSkirts.optBWaistDarts2
            BWaistDartBtns(3) = frmSkirts.optBWaistDarts3

            ' Index n holds optHemn for n from 0 to 9.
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

            ' HemShapeBtns covers 1 to 9 and leaves slot 0 empty, unlike HemBtns above, which
            ' starts at 0.
            HemShapeBtns(1) = frmSkirts.optHemShape1
            HemShapeBtns(2) = frmSkirts.optHemShape2
            HemShapeBtns(3) = frmSkirts.optHemShape3
            HemShapeBtns(4) = frmSkirts.optHemShape4
            HemShapeBtns(5) = frmSkirts.optHemShape5
            HemShapeBtns(6) = frmSkirts.optHemShape6
            HemShapeBtns(7) = frmSkirts.optHemShape7
            HemShapeBtns(8) = frmSkirts.optHemShape8
            HemShapeBtns(9) = frmSkirts.optHemShape9

            GodetStyleBtns(1) = frmSkirts.optGodetStyle1
            GodetStyleBtns(2) = frmSkirts.optGodetStyle2
            GodetStyleBtns(3) = frmSkirts.optGodetStyle3

            ' Slot n holds cmbPocketn for n from 1 to 8.
            cmbPocket(1) = frmSkirts.cmbPocket1
            cmbPocket(2) = frmSkirts.cmbPocket2
            cmbPocket(3) = frmSkirts.cmbPocket3
            cmbPocket(4) = frmSkirts.cmbPocket4
            cmbPocket(5) = frmSkirts.cmbPocket5
            cmbPocket(6) = frmSkirts.cmbPocket6
            cmbPocket(7) = frmSkirts.cmbPocket7
            cmbPocket(8) = frmSkirts.cmbPocket8

            ' Width and height for each index are loaded as a pair, so both lookups for one pocket
            ' number come from the same form row.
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

        Catch ex As Exception

            ' Passes this method's own name, LoadSkirtControlArrays, so the handler can report
            ' where the load stopped.
            Dim ThisMethod As String = System.Reflection.MethodInfo.GetCurrentMethod().Name

            ' GeneralError receives the method name and the exception, and the exception is not
            ' raised again. A caller therefore returns normally whether or not every field above
            ' was set. Spin edits and reset buttons are never loaded here, so seFPantUpDown and
            ' the others keep the references from the trousers or swimwear loaders.
            Call GeneralError(ThisMethod, ex)

        End Try

    End Sub

End Module
