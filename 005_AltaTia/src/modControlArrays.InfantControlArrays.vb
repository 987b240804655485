' Binds the infant pattern screen's controls to shared module-level variables and indexed arrays,
' so other code can reach them without naming frmInfants members. LoadInfantControlArrays copies
' each reference in one pass, so the variables and arrays point at the same control objects the
' form holds, not copies. It has to run after frmInfants has its controls and before any code
' reads these variables, which until then keep whatever they held before. Array indexes follow the
' number in each control's name, which leaves several arrays with gaps.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports CADEngine.NET

Partial Module modControlArrays

    '///////////////////////////////////////////////
    '//  BUTTON ARRAYS                            //
    '//  WORKAROUND FOR VB6->VB.NET MIGRATION     //
    '///////////////////////////////////////////////

    'Infant Module Level Objects   --------------------------------------------------------------------
    'Tabs
    'Buttons

    'Pant Moves

    'PictureBoxes & Control Arrays  ----------------------------------------------------------------

    'Default Style Control Array

    'Button Arrays  ----------------------------------------------------
    'Dress & Shirt Button Arrays   -----



    Friend Sub LoadInfantControlArrays()
        ' The assignments run top to bottom inside one Try. An exception part way, such as an
        ' index beyond an array's bound or an array that is Nothing, stops the rest: variables
        ' assigned earlier stay bound, and later ones keep their old values.
        Try
            'Controls
            tbHome = frmInfants.tbHome
            tbCharts = frmInfants.tbCharts
            tbDefaults = frmInfants.tbDefaults
            tbSave = frmInfants.tbSave
            tbPrint = frmInfants.tbPrint
            tbSloper = frmInfants.tbSloper
            tbHelp = frmInfants.tbHelp
            tbZoomAll = frmInfants.tbZoomAll
            tbZoomWin = frmInfants.tbZoomWin
            tbFullScreen = frmInfants.tbFullScreen
            tbEase = frmInfants.tbEase
            tbDecimal = frmInfants.tbDecimal

            ' The three CAD controls are bound together with the toolbar items. Calling this
            ' routine again rebinds these variables to whatever controls frmInfants exposes at
            ' that moment.
            CAD1 = frmInfants.CAD1
            CAD2 = frmInfants.CAD2
            CAD3 = frmInfants.CAD3
            webSummary = frmInfants.webSummary
            webDimensions = frmInfants.webDimensions
            picStyleFront = frmInfants.picStylePicFront
            picStyleBack = frmInfants.picStylePicBack
            cmdCapReset = frmInfants.cmdCapReset
            cmdCapDown = frmInfants.cmdCapDown
            cmdCapUp = frmInfants.cmdCapUp
            cmbStretch = frmInfants.cmbStretch
            cmbFootLength = frmInfants.cmbFootLength
            chkLapShoulder = frmInfants.chkLapShoulder
            chkSnapCrotch = frmInfants.chkSnapCrotch
            chkShoulderPlacket = frmInfants.chkShoulderPlacket
            cmbFNeckDepth = frmInfants.cmbFNeckDepth
            cmbBNeckDepth = frmInfants.cmbBNeckDepth
            cmbNeckPoint = frmInfants.cmbNeckPoint
            cmbNeckWidth = frmInfants.cmbNeckWidth
            cmbButton = frmInfants.cmbButton
            cmbSleeveHemCir = frmInfants.cmbSleeveHemCir
            cmbSleeveCuffWidth = frmInfants.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmInfants.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmInfants.cmbSleeveCapHeight
            cmbSleeveLength = frmInfants.cmbSleeveLength
            cmbCollar = frmInfants.cmbCollar
            cmbCollarBandHeight = frmInfants.cmbCollarBandHeight
            cmbCollarBandWidth = frmInfants.cmbCollarBandWidth
            cmbArmhole = frmInfants.cmbArmhole
            cmbLPocketWidth = frmInfants.cmbLPocketWidth
            cmbLPocketHeight = frmInfants.cmbLPocketHeight
            cmbFCrotchExt = frmInfants.cmbFCrotchExt
            cmbBCrotchExt = frmInfants.cmbBCrotchExt
            cmbCrotchWidth = frmInfants.cmbCrotchWidth
            cmbCrotchEase = frmInfants.cmbCrotchEase
            cmbWaistband = frmInfants.cmbWaistband
            cmbLength = frmInfants.cmbLength
            ' cmbSkirtLength is bound to the same cmbLength control as cmbLength. Both names
            ' therefore read and change one combo box, and no separate skirt length control is
            ' bound.
            cmbSkirtLength = frmInfants.cmbLength
            cmbPantLength = frmInfants.cmbPantLength
            cmbRuffleWidth = frmInfants.cmbRuffleWidth
            cmbRuffleGathers = frmInfants.cmbRuffleGathers
            cmbSkirtGathers = frmInfants.cmbSkirtGathers
            ' Some variable names differ from the form's control names: cmbChestEase takes cmbEase
            ' here, and cmbHemWidth takes cmbHem below. Search by the right-hand name when tracing
            ' a control back to the form.
            cmbChestEase = frmInfants.cmbEase
            cmbSeams = frmInfants.cmbSeams
            cmbHemWidth = frmInfants.cmbHem
            cmbPktBag = frmInfants.cmbPktBag
            cmbPktDepth = frmInfants.cmbPktDepth
            cmbPktOpen = frmInfants.cmbPktOpen

            'Style Button Arrays
            StyleBtns(1) = frmInfants.optStyle1
            ' Style buttons fill indexes 1 to 20, and slot 0 is not assigned.
            StyleBtns(2) = frmInfants.optStyle2
            StyleBtns(3) = frmInfants.optStyle3
            StyleBtns(4) = frmInfants.optStyle4
            StyleBtns(5) = frmInfants.optStyle5
            StyleBtns(6) = frmInfants.optStyle6
            StyleBtns(7) = frmInfants.optStyle7
            StyleBtns(8) = frmInfants.optStyle8
            StyleBtns(9) = frmInfants.optStyle9
            StyleBtns(10) = frmInfants.optStyle10
            StyleBtns(11) = frmInfants.optStyle11
            StyleBtns(12) = frmInfants.optStyle12
            StyleBtns(13) = frmInfants.optStyle13
            StyleBtns(14) = frmInfants.optStyle14
            StyleBtns(15) = frmInfants.optStyle15
            StyleBtns(16) = frmInfants.optStyle16
            StyleBtns(17) = frmInfants.optStyle17
            StyleBtns(18) = frmInfants.optStyle18
            StyleBtns(19) = frmInfants.optStyle19
            StyleBtns(20) = frmInfants.optStyle20

            'Neck Button Arrays
            FNeckBtns(1) = frmInfants.optFNeck1
            ' Only slots 1, 2, 3, 5 and 6 are filled. Slot 4 and any others keep their previous
            ' value, which is Nothing if never set, so a loop over this array has to allow for
            ' empty entries.
            FNeckBtns(2) = frmInfants.optFNeck2
            FNeckBtns(3) = frmInfants.optFNeck3
            FNeckBtns(5) = frmInfants.optFNeck5
            FNeckBtns(6) = frmInfants.optFNeck6

            'Dress Skirt Button Arrays
            DressSkirtBtns(1) = frmInfants.optSkirt1
            DressSkirtBtns(2) = frmInfants.optSkirt2

            'Hem Button Array
            HemBtns(0) = frmInfants.optHem0
            ' The index equals the number in the control name, so hem option 8 sits at HemBtns(8).
            ' Slots 3 to 7 and 9 to 11 are not filled here.
            HemBtns(1) = frmInfants.optHem1
            HemBtns(2) = frmInfants.optHem2
            HemBtns(8) = frmInfants.optHem8
            HemBtns(12) = frmInfants.optHem12

            'Closure Button Arrays
            UClosureBtns(0) = frmInfants.optClosure0
            ' The closure slots used are 0, 1, 3 and 6, and the gaps between them stay unassigned.
            UClosureBtns(1) = frmInfants.optClosure1
            UClosureBtns(3) = frmInfants.optClosure3
            UClosureBtns(6) = frmInfants.optClosure6

            'Collar Button Array
            CollarBtns(0) = frmInfants.optCollar0
            ' The array needs an upper bound of at least 35. Otherwise the CollarBtns(35) line
            ' raises IndexOutOfRangeException, which the handler below catches, and the sleeve,
            ' cuff, pocket and move controls are all left unbound.
            CollarBtns(2) = frmInfants.optCollar2
            CollarBtns(5) = frmInfants.optCollar5
            CollarBtns(8) = frmInfants.optCollar8
            CollarBtns(9) = frmInfants.optCollar9
            CollarBtns(12) = frmInfants.optCollar12
            CollarBtns(13) = frmInfants.optCollar13
            CollarBtns(14) = frmInfants.optCollar14
            CollarBtns(15) = frmInfants.optCollar15
            CollarBtns(16) = frmInfants.optCollar16
            CollarBtns(19) = frmInfants.optCollar19
            CollarBtns(22) = frmInfants.optCollar22
            CollarBtns(29) = frmInfants.optCollar29
            CollarBtns(35) = frmInfants.optCollar35

            'Sleeve Button Arrays
            SleeveBtns(0) = frmInfants.optSleeve0
            ' Sleeve indexes run up to 28 with wide gaps, so the same bound rule applies here.
            SleeveBtns(2) = frmInfants.optSleeve2
            SleeveBtns(4) = frmInfants.optSleeve4
            SleeveBtns(7) = frmInfants.optSleeve7
            SleeveBtns(8) = frmInfants.optSleeve8
            SleeveBtns(13) = frmInfants.optSleeve13
            SleeveBtns(25) = frmInfants.optSleeve25
            SleeveBtns(28) = frmInfants.optSleeve28

            'Sleeve Seam Arrays
            SleeveSeamBtns(1) = frmInfants.optUnderarmSeam1
            SleeveSeamBtns(2) = frmInfants.optUnderarmSeam2

            'Sleeve Cuff Button Arrays
            SleeveCuffBtns(0) = frmInfants.optSlvCuff0
            ' Cuff indexes reach 20, and only six slots are filled.
            SleeveCuffBtns(1) = frmInfants.optSlvCuff1
            SleeveCuffBtns(5) = frmInfants.optSlvCuff5
            SleeveCuffBtns(8) = frmInfants.optSlvCuff8
            SleeveCuffBtns(10) = frmInfants.optSlvCuff10
            SleeveCuffBtns(20) = frmInfants.optSlvCuff20

            'Pocket Button Arrays
            LPockets(0) = frmInfants.optLPocket0
            ' Pocket style buttons are the one contiguous zero-based run here, covering 0 to 4.
            LPockets(1) = frmInfants.optLPocket1
            LPockets(2) = frmInfants.optLPocket2
            LPockets(3) = frmInfants.optLPocket3
            LPockets(4) = frmInfants.optLPocket4
            ' lblCapEase is a plain reference bound in the middle of the pocket section and is not
            ' part of any array.
            lblCapEase = frmInfants.lblCapEase

            'Pocket Placement Combobox Control Arrays
            cmbPocket(1) = frmInfants.cmbPocket1
            ' Placement combos fill cmbPocket(1) to cmbPocket(8), and slot 0 is unused.
            cmbPocket(2) = frmInfants.cmbPocket2
            cmbPocket(3) = frmInfants.cmbPocket3
            cmbPocket(4) = frmInfants.cmbPocket4
            cmbPocket(5) = frmInfants.cmbPocket5
            cmbPocket(6) = frmInfants.cmbPocket6
            cmbPocket(7) = frmInfants.cmbPocket7
            cmbPocket(8) = frmInfants.cmbPocket8

            'Pocket Width Combobox Control Arrays
            cmbPocketWidth(1) = frmInfants.cmbPktWidth1
            ' Each index n from 1 to 8 binds cmbPktWidthn and cmbPktHeightn. The width and height
            ' for placement n therefore share index n with cmbPocket(n).
            cmbPocketHeight(1) = frmInfants.cmbPktHeight1

            cmbPocketWidth(2) = frmInfants.cmbPktWidth2
            cmbPocketHeight(2) = frmInfants.cmbPktHeight2

            cmbPocketWidth(3) = frmInfants.cmbPktWidth3
            cmbPocketHeight(3) = frmInfants.cmbPktHeight3

            cmbPocketWidth(4) = frmInfants.cmbPktWidth4
            cmbPocketHeight(4) = frmInfants.cmbPktHeight4

            cmbPocketWidth(5) = frmInfants.cmbPktWidth5
            cmbPocketHeight(5) = frmInfants.cmbPktHeight5

            cmbPocketWidth(6) = frmInfants.cmbPktWidth6
            cmbPocketHeight(6) = frmInfants.cmbPktHeight6

            cmbPocketWidth(7) = frmInfants.cmbPktWidth7
            cmbPocketHeight(7) = frmInfants.cmbPktHeight7

            cmbPocketWidth(8) = frmInfants.cmbPktWidth8
            cmbPocketHeight(8) = frmInfants.cmbPktHeight8

            'Neck, arm and pant move buttons
            seBNeckUpDown = frmInfants.seBNeckUpDown
            ' Neck, arm and pant moves each come as a front and back set of up/down and left/right
            ' controls, plus a reset button for each side. They are bound as separate variables,
            ' not arrays.
            seBNeckLeftRight = frmInfants.seBNeckLeftRight
            seFNeckUpDown = frmInfants.seFNeckUpDown
            seFNeckLeftRight = frmInfants.seFNeckLeftRight
            btnFNeckReset = frmInfants.btnFNeckReset
            btnBNeckReset = frmInfants.btnBNeckReset

            seBArmUpDown = frmInfants.seBArmUpDown
            seBArmLeftRight = frmInfants.seBArmLeftRight
            seFArmUpDown = frmInfants.seFArmUpDown
            seFArmLeftRight = frmInfants.seFArmLeftRight
            btnFArmReset = frmInfants.btnFArmReset
            btnBArmReset = frmInfants.btnBArmReset

            seBPantUpDown = frmInfants.seBPantUpDown
            seBPantLeftRight = frmInfants.seBPantLeftRight
            seFPantUpDown = frmInfants.seFPantUpDown
            seFPantLeftRight = frmInfants.seFPantLeftRight
            btnFPantReset = frmInfants.btnFPantReset
            btnBPantReset = frmInfants.btnBPantReset


        Catch ex As Exception
            ' GetCurrentMethod().Name yields LoadInfantControlArrays, which is passed with the
            ' exception to GeneralError. The exception is not rethrown, so the caller carries on
            ' with whatever was bound before the failure.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub


End Module
