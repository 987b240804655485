Imports CalvaNia.modDefaultsStructures
Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures

Partial Module modSloperStyles

    '*****************************************************************************************************************************************************************************
    ' VELROVEX Module: modSloperStyles 
    ' Created:    3/11/03 
    ' Purpose:    This module holds all the logic to draw gerber, and Optitex prototype patterns.
    ' Assumptions:  
    ' Effects:    Modifies structures
    ' Inputs:     Structures
    ' Returns:    .
    '*****************************************************************************************************************************************************************************

#Region "Pant Sloper Darts"

    '****************************************************************************
    ' VELROVEX Function: DrawSloperThreeFrontPantDarts()
    ' Assumptions:  3 front waist darts(see BaseDartRoutines of modSloperStyles.BAS)
    ' Inputs:       Glb2.GNTData Module Variables
    ' Effects:      Draws a set of front waist darts on a pant sloper
    ' Returns:      NA
    ' Win95/98/NT   5.0           
    ' Update:       4/30/02
    '                         Fixed extended fabric option
    '               1/22/03
    '                      Initialized the XData variable for the dart so it is deleteable by the Rule Tool    
    '****************************************************************************
    Friend Sub DrawSloperThreeFrontPantDarts()
        ' Draws the front pant waist from centre front to the side, with dart 1 at FDartPosition
        ' and darts 2 and 3 at the thirds of the waist that remains. Every dart is FDart wide.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                      FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' CenterWaist is built without CfWaistPt.X, so it equals LDart1 only when CfWaistPt.X is
        ' 0. Example: FDartPosition 3 and FDart 1 give CenterWaist.X = -4. With CfWaistPt at the
        ' origin, RDart1.X is -3, DartPt1.X is -3.5 and LDart1.X is -4.
        CenterWaist.X = -(udtShell.FDartPosition + FDart)
        CenterWaist.Y = CfWaistPt.Y

        'Sub divide front waist line into 3 equal segments and locate 2 parts  
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
        ' The waist from CenterWaist to the side is cut into thirds. Dart 2 is centred one third
        ' from CenterWaist and dart 3 one third from the side. Example: a length of 9 gives
        ' LegLength 3.
        Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
        ' The opposite signs put RDart2 and LDart2 on either side of MidDart2, FDart apart.
        ' Example: FDart 1 gives legs 0.5 each way.
        Locate(MidDart2, CenterWaist, FDart / 2, RDart2)
        Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        ' This Locate only gives LinePt a direction along the waist toward CenterWaist. LinePt
        ' then puts the tip LFDartLength from MidDart2, turned by -gdRAngle from that direction.
        Locate(MidDart2, CenterWaist, udtShell.LFDartLength, DartPt2)
        LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)

        Locate(FSideWaist, CenterWaist, LegLength, MidDart3)
        Locate(MidDart3, CenterWaist, FDart / 2, RDart3)
        Locate(MidDart3, CenterWaist, -(FDart / 2), LDart3)
        ' Same tip construction as dart 2, measured from MidDart3.
        Locate(MidDart3, CenterWaist, udtShell.LFDartLength, DartPt3)
        LinePt(MidDart3, DartPt3, udtShell.LFDartLength, -gdRAngle, DartPt3)

        RDart1.X = CfWaistPt.X - (udtShell.FDartPosition) 'X,Y Location of right edge of Dart
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = CfWaistPt.X - (udtShell.FDartPosition + FDart / 2) ' Location of Dart Tip(Point) 
        DartPt1.Y = CfWaistPt.Y - (udtShell.LFDartLength)
        LDart1.X = CfWaistPt.X - (udtShell.FDartPosition + FDart) ' Location of left edge of Dart  
        LDart1.Y = CfWaistPt.Y
        AddLineBP(CfWaistPt, RDart1)
        ' Last must follow AddLineBP directly, so that LastEntity is the centre-front-to-dart line
        ' just added. Drawing anything in between would put the tag on the wrong entity.
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ' XData slot 5 set to 1 marks this first waist segment so the Rule Tool can delete it.
        ' Only this line gets the mark; the dart legs and the other waist segments are left
        ' unmarked.
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(DartPt1, LDart1)

        ' Waist segments join the near leg of each dart to the far leg of the previous one, drawn
        ' from centre to side.
        AddLineBP(LDart1, RDart2)
        AddLineBP(RDart2, DartPt2)
        AddLineBP(LDart2, DartPt2)
        AddLineBP(LDart2, RDart3)

        AddLineBP(RDart3, DartPt3)
        AddLineBP(LDart3, DartPt3)
        AddLineBP(LDart3, FSideWaist)
    End Sub
    '****************************************************************************
    ' VELROVEX Function: DrawSloperOneBackPantDart()
    ' Assumptions:  1 back waist darts(see BaseDartRoutines of modSloperStyles.BAS)
    ' Inputs:       Glb2.GNTData Module Variables
    ' Effects:      Draws a set of back waist darts on a pant sloper    
    ' Returns:      NA
    ' Win95/98/NT   5.0           
    ' Update:       4/30/02
    '                         Fixed extended fabric option
    '               1/22/03
    '                      Initialized the XData variable for the dart so it is deleteable by the Rule Tool    
    '****************************************************************************
    Friend Sub DrawSloperOneBackPantDart()
        ' Draws one back pant dart at BDartPosition from centre back, then the waist from that
        ' dart to BSideWaist.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                      FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' The back runs toward +X from CbWaistPt, so CenterWaist is the far leg (RDart1) of the
        ' first dart. The remaining waist from there to BSideWaist is what gets divided.
        CenterWaist.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y
        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        ' Bside, Bdartpt, Bhem, & Bcwd point locations are determined by the darts 
        ' which are positioned relative to Centerwaist which is relative to Cfwaistpt. 
        LDart1.X = CbWaistPt.X + (udtShell.BDartPosition) 'X,Y Location of left edge of Dart
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart / 2) ' Location of Dart Tip(Point) 
        DartPt1.Y = CbWaistPt.Y - (udtShell.LBDartLength)
        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart) ' Location of right edge of Dart
        RDart1.Y = CbWaistPt.Y

        dpP1.X = CbWaistPt.X + (udtShell.BDartPosition)
        dpP1.Y = CbWaistPt.Y
        ' dpP1 is the same point as LDart1, so this is the centre-back waist segment.
        AddLineBP(CbWaistPt, dpP1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(RDart1, BSideWaist)
    End Sub
    '****************************************************************************
    ' VELROVEX Function: DrawSloperWildCutOneBackPantDart()
    ' Assumptions:  1 back waist dart (see BaseDartRoutines of  modSloperStyles.BAS)
    '               Added code to rotate the back waist 1 dart sloper. (Copied from 3 Back Waist Dart routine)
    ' Inputs:       Glb2.GNTData Module Variables
    ' Effects:      Draws a set of 1 back waist darts on a pant sloper (a three dart sloper with 2 darts deleted), and rotates the center back and dart. 
    ' Returns:      NA
    ' Win95/98/NT   5.0           
    ' Update:       4/30/02
    '                         Fixed extended fabric option
    '               1/22/03
    '                    Initialized the XData variable for the dart so it is deleteable by the Rule Tool   
    '****************************************************************************
    Friend Sub DrawSloperWildCutOneBackPantDart()
        ' Same single back dart, but the centre-back end, dart and side waist are turned about
        ' BSideHip by gdWildCutAngle before drawing.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                      FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CenterWaist.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y
        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        ' Bside, Bdartpt, Bhem, & Bcwd point locations are determined by the darts 
        ' which are positioned relative to Centerwaist which is relative to Cfwaistpt. 
        LDart1.X = CbWaistPt.X + (udtShell.BDartPosition) 'X,Y Location of left edge of Dart
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart / 2) ' Location of Dart Tip(Point) 
        DartPt1.Y = CbWaistPt.Y - (udtShell.LBDartLength)
        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart) ' Location of right edge of Dart
        RDart1.Y = CbWaistPt.Y

        ' gdWildCutAngle is in degrees. Each point below is turned by -dAngle about BSideHip:
        ' LinePt keeps its distance from BSideHip and turns the direction. BSideHip itself stays
        ' fixed. Every point that is drawn must go through this step, or lines would join turned
        ' and unturned points.
        dAngle = DEG2RAD(gdWildCutAngle)


        ' dpP1 equals the unturned LDart1 and is set from CbWaistPt before CbWaistPt is turned
        ' below. Moving this after the CbWaistPt rotation would base CbDartPt on an already turned
        ' point.
        dpP1.X = CbWaistPt.X + (udtShell.BDartPosition)
        dpP1.Y = CbWaistPt.Y
        LegLength = LINELENGTH(BSideHip, dpP1)
        ' CbDartPt is the turned LDart1, used as the end of the centre-back waist segment.
        LinePt(BSideHip, dpP1, LegLength, -dAngle, CbDartPt)

        LegLength = LINELENGTH(BSideHip, CbWaistPt)
        ' CbWaistPt is overwritten with its turned position. Every later use in this call sees the
        ' turned point. The next call gets fresh values from GetPantSloperDimensions.
        LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

        LegLength = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)

        LegLength = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

        AddLineBP(CbWaistPt, CbDartPt)

        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(RDart1, BSideWaist)
    End Sub
    '****************************************************************************
    ' VELROVEX Function: DrawSloperTwoBackPantDarts()
    ' Assumptions:  2 back waist darts (see BaseDartRoutines of modSloperStyles)
    ' Inputs:       Glb2.GNTData Module Variables
    ' Effects:      Draws a set of  2 back waist darts on a pant sloper
    ' Returns:      NA
    ' Win95/98/NT   5.0           
    ' Update:       4/30/02
    '                         Fixed extended fabric option
    '               1/22/03
    '                    Initialized the XData variable for the dart so it is deleteable by the Rule Tool
    '****************************************************************************
    Friend Sub DrawSloperTwoBackPantDarts()
        ' Two back darts: dart 1 at BDartPosition, dart 2 one third of the way from its far leg to
        ' the side.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                       FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CenterWaist.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y


        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        'Compute left and right dart leg point locations 
        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)


        'Compute dartpoint location
        DartPt2.X = MidDart2.X
        DartPt2.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)

        ' Bside, dartpt1, Bhem, & Bcwd point locations are determined by the darts which are positioned relative to Cfwaist
        LDart1.X = (CbWaistPt.X) + (udtShell.BDartPosition) 'X,Y Location of left edge of Dart
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart / 2) ' Location of Dart Tip(Point) 
        DartPt1.Y = CbWaistPt.Y - (udtShell.LBDartLength)
        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart) ' Location of right edge of Dart
        RDart1.Y = CbWaistPt.Y

        ' next 3 lines added to adjust the Rdart point 
        ' "Two dart front darts & middle back dart of 3 may have right dart extend beyond left dart
        ' so add proper amount so pivot 1/2 dart on left dart leg is on construction line."

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        AddLineBP(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)


        AddLineBP(RDart1, LDart2)
        AddLineBP(LDart2, DartPt2)
        AddLineBP(RDart2, DartPt2)
        AddLineBP(RDart2, BSideWaist)
    End Sub
    '****************************************************************************
    ' VELROVEX Function: DrawSloperWildCutTwoBackPantDarts()
    ' Assumptions:  2 back waist darts (see BaseDartRoutines of modSloperStyles)
    '               Added code to rotate the back waist 2 dart sloper. (Copied from 3 Back Waist Dart routine)
    ' Inputs:       Glb2.GNTData Module Variables
    ' Effects:      Draws a set of  2 back waist darts on a pant sloper (a three dart sloper with 1 dart deleted), and rotates the center back and darts. 
    ' Returns:      NA
    ' Win95/98/NT   5.0           
    ' Update:       4/30/02
    '                         Fixed extended fabric option
    '               1/22/03
    '                    Initialized the XData variable for the dart so it is deleteable by the Rule Tool
    '****************************************************************************
    Friend Sub DrawSloperWildCutTwoBackPantDarts()
        ' Two-dart back, turned about BSideHip by gdWildCutAngle after the darts are placed and
        ' equalised.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                       FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CenterWaist.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y

        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)


        ' Compute dartpoint location
        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - (udtShell.LBDartLength)

        ' Bside, Bdartpt, Bhem, & Bcwd point locations are determined by the darts 
        ' which are positioned relative to Centerwaist which is relative to Cfwaistpt. 
        LDart1.X = (CbWaistPt.X) + (udtShell.BDartPosition) 'X,Y Location of left edge of Dart
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart / 2) ' Location of Dart Tip(Point) 
        DartPt1.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)
        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart) ' Location of right edge of Dart
        RDart1.Y = CbWaistPt.Y

        '2 Dart Sloper: 
        'Next 3 lines added to adjust the Rdart point   
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        ' The legs are equalised on the unturned points. The rotation below moves all of them by
        ' the same angle, so the equal leg lengths carry over.
        RDartLen = LDartLen - RDartLen
        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        ' Turn every drawn point about BSideHip by the wild-cut angle, as in the one-dart routine.
        ' LegLength is reused for each radius, so its earlier one-third value is gone after this
        ' point.
        dAngle = DEG2RAD(gdWildCutAngle)

        LegLength = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

        LegLength = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)

        LegLength = LINELENGTH(BSideHip, LDart2)
        LinePt(BSideHip, LDart2, LegLength, -dAngle, LDart2)

        LegLength = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)

        LegLength = LINELENGTH(BSideHip, RDart2)
        LinePt(BSideHip, RDart2, LegLength, -dAngle, RDart2)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)

        LegLength = LINELENGTH(BSideHip, DartPt2)
        LinePt(BSideHip, DartPt2, LegLength, -dAngle, DartPt2)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

        AddLineBP(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(RDart1, LDart2)
        AddLineBP(LDart2, DartPt2)
        AddLineBP(RDart2, DartPt2)
        AddLineBP(RDart2, BSideWaist)
    End Sub
    '****************************************************************************
    ' VELROVEX Function: DrawSloperThreeBackPantDarts()
    ' Assumptions:  3 back waist darts (see BaseDartRoutines of modSloperStyles.BAS)
    ' Inputs:       Glb2.GNTData Module Variables
    ' Effects:      Draws a set of  3 back waist darts on a pant sloper
    ' Returns:      NA
    ' Win95/98/NT   5.0           
    ' Update:       4/30/02
    '                         Fixed extended fabric option
    '               1/22/03
    '                    Initialized the XData variable for the dart so it is deleteable by the Rule Tool
    '               10/16/20
    '                    Fixed Point Locations
    '****************************************************************************
    Friend Sub DrawSloperThreeBackPantDarts()
        ' Three back darts, each BDart wide. Darts 2 and 3 sit at the thirds of the waist past
        ' dart 1.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                      FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CenterWaist.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y

        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        ' MidDart3 is measured from the side and MidDart2 from CenterWaist, so on the back they
        ' split the waist into thirds.
        Locate(BSideWaist, CenterWaist, LegLength, MidDart3)
        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)

        ' These legs are measured toward BSideWaist rather than CenterWaist, so the signs are the
        ' reverse of dart 2. LDart3 still lands on the centre side.
        Locate(MidDart3, BSideWaist, -(BDart / 2), LDart3)
        Locate(MidDart3, BSideWaist, (BDart / 2), RDart3)

        'Compute dartpoint location
        LDart1.X = (CbWaistPt.X) + (udtShell.BDartPosition) 'X,Y Location of Left edge of Dart
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart / 2) ' Location of Dart Tip(Point) 
        DartPt1.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)
        RDart1.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart) ' Location of Right edge of Dart
        RDart1.Y = CbWaistPt.Y

        ' Back tips for darts 2 and 3 hang plumb below their mids, at the same height as tip 1.
        DartPt2.X = MidDart2.X
        DartPt2.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)

        DartPt3.X = MidDart3.X
        DartPt3.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)

        ' next 3 lines added to adjust the Rdart point 
        ' "Two dart front darts & middle back dart of 3 may have right dart extend beyond left dart
        ' so add proper amount so pivot 1/2 dart on left dart leg is on construction line."

        RDartLen = LINELENGTH(RDart2, DartPt2)
        ' Same leg equalisation as in the two-dart routine. Only dart 2 is adjusted here.
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        AddLineBP(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)

        AddLineBP(RDart1, LDart2)
        AddLineBP(LDart2, DartPt2)
        AddLineBP(RDart2, DartPt2)

        AddLineBP(RDart2, LDart3)
        AddLineBP(LDart3, DartPt3)
        AddLineBP(RDart3, DartPt3)
        AddLineBP(RDart3, BSideWaist)
    End Sub
    '****************************************************************************
    ' VELROVEX Function: DrawSloperWildCutThreeBackPantDarts()
    ' Assumptions:  3 back waist darts (see BaseDartRoutines of modSloperStyles)
    '               Added code to rotate the back waist 3 dart sloper. (Copied from 3 Back Waist Dart routine)
    ' Inputs:       Glb2.GNTData Module Variables
    ' Effects:      Draws a set of  3 back waist darts on a pant sloper, and rotates the center back and darts.
    ' Returns:      NA
    ' Win95/98/NT   5.0           
    ' Update:       4/30/02
    '                         Fixed extended fabric option
    '               1/22/03
    '                    Initialized the XData variable for the dart so it is deleteable by the Rule Tool
    '****************************************************************************
    Friend Sub DrawSloperWildCutThreeBackPantDarts()
        ' Three-dart back, turned about BSideHip by gdWildCutAngle after placement and leg
        ' equalisation.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
                                      FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CenterWaist.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y

        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(BSideWaist, CenterWaist, LegLength, MidDart3)
        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)

        Locate(MidDart3, BSideWaist, -(BDart / 2), LDart3)
        Locate(MidDart3, BSideWaist, (BDart / 2), RDart3)
        ' Compute dartpoint location
        LDart1.X = (CbWaistPt.X) + (udtShell.BDartPosition) 'X,Y Location of Left edge of Dart
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart / 2) 'Location of Dart Tip(Point) 
        DartPt1.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)
        RDart1.X = (CbWaistPt.X) + (udtShell.BDartPosition + BDart) 'Location of Right edge of Dart
        RDart1.Y = CbWaistPt.Y

        DartPt2.X = MidDart2.X
        DartPt2.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)

        DartPt3.X = MidDart3.X
        DartPt3.Y = (CbWaistPt.Y) - (udtShell.LBDartLength)

        ' next 3 lines added to adjust the Rdart point 
        ' "Two dart front darts & middle back dart of 3 may have right dart extend beyond left dart
        ' so add proper amount so pivot 1/2 dart on left dart leg is on construction line."

        RDartLen = LINELENGTH(RDart2, DartPt2)
        ' Same leg equalisation as in the two-dart routine. It must run before the rotation below,
        ' which reads the adjusted RDart2.
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        '3 dart sloper: 
        dAngle = DEG2RAD(gdWildCutAngle)


        LegLength = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

        LegLength = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)

        LegLength = LINELENGTH(BSideHip, LDart2)
        LinePt(BSideHip, LDart2, LegLength, -dAngle, LDart2)

        LegLength = LINELENGTH(BSideHip, LDart3)
        LinePt(BSideHip, LDart3, LegLength, -dAngle, LDart3)

        LegLength = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)

        LegLength = LINELENGTH(BSideHip, RDart2)
        LinePt(BSideHip, RDart2, LegLength, -dAngle, RDart2)

        LegLength = LINELENGTH(BSideHip, RDart3)
        LinePt(BSideHip, RDart3, LegLength, -dAngle, RDart3)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)

        LegLength = LINELENGTH(BSideHip, DartPt2)
        LinePt(BSideHip, DartPt2, LegLength, -dAngle, DartPt2)

        LegLength = LINELENGTH(BSideHip, DartPt3)
        LinePt(BSideHip, DartPt3, LegLength, -dAngle, DartPt3)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

        AddLineBP(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(RDart1, LDart2)
        AddLineBP(LDart2, DartPt2)
        AddLineBP(RDart2, DartPt2)
        AddLineBP(RDart2, LDart3)
        AddLineBP(LDart3, DartPt3)
        AddLineBP(RDart3, DartPt3)
        AddLineBP(RDart3, BSideWaist)
    End Sub
#End Region

#Region "Skirt Sloper Darts"

    ''' <summary>
    ''' Draws one front skirt dart FCwd from centre front, then the waist to the side.
    ''' </summary>
    Friend Sub DrawSloperOneFrontSkirtDarts()
        Dim FHipDrop As Double
        Dim BHipDrop As Double
        ' Skirt and Jacket take skirt dimensions; every other garment type takes dress-skirt
        ' dimensions. Both fill the same shared fields.
        Select Case giGarmentType
            Case GarmentTypes.Skirt, GarmentTypes.Jacket
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                               FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                               FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        ' Front skirt points are placed from X = 0, not from CfWaistPt.X. Example: FCwd 3 and
        ' FDart 1 put RDart1 at -3, the tip at -3.5 and LDart1 at -4.
        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y

        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3


        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - (udtShell.LFDartLength)
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y
        AddLineBP(CfWaistPt, RDart1)
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ' Marks the first waist segment for the Rule Tool, as on the pant front.
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(DartPt1, LDart1)

        AddLineBP(LDart1, FSideWaist)

    End Sub

    ''' <summary>
    ''' Two front skirt darts: dart 1 at FCwd, and dart 2 one third of the way from LDart1 to the
    ''' side.
    ''' </summary>
    Friend Sub DrawSloperTwoFrontSkirtDarts()
        Dim FHipDrop As Double
        Dim BHipDrop As Double


        Select Case giGarmentType

            Case GarmentTypes.Skirt, GarmentTypes.Jacket
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                              FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, _
                                           FSideWaist, BSideWaist, _
                                           FSideHip, BSideHip, _
                                           FCwd, BCwd, _
                                           FWaist, BWaist, _
                                           FDart, BDart)
        End Select

        '2 Dart Sloper:  
        'Added 0.25 and 0.05 because the Dart has been already equally distributed in GetSkirt/DressSloper* 
        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y

        'Sub divide back waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
        Locate(MidDart2, CenterWaist, FDart / 2, RDart2)
        Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        Locate(MidDart2, CenterWaist, udtShell.LFDartLength, DartPt2)
        LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)

        DartPt1.X = -(FCwd + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - (udtShell.LFDartLength)
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        AddLineBP(CfWaistPt, RDart1)
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ' Marks the first waist segment for the Rule Tool. Last must stay right after that
        ' AddLineBP.
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(DartPt1, LDart1)

        AddLineBP(LDart1, RDart2)
        AddLineBP(RDart2, DartPt2)
        AddLineBP(LDart2, DartPt2)

        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y - 0.05
        AddLineBP(LDart2, FSideWaist)

    End Sub

    ''' <summary>
    ''' Three front skirt darts, placed like the three-dart pant front but from FCwd.
    ''' </summary>
    Friend Sub DrawSloperThreeFrontSkirtDarts()
        Dim FHipDrop As Double
        Dim BHipDrop As Double


        Select Case giGarmentType

            Case GarmentTypes.Skirt, GarmentTypes.Jacket
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, _
                                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, _
                                          FSideWaist, BSideWaist, _
                                          FSideHip, BSideHip, _
                                          FCwd, BCwd, _
                                          FWaist, BWaist, _
                                          FDart, BDart)
        End Select

        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y

        'Sub divide front waist line into 3 equal segments & locate 2 parts
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
        Locate(MidDart2, CenterWaist, FDart / 2, RDart2)
        Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        Locate(MidDart2, CenterWaist, udtShell.LFDartLength, DartPt2)
        LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)

        Locate(FSideWaist, CenterWaist, LegLength, MidDart3)
        Locate(MidDart3, CenterWaist, FDart / 2, RDart3)
        Locate(MidDart3, CenterWaist, -(FDart / 2), LDart3)
        Locate(MidDart3, CenterWaist, udtShell.LFDartLength, DartPt3)
        LinePt(MidDart3, DartPt3, udtShell.LFDartLength, -gdRAngle, DartPt3)

        DartPt1.X = -(FCwd + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - (udtShell.LFDartLength)
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        AddLineBP(CfWaistPt, RDart1)
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ' Marks the first waist segment for the Rule Tool. Last must stay right after that
        ' AddLineBP.
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
        AddLineBP(RDart1, DartPt1)
        AddLineBP(DartPt1, LDart1)

        AddLineBP(LDart1, RDart2)
        AddLineBP(RDart2, DartPt2)
        AddLineBP(LDart2, DartPt2)

        AddLineBP(LDart2, RDart3)
        AddLineBP(RDart3, DartPt3)
        AddLineBP(LDart3, DartPt3)
        AddLineBP(LDart3, FSideWaist)

    End Sub

#End Region

End Module
