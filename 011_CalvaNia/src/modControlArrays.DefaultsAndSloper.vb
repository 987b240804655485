' Binds module-level control variables to the live controls of one of two forms, so the rest of
' the program can read and set pattern options through one set of names. LoadDefaultsControlArrays
' points them at frmDefaults and LoadSloperControlArrays points them at frmSlopers. Many names,
' such as cmbChestEase, cmbSeams, chkWildCut and seBArmUpDown, are assigned in both routines.
' Whichever routine ran last therefore decides which form those names reach, so code that moves
' between the two forms has to call the matching loader first. Option Explicit On makes each of
' these names a declared variable rather than an implicit one.
Option Explicit On

Partial Module modControlArrays

        ''' <summary>
        ''' Copies control references from frmDefaults into the shared variables and the D-prefixed
        ''' button arrays. Controls are reference types, so later reads and writes through these
        ''' variables act on the frmDefaults controls themselves, not on copies of their values.
        ''' </summary>
        Friend Sub LoadDefaultsControlArrays()
            '    -Defaults-
            rtfNotes = frmDefaults.rtfNotes
            rtfEdit = frmDefaults.rtfEdit
            ctrlPrintLink = frmDefaults.PrintableComponentLink1
            ctrlPrintSys = frmDefaults.PrintingSystem1
            ' From here to cmbCrotchExt the combo names overlap heavily with the sloper loader,
            ' and each overlapping name is overwritten when that loader runs.
            cmbChestEase = frmDefaults.cmbChestEase
            cmbWaistEase = frmDefaults.cmbWaistEase
            cmbHipEase = frmDefaults.cmbHipEase
            cmbCrotchEase = frmDefaults.cmbCrotchEase
            cmbFNeckDepth = frmDefaults.cmbFNeckDepth
            cmbBNeckDepth = frmDefaults.cmbBNeckDepth
            cmbNeckPoint = frmDefaults.cmbNeckPoint
            cmbNeckWidth = frmDefaults.cmbNeckWidth
            cmbNeckSplit = frmDefaults.cmbNeckSplit
            cmbSideArmPoint = frmDefaults.cmbSideArmPoint
            cmbSideHipPoint = frmDefaults.cmbSideHipPoint
            cmbSideWaistPoint = frmDefaults.cmbSideWaistPoint
            cmbArmhole = frmDefaults.cmbArmhole
            cmbTummyAdj = frmDefaults.cmbTummyAdj
            cmbShoulderHeight = frmDefaults.cmbShoulderHeight
            cmbShoulderLength = frmDefaults.cmbShoulderLength
            cmbShoulderPoint = frmDefaults.cmbShoulderPoint
            cmbFLDartLength = frmDefaults.cmbFLDartLength
            cmbBLDartLength = frmDefaults.cmbBLDartLength
            cmbFUDartLength = frmDefaults.cmbFUDartLength
            cmbBUDartLength = frmDefaults.cmbBUDartLength
            cmbBShoulderDartLen = frmDefaults.cmbBShoulderDartLen
            cmbDartOverride = frmDefaults.cmbDartOverride
            cmbDartPtVert = frmDefaults.cmbDartPtVert
            cmbDartPtHorz = frmDefaults.cmbDartPtHorz
            cmbBTorsoDartPosition = frmDefaults.cmbBTorsoDartPos
            cmbFDartPosition = frmDefaults.cmbFDartPosition
            cmbBDartPosition = frmDefaults.cmbBDartPosition
            cmbSsMove = frmDefaults.cmbSsMove
            cmbPantHemMove = frmDefaults.cmbPantHemMove
            cmbCfDrop = frmDefaults.cmbCfDrop
            cmbCbDrop = frmDefaults.cmbCbDrop
            cmbSsDrop = frmDefaults.cmbSsDrop
            cmbFCrotchExt = frmDefaults.cmbFCrotchExt
            cmbBCrotchExt = frmDefaults.cmbBCrotchExt
            cmbLowWaist = frmDefaults.cmbLowWaist
            cmbHipDepth = frmDefaults.cmbHipDepth
            cmbHipShape = frmDefaults.cmbHipShape
            ' The shell sleeve, knee, pant and length combos have no counterpart in
            ' LoadSloperControlArrays, so they keep pointing at frmDefaults.
            cmbShellSleeveLength = frmDefaults.cmbShellSleeveLength
            cmbShellSleeveHemCir = frmDefaults.cmbShellSleeveHemCir
            cmbShellKneeDepth = frmDefaults.cmbShellKneeDepth
            cmbShellKneeWidth = frmDefaults.cmbShellKneeWidth
            cmbShellPantLength = frmDefaults.cmbShellPantLength
            cmbShellPantHemCir = frmDefaults.cmbShellPantHemCir
            cmbShellLength = frmDefaults.cmbShellLength
            ' Both torso dart arrays use slots 0 to 2, one option button per slot. A stored
            ' selection index can therefore be mapped straight to its button.
            DFTorsoDartBtns(0) = frmDefaults.optFTorsoDarts0
            DFTorsoDartBtns(1) = frmDefaults.optFTorsoDarts1
            DFTorsoDartBtns(2) = frmDefaults.optFTorsoDarts2
            DBTorsoDartBtns(0) = frmDefaults.optBTorsoDarts0
            DBTorsoDartBtns(1) = frmDefaults.optBTorsoDarts1
            DBTorsoDartBtns(2) = frmDefaults.optBTorsoDarts2

            ' Front waist darts fill slots 0 to 3, while the back waist dart array below is filled
            ' only from slot 1 to 3.
            DFWaistDartBtns(0) = frmDefaults.optFWaistDarts0
            DFWaistDartBtns(1) = frmDefaults.optFWaistDarts1
            DFWaistDartBtns(2) = frmDefaults.optFWaistDarts2
            DFWaistDartBtns(3) = frmDefaults.optFWaistDarts3

            DBWaistDartBtns(1) = frmDefaults.optBWaistDarts1
            DBWaistDartBtns(2) = frmDefaults.optBWaistDarts2
            DBWaistDartBtns(3) = frmDefaults.optBWaistDarts3

            ' Back dart buttons fill slots 0 to 4, giving five choices.
            DBDartBtns(0) = frmDefaults.optBDarts0
            DBDartBtns(1) = frmDefaults.optBDarts1
            DBDartBtns(2) = frmDefaults.optBDarts2
            DBDartBtns(3) = frmDefaults.optBDarts3
            DBDartBtns(4) = frmDefaults.optBDarts4
            chkWildCut = frmDefaults.chkWildCut

            seBArmUpDown = frmDefaults.seBArmUpDown
            seBArmLeftRight = frmDefaults.seBArmLeftRight
            seFArmUpDown = frmDefaults.seFArmUpDown
            seFArmLeftRight = frmDefaults.seFArmLeftRight

            seBPantUpDown = frmDefaults.seBPantUpDown
            seBPantLeftRight = frmDefaults.seBPantLeftRight
            seFPantUpDown = frmDefaults.seFPantUpDown
            seFPantLeftRight = frmDefaults.seFPantLeftRight


            ' Several variables here take a control whose name on the form differs; for example,
            ' cmbHemWidth gets cmbHem. When tracing a value, search by the form control's name,
            ' not by the variable's name.
            cmbSeams = frmDefaults.cmbSeams
            cmbHemWidth = frmDefaults.cmbHem
            cmbFacings = frmDefaults.cmbFacings
            cmbCfExtension = frmDefaults.cmbCfExtension
            cmbCbExtension = frmDefaults.cmbCbExtension
            cmbKneeDepth = frmDefaults.cmbKneeDepth
            cmbKneeWidth = frmDefaults.cmbKneeWidth
            cmbWaistband = frmDefaults.cmbWaistband
            cmbPantFlare = frmDefaults.cmbPantFlare
            ' cmbSleeveHemCir and cmbSleeveHemWidth both receive frmDefaults.cmbSleeveHemWidth.
            ' After this routine the two names refer to the same combo, so a change made through
            ' either one is seen through both.
            cmbSleeveHemCir = frmDefaults.cmbSleeveHemWidth
            cmbSleeveCuffWidth = frmDefaults.cmbSleeveCuffWidth
            cmbSleeveCuffLength = frmDefaults.cmbSleeveCuffLength
            cmbSleeveCapHeight = frmDefaults.cmbSleeveCapHeight
            cmbSleeveHemWidth = frmDefaults.cmbSleeveHemWidth
            cmbSleeveElbowCir = frmDefaults.cmbSleeveElbowCir
            cmbSleeveElbowDepth = frmDefaults.cmbSleeveElbowDepth

            cmbCollar = frmDefaults.cmbCollar
            cmbFlare = frmDefaults.cmbFlare
            cmbFlareDepth = frmDefaults.cmbFlareDepth
            cmbPktBag = frmDefaults.cmbPktBag
            cmbPktDepth = frmDefaults.cmbPktDepth
            cmbPktOpen = frmDefaults.cmbPktOpen

            ' The length option arrays are 1-based, and slot 0 is not assigned here. Top length
            ' uses 1 to 5, sheath 1 to 6, sleeve 1 to 4, skirt 1 to 5 and pant 1 to 5.
            DTopLengthBtns(1) = frmDefaults.optTopLength1
            DTopLengthBtns(2) = frmDefaults.optTopLength2
            DTopLengthBtns(3) = frmDefaults.optTopLength3
            DTopLengthBtns(4) = frmDefaults.optTopLength4
            DTopLengthBtns(5) = frmDefaults.optTopLength5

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
            ' Crotch cut buttons follow the same 1-based layout, with four choices in slots 1 to
            ' 4.
            DCrotchCutBtns(1) = frmDefaults.optPantCut1
            DCrotchCutBtns(2) = frmDefaults.optPantCut2
            DCrotchCutBtns(3) = frmDefaults.optPantCut3
            DCrotchCutBtns(4) = frmDefaults.optPantCut4

            ' Each Dcmb variable holds the combo for one length option, and each sleeve and pant
            ' length also has a matching hem combo. The sloper loader never touches them, so they
            ' remain on frmDefaults.
            DcmbTopWaistLen = frmDefaults.cmbTopWaistLen
            DcmbTopHighHipLen = frmDefaults.cmbTopHighHipLen
            DcmbTopHipLen = frmDefaults.cmbTopHipLen
            DcmbTopMidThighLen = frmDefaults.cmbTopMidThighLen
            DcmbTopKneeLen = frmDefaults.cmbTopKneeLen
            ' Here too the form names differ. For example, DcmbSheathBlouseLen takes
            ' cmbSheathShort and DcmbSleeveThreeQtrLen takes cmbSleeveThree.
            DcmbSheathBlouseLen = frmDefaults.cmbSheathShort
            DcmbSheathMiniLen = frmDefaults.cmbSheathMini
            DcmbSheathKneeLen = frmDefaults.cmbSheathKnee
            DcmbSheathMidiLen = frmDefaults.cmbSheathMidi
            DcmbSheathMaxiLen = frmDefaults.cmbSheathMaxi
            DcmbSheathFloorLen = frmDefaults.cmbSheathFloor
            DcmbSleeveShortLen = frmDefaults.cmbSleeveShort
            DcmbSleeveThreeQtrLen = frmDefaults.cmbSleeveThree
            DcmbSleeveElbowLen = frmDefaults.cmbSleeveElbowLen
            DcmbSleeveWristLen = frmDefaults.cmbSleeveWrist
            ' The sleeve hem combos pair one-to-one with the four sleeve length combos above:
            ' short, three-quarter, elbow and wrist.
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
            ' The pant hem combos likewise pair with the five pant lengths, from shorts to ankle.
            DcmbPantShortsHem = frmDefaults.cmbPantShortsHem
            DcmbPantBermudaHem = frmDefaults.cmbPantBermudaHem
            DcmbPantKneeHem = frmDefaults.cmbPantKneeHem
            DcmbPantCapriHem = frmDefaults.cmbPantCapriHem
            DcmbPantAnkleHem = frmDefaults.cmbPantAnkleHem

        End Sub
        ''' <summary>
        ''' Rebinds the shared names to frmSlopers and fills the names used only by the sloper form.
        ''' After this call, any routine that uses cmbChestEase or a similar shared name works on
        ''' frmSlopers. A later call to LoadDefaultsControlArrays points those names back at
        ''' frmDefaults.
        ''' </summary>
        Friend Sub LoadSloperControlArrays()
        '    -Sloper Tab-
        webSummary = frmSlopers.webSummary
        webDimensions = frmSlopers.webDimensions
        CAD1 = frmSlopers.CAD1
        CAD2 = frmSlopers.CAD2
        CAD3 = frmSlopers.CAD3
        picStyleFront = frmSlopers.picStylePicFront
        picStyleBack = frmSlopers.picStylePicBack
        ' cmbBraSize exists only in this loader; the other combos in this block overwrite the
        ' frmDefaults bindings of the same names.
        cmbSeams = frmSlopers.cmbSeams
        cmbBraSize = frmSlopers.cmbBraSize
        cmbTummyAdj = frmSlopers.cmbTummyAdj
        cmbChestEase = frmSlopers.cmbChestEase
        cmbWaistEase = frmSlopers.cmbWaistEase
        cmbHipEase = frmSlopers.cmbHipEase
        cmbCrotchEase = frmSlopers.cmbCrotchEase
        cmbShoulderHeight = frmSlopers.cmbShoulderHeight
        cmbShoulderLength = frmSlopers.cmbShoulderLength
        cmbShoulderPoint = frmSlopers.cmbShoulderPoint
        cmbFNeckDepth = frmSlopers.cmbFNeckDepth
        cmbBNeckDepth = frmSlopers.cmbBNeckDepth
        cmbNeckPoint = frmSlopers.cmbNeckPoint
        cmbNeckWidth = frmSlopers.cmbNeckWidth
        cmbNeckSplit = frmSlopers.cmbNeckSplit
        ' On this form the back shoulder dart combo is named cmbBShoulderDart, while on
        ' frmDefaults it is named cmbBShoulderDartLen. Both bind to the same variable,
        ' cmbBShoulderDartLen.
        cmbBShoulderDartLen = frmSlopers.cmbBShoulderDart
        cmbFLDartLength = frmSlopers.cmbFLDartLength
        cmbBLDartLength = frmSlopers.cmbBLDartLength
        cmbFUDartLength = frmSlopers.cmbFUDartLength
        cmbBUDartLength = frmSlopers.cmbBUDartLength
        cmbFDartPosition = frmSlopers.cmbFDartPosition
        cmbBDartPosition = frmSlopers.cmbBDartPosition
        cmbBShoulderDartLen = frmSlopers.cmbBShoulderDart
        ' cmbBTorsoDartPosition reads a control named cmbBTorsoDartPos on both forms.
        cmbBTorsoDartPosition = frmSlopers.cmbBTorsoDartPos
        cmbDartPtVert = frmSlopers.cmbDartPtVert
        cmbDartPtHorz = frmSlopers.cmbDartPtHorz
        cmbHipDepth = frmSlopers.cmbHipDepth
        cmbHipShape = frmSlopers.cmbHipShape
        cmbLowWaist = frmSlopers.cmbLowWaist
        cmbArmhole = frmSlopers.cmbArmhole
        cmbDartOverride = frmSlopers.cmbDartOverride
        cmbSideArmPoint = frmSlopers.cmbSideArmPoint
        cmbSideHipPoint = frmSlopers.cmbSideHipPoint
        cmbSideWaistPoint = frmSlopers.cmbSideWaistPoint
        cmbSsMove = frmSlopers.cmbSsMove
        cmbPantHemMove = frmSlopers.cmbPantHemMove
        cmbCfDrop = frmSlopers.cmbCfDrop
        cmbCbDrop = frmSlopers.cmbCbDrop
        cmbSsDrop = frmSlopers.cmbSsDrop
        cmbFCrotchExt = frmSlopers.cmbFCrotchExt
        cmbBCrotchExt = frmSlopers.cmbBCrotchExt
        chkWildCut = frmSlopers.chkWildCut

        ' Style buttons occupy slots 1 to 4.
        StyleBtns(1) = frmSlopers.optStyle1
        StyleBtns(2) = frmSlopers.optStyle2
        StyleBtns(3) = frmSlopers.optStyle3
        StyleBtns(4) = frmSlopers.optStyle4

        ' UBDartBtns is the sloper counterpart of DBDartBtns. Both fill slots 0 to 4 from controls
        ' named optBDarts0 to optBDarts4, so the same index names the same choice on either form.
        UBDartBtns(0) = frmSlopers.optBDarts0
        UBDartBtns(1) = frmSlopers.optBDarts1
        UBDartBtns(2) = frmSlopers.optBDarts2
        UBDartBtns(3) = frmSlopers.optBDarts3
        UBDartBtns(4) = frmSlopers.optBDarts4

        ' Waist darts fill slots 1 to 3 here. frmDefaults also binds an optFWaistDarts0 at slot 0,
        ' which has no partner in this list.
        FWaistDartBtns(1) = frmSlopers.optFWaistDarts1
        FWaistDartBtns(2) = frmSlopers.optFWaistDarts2
        FWaistDartBtns(3) = frmSlopers.optFWaistDarts3
        BWaistDartBtns(1) = frmSlopers.optBWaistDarts1
        BWaistDartBtns(2) = frmSlopers.optBWaistDarts2
        BWaistDartBtns(3) = frmSlopers.optBWaistDarts3

        ' The neck spin edits and their reset buttons are bound only in this loader.
        seBNeckUpDown = frmSlopers.seBNeckUpDown
        seBNeckLeftRight = frmSlopers.seBNeckLeftRight
        seFNeckUpDown = frmSlopers.seFNeckUpDown
        seFNeckLeftRight = frmSlopers.seFNeckLeftRight
        btnFNeckReset = frmSlopers.btnFNeckReset
        btnBNeckReset = frmSlopers.btnBNeckReset

        ' The arm and pant spin edits replace the frmDefaults bindings made by the other loader.
        ' The reset buttons beside them are bound only here.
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

    End Sub

End Module
