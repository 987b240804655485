' Points the module's shared control variables at the live controls of either the defaults form or
' the slopers form, so other code can read and write settings through one set of names whichever
' form is in use. Both routines assign many of the same variables, such as the ease, neck,
' shoulder, dart, hip and crotch lists. Whichever routine ran last therefore decides which form
' those variables refer to. A routine must run before code that uses these variables for its form,
' and again when the other form takes over. Variables that only one routine assigns keep their
' previous targets when the other runs. Any exception goes to GeneralError with the routine's name
' and is not rethrown.
Imports System.Reflection
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraNavBar


Partial Module modControlArrays

    ''' <summary>
    ''' Binds the shared variables to frmDefaults. Where a variable is assigned twice, the later
    ''' line wins. If an assignment throws, the lines before it have already taken effect, and the
    ''' variables after it keep their old targets.
    ''' </summary>
    Friend Sub LoadDefaultsControlArrays()
        Try
            rtfNotes = frmDefaults.rtfNotes 'rich text format notes text box
            rtfEdit = frmDefaults.rtfEdit 'rich text format - numeric edits
            ' The print link and printing system are bound only here, so the sloper routine leaves
            ' them pointing at the defaults form.
            ctrlPrintLink = frmDefaults.PrintableComponentLink1
            ctrlPrintSys = frmDefaults.PrintingSystem1
            cmbChestEase = frmDefaults.cmbChestEase
            cmbWaistEase = frmDefaults.cmbWaistEase
            cmbHipEase = frmDefaults.cmbHipEase
            cmbCrotchEase = frmDefaults.cmbCrotchEase
            cmbFNeckDepth = frmDefaults.cmbFNeckDepth
            cmbBNeckDepth = frmDefaults.cmbBNeckDepth
            cmbNeckPoint = frmDefaults.cmbNeckPoint
            cmbNeckWidth = frmDefaults.cmbNeckWidth
            cmbSideArmPoint = frmDefaults.cmbSideArmPoint
            cmbArmhole = frmDefaults.cmbArmhole
            cmbShoulderHeight = frmDefaults.cmbShoulderHeight
            cmbShoulderLength = frmDefaults.cmbShoulderLength
            cmbShoulderPoint = frmDefaults.cmbShoulderPoint
            ' cmbSleeveLength and cmbShellSleeveLength, set further down, both end up on the same
            ' control, so a change made through either name is seen through the other.
            cmbSleeveLength = frmDefaults.cmbShellSleeveLength
            ' This target does not last: cmbSleeveHemCir is assigned again further down.
            cmbSleeveHemCir = frmDefaults.cmbShellSleeveHemCir
            cmbFLDartLength = frmDefaults.cmbFLDartLength
            cmbBLDartLength = frmDefaults.cmbBLDartLength
            cmbFUDartLength = frmDefaults.cmbFUDartLength
            cmbBUDartLength = frmDefaults.cmbBUDartLength
            cmbFTorsoDartPosition = frmDefaults.cmbFTorsoDartPos
            cmbBTorsoDartPosition = frmDefaults.cmbBTorsoDartPos
            cmbFDartPosition = frmDefaults.cmbFDartPosition
            cmbBDartPosition = frmDefaults.cmbBDartPosition
            cmbSsMove = frmDefaults.cmbSsMove
            cmbPantHemMove = frmDefaults.cmbPantHemMove
            cmbFlareDepth = frmDefaults.cmbFlareDepth
            cmbBShoulderDartLen = frmDefaults.cmbBShoulderDartLen
            cmbDartOverride = frmDefaults.cmbDartOverride
            cmbDartPtHorz = frmDefaults.cmbDartPtHorz
            cmbDartPtVert = frmDefaults.cmbDartPtVert
            cmbNeckSplit = frmDefaults.cmbNeckSplit
            cmbSideHipPoint = frmDefaults.cmbSideHipPoint
            cmbSideWaistPoint = frmDefaults.cmbSideWaistPoint
            cmbTummyAdj = frmDefaults.cmbTummyAdj
            cmbCfDrop = frmDefaults.cmbCfDrop
            cmbCbDrop = frmDefaults.cmbCbDrop
            cmbSsDrop = frmDefaults.cmbSsDrop
            cmbFCrotchExt = frmDefaults.cmbFCrotchExt
            cmbBCrotchExt = frmDefaults.cmbBCrotchExt
            cmbLowWaist = frmDefaults.cmbLowWaist
            cmbHipDepth = frmDefaults.cmbHipDepth
            cmbHipShape = frmDefaults.cmbHipShape
            cmbShellSleeveLength = frmDefaults.cmbShellSleeveLength
            cmbShellSleeveHemCir = frmDefaults.cmbShellSleeveHemCir
            cmbShellKneeDepth = frmDefaults.cmbShellKneeDepth
            cmbShellKneeWidth = frmDefaults.cmbShellKneeWidth
            cmbShellPantLength = frmDefaults.cmbShellPantLength
            cmbShellPantHemCir = frmDefaults.cmbShellPantHemCir
            cmbShellLength = frmDefaults.cmbShellLength

            ' Torso dart buttons fill indexes 0 and 1, and front waist dart buttons fill indexes 0
            ' through 3.
            DFTorsoDartBtns(0) = frmDefaults.optFTorsoDarts0
            DFTorsoDartBtns(1) = frmDefaults.optFTorsoDarts1
            DBTorsoDartBtns(0) = frmDefaults.optBTorsoDarts0
            DBTorsoDartBtns(1) = frmDefaults.optBTorsoDarts1
            DFWaistDartBtns(0) = frmDefaults.optFWaistDarts0
            DFWaistDartBtns(1) = frmDefaults.optFWaistDarts1
            DFWaistDartBtns(2) = frmDefaults.optFWaistDarts2
            DFWaistDartBtns(3) = frmDefaults.optFWaistDarts3
            ' Back waist dart buttons start at index 1, unlike the front array just above. Index 0
            ' is not written here and keeps whatever it held before.
            DBWaistDartBtns(1) = frmDefaults.optBWaistDarts1
            DBWaistDartBtns(2) = frmDefaults.optBWaistDarts2
            DBWaistDartBtns(3) = frmDefaults.optBWaistDarts3

            ' chkWildCut and cmbSeams are also rebound by the sloper routine, which moves them to
            ' frmSlopers.
            chkWildCut = frmDefaults.chkWildCut
            chkZeroEase = frmDefaults.chkZeroEase
            cmbSeams = frmDefaults.cmbSeams
            cmbHemWidth = frmDefaults.cmbHem
            cmbFacings = frmDefaults.cmbFacings
            cmbCfExtension = frmDefaults.cmbCfExtension
            cmbCbExtension = frmDefaults.cmbCbExtension
            cmbKneeDepth = frmDefaults.cmbKneeDepth
            cmbKneeWidth = frmDefaults.cmbKneeWidth
            cmbWaistband = frmDefaults.cmbWaistband
            cmbPantFlare = frmDefaults.cmbPantFlare
            ' Overrides the earlier shell hem target. After this routine, cmbSleeveHemCir and
            ' cmbSleeveHemWidth refer to the same control, and cmbShellSleeveHemCir keeps the
            ' shell sleeve hem control.
            cmbSleeveHemCir = frmDefaults.cmbSleeveHemWidth

            cmbSleeveCuffWidth = frmDefaults.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmDefaults.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmDefaults.cmbSleeveCapHeight
            cmbSleeveHemWidth = frmDefaults.cmbSleeveHemWidth
            cmbSleeveElbowCir = frmDefaults.cmbSleeveElbowCir
            cmbSleeveElbowDepth = frmDefaults.cmbSleeveElbowDepth

            cmbCollar = frmDefaults.cmbCollar
            cmbFlare = frmDefaults.cmbFlare
            cmbPktBag = frmDefaults.cmbPktBag
            cmbPktDepth = frmDefaults.cmbPktDepth
            cmbPktOpen = frmDefaults.cmbPktOpen

            ' The length and cut option arrays from here down are filled from index 1, so each
            ' option's numeric suffix matches its index; for example, optSheathLength3 lands in
            ' index 3. Index 0 of these arrays is not set.
            DSheathLengthBtns(1) = frmDefaults.optSheathLength1
            DSheathLengthBtns(2) = frmDefaults.optSheathLength2
            DSheathLengthBtns(3) = frmDefaults.optSheathLength3
            DSheathLengthBtns(4) = frmDefaults.optSheathLength4
            DSheathLengthBtns(5) = frmDefaults.optSheathLength5
            DSheathLengthBtns(6) = frmDefaults.optSheathLength6

            DSleeveLengthBtns(1) = frmDefaults.optSlvLength1
            DSleeveLengthBtns(2) = frmDefaults.optSlvLength2
            DSleeveLengthBtns(3) = frmDefaults.optSlvLength3
            DSleeveLengthBtns(4) = frmDefaults.optSlvLength4

            DSkirtLengthBtns(1) = frmDefaults.optSkirtLength1
            DSkirtLengthBtns(2) = frmDefaults.optSkirtLength2
            DSkirtLengthBtns(3) = frmDefaults.optSkirtLength3
            DSkirtLengthBtns(4) = frmDefaults.optSkirtLength4
            DSkirtLengthBtns(5) = frmDefaults.optSkirtLength5

            DPantLengthBtns(1) = frmDefaults.optPantLength1
            DPantLengthBtns(2) = frmDefaults.optPantLength2
            DPantLengthBtns(3) = frmDefaults.optPantLength3
            DPantLengthBtns(4) = frmDefaults.optPantLength4
            DPantLengthBtns(5) = frmDefaults.optPantLength5

            DCrotchCutBtns(1) = frmDefaults.optPantCut1
            DCrotchCutBtns(2) = frmDefaults.optPantCut2
            DCrotchCutBtns(3) = frmDefaults.optPantCut3
            DCrotchCutBtns(4) = frmDefaults.optPantCut4

            ' These D-prefixed lists are set only by this routine, so they still point at
            ' frmDefaults controls after the sloper routine has run.
            DcmbSheathBlouseLen = frmDefaults.cmbSheathBlouse
            DcmbSheathMiniLen = frmDefaults.cmbSheathMini
            DcmbSheathKneeLen = frmDefaults.cmbSheathKnee
            DcmbSheathMidiLen = frmDefaults.cmbSheathMidi
            DcmbSheathMaxiLen = frmDefaults.cmbSheathMaxi
            DcmbSheathFloorLen = frmDefaults.cmbSheathFloor

            DcmbSleeveShortLen = frmDefaults.cmbSleeveShort
            DcmbSleeveThreeQtrLen = frmDefaults.cmbSleeveThree
            DcmbSleeveElbowLen = frmDefaults.cmbSleeveElbowLen
            DcmbSleeveWristLen = frmDefaults.cmbSleeveWrist

            DcmbSleeveShortHem = frmDefaults.cmbSleeveShortHem
            DcmbSleeveThreeQtrHem = frmDefaults.cmbSleeveThreeHem
            DcmbSleeveElbowHem = frmDefaults.cmbSleeveElbowHem
            DcmbSleeveWristHem = frmDefaults.cmbSleeveWristHem

            DcmbSkirtMiniLen = frmDefaults.cmbSkirtMini
            DcmbSkirtKneeLen = frmDefaults.cmbSkirtKnee
            DcmbSkirtMidiLen = frmDefaults.cmbSkirtMidi
            DcmbSkirtMaxiLen = frmDefaults.cmbSkirtMaxi
            DcmbSkirtFloorLen = frmDefaults.cmbSkirtFloor

            DcmbPantShortsLen = frmDefaults.cmbPantShorts
            DcmbPantBermudaLen = frmDefaults.cmbPantBermuda
            DcmbPantKneeLen = frmDefaults.cmbPantKnee
            DcmbPantCapriLen = frmDefaults.cmbPantCapri
            DcmbPantAnkleLen = frmDefaults.cmbPantAnkle

            DcmbPantShortsHem = frmDefaults.cmbPantShortsHem
            DcmbPantBermudaHem = frmDefaults.cmbPantBermudaHem
            DcmbPantKneeHem = frmDefaults.cmbPantKneeHem
            DcmbPantCapriHem = frmDefaults.cmbPantCapriHem
            DcmbPantAnkleHem = frmDefaults.cmbPantAnkleHem

            ' The sloper routine also rebinds these arm and pant spin edits, so after it runs they
            ' refer to frmSlopers.
            seBArmUpDown = frmDefaults.seBArmUpDown
            seBArmLeftRight = frmDefaults.seBArmLeftRight
            seFArmUpDown = frmDefaults.seFArmUpDown
            seFArmLeftRight = frmDefaults.seFArmLeftRight
            seBPantUpDown = frmDefaults.seBPantUpDown
            seBPantLeftRight = frmDefaults.seBPantLeftRight
            seFPantUpDown = frmDefaults.seFPantUpDown
            seFPantLeftRight = frmDefaults.seFPantLeftRight
        Catch ex As Exception
            ' GetCurrentMethod yields this routine's name, so GeneralError can report where the
            ' failure happened. The exception is swallowed, and the caller gets no sign that
            ' binding stopped partway.
            Dim thisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(thisMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the shared variables to frmSlopers. This includes its toolbar buttons, CAD views, web
    ''' views, style pictures and reset buttons, none of which the defaults routine sets.
    ''' </summary>
    Friend Sub LoadSloperControlArrays()
        Try
            tbHome = frmSlopers.tbHome
            tbCharts = frmSlopers.tbCharts
            tbDefaults = frmSlopers.tbDefaults
            tbSave = frmSlopers.tbSave
            tbPrint = frmSlopers.tbPrint
            tbSloper = frmSlopers.tbSloper
            tbHelp = frmSlopers.tbHelp
            tbZoomAll = frmSlopers.tbZoomAll
            tbZoomWin = frmSlopers.tbZoomWin
            tbFullScreen = frmSlopers.tbFullScreen
            tbEase = frmSlopers.tbEase
            tbDecimal = frmSlopers.tbDecimal
            CAD1 = frmSlopers.CAD1
            CAD2 = frmSlopers.CAD2
            CAD3 = frmSlopers.CAD3
            webSummary = frmSlopers.webSummary
            webDimensions = frmSlopers.webDimensions
            picStyleFront = frmSlopers.picStylePicFront
            picStyleBack = frmSlopers.picStylePicBack

            ' From here, the ease, shoulder, neck, dart, hip and crotch lists replace any
            ' frmDefaults targets left by the other routine.
            cmbChestEase = frmSlopers.cmbChestEase
            cmbWaistEase = frmSlopers.cmbWaistEase
            cmbHipEase = frmSlopers.cmbHipEase
            cmbCrotchEase = frmSlopers.cmbCrotchEase
            cmbSeams = frmSlopers.cmbSeams
            cmbCrotchWidth = frmSlopers.cmbCrotchWidth
            cmbSideArmPoint = frmSlopers.cmbSideArmPoint
            cmbShoulderLength = frmSlopers.cmbShoulderLength
            cmbShoulderPoint = frmSlopers.cmbShoulderPoint
            cmbShoulderHeight = frmSlopers.cmbShoulderHeight
            cmbArmhole = frmSlopers.cmbArmhole
            cmbFNeckDepth = frmSlopers.cmbFNeckDepth
            cmbBNeckDepth = frmSlopers.cmbBNeckDepth
            cmbNeckPoint = frmSlopers.cmbNeckPoint
            cmbNeckWidth = frmSlopers.cmbNeckWidth
            cmbFLDartLength = frmSlopers.cmbFLDartLength
            cmbBLDartLength = frmSlopers.cmbBLDartLength
            cmbFDartPosition = frmSlopers.cmbFDartPosition
            cmbBDartPosition = frmSlopers.cmbBDartPosition
            ' The fit screen has no back torso dart list.
            cmbBTorsoDartPosition = Nothing
            ' Unlike the back torso dart variable set to Nothing just above, cmbFTorsoDartPosition
            ' is not assigned here. It keeps whatever control it had before, which may be the
            ' defaults form's.
            cmbHipDepth = frmSlopers.cmbHipDepth
            cmbHipShape = frmSlopers.cmbHipShape
            cmbLowWaist = frmSlopers.cmbLowWaist
            ' cmbArmhole and cmbSideArmPoint were already bound above to these same controls, so
            ' these repeats change nothing.
            cmbArmhole = frmSlopers.cmbArmhole
            cmbSideArmPoint = frmSlopers.cmbSideArmPoint
            cmbSsMove = frmSlopers.cmbSsMove
            cmbCfDrop = frmSlopers.cmbCfDrop
            cmbCbDrop = frmSlopers.cmbCbDrop
            cmbSsDrop = frmSlopers.cmbSsDrop
            cmbFCrotchExt = frmSlopers.cmbFCrotchExt
            cmbBCrotchExt = frmSlopers.cmbBCrotchExt
            chkWildCut = frmSlopers.chkWildCut

            ' Style option buttons use indexes 1 to 4, matching their name suffixes.
            StyleBtns(1) = frmSlopers.optStyle1
            StyleBtns(2) = frmSlopers.optStyle2
            StyleBtns(3) = frmSlopers.optStyle3
            StyleBtns(4) = frmSlopers.optStyle4

            ' Only indexes 1 to 3 of these waist dart arrays are set, and index 0 is left as it
            ' was. These arrays are separate from the D-prefixed waist dart arrays that the
            ' defaults routine fills.
            FWaistDartBtns(1) = frmSlopers.optFWaistDarts1
            FWaistDartBtns(2) = frmSlopers.optFWaistDarts2
            FWaistDartBtns(3) = frmSlopers.optFWaistDarts3
            BWaistDartBtns(1) = frmSlopers.optBWaistDarts1
            BWaistDartBtns(2) = frmSlopers.optBWaistDarts2
            BWaistDartBtns(3) = frmSlopers.optBWaistDarts3

            ' The neck spin edits and all six reset buttons are bound only here. The arm and pant
            ' spin edits overwrite the targets set by the defaults routine.
            seBNeckUpDown = frmSlopers.seBNeckUpDown
            seBNeckLeftRight = frmSlopers.seBNeckLeftRight
            seFNeckUpDown = frmSlopers.seFNeckUpDown
            seFNeckLeftRight = frmSlopers.seFNeckLeftRight
            btnFNeckReset = frmSlopers.btnFNeckReset
            btnBNeckReset = frmSlopers.btnBNeckReset
            seBArmUpDown = frmSlopers.seBArmUpDown
            seBArmLeftRight = frmSlopers.seBArmLeftRight
            seFArmUpDown = frmSlopers.seFArmUpDown
            seFArmLeftRight = frmSlopers.seFArmLeftRight
            btnFArmReset = frmSlopers.btnFArmReset
            btnBArmReset = frmSlopers.btnBArmReset
            seBPantUpDown = frmSlopers.seBPantUpDown
            seBPantLeftRight = frmSlopers.seBPantLeftRight
            seFPantUpDown = frmSlopers.seFPantUpDown
            seFPantLeftRight = frmSlopers.seFPantLeftRight
            btnFPantReset = frmSlopers.btnFPantReset
            btnBPantReset = frmSlopers.btnBPantReset
        Catch ex As Exception
            ' As in the defaults routine, the failure is reported under this routine's name and
            ' not rethrown. Any variables not yet reached keep their earlier targets.
            Dim thisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(thisMethod, ex)
        End Try
    End Sub

End Module
