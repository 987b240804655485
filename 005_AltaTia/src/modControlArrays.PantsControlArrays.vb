' Copies references to frmPants's toolbar buttons, CAD views, web views, pictures, combo boxes,
' option buttons, check boxes and editors into this module's shared variables and indexed arrays,
' so that module code can reach them by name or number instead of through the form. The single Try
' block runs the assignments top to bottom, and any exception goes to GeneralError. Code reading
' these variables sees frmPants's controls only once this sub has run.
Option Strict Off
Option Explicit On

Partial Module modControlArrays

    Friend Sub LoadPantsControlArrays()

        ' If one assignment throws, the assignments before it stay in place, the ones after it are
        ' skipped, and the error goes to the Catch below.
        Try

            ' The toolbar buttons go into variables of the same name, so module code can use them
            ' without naming the form.
            tbHome = frmPants.tbHome
            tbCharts = frmPants.tbCharts
            tbDefaults = frmPants.tbDefaults
            tbSave = frmPants.tbSave
            tbPrint = frmPants.tbPrint
            tbSloper = frmPants.tbSloper
            tbHelp = frmPants.tbHelp
            tbZoomAll = frmPants.tbZoomAll
            tbZoomWin = frmPants.tbZoomWin
            tbFullScreen = frmPants.tbFullScreen
            tbEase = frmPants.tbEase
            tbDecimal = frmPants.tbDecimal
            ' The three CAD controls are copied in order, so CAD1, CAD2 and CAD3 in the module
            ' match the same-numbered controls on the form.
            CAD1 = frmPants.CAD1
            CAD2 = frmPants.CAD2
            CAD3 = frmPants.CAD3
            webSummary = frmPants.webSummary
            webDimensions = frmPants.webDimensions
            ' The module names differ from the form's control names here (picStyleFront comes from
            ' picStylePicFront), so search by the form name when tracing a picture box.
            picStyleFront = frmPants.picStylePicFront
            picStyleBack = frmPants.picStylePicBack
            cmbStretch = frmPants.cmbStretch
            cmbFLDartLength = frmPants.cmbFLDartLength
            cmbBLDartLength = frmPants.cmbBLDartLength
            ' cmbLength and cmbPantLength both end up pointing at the one frmPants.cmbLength
            ' control, so a change made through either name shows up through the other.
            cmbLength = frmPants.cmbLength
            cmbPantLength = frmPants.cmbLength
            cmbHipDepth = frmPants.cmbHipDepth
            cmbHipShape = frmPants.cmbHipShape
            cmbLPocketWidth = frmPants.cmbLPocketWidth
            cmbLPocketHeight = frmPants.cmbLPocketHeight
            cmbPktDepth = frmPants.cmbPktDepth
            cmbPktOpen = frmPants.cmbPktOpen
            cmbPktBag = frmPants.cmbPktBag
            ' cmbFlare and cmbPantFlare likewise both point at frmPants.cmbFlare.
            cmbFlare = frmPants.cmbFlare
            cmbPantFlare = frmPants.cmbFlare
            cmbCuffWidth = frmPants.cmbCuffWidth
            cmbRuffleWidth = frmPants.cmbRuffleWidth
            cmbGodetHeight = frmPants.cmbGodetHeight
            cmbGodetWidth = frmPants.cmbGodetWidth
            cmbRuffleGathers = frmPants.cmbRuffleGathers
            cmbFDartPosition = frmPants.cmbFDartPosition
            cmbBDartPosition = frmPants.cmbBDartPosition
            cmbSsMove = frmPants.cmbSsMove
            cmbCfDrop = frmPants.cmbCfDrop
            cmbCbDrop = frmPants.cmbCbDrop
            cmbSsDrop = frmPants.cmbSsDrop
            cmbFCrotchExt = frmPants.cmbFCrotchExt
            cmbBCrotchExt = frmPants.cmbBCrotchExt
            cmbLowWaist = frmPants.cmbLowWaist
            cmbWaistband = frmPants.cmbWaistband
            cmbHemCir = frmPants.cmbHemCir
            cmbKneeWidth = frmPants.cmbKneeWidth
            cmbKneeDepth = frmPants.cmbKneeDepth
            cmbPleatWidth = frmPants.cmbPleatWidth
            cmbLYokeDepth = frmPants.cmbLYokeDepth
            cmbPanelWidth = frmPants.cmbPanelWidth
            ' cmbPantFlare gets the same frmPants.cmbFlare reference it already got above, so its
            ' value doesn't change.
            cmbPantFlare = frmPants.cmbFlare
            cmbWaistEase = frmPants.cmbWaistEase
            cmbHipEase = frmPants.cmbHipEase
            cmbCrotchEase = frmPants.cmbCrotchEase
            cmbSeams = frmPants.cmbSeams
            cmbFacings = frmPants.cmbFacings
            ' cmbHemWidth takes the form's cmbHem, so the module and form names differ.
            cmbHemWidth = frmPants.cmbHem
            ' Style buttons fill slots 1 through 25, which match the numbers in the form's
            ' optStyle names; slot 0 isn't assigned here.
            StyleBtns(1) = frmPants.optStyle1
            StyleBtns(2) = frmPants.optStyle2
            StyleBtns(3) = frmPants.optStyle3
            StyleBtns(4) = frmPants.optStyle4
            StyleBtns(5) = frmPants.optStyle5
            StyleBtns(6) = frmPants.optStyle6
            StyleBtns(7) = frmPants.optStyle7
            StyleBtns(8) = frmPants.optStyle8
            StyleBtns(9) = frmPants.optStyle9
            StyleBtns(10) = frmPants.optStyle10
            StyleBtns(11) = frmPants.optStyle11
            StyleBtns(12) = frmPants.optStyle12
            StyleBtns(13) = frmPants.optStyle13
            StyleBtns(14) = frmPants.optStyle14
            StyleBtns(15) = frmPants.optStyle15
            StyleBtns(16) = frmPants.optStyle16
            StyleBtns(17) = frmPants.optStyle17
            StyleBtns(18) = frmPants.optStyle18
            StyleBtns(19) = frmPants.optStyle19
            StyleBtns(20) = frmPants.optStyle20
            StyleBtns(21) = frmPants.optStyle21
            StyleBtns(22) = frmPants.optStyle22
            StyleBtns(23) = frmPants.optStyle23
            StyleBtns(24) = frmPants.optStyle24
            StyleBtns(25) = frmPants.optStyle25
            ' Leg cut buttons fill slots 1 to 5, one for each optLegCut control.
            PantLegStyleBtns(1) = frmPants.optLegCut1
            PantLegStyleBtns(2) = frmPants.optLegCut2
            PantLegStyleBtns(3) = frmPants.optLegCut3
            PantLegStyleBtns(4) = frmPants.optLegCut4
            PantLegStyleBtns(5) = frmPants.optLegCut5
            ' LDartBtns fills slots 1 to 4.
            LDartBtns(1) = frmPants.optLDarts1
            LDartBtns(2) = frmPants.optLDarts2
            LDartBtns(3) = frmPants.optLDarts3
            LDartBtns(4) = frmPants.optLDarts4
            ' Wrap shape buttons fill slots 1 to 6.
            WrapShapeBtns(1) = frmPants.optWrapShape1
            WrapShapeBtns(2) = frmPants.optWrapShape2
            WrapShapeBtns(3) = frmPants.optWrapShape3
            WrapShapeBtns(4) = frmPants.optWrapShape4
            WrapShapeBtns(5) = frmPants.optWrapShape5
            WrapShapeBtns(6) = frmPants.optWrapShape6
            ' Waist buttons fill slots 1 to 11, matching the optWaist suffixes.
            WaistBtns(1) = frmPants.optWaist1
            WaistBtns(2) = frmPants.optWaist2
            WaistBtns(3) = frmPants.optWaist3
            WaistBtns(4) = frmPants.optWaist4
            WaistBtns(5) = frmPants.optWaist5
            WaistBtns(6) = frmPants.optWaist6
            WaistBtns(7) = frmPants.optWaist7
            WaistBtns(8) = frmPants.optWaist8
            WaistBtns(9) = frmPants.optWaist9
            WaistBtns(10) = frmPants.optWaist10
            WaistBtns(11) = frmPants.optWaist11
            ' Closure buttons start at slot 0. The slots run 0 to 10, then jump to 15 and 16;
            ' slots 11 to 14 aren't assigned here and keep whatever they held before.
            LClosureBtns(0) = frmPants.optClosure0
            LClosureBtns(1) = frmPants.optClosure1
            LClosureBtns(2) = frmPants.optClosure2
            LClosureBtns(3) = frmPants.optClosure3
            LClosureBtns(4) = frmPants.optClosure4
            LClosureBtns(5) = frmPants.optClosure5
            LClosureBtns(6) = frmPants.optClosure6
            LClosureBtns(7) = frmPants.optClosure7
            LClosureBtns(8) = frmPants.optClosure8
            LClosureBtns(9) = frmPants.optClosure9
            LClosureBtns(10) = frmPants.optClosure10
            LClosureBtns(15) = frmPants.optClosure15
            LClosureBtns(16) = frmPants.optClosure16
            ' Pocket option buttons start at slot 0 and run through 10.
            LPockets(0) = frmPants.optLPocket0
            LPockets(1) = frmPants.optLPocket1
            LPockets(2) = frmPants.optLPocket2
            LPockets(3) = frmPants.optLPocket3
            LPockets(4) = frmPants.optLPocket4
            LPockets(5) = frmPants.optLPocket5
            LPockets(6) = frmPants.optLPocket6
            LPockets(7) = frmPants.optLPocket7
            LPockets(8) = frmPants.optLPocket8
            LPockets(9) = frmPants.optLPocket9
            LPockets(10) = frmPants.optLPocket10
            ' Front waist darts use slots 0 to 3, while the back waist darts below use only 1 to
            ' 3, so the two arrays aren't laid out alike.
            FWaistDartBtns(0) = frmPants.optFWaistDarts0
            FWaistDartBtns(1) = frmPants.optFWaistDarts1
            FWaistDartBtns(2) = frmPants.optFWaistDarts2
            FWaistDartBtns(3) = frmPants.optFWaistDarts3
            BWaistDartBtns(1) = frmPants.optBWaistDarts1
            BWaistDartBtns(2) = frmPants.optBWaistDarts2
            BWaistDartBtns(3) = frmPants.optBWaistDarts3
            ' Hem buttons fill slots 0 through 12, thirteen in all.
            PantHemBtns(0) = frmPants.optHem0
            PantHemBtns(1) = frmPants.optHem1
            PantHemBtns(2) = frmPants.optHem2
            PantHemBtns(3) = frmPants.optHem3
            PantHemBtns(4) = frmPants.optHem4
            PantHemBtns(5) = frmPants.optHem5
            PantHemBtns(6) = frmPants.optHem6
            PantHemBtns(7) = frmPants.optHem7
            PantHemBtns(8) = frmPants.optHem8
            PantHemBtns(9) = frmPants.optHem9
            PantHemBtns(10) = frmPants.optHem10
            PantHemBtns(11) = frmPants.optHem11
            PantHemBtns(12) = frmPants.optHem12
            ' Godet style buttons fill slots 1 to 3.
            GodetStyleBtns(1) = frmPants.optGodetStyle1
            GodetStyleBtns(2) = frmPants.optGodetStyle2
            GodetStyleBtns(3) = frmPants.optGodetStyle3
            ' The check boxes go into single variables rather than arrays.
            chkPantGusset = frmPants.chkPantGusset
            chkWildCut = frmPants.chkWildCut
            ' chkSkortPanel comes from the form's chkSkort, so the module and form names differ.
            chkSkortPanel = frmPants.chkSkort
            chkBeltLoops = frmPants.chkBeltLoops
            ' Waist fit buttons fill slots 1 to 3.
            WaistFitBtns(1) = frmPants.optWaistFit1
            WaistFitBtns(2) = frmPants.optWaistFit2
            WaistFitBtns(3) = frmPants.optWaistFit3
            ' Crotch cut buttons fill slots 1 to 3 from optPantCut1 to optPantCut3.
            CrotchCutBtns(1) = frmPants.optPantCut1
            CrotchCutBtns(2) = frmPants.optPantCut2
            CrotchCutBtns(3) = frmPants.optPantCut3
            ' The screen offers no fourth cut (the Defaults' Culotte Cut), so none is checked for it.
            CrotchCutBtns(4) = Nothing
            ' Pant length buttons fill slots 1 to 5.
            PantLengthBtns(1) = frmPants.optPantLength1
            PantLengthBtns(2) = frmPants.optPantLength2
            PantLengthBtns(3) = frmPants.optPantLength3
            PantLengthBtns(4) = frmPants.optPantLength4
            PantLengthBtns(5) = frmPants.optPantLength5
            ' The eight pocket combo boxes fill slots 1 to 8. The width and height arrays below
            ' use the same numbers, so index n in all three arrays is the same pocket.
            cmbPocket(1) = frmPants.cmbPocket1
            cmbPocket(2) = frmPants.cmbPocket2
            cmbPocket(3) = frmPants.cmbPocket3
            cmbPocket(4) = frmPants.cmbPocket4
            cmbPocket(5) = frmPants.cmbPocket5
            cmbPocket(6) = frmPants.cmbPocket6
            cmbPocket(7) = frmPants.cmbPocket7
            cmbPocket(8) = frmPants.cmbPocket8
            ' Width and height are assigned in pairs for each index, so cmbPocketWidth(n) and
            ' cmbPocketHeight(n) come from cmbPktWidthn and cmbPktHeightn on the form.
            cmbPocketWidth(1) = frmPants.cmbPktWidth1
            cmbPocketHeight(1) = frmPants.cmbPktHeight1
            cmbPocketWidth(2) = frmPants.cmbPktWidth2
            cmbPocketHeight(2) = frmPants.cmbPktHeight2
            cmbPocketWidth(3) = frmPants.cmbPktWidth3
            cmbPocketHeight(3) = frmPants.cmbPktHeight3
            cmbPocketWidth(4) = frmPants.cmbPktWidth4
            cmbPocketHeight(4) = frmPants.cmbPktHeight4
            cmbPocketWidth(5) = frmPants.cmbPktWidth5
            cmbPocketHeight(5) = frmPants.cmbPktHeight5
            cmbPocketWidth(6) = frmPants.cmbPktWidth6
            cmbPocketHeight(6) = frmPants.cmbPktHeight6
            cmbPocketWidth(7) = frmPants.cmbPktWidth7
            cmbPocketHeight(7) = frmPants.cmbPktHeight7
            cmbPocketWidth(8) = frmPants.cmbPktWidth8
            cmbPocketHeight(8) = frmPants.cmbPktHeight8
            ' The up-down and left-right controls come in a back pair and a front pair, each with
            ' its own reset button below.
            seBPantUpDown = frmPants.seBPantUpDown
            seBPantLeftRight = frmPants.seBPantLeftRight
            seFPantUpDown = frmPants.seFPantUpDown
            seFPantLeftRight = frmPants.seFPantLeftRight
            ' The front and back reset buttons are the last references copied, so an exception
            ' anywhere earlier leaves them unassigned.
            btnFPantReset = frmPants.btnFPantReset
            btnBPantReset = frmPants.btnBPantReset

        Catch ex As Exception

            ' The method name is read through reflection at run time, so the report names this sub
            ' even if it is renamed.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            ' GeneralError receives the method name and the exception. The sub then ends normally,
            ' so its caller can't tell the assignments stopped partway.
            GeneralError(MethodName, ex)

        End Try

    End Sub

End Module
