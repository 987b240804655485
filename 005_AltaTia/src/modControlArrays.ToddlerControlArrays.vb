' Copies references to the toddler form's toolbar items, drawing and web controls, picture boxes,
' combos, check boxes, option buttons and spin controls into module variables and indexed arrays.
' Other code can then reach a control by name or by option number without going through the form.
' Everything runs inside one Try in a fixed top-to-bottom order. The first assignment that throws
' ends the whole load and hands the error to GeneralError, so the later variables are left as they
' were. Option Strict Off lets these assignments use implicit narrowing conversions.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System

Partial Module modControlArrays

    ''' <summary>
    ''' Call this after the toddler form's controls exist. Only references are copied, so if the
    ''' form is closed and built again, this must run again or the shared variables keep pointing at
    ''' the old controls.
    ''' </summary>
    Friend Sub LoadToddlerControlArrays()

        'This sub loads control arrays with controls for easy access
        'throughout the program - some are for the toddler form only

        'This section loads toddler and other control arrays
        Try
            'tool bar stuff
            tbHome = frmToddlers.tbHome
            ' Each toolbar variable gets the same instance as the form's item, not a copy. A
            ' change to Enabled, Checked or similar through either name shows on the one control.
            tbCharts = frmToddlers.tbCharts
            tbDefaults = frmToddlers.tbDefaults
            tbSave = frmToddlers.tbSave
            tbPrint = frmToddlers.tbPrint
            tbSloper = frmToddlers.tbSloper
            tbHelp = frmToddlers.tbHelp
            tbZoomAll = frmToddlers.tbZoomAll
            tbZoomWin = frmToddlers.tbZoomWin
            tbFullScreen = frmToddlers.tbFullScreen
            tbEase = frmToddlers.tbEase
            tbDecimal = frmToddlers.tbDecimal
            ' CAD1 to CAD3 and the two web controls are only referenced here. Nothing in this
            ' routine sets them up, so any setup must come from the form.
            CAD1 = frmToddlers.CAD1
            CAD2 = frmToddlers.CAD2
            CAD3 = frmToddlers.CAD3
            webSummary = frmToddlers.webSummary
            webDimensions = frmToddlers.webDimensions

            'Style Pic
            picStyleFront = frmToddlers.picStylePicFront
            ' The front and back pictures are stored under names without "Pic". A search for the
            ' form's member names will not find these variables.
            picStyleBack = frmToddlers.picStylePicBack

            'Cap Controls
            cmdCapReset = frmToddlers.cmdCapReset
            ' The three cap buttons are stored together with lblCapEase further down, which is
            ' loaded separately after the pocket buttons.
            cmdCapDown = frmToddlers.cmdCapDown
            cmdCapUp = frmToddlers.cmdCapUp

            'load combos
            cmbStretch = frmToddlers.cmbStretch
            ' chkShoulderPlacket is a check box listed among the combos. Its variable is a single
            ' reference like the combos around it, not an array slot.
            cmbFootLength = frmToddlers.cmbFootLength
            chkShoulderPlacket = frmToddlers.chkShoulderPlacket
            cmbFNeckDepth = frmToddlers.cmbFNeckDepth
            cmbBNeckDepth = frmToddlers.cmbBNeckDepth
            cmbNeckPoint = frmToddlers.cmbNeckPoint
            cmbNeckWidth = frmToddlers.cmbNeckWidth
            cmbButton = frmToddlers.cmbButton
            cmbShoulderLength = frmToddlers.cmbShoulderLength
            cmbSleeveHemCir = frmToddlers.cmbSleeveHemCir
            cmbSleeveCuffWidth = frmToddlers.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmToddlers.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmToddlers.cmbSleeveCapHeight
            cmbSleeveLength = frmToddlers.cmbSleeveLength
            cmbCollar = frmToddlers.cmbCollar
            cmbCollarBandWidth = frmToddlers.cmbCollarBandWidth
            cmbCollarBandHeight = frmToddlers.cmbCollarBandHeight
            cmbArmhole = frmToddlers.cmbArmhole
            cmbLPocketWidth = frmToddlers.cmbLPocketWidth
            cmbLPocketHeight = frmToddlers.cmbLPocketHeight
            cmbFCrotchExt = frmToddlers.cmbFCrotchExt
            cmbBCrotchExt = frmToddlers.cmbBCrotchExt
            cmbCrotchWidth = frmToddlers.cmbCrotchWidth
            cmbCrotchEase = frmToddlers.cmbCrotchEase
            cmbLength = frmToddlers.cmbLength
            cmbSkirtLength = frmToddlers.cmbSkirtLength
            cmbPantLength = frmToddlers.cmbPantLength
            cmbWaistband = frmToddlers.cmbWaistband
            cmbFlare = frmToddlers.cmbFlare
            ' cmbPantFlare gets frmToddlers.cmbFlare, the same control as cmbFlare on the line
            ' above. Both variables therefore point at one combo, and list or selection changes
            ' made through either name appear in the other.
            cmbPantFlare = frmToddlers.cmbFlare 'cmbPantFlare
            cmbKneeDepth = frmToddlers.cmbKneeDepth
            cmbKneeWidth = frmToddlers.cmbKneeWidth
            cmbHemCir = frmToddlers.cmbHemCir
            cmbRuffleWidth = frmToddlers.cmbRuffleWidth
            cmbRuffleGathers = frmToddlers.cmbRuffleGathers
            cmbSkirtGathers = frmToddlers.cmbSkirtGathers
            cmbPleatWidth = frmToddlers.cmbPleatWidth
            ' cmbChestEase takes the form's cmbEase, so the variable name and the form member name
            ' differ here.
            cmbChestEase = frmToddlers.cmbEase 'cmbChestEase
            cmbWaistEase = frmToddlers.cmbWaistEase
            cmbSeams = frmToddlers.cmbSeams
            ' cmbHemWidth is likewise loaded from the form's cmbHem, not from a member of the same
            ' name.
            cmbHemWidth = frmToddlers.cmbHem 'cmbHemWidth
            cmbPktBag = frmToddlers.cmbPktBag
            cmbPktDepth = frmToddlers.cmbPktDepth
            cmbPktOpen = frmToddlers.cmbPktOpen

            'Style buttons
            StyleBtns(1) = frmToddlers.optStyle1
            ' Style slots 1 to 36 are filled, and slot 0 is not touched. Each slot number matches
            ' the option suffix, so the array bound must reach 36 or the assignment throws and the
            ' rest of the load is skipped.
            StyleBtns(2) = frmToddlers.optStyle2
            StyleBtns(3) = frmToddlers.optStyle3
            StyleBtns(4) = frmToddlers.optStyle4
            StyleBtns(5) = frmToddlers.optStyle5
            StyleBtns(6) = frmToddlers.optStyle6
            StyleBtns(7) = frmToddlers.optStyle7
            StyleBtns(8) = frmToddlers.optStyle8
            StyleBtns(9) = frmToddlers.optStyle9
            StyleBtns(10) = frmToddlers.optStyle10
            StyleBtns(11) = frmToddlers.optStyle11
            StyleBtns(12) = frmToddlers.optStyle12
            StyleBtns(13) = frmToddlers.optStyle13
            StyleBtns(14) = frmToddlers.optStyle14
            StyleBtns(15) = frmToddlers.optStyle15
            StyleBtns(16) = frmToddlers.optStyle16
            StyleBtns(17) = frmToddlers.optStyle17
            StyleBtns(18) = frmToddlers.optStyle18
            StyleBtns(19) = frmToddlers.optStyle19
            StyleBtns(20) = frmToddlers.optStyle20
            StyleBtns(21) = frmToddlers.optStyle21
            StyleBtns(22) = frmToddlers.optStyle22
            StyleBtns(23) = frmToddlers.optStyle23
            StyleBtns(24) = frmToddlers.optStyle24
            StyleBtns(25) = frmToddlers.optStyle25
            StyleBtns(26) = frmToddlers.optStyle26
            StyleBtns(27) = frmToddlers.optStyle27
            StyleBtns(28) = frmToddlers.optStyle28
            StyleBtns(29) = frmToddlers.optStyle29
            StyleBtns(30) = frmToddlers.optStyle30
            StyleBtns(31) = frmToddlers.optStyle31
            StyleBtns(32) = frmToddlers.optStyle32
            StyleBtns(33) = frmToddlers.optStyle33
            StyleBtns(34) = frmToddlers.optStyle34
            StyleBtns(35) = frmToddlers.optStyle35
            StyleBtns(36) = frmToddlers.optStyle36

            'front neck
            FNeckBtns(1) = frmToddlers.optFNeck1
            ' Only slots 1, 2, 3, 5, 6 and 11 are filled. The other slots keep whatever they held
            ' before this ran, so a loop over the array has to allow for empty entries.
            FNeckBtns(2) = frmToddlers.optFNeck2
            FNeckBtns(3) = frmToddlers.optFNeck3
            FNeckBtns(5) = frmToddlers.optFNeck5
            FNeckBtns(6) = frmToddlers.optFNeck6
            FNeckBtns(11) = frmToddlers.optFNeck11

            'front skirt
            DressSkirtBtns(1) = frmToddlers.optSkirt1
            ' Skirt slots 1 to 8 are contiguous, and slot 0 is left alone.
            DressSkirtBtns(2) = frmToddlers.optSkirt2
            DressSkirtBtns(3) = frmToddlers.optSkirt3
            DressSkirtBtns(4) = frmToddlers.optSkirt4
            DressSkirtBtns(5) = frmToddlers.optSkirt5
            DressSkirtBtns(6) = frmToddlers.optSkirt6
            DressSkirtBtns(7) = frmToddlers.optSkirt7
            DressSkirtBtns(8) = frmToddlers.optSkirt8

            'skirt yoke
            SkirtYokeBtns(1) = frmToddlers.optSkirtYoke1
            ' Yoke buttons take slots 1 to 3.
            SkirtYokeBtns(2) = frmToddlers.optSkirtYoke2
            SkirtYokeBtns(3) = frmToddlers.optSkirtYoke3

            'bottom hem
            HemBtns(0) = frmToddlers.optHem0
            ' Hem slots start at 0 and jump to 8 and 12. Slots 3 to 7 and 9 to 11 stay unset, and
            ' the bound must cover 12.
            HemBtns(1) = frmToddlers.optHem1
            HemBtns(2) = frmToddlers.optHem2
            HemBtns(8) = frmToddlers.optHem8
            HemBtns(12) = frmToddlers.optHem12

            ' Upper Closure  Btn array
            UClosureBtns(0) = frmToddlers.optClosure0
            ' Closure slots are 0, 1, 3, 4 and 6, so slots 2 and 5 are gaps.
            UClosureBtns(1) = frmToddlers.optClosure1
            UClosureBtns(3) = frmToddlers.optClosure3
            UClosureBtns(4) = frmToddlers.optClosure4
            UClosureBtns(6) = frmToddlers.optClosure6

            'WaistBtns
            WaistBtns(1) = frmToddlers.optWaist1
            ' The order of these lines does not matter, since each writes its own slot. The bound
            ' must still cover 12.
            WaistBtns(3) = frmToddlers.optWaist3
            ' Slot 12 is the highest waist index, so it sets the minimum bound for WaistBtns.
            WaistBtns(12) = frmToddlers.optWaist12
            WaistBtns(10) = frmToddlers.optWaist10
            WaistBtns(4) = frmToddlers.optWaist4

            'pant leg style buttons
            PantLegStyleBtns(1) = frmToddlers.optLegCut1
            ' The leg cut buttons fill slots 1 to 5 with no gaps.
            PantLegStyleBtns(2) = frmToddlers.optLegCut2
            PantLegStyleBtns(3) = frmToddlers.optLegCut3
            PantLegStyleBtns(4) = frmToddlers.optLegCut4
            PantLegStyleBtns(5) = frmToddlers.optLegCut5

            'Hem Sweep Radio Button Array
            HemSweepBtns(1) = frmToddlers.optHemSweep1
            ' The hem sweep buttons take slots 1 to 3.
            HemSweepBtns(2) = frmToddlers.optHemSweep2
            HemSweepBtns(3) = frmToddlers.optHemSweep3

            ' The centre front and centre back box pleat check boxes are single variables and are
            ' not part of any array.
            chkCfBoxPleat = frmToddlers.chkCfBoxPleat
            chkCbBoxPleat = frmToddlers.chkCbBoxPleat

            'Upper length array buttons
            ULengthBtns(0) = frmToddlers.optBodLength0
            ' Length slots 0 to 5 are contiguous, and here slot 0 is used, unlike the style and
            ' skirt arrays.
            ULengthBtns(1) = frmToddlers.optBodLength1
            ULengthBtns(2) = frmToddlers.optBodLength2
            ULengthBtns(3) = frmToddlers.optBodLength3
            ULengthBtns(4) = frmToddlers.optBodLength4
            ULengthBtns(5) = frmToddlers.optBodLength5

            'Leotard Leg Cut array
            LeotardLegCutBtns(1) = frmToddlers.optLeotardLegCut1
            ' The leotard leg cut buttons fill slots 1 to 6.
            LeotardLegCutBtns(2) = frmToddlers.optLeotardLegCut2
            LeotardLegCutBtns(3) = frmToddlers.optLeotardLegCut3
            LeotardLegCutBtns(4) = frmToddlers.optLeotardLegCut4
            LeotardLegCutBtns(5) = frmToddlers.optLeotardLegCut5
            LeotardLegCutBtns(6) = frmToddlers.optLeotardLegCut6

            'Collar Array buttons
            CollarBtns(0) = frmToddlers.optCollar0
            ' Collar, sleeve, cuff and waist slots are keyed by option number, not by order. Each
            ' array must reach its highest index here (collar 38, sleeve 34, cuff 20, waist 12).
            ' An index past the bound throws, and every later assignment is then skipped.
            CollarBtns(38) = frmToddlers.optCollar38 'No Collar
            ' Thirteen collar slots are filled in all, with wide gaps such as 23 to 28 and 30 to
            ' 34. A loop from 0 to the bound meets many unset entries.
            CollarBtns(2) = frmToddlers.optCollar2
            CollarBtns(5) = frmToddlers.optCollar5
            CollarBtns(8) = frmToddlers.optCollar8
            CollarBtns(35) = frmToddlers.optCollar35 'Boat
            CollarBtns(9) = frmToddlers.optCollar9
            CollarBtns(29) = frmToddlers.optCollar29 'red cross tunic
            CollarBtns(12) = frmToddlers.optCollar12
            CollarBtns(13) = frmToddlers.optCollar13
            CollarBtns(14) = frmToddlers.optCollar14
            CollarBtns(15) = frmToddlers.optCollar15
            CollarBtns(16) = frmToddlers.optCollar16
            CollarBtns(19) = frmToddlers.optCollar19
            CollarBtns(22) = frmToddlers.optCollar22

            'Sleeve Buttons
            SleeveBtns(0) = frmToddlers.optSleeve0
            ' The twelve sleeve slots are 0, 1, 2, 4, 5, 7, 8, 13, 15, 25, 28 and 34. They are
            ' filled out of numeric order, which is harmless because each line writes its own
            ' index.
            SleeveBtns(1) = frmToddlers.optSleeve1
            SleeveBtns(15) = frmToddlers.optSleeve15
            SleeveBtns(2) = frmToddlers.optSleeve2
            SleeveBtns(4) = frmToddlers.optSleeve4
            SleeveBtns(7) = frmToddlers.optSleeve7
            SleeveBtns(8) = frmToddlers.optSleeve8
            SleeveBtns(13) = frmToddlers.optSleeve13
            SleeveBtns(25) = frmToddlers.optSleeve25 'T3c
            SleeveBtns(28) = frmToddlers.optSleeve28
            SleeveBtns(34) = frmToddlers.optSleeve34
            SleeveBtns(5) = frmToddlers.optSleeve5

            'Sleeve Seams Buttons
            SleeveSeamBtns(1) = frmToddlers.optUnderarmSeam1
            ' Only underarm seam slots 1 and 2 are loaded.
            SleeveSeamBtns(2) = frmToddlers.optUnderarmSeam2

            'SlvCuff buttons
            SleeveCuffBtns(0) = frmToddlers.optSlvCuff0
            ' The nine cuff slots are 0, 1, 5, 8, 10, 14, 16, 19 and 20. The trailing notes on
            ' these lines do not change which control goes where.
            SleeveCuffBtns(1) = frmToddlers.optSlvCuff1
            SleeveCuffBtns(5) = frmToddlers.optSlvCuff5
            SleeveCuffBtns(8) = frmToddlers.optSlvCuff8 'knit
            SleeveCuffBtns(10) = frmToddlers.optSlvCuff10
            SleeveCuffBtns(14) = frmToddlers.optSlvCuff14 'elastic
            SleeveCuffBtns(16) = frmToddlers.optSlvCuff16 'retired
            SleeveCuffBtns(19) = frmToddlers.optSlvCuff19 '440
            SleeveCuffBtns(20) = frmToddlers.optSlvCuff20 'new short ruffle

            'PantLength buttons
            PantLengthBtns(1) = frmToddlers.optPantLength1
            ' The pant length buttons fill slots 1 to 5.
            PantLengthBtns(2) = frmToddlers.optPantLength2
            PantLengthBtns(3) = frmToddlers.optPantLength3
            PantLengthBtns(4) = frmToddlers.optPantLength4
            PantLengthBtns(5) = frmToddlers.optPantLength5

            'LPocket Buttons
            LPockets(0) = frmToddlers.optLPocket0
            ' Pocket option slots 0 to 10 are all filled, eleven in total. This array's name has
            ' no "Btns" suffix, unlike the other option arrays.
            LPockets(1) = frmToddlers.optLPocket1
            LPockets(2) = frmToddlers.optLPocket2
            LPockets(3) = frmToddlers.optLPocket3
            LPockets(4) = frmToddlers.optLPocket4
            LPockets(5) = frmToddlers.optLPocket5
            LPockets(6) = frmToddlers.optLPocket6
            LPockets(7) = frmToddlers.optLPocket7
            LPockets(8) = frmToddlers.optLPocket8
            LPockets(9) = frmToddlers.optLPocket9
            LPockets(10) = frmToddlers.optLPocket10

            'cap ease label
            lblCapEase = frmToddlers.lblCapEase

            'pocket load arrays
            cmbPocket(1) = frmToddlers.cmbPocket1
            ' The pocket combos use slots 1 to 8 and leave slot 0 alone, the same numbering that
            ' the width and height arrays below use.
            cmbPocket(2) = frmToddlers.cmbPocket2
            cmbPocket(3) = frmToddlers.cmbPocket3
            cmbPocket(4) = frmToddlers.cmbPocket4
            cmbPocket(5) = frmToddlers.cmbPocket5
            cmbPocket(6) = frmToddlers.cmbPocket6
            cmbPocket(7) = frmToddlers.cmbPocket7
            cmbPocket(8) = frmToddlers.cmbPocket8

            ' Width and height are filled in pairs with the same index, so cmbPocket(n),
            ' cmbPocketWidth(n) and cmbPocketHeight(n) name one numbered pocket set on the form.
            ' The arrays spell "Pocket", while the form members spell "Pkt".
            cmbPocketWidth(1) = frmToddlers.cmbPktWidth1
            cmbPocketHeight(1) = frmToddlers.cmbPktHeight1
            cmbPocketWidth(2) = frmToddlers.cmbPktWidth2
            cmbPocketHeight(2) = frmToddlers.cmbPktHeight2
            cmbPocketWidth(3) = frmToddlers.cmbPktWidth3
            cmbPocketHeight(3) = frmToddlers.cmbPktHeight3
            cmbPocketWidth(4) = frmToddlers.cmbPktWidth4
            cmbPocketHeight(4) = frmToddlers.cmbPktHeight4
            cmbPocketWidth(5) = frmToddlers.cmbPktWidth5
            cmbPocketHeight(5) = frmToddlers.cmbPktHeight5
            cmbPocketWidth(6) = frmToddlers.cmbPktWidth6
            cmbPocketHeight(6) = frmToddlers.cmbPktHeight6
            cmbPocketWidth(7) = frmToddlers.cmbPktWidth7
            cmbPocketHeight(7) = frmToddlers.cmbPktHeight7
            cmbPocketWidth(8) = frmToddlers.cmbPktWidth8
            cmbPocketHeight(8) = frmToddlers.cmbPktHeight8

            ' FrmToddlers and frmToddlers name the same thing, because Visual Basic identifiers
            ' are not case-sensitive.
            seBNeckUpDown = FrmToddlers.seBNeckUpDown
            ' The neck, arm and pant controls come in groups for back and front, each with an
            ' up-down and a left-right control, plus one reset button per side. Each group's four
            ' spin controls and two buttons are kept side by side here.
            seBNeckLeftRight = FrmToddlers.seBNeckLeftRight
            seFNeckUpDown = FrmToddlers.seFNeckUpDown
            seFNeckLeftRight = FrmToddlers.seFNeckLeftRight
            btnFNeckReset = FrmToddlers.btnFNeckReset
            btnBNeckReset = FrmToddlers.btnBNeckReset
            seBArmUpDown = FrmToddlers.seBArmUpDown
            seBArmLeftRight = FrmToddlers.seBArmLeftRight
            seFArmUpDown = FrmToddlers.seFArmUpDown
            seFArmLeftRight = FrmToddlers.seFArmLeftRight
            btnFArmReset = FrmToddlers.btnFArmReset
            btnBArmReset = FrmToddlers.btnBArmReset
            seBPantUpDown = FrmToddlers.seBPantUpDown
            seBPantLeftRight = FrmToddlers.seBPantLeftRight
            seFPantUpDown = FrmToddlers.seFPantUpDown
            seFPantLeftRight = FrmToddlers.seFPantLeftRight
            btnFPantReset = FrmToddlers.btnFPantReset
            btnBPantReset = FrmToddlers.btnBPantReset

        Catch ex As Exception
            ' The handler receives this routine's own name, taken at run time, so the report names
            ' LoadToddlerControlArrays even if the call site differs. Assignments made before the
            ' failure stay in place, and the ones after it are not made.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' GeneralError gets the exception, and the Catch then ends the sub, so a caller learns
            ' of a partial load only from that handler.
            Call GeneralError(MethodName, ex)
        End Try

    End Sub

End Module
