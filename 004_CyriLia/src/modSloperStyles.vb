Option Explicit On

Option Strict On
Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' Routines here share state through these module fields, so call order matters. The front routines
''' set dSloperFShlth, dSloperFSideseamLength and dPantSsLength, and the matching back routines read
''' them. Running a back routine first uses whatever the last front pass left.
''' </summary>
Module modSloperStyles
    Dim CbNeckPt As Point2d
    Dim SideTopLength As Double
    Dim SideBottomLength As Double
    Dim dPantSsLength As Double
    Dim dSloperFSideseamLength As Double
    Dim dSloperShlth As Double
    Dim ArmscyeTop As Point2d
    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim FMidSideHip As Point2d
    Dim BMidSideHip As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim CfWaistPt As Point2d
    Dim BSideWaist As Point2d
    Dim FWaistLenBefore As Double
    Dim BWaistLenBefore As Double
    Dim FUDartPoint As Point2d
    Dim SideDartAngle As Double
    Dim SideLength As Double
    Dim BArmDepth As Point2d
    Dim NewBShldArm As Point2d
    Dim UarmMid As Point2d
    Dim LArmMid As Point2d
    Dim SloperLeftDt As Point2d
    Dim SloperRightDt As Point2d
    Dim SloperBShoulderDtPt As Point2d
    Dim BWaistLen As Double
    Dim BCrotchPt As Point2d
    Dim CbDartPt As Point2d
    Dim SideHip As Point2d
    Dim CfAtNeck As Double
    Dim MidDart2 As Point2d
    Dim MidDart3 As Point2d
    Dim CenterWaist As Point2d
    Dim dSloperFShlth As Double
    Dim SloperFShoulderPt As Point2d
    Dim FCrotchPt As Point2d
    Dim Ss As Point2d
    Dim Inseam As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim CrotchInt As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim MidCrotch As Point2d
    Dim MidHip As Point2d
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartPt As Point2d
    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistRightDart As Point2d
    Dim WaistLeftDart As Point2d
    Dim Cb As Double
    Dim Fb As Double
    Dim Bsw As Double
    Dim Neck As Double
    Dim BWaist As Double
    Dim BShHt As Double
    Dim ShldNeck As Point2d
    Dim SloperBShoulderPt As Point2d
    Dim MidShlth As Point2d
    Dim DartLength As Double
    Dim FSideWaist As Point2d
    Dim Distance As Double
    Dim dAngle As Double
    Dim Int1 As Point2d
    Dim FHip As Double
    Dim BHip As Double
    Dim BChest As Double
    Dim ChestDiff As Double
    Dim SloperBNeckPt As Point2d
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FShHt As Double
    Dim FChest As Double
    Dim Ff As Double
    Dim FSw As Double
    Dim Depth As Double
    Dim Chest As Double
    Dim FWaist As Double
    Dim RiseA As Double
    Dim RiseB As Double
    Dim FShRise As Double
    Dim DartEnd As Point2d
    Dim BustPt As Point2d
    Dim DartPoint As Point2d
    Dim MidPoint As Point2d
    Dim OldPoint As Point2d
    Dim FWaistLen As Double
    Dim SideAtArm As Point2d
    Dim MidChest As Point2d
    Dim TopLeg As Point2d
    Dim BotLeg As Point2d
    Dim NewDartPt As Point2d
    Dim BustAdj As Double
    Dim SloperFNeckPt As Point2d
    Dim BUDartPoint As Point2d
    Dim BLDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim FArmDepth As Point2d
    Dim SloperFShLth As Double
    Dim gdSloperCapIncrement As Double
    Dim SloperArmDrop As Double
    Dim CbWaistPt As Point2d
    Dim SDart As Double
    Dim FCwd As Double
    Dim BCwd As Double
    Dim Sideseam As Double
    Dim CFront As Double
    Dim CBack As Double
    Dim Crotch As Double
    Dim FGrain As Double
    Dim BGrain As Double
    Dim FHem As Double
    Dim BHem As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double

    ' Used for multiple dart designs
    Dim MidDart1 As Point2d
    Dim RDart1 As Point2d
    Dim LDart1 As Point2d
    Dim DartPt1 As Point2d
    Dim RDart2 As Point2d
    Dim LDart2 As Point2d
    Dim DartPt2 As Point2d
    Dim RDart3 As Point2d
    Dim LDart3 As Point2d
    Dim DartPt3 As Point2d
    Dim FDart As Double
    Dim BDart As Double

    Friend Sub GetSloperArmDrop()
        'DESCRIPTION: Find the armdrop with the arc of bicep
        ' Find the maximum arm hole length with a round arm shape.
        '
        ' Deepen the armhole by 1/8" to see if the minimum bicep is met. If not,
        '  repeat the deepening of the armhole until it's satisfied. Add to any
        '  existing arm drop.
        ' 
        SloperArmDrop = 0
        ' Reset so every run starts from the widest cap, Cap = 0.5. CalcSloperDropArmhole adds
        ' 0.01 to this on every call, so a stale value would start the search with a lower cap.
        gdSloperCapIncrement = 0
        udtShell.ArmDrop = SloperArmDrop + udtShell.ArmDropSetting

        ' The first check needs arm lengths that match the reset ArmDrop, because
        ' CalcSloperDropArmhole reads gdSloperFArmLength and gdSloperBArmLength.
        BodiceSloperFrontArmhole()
        Dim SloperDropArmHole As Boolean
        CalcSloperDropArmhole(SloperDropArmHole)

        ' Each pass lowers the armhole 1/8" and rebuilds both arm lengths before checking again.
        ' The loop ends when the pattern bicep reaches udtMeas.Bicep.
        While SloperDropArmHole = True And udtShell.ArmDrop <= 4
            udtShell.ArmDrop += 0.125
            SloperArmDrop = udtShell.ArmDrop
            BodiceSloperFrontArmhole()
            CalcSloperDropArmhole(SloperDropArmHole)
        End While

        ' The front must be drawn before the back. SheathSloperBack takes its shoulder length from
        ' dSloperFShlth and its side seam from dSloperFSideseamLength, and both are written by
        ' SheathSloperFront.
        SheathSloperFront()
        SheathSloperBack()
    End Sub

    ''' <summary>
    ''' Sets the flag True when the sleeve built on the current armhole would be narrower than the
    ''' client bicep. Example with arm lengths 10 and 11 and Cap 0.5: minArmLength = 5.5, newFarmtop
    ''' = 9.526, newFarmbot = 8.352 and maxArc = 17.878. With SleeveHemCir 12, maxArmLength = 17.878
    ''' - 5.878 / 5 = 16.70.
    ''' </summary>
    Friend Sub CalcSloperDropArmhole(ByRef SloperDropArmHole As Boolean)
        ' called by GetSloperArmDrop
        'DESCRIPTION: Use Pythag Theorum to find the radius of the armhole,
        ' then find the bicep measurement from the circumference. Compare 
        ' this to the bicep measurement from the measurement form. If the 
        ' pattern bicep is less than the client bicep, set a  flag to try to 
        ' deepen the armhole again to see if the minimum measurement will be met.

        'VARIABLES

        ' Sloper armhole length front and back
        ' newFarmtop is arm length from a to b 
        ' newFarmbot is arm length from b to c
        ' minArmLength is the length of the smaller of the two 
        ' maxArc is the total arc of the radius
        ' maxArmLength is the total length of the armhole with the larger of the two slope lengths   
        ' minFarmTop is the top of the armhole length with the smaller of the slope lengths
        Try

            Dim FArmLength As Double = gdSloperFArmLength + 0.15
            Dim BArmLength As Double = gdSloperBArmLength + 0.15
            Dim newFarmtop, newFarmbot, minArmLength, maxArc, maxArmLength,
                minFarmTop As Double
            ' With increment k, Cap ends up as 0.5 - 2k. After three calls, k = 0.03 and Cap =
            ' 0.44.
            Dim Cap As Double = 0.5 - gdSloperCapIncrement
            Cap -= gdSloperCapIncrement
            ' The average is kept only when the two lengths are equal, because either If below
            ' replaces it with the longer length times Cap.
            minArmLength = (BArmLength + FArmLength) / 2 * Cap
            If BArmLength > FArmLength Then minArmLength = BArmLength * Cap
            If FArmLength > BArmLength Then minArmLength = FArmLength * Cap
            ' If minArmLength is longer than an arm length, Sqrt returns NaN. The comparison below
            ' is then False, so the flag is cleared and the search stops.
            newFarmtop = Math.Sqrt(BArmLength ^ 2 - minArmLength ^ 2)
            newFarmbot = Math.Sqrt(FArmLength ^ 2 - minArmLength ^ 2)
            maxArc = newFarmtop + newFarmbot
            If maxArc > udtDefault.SleeveHemCir Then
                minFarmTop = udtDefault.SleeveHemCir
            Else
                minFarmTop = maxArc - 2
            End If
            maxArmLength = maxArc - (maxArc - minFarmTop) / 5
            ' The increment is raised after use, so the next call works with a cap 0.02 lower.
            gdSloperCapIncrement = gdSloperCapIncrement + 0.01 ' amount to deepen the armhole
            If maxArmLength < udtMeas.Bicep Then
                SloperDropArmHole = True
            Else
                SloperDropArmHole = False
            End If

        Catch ex As Exception
            Dim ErrorString As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the front and back armhole lengths without drawing, for the arm drop search.
    ''' </summary>
    Friend Sub BodiceSloperFrontArmhole()
        ''' <summary>
        ''' Find the new cut front armhole so that if the sleeve is added to the bodice, the
        ''' bicep will have a minimum specified bicep.
        ''' </summary>   
        SloperBustCupAdjustment(BustAdj)
        FSw = udtMeas.FWidth / 2
        ' The shoulder height is the vertical leg of the slope triangle. Example: FSlope 17 and
        ' FWidth 15 give sqrt(289 - 56.25) = 15.26. FSlope must be at least FSw, or Sqrt returns
        ' NaN.
        FShHt = Math.Sqrt(udtMeas.FSlope ^ 2 - FSw ^ 2) + udtShell.ShoulderHeight
        Depth = udtMeas.Cb / 2
        ' When gbFBSplit is False, ChestDiff is 0.
        If gbFBSplit Then
            ' Example: UnderBust 30 and ChestEase 2 give BChest 9. ChestCir 36 gives 9.5, so 0.5
            ' moves to the front. A negative difference is clamped so the front is never narrowed.
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
            ChestDiff = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
            If ChestDiff < 0 Then
                ChestDiff = 0
            End If
        Else
            ChestDiff = 0
        End If
        FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 + ChestDiff
        FChest += udtShell.SideArmPoint

        ' This call reads SloperFShoulderPt before it is reset below, so it sees the shoulder
        ' point from the previous pass. It also sets FArmDepth, FSideWaist and the side dart
        ' points used here.
        CalcSloperSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

        ' Find and draw the armhole
        SloperFShoulderPt.X = -FSw
        SloperFShoulderPt.Y = FShHt + BustAdj * 2

        ' Find midpoint of UAM
        UarmMid.X = SloperFShoulderPt.X + 0.125
        UarmMid.Y = SloperFShoulderPt.Y - 0.75

        ' Find midpoint of LAM
        ArmscyeTop.X = UarmMid.X + 0.25 - udtShell.FChestWidth
        ' This is halfway between the shoulder and arm depth heights, moved by FChestLevel and
        ' lowered by ArmDropSetting. Example: shoulder Y 16 and arm depth Y 8 give 12 +
        ' FChestLevel - ArmDropSetting.
        ArmscyeTop.Y = (SloperFShoulderPt.Y - (SloperFShoulderPt.Y - FArmDepth.Y) / 2) + udtShell.FChestLevel -
                       udtShell.ArmDropSetting
        ' Subtract 1/4" to increase the front armhole length 
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        ' These globals feed CalcSloperDropArmhole and later SleeveSloper.
        gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)
        gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot
        ' The back uses this length to place BArmDepth, so both side seams stay the same length.
        dSloperFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        ' The back lengths must be rebuilt on every pass because the bicep check uses the front
        ' and back together.
        BodiceSloperBackArmhole()
    End Sub

    Friend Sub BodiceSloperBackArmhole()
        ' This is called by SheathSloperBack, DressSloperBack, 
        ' SheathSpecialSloperBack, UpdatePreview
        ' Calculate the back neckpoint, back shoulder point and back arm depth
        ' for creating the new shoulder point and new arm depth
        'VARIABLES:

        ' Depth is the sloper arm depth
        ' Bsw is the sloper shoulder width
        ' BShHt is the sloper shoulder height from the CbNeckPt
        ' SloperBShoulderPt is the sloper back shoulder

        gActiveCAD.SetLayer(-1, 196)
        gActiveCAD.SetColor(-1, colSloper)
        If gbFBSplit = True Then
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
        Else
            BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4
        End If
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4

        ' Both branches come to BChest -= SideArmPoint. Width given to the front is taken from the
        ' back, so the half circumference is unchanged.
        If udtShell.SideArmPoint > 0 Then
            BChest -= udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            BChest += Math.Abs(udtShell.SideArmPoint)
        End If
        Depth = udtMeas.Cb / 2
        Bsw = udtMeas.BWidth / 2
        ' Unlike the front, the back shoulder height carries BustAdj * 2 inside BShHt itself.
        BShHt = Math.Sqrt(udtMeas.BSlope ^ 2 - Bsw ^ 2) + BustAdj * 2 + udtShell.ShoulderHeight

        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)
        SloperBShoulderPt.Y = BShHt
        BArmDepth.X = -(gdSloperBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdSloperBodyWidth - BWaist)
        BSideWaist.Y = 0

        ' Waist level hip is used for back princess seam construction
        BSideHip.X = -(gdSloperBodyWidth - BHip)
        BSideHip.Y = -udtShell.HipDepth

        ' BArmDepth is moved along the side line from BSideWaist so the back side seam matches
        ' dSloperFSideseamLength.
        Locate(BSideWaist, BArmDepth, dSloperFSideseamLength, BArmDepth)

        'Find the back neck and shoulder
        'This assumes the neck circumference has been adjusted 
        ' to be 1" short of half the body circumference 
        UarmMid.X = SloperBShoulderPt.X - 0.125
        UarmMid.Y = SloperBShoulderPt.Y - 0.75

        ' Find midpoint of LAM
        ArmscyeTop.X = UarmMid.X - 0.25 + udtShell.BChestWidth
        ArmscyeTop.Y = SloperBShoulderPt.Y - (SloperBShoulderPt.Y - BArmDepth.Y) / 2 + udtShell.BChestLevel -
                       udtShell.ArmDropSetting
        ' Subtract 1/4" to increase the front armhole length 
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)
        gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot
    End Sub

    Friend Sub SheathSloperFront()
        'DESCRIPTION Calculate sheath sloper front dimensions
        'called by UpdatePreview, DXFExport
        'VARIABLES:
        'FArmDepth is the arm depth on the front, includes cp add and cp drop
        Try
            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, colSloper)

            SloperBustCupAdjustment(BustAdj)

            ' CInt rounds KneeDepth to the nearest whole number, with halves going to the even
            ' number. FinLength is replaced only when it is 0.
            If udtShell.FinLength = 0 Then udtShell.FinLength = CInt(udtShell.KneeDepth)
            Depth = udtMeas.Cb / 2
            ' Example: NeckCir 14 gives ((16 / 2) - 1) / 2 = 3.5.
            Neck = (((udtMeas.NeckCir + 2) / 2) - 1) / 2 ' Front and back round is 6"
            FSw = udtMeas.FWidth / 2
            FShHt = udtMeas.Cb - 1.25 + udtShell.FShoulderPoint + udtShell.ShoulderHeight
            Ff = udtMeas.Cb + 1 + udtShell.FNeckPoint ' Front or back width from CF or CB

            ' Front NEckPoint and Shoulder intersect
            SloperFNeckPt.X = -Neck
            SloperFNeckPt.Y = Ff + gdDesignEase / 2

            SloperFShoulderPt.X = -FSw
            SloperFShoulderPt.Y = FShHt

            ' Subtract 1/8" from the fronts
            ' Subtract 1/8" from the backs
            Locate(SloperFNeckPt, SloperFShoulderPt, udtShell.NeckWidth, SloperFNeckPt)
            SloperFNeckPt.Y += BustAdj * 2 ' Adjustment for FBSplit pattern
            SloperFShoulderPt.Y += BustAdj * 2 ' Adjustment for FBSplit pattern
            If udtShell.ShoulderLength <> 0 Then
                ' The extra 1/4" rise applies only when the shoulder is lengthened, not when it is
                ' shortened.
                If udtShell.ShoulderLength > 0 Then SloperFShoulderPt.Y += 0.25
                Locate(SloperFShoulderPt, SloperFNeckPt, -udtShell.ShoulderLength, SloperFShoulderPt)
            End If

            ' Read by SheathSloperBack so the back shoulder gets the same length as the front.
            dSloperFShlth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)

            If gbFBSplit = True Then
                BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
                ChestDiff = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
                If ChestDiff < 0 Then
                    ChestDiff = 0
                End If
            Else
                ChestDiff = 0
            End If
            FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 + ChestDiff
            FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
            FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
            FChest += udtShell.SideArmPoint
            FHip += udtShell.SideHipPoint

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth
            FSideHip.X = -FHip
            FSideHip.Y = -udtShell.HipDepth

            CalcSloperSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter,
                                         SideDartPt)


            ' This resets FArmDepth after the dart routine moved it by ArmDrop and any
            ' DartOverride turn. The drawn front armhole therefore starts from plain Depth plus
            ' BustAdj * 2.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            ' The result is always X = -FWaist, Y = 0.
            GetSloperFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Subtract 1/8" from back and front
            FArmDepth.Y += BustAdj * 2

            ' Find midpoint of UAM
            UarmMid.X = SloperFShoulderPt.X + 0.125
            UarmMid.Y = SloperFShoulderPt.Y - 0.75

            ' Find midpoint of LAM
            ArmscyeTop.X = UarmMid.X + 0.25 - udtShell.FChestWidth
            ArmscyeTop.Y = (SloperFShoulderPt.Y - (SloperFShoulderPt.Y - FArmDepth.Y) / 2) + udtShell.FChestLevel -
                           udtShell.ArmDropSetting
            ' Subtract 1/4" to increase the front armhole length 

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            CfAtNeck = udtMeas.Cf - udtShell.FNeckDepth + BustAdj * 2
            ' Draw the front pattern
            ' This line is center front
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = CfAtNeck
            AddLineBP(dpP0, dpP1)

            ' Sleeve dart line, bustline for Sloper
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            AddLineBP(dpP0, FArmDepth)

            'Find the neckpt and shoulderpt
            ' This line is the neck curve 
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            dpP1.X = -0.25
            dpP1.Y = CfAtNeck
            AddArcBP(dpP0, dpP1, SloperFNeckPt)

            AddLineBP(SloperFNeckPt, SloperFShoulderPt)

            SloperFShLth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)

            ' These arcs overwrite the arm lengths from BodiceSloperFrontArmhole, and SleeveSloper
            ' reads these values.
            AddArcBP(SloperFShoulderPt, UarmMid, ArmscyeTop)
            gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot

            ' This is the front side
            AddLineBP(FArmDepth, FSideWaist)
            ' This overwrites the value from BodiceSloperFrontArmhole with the drawn seam, which
            ' SheathSloperBack then matches.
            dSloperFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'Front center bottom line
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = FSideHip.Y
            AddLineBP(dpP0, dpP1)

            ' Draw the back hipline
            dpP1.X = FSideHip.X
            ' The hip curve bulges through a point 1/4" above the hip corner.
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)

            ' Draw the back hipline
            dpP1.X = 0
            dpP1.Y = FSideHip.Y
            AddLineBP(FSideHip, dpP1)

            ' Draw the front waistline
            CfWaistPt.X = 0
            CfWaistPt.Y = 0
            AddLineBP(CfWaistPt, FSideWaist)

        Catch ex As Exception
            Dim ErrorString As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the back mirrored to the left. Center back sits at X = -gdSloperBodyWidth, and widths
    ''' are measured rightward from it.
    ''' </summary>
    Friend Sub SheathSloperBack()
        ' DESCRIPTION: Calculate Back Sloper and draw sheath sloper
        ' called by UpdatePreview, DXFExport, SheathSloperFront()
        ' VARIABLES:

        ' Fb is the back width 
        ' Bsw is the back shoulder width
        ' Neck is neck round divided by 2
        ' BShHt is the back shoulder height including ease at the center back
        '       - this is not additive so can be thought of as excess ease
        ' CbNeckPt is the center back length 
        ' SloperBNeckPt is the back neck point
        ' SloperBShoulderPt is the back shoulder point based on the sloper shoulder length

        gActiveCAD.SetLayer(-1, 196)
        gActiveCAD.SetColor(-1, colSloper)

        If udtShell.FinLength = 0 Then udtShell.FinLength = CInt(udtShell.KneeDepth)

        Cb = udtMeas.Cb
        ' Example: Cb 16 with BNeckPoint 0 gives a neck point height of 17.
        Fb = Cb + 1 + udtShell.BNeckPoint ' Fb is Cb for the sheath sloper 
        Bsw = udtMeas.BWidth / 2
        Neck = (((udtMeas.NeckCir + 2) / 2) - 1) / 2 ' Front and back round 6"

        BShHt = Cb - 1.25 + udtShell.BShoulderPoint + udtShell.ShoulderHeight
        Depth = udtMeas.Cb / 2
        If gbFBSplit Then
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
        Else
            BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4
        End If
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        If udtShell.SideArmPoint > 0 Then
            BChest -= udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            BChest += Math.Abs(udtShell.SideArmPoint)
        End If
        If udtShell.SideHipPoint > 0 Then
            BHip -= udtShell.SideHipPoint
        ElseIf udtShell.SideHipPoint < 0 Then
            BHip += Math.Abs(udtShell.SideHipPoint)
        End If

        SloperBNeckPt.X = -(gdSloperBodyWidth - Neck)
        SloperBNeckPt.Y = Fb
        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)
        SloperBShoulderPt.Y = BShHt

        ' Subtract 1/8" from back and front
        Locate(SloperBNeckPt, SloperBShoulderPt, udtShell.NeckWidth, SloperBNeckPt)

        ' The back shoulder takes the front shoulder length, so SheathSloperFront must have run
        ' first.
        Locate(SloperBNeckPt, SloperBShoulderPt, dSloperFShlth, SloperBShoulderPt)

        ' Add a small easement for more fit
        If udtShell.ShoulderLength > 0 Then SloperBShoulderPt.Y += 0.25

        ' BustAdj is applied to the back only when there are no front darts. This routine does not
        ' recompute BustAdj, so it uses the last value set.
        If udtStyle.FDarts = 0 Then SloperBNeckPt.Y += BustAdj * 2
        If udtStyle.FDarts = 0 Then SloperBShoulderPt.Y += BustAdj * 2

        ' The result is always X = -(gdBodyWidth - BWaist), Y = 0.
        GetSloperBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' Waist level hip is used for back princess seam construction
        BSideHip.X = -(gdSloperBodyWidth - BHip)
        BSideHip.Y = -udtShell.HipDepth

        ' Set the back center bottom point
        CbNeckPt.X = -gdSloperBodyWidth

        CbNeckPt.Y = Cb - udtShell.BNeckDepth

        If udtStyle.FDarts = 0 Then CbNeckPt.Y += BustAdj * 2

        BArmDepth.X = -(gdSloperBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' use the front sideseam to locate the back armdepth
        Locate(BSideWaist, BArmDepth, dSloperFSideseamLength, BArmDepth)
        'Find the back neck and shoulder
        'This assumes the neck circumference has been adjusted 
        ' to be 1" short of half the body circumference 
        UarmMid.X = SloperBShoulderPt.X - 0.125
        UarmMid.Y = SloperBShoulderPt.Y - 0.75

        ' Find midpoint of LAM
        ArmscyeTop.X = UarmMid.X - 0.25 + udtShell.BChestWidth
        ArmscyeTop.Y = SloperBShoulderPt.Y - (SloperBShoulderPt.Y - BArmDepth.Y) / 2 + udtShell.BChestLevel -
                       udtShell.ArmDropSetting

        ' Draw the back centerback
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = 0
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = CbNeckPt.Y
        AddLineBP(dpP0, dpP1)
        ' Draw the back depthline
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        AddLineBP(dpP0, BArmDepth)
        ' Draw the back neckline
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = CbNeckPt.Y

        dpP1.X = -(gdSloperBodyWidth - 0.5) + udtShell.BNeckWidth
        dpP1.Y = CbNeckPt.Y + udtShell.BNeckHeight
        AddLineBP(dpP0, dpP1)
        'Find the neck and shoulderpoint with and endpoint radius 
        ' and bulge at the start point center
        dpP0.X = -(gdSloperBodyWidth - 0.5) + udtShell.BNeckWidth
        dpP0.Y = CbNeckPt.Y + udtShell.BNeckHeight
        dpP1.X = -(gdSloperBodyWidth - 0.75) + udtShell.BNeckWidth
        dpP1.Y = CbNeckPt.Y + udtShell.BNeckHeight
        AddArcBP(dpP0, dpP1, SloperBNeckPt)

        ' LINE shoulder with shldLength
        AddLineBP(SloperBNeckPt, SloperBShoulderPt)

        AddArcBP(SloperBShoulderPt, UarmMid, ArmscyeTop)
        gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)

        ' Find midpoint of LAM
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot

        'Draw the back side
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = 0
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = -udtShell.HipDepth
        AddLineBP(dpP0, dpP1)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)

        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = -udtShell.HipDepth
        AddLineBP(BSideHip, dpP1)

        'Find and connect the back waistline
        CbWaistPt.X = -gdSloperBodyWidth
        CbWaistPt.Y = 0
        AddLineBP(CbWaistPt, BSideWaist)

        ' Every path ends in exactly one SeparatePieces call on layer 196. The Exit Sub lines skip
        ' the final call below.
        Select Case giGarmentType
            Case GarmentSet.Bodysuit
                Select Case udtStyleText.UStyle
                    Case "Bodysuit" ' This may need to be changed later for different styles.
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = 0

                        'Create the backsection of the bodysuit using muslin marks
                        SeparatePieces(196, dpP0)
                        Exit Sub
                    Case Else
                End Select

                dpP0.X = gdSloperXOffset
                dpP0.Y = 0

                'Create the backsection of the bodysuit using muslin marks
                SeparatePieces(196, dpP0)
                Exit Sub

            Case Else
        End Select

        dpP0.X = gdSloperXOffset
        dpP0.Y = 0

        SeparatePieces(196, dpP0)
    End Sub

    ''' <summary>
    ''' The sleeve is drafted with the hem at Y = 0 and the cap top at X = 0. The back underarm is
    ''' at -Farmtop and the front underarm at +Farmbot.
    ''' </summary>
    Friend Sub SleeveSloper()

        ' DESCRIPTION:Calculate and draw the new sleeve and create muslin marks
        ' Called by:  UpdatePreview, UpdateSleeves, MuslinSloper
        ' Called by:	DXFExport, PDFExport, PrintSheets, AddSleeveMuslinMarks (UpdatePreview), SheathSloper

        Try
            gActiveCAD.SetLayer(-1, 199)
            gActiveCAD.SetColor(-1, colSloper)
            If udtShell.SleeveLength = 0 Then udtShell.SleeveLength = udtDefault.SleeveWristLen
            If udtShell.SleeveHem = 0 Then udtShell.SleeveHem = udtDefault.SleeveWristHem

            Dim BArmLength As Double = gdSloperBArmLength
            Dim FArmLength As Double = gdSloperFArmLength

            ' This uses the current gdSloperCapIncrement, which CalcSloperDropArmhole raised by
            ' 0.01 after its last check.
            Dim Cap As Double = 0.5 - gdSloperCapIncrement
            ' Cap height example: arm lengths 11 and 10 with Cap 0.5 give (21 / 2) * 0.5 = 5.25.
            ' This gives Farmtop = sqrt(121 - 27.5625) = 9.666 and Farmbot = 8.511.
            Dim dAHem As Double = (BArmLength + FArmLength) / 2 * Cap
            Dim Farmtop As Double
            Dim Farmbot As Double
            Dim FullArmhole As Double
            Dim maxFullArmhole As Double
            Dim FarmHemAdj As Double
            Dim BarmHemAdj As Double
            Dim SleeveHemAdj As Double
            Dim FarmDropAdj As Double
            ' This is the Y of the cap top: sleeve length plus cap height.
            Dim dSleeveAFarmLth As Double = dAHem + udtShell.SleeveLength
            Dim dSlArmLth As Double
            Dim Pt1, Pt2, Pt3 As Point2d
            Dim Pt0, Pt4, Pt5 As Point2d
            Dim Point0, Point1, Point2, Point3 As Point2d

            ' Sqrt returns NaN if dAHem is longer than either arm length.
            Farmtop = Math.Sqrt(BArmLength ^ 2 - dAHem ^ 2)
            Farmbot = Math.Sqrt(FArmLength ^ 2 - dAHem ^ 2)
            FullArmhole = Farmtop + Farmbot
            ' Example: FullArmhole 18.18 with Bicep 13 gives maxFullArmhole 12.875, split 6.4375
            ' front and back.
            If FullArmhole > udtMeas.Bicep Then
                maxFullArmhole = udtMeas.Bicep - 0.125
            Else
                maxFullArmhole = FullArmhole - 0.25
            End If
            FarmHemAdj = maxFullArmhole / 2
            BarmHemAdj = maxFullArmhole / 2
            dSlArmLth = udtShell.SleeveLength
            SleeveHemAdj = udtShell.SleeveHem / 2 ' Find half of the sleeve hem length
            ' This equals (Farmbot - Farmtop) / 2, the middle of the underarm width. Example:
            ' (8.511 - 9.666) / 2 = -0.578. The hem is centred under it.
            FarmDropAdj = -(Farmtop - FullArmhole / 2)
            ' This value is used as a Y coordinate for the lower cap guide points.
            Dim HemCir = udtShell.SleeveLength / 2 + 1

            dpP0.X = -(Farmtop - Farmtop / 8)
            dpP0.Y = dSlArmLth
            dpP1.X = -(FullArmhole / 8)
            dpP1.Y = dSleeveAFarmLth
            Distance = Farmtop / 8
            Locate(dpP0, dpP1, Distance, Point0)

            Pt0.X = -(Farmtop - Farmtop / 2)
            Pt0.Y = dSlArmLth

            Pt1.X = -(maxFullArmhole / 4)
            Pt1.Y = HemCir

            Pt2.X = -(FullArmhole / 8)
            Pt2.Y = dSleeveAFarmLth
            Pt3.X = -(Farmtop - Farmtop / 8)
            Pt3.Y = dSlArmLth

            FindInt(Pt0, Pt1, Pt2, Pt3, Pt4)

            Locate(Pt4, Pt0, -0.25, Pt4)

            dpP0.X = -(FullArmhole / 8)

            dpP0.Y = dSleeveAFarmLth
            dpP1.X = -(Farmtop - Farmtop / 8)

            dpP1.Y = dSlArmLth
            Distance = FullArmhole / 8
            Locate(dpP0, dpP1, Distance, Point1)

            dpP0.X = Farmbot / 2 + Farmbot / 4
            dpP0.Y = dSlArmLth
            dpP1.X = FullArmhole / 8
            dpP1.Y = dSleeveAFarmLth
            Distance = Farmbot / 4

            Locate(dpP0, dpP1, Distance, Point2)

            dpP0.X = FullArmhole / 8
            dpP0.Y = dSleeveAFarmLth
            dpP1.X = Farmbot / 2 + Farmbot / 4
            dpP1.Y = dSlArmLth
            Distance = FullArmhole / 8
            Locate(dpP0, dpP1, Distance, Point3)

            'Back armhole
            Pt1.X = -Farmtop
            Pt1.Y = dSlArmLth

            Pt3.X = -BarmHemAdj
            Pt3.Y = HemCir

            Pt2.X = Farmbot
            Pt2.Y = dSlArmLth

            'Front armhole
            Pt0.X = FarmHemAdj
            Pt0.Y = HemCir

            dpP1.X = Pt1.X + 0.25
            dpP1.Y = Pt1.Y
            AddArcBP(Pt1, dpP1, Point0)

            'Back to under arm
            AddLineBP(Point0, Point1)

            'Under arm
            dpP0.X = 0
            dpP0.Y = dSleeveAFarmLth
            dpP1.X = -0.25
            dpP1.Y = dSleeveAFarmLth
            AddArcBP(dpP0, dpP1, Point1)

            'Front underarm
            dpP0.X = 0
            dpP0.Y = dSleeveAFarmLth
            dpP1.X = 0.25
            dpP1.Y = dSleeveAFarmLth
            AddArcBP(dpP0, dpP1, Point3)

            AddLineBP(Point2, Point3)

            dpP1.X = Pt2.X - 0.25
            dpP1.Y = Pt2.Y
            AddArcBP(Point2, dpP1, Pt2)

            FarmDropAdj = -(Farmtop - FullArmhole / 2)

            'Front hem
            Pt4.X = FarmDropAdj - SleeveHemAdj
            Pt4.Y = 0
            'Back hem
            Pt5.X = FarmDropAdj + SleeveHemAdj
            Pt5.Y = 0

            'locate the front for the length of the sleeve
            Locate(Pt1, Pt4, udtShell.SleeveLength, Pt4)
            Locate(Pt2, Pt5, udtShell.SleeveLength, Pt5)
            'The hem for the back should be the same length as the hem for the front
            Pt5.Y = Pt4.Y

            ' Front sleeveline
            AddLineBP(Pt1, Pt4)

            'Back sleeveline
            AddLineBP(Pt2, Pt5)
            'hem on the floor
            AddLineBP(Pt4, Pt5)

            'Create the sleeve on the center single fold on the marking layer
            dpP0.X = 0
            dpP0.Y = dSleeveAFarmLth

            dpP1.X = 0
            dpP1.Y = gdSleeveSloperYOffset
            ' Moves the piece so the cap top lands at (0, gdSleeveSloperYOffset).
            MoveSelectedPiece(199, dpP0, dpP1)
        Catch ex As Exception
            Dim ErrorString As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)
        End Try
    End Sub

    Friend Sub SkirtSloperFront()
        'DESCRIPTION: Create front skirt sloper
        ' called by UpdatePreview, DXFExport

        Try

            gActiveCAD.SetLayer(-1, 197)
            gActiveCAD.SetColor(-1, colSloper)

            ' The waist is at Y = FinLength and the hem at Y = 0. The back piece is shifted left
            ' by gdBodyWidth.
            GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd,
                                     FWaist, BWaist, FDart, BDart)

            'Draw the front pattern
            'Create the front CF and Side of the skirt
            dpP0.X = 0
            dpP0.Y = 0
            AddLineBP(dpP0, CfWaistPt)
            AddLineBP(CfWaistPt, FSideWaist)

            'Draw the front hem
            dpP0.X = 0
            dpP0.Y = FSideHip.Y
            AddLineBP(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            AddArcBP(FSideWaist, dpP1, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = 0
            AddLineBP(FSideHip, dpP1)

            dpP0.X = FSideHip.X
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            ' The piece is moved down by its centre front length plus 3.
            dpP0.X = 0
            dpP0.Y = -(CfWaistPt.Y + 3)
            SeparatePieces(197, dpP0)

            ' The back is drawn after the front. It calls GetSkirtSloperDimensions a second time.
            SkirtSloperBack()
        Catch ex As Exception
            Dim ErrorString As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)
        End Try
    End Sub

    Friend Sub SkirtSloperBack()
        'DESCRIPTION: Create back skirt sloper
        ' called by SkirtSloperFront

        ' Create the side and CF 
        gActiveCAD.SetLayer(-1, 198)
        gActiveCAD.SetColor(-1, colSloper)

        GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist,
                                 BWaist, FDart, BDart)

        ' Back Center Back
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        AddLineBP(CbWaistPt, dpP1)

        ' Back Bottom Line
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = BSideHip.Y
        AddLineBP(dpP0, BSideHip)

        ' Back waist
        AddLineBP(CbWaistPt, BSideWaist)
        ' Back hip line
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)

        'Back side/hem line
        dpP1.X = BSideHip.X
        dpP1.Y = 0
        AddLineBP(BSideHip, dpP1)

        'Back bottom/hem line
        dpP0.X = BSideHip.X
        dpP0.Y = 0
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = gdSloperXOffset
        dpP0.Y = -(CbWaistPt.Y + 3)

        SeparatePieces(198, dpP0)
    End Sub


    Friend Sub PantsSloperFront()
        'DESCRIPTION: Create pants sloper parts
        ' Called by UpdatePreview, dxfexport
        Try
            gActiveCAD.SetLayer(-1, 197)
            gActiveCAD.SetColor(-1, colSloper)

            GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt,
                                    BCrotchPt,
                                    FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart,
                                    SDart)

            ' The inseam is first placed PantsFinLength minus the extension from near the crotch
            ' point, heading toward the grain-line hem.
            dpP0.X = FCrotchExt - 0.75
            dpP0.Y = FCrotchPt.Y - FCrotchExt
            dpP1.X = FSideHip.X + FGrain + FHem / 2
            dpP1.Y = 0

            Locate(dpP0, dpP1, udtShell.PantsFinLength - FCrotchExt, Inseam)

            ' P2 gives a horizontal line through Inseam, so Ss is found at the same height on the
            ' side seam.
            P2.X = Inseam.X - 20
            P2.Y = Inseam.Y

            P0.X = FSideHip.X
            P0.Y = FSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop
            P1.X = FSideHip.X + FGrain - FHem / 2
            P1.Y = 0
            FindInt(Inseam, P2, P0, P1, Ss)

            ' X values are reset so the hem is exactly FHem wide, centred on FSideHip.X + FGrain
            ' and shifted by PantHemMove. Example: FHem 8 places the ends 4 either side of the
            ' grain line.
            Inseam.X = FSideHip.X + FGrain + FHem / 2 - udtShell.PantHemMove
            Ss.X = FSideHip.X + FGrain - FHem / 2 - udtShell.PantHemMove

            ' FGrain is changed only after every point above has used the unshifted value.
            FGrain -= udtShell.PantHemMove

            ' PantsSloperBack reads this to give the back side seam the same length, so the front
            ' must run first.
            dPantSsLength = LINELENGTH(P0, Ss)

            Dim FKnee As Double = FSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop

            AddLineBP(CfWaistPt, FSideWaist)
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25

            ' WaistFit 3 makes the waist equal the hip, so a straight side replaces the curve.
            Select Case udtShell.WaistFit
                Case 3

                    'To make a slim fit or hip hugger
                    'This takes out the dart and is not a choice

                    AddLineBP(FSideWaist, FSideHip)

                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            'Draw the front hip, knee and hem
            dpP0.X = FMidHip.X
            dpP0.Y = FSideHip.Y
            AddLineBP(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtShell.LowHipDepth)
            AddLineBP(FSideHip, dpP1)

            'Create front crotch
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            'Create front waist
            AddLineBP(CfWaistPt, FMidHip)

            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - (1 + udtShell.LowHipDepth)
            dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtShell.KneeWidth
            dpP1.Y = FKnee
            AddLineBP(dpP0, dpP1)

            dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtShell.KneeWidth
            dpP0.Y = FKnee
            AddLineBP(dpP0, Ss)

            dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth
            dpP1.Y = FKnee + 0.25
            dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth
            dpP2.Y = FKnee
            AddArcBP(FCrotchPt, dpP1, dpP2)

            dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth
            dpP0.Y = FKnee
            AddLineBP(dpP0, Inseam)

            dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth
            dpP0.Y = FKnee
            dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtShell.KneeWidth
            dpP1.Y = FKnee
            AddLineBP(dpP0, dpP1)

            AddLineBP(Inseam, Ss)

            Select Case giGarmentType
                Case GarmentSet.Bodysuit
                    dpP0.X = 0
                    dpP0.Y = gdSloperYOffset

                    'Create the backsection of the bodysuit using muslin marks
                    SeparatePieces(197, dpP0)

                Case GarmentSet.Top

                Case GarmentSet.Bottom
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                        Case "Leggings"
                            dpP0.X = 0
                            dpP0.Y = -(udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase +
                                       udtSetting.WaistbandWidth * 2)
                            SeparatePieces(197, dpP0)
                        Case "Sweat Pants", "Work Out"
                            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase +
                                         udtSetting.WaistbandWidth * 2
                            dpP0.X = 0
                            dpP0.Y = -(CFront - SideLength)
                            SeparatePieces(197, dpP0)

                        Case "Tap Shorts"
                            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase +
                                         udtSetting.WaistbandWidth * 2
                            dpP0.X = 0
                            dpP0.Y = -(SideLength - gdSloperYOffset)
                            SeparatePieces(197, dpP0)
                        Case Else

                    End Select
                Case Else

            End Select

            ' Called last because the back needs dPantSsLength from this routine.
            PantsSloperBack()
        Catch ex As Exception
            Dim ErrorString As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)
        End Try
    End Sub

    Friend Sub PantsSloperBack()
        'PURPOSE: Designed to be called from Pattern Preview.

        gActiveCAD.SetLayer(-1, 198)
        gActiveCAD.SetColor(-1, colSloper)

        GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt,
                                FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        dpP0.X = BSideHip.X
        dpP0.Y = BSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop
        dpP1.X = BSideHip.X - BGrain + BHem / 2
        dpP1.Y = 0

        ' The back side seam matches the front length saved in dPantSsLength.
        Locate(dpP0, dpP1, dPantSsLength, Ss)

        P2.X = Ss.X + 20
        P2.Y = Ss.Y

        P0.X = -(gdBodyWidth + BCrotchExt)
        P0.Y = BCrotchPt.Y
        P1.X = BSideHip.X - BGrain - BHem / 2
        P1.Y = 0
        FindInt(Ss, P2, P0, P1, Inseam)

        ' This mirrors the front: the back grain is measured leftward, and PantHemMove shifts the
        ' hem the other way.
        Inseam.X = BSideHip.X - BGrain - BHem / 2 + udtShell.PantHemMove
        Ss.X = BSideHip.X - BGrain + BHem / 2 + udtShell.PantHemMove

        BGrain -= udtShell.PantHemMove

        Dim BKnee As Double = BSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop

        ' HipDepth is raised only after the points above were already built from it. A value of 4
        ' or less becomes 5 only for later calls.
        If udtShell.HipDepth <= 4 Then udtShell.HipDepth = 5 ' Minimum hip length

        'Draw the back pattern
        'Draw the back side and back fold line
        AddLineBP(CbWaistPt, BSideWaist)
        If udtStyle.WildCut = True Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtShell.WaistFit
                Case 3
                    'To make a slim fit or hip hugger
                    'This takes out the dart and is not a choice

                    AddLineBP(BSideWaist, BSideHip)

                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If

        'Draw the back hip, knee and hem
        dpP0.X = BMidHip.X
        dpP0.Y = BSideHip.Y
        AddLineBP(dpP0, BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtShell.LowHipDepth)
        AddLineBP(BSideHip, dpP1)

        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y - (1 + udtShell.LowHipDepth)
        dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtShell.KneeWidth
        dpP1.Y = BKnee
        AddLineBP(dpP0, dpP1)

        dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtShell.KneeWidth
        dpP0.Y = BKnee
        AddLineBP(dpP0, Ss)

        dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth
        dpP0.Y = BKnee
        dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth
        dpP1.Y = BKnee + 0.25
        AddArcBP(dpP0, dpP1, BCrotchPt)

        dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth
        dpP1.Y = BKnee
        AddLineBP(Inseam, dpP1)

        dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtShell.KneeWidth
        dpP0.Y = BKnee
        dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth
        dpP1.Y = BKnee
        AddLineBP(dpP0, dpP1)

        AddLineBP(Ss, Inseam)

        'Create back crotch
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        'Create back waist
        AddLineBP(BMidHip, CbWaistPt)

        Select Case giGarmentType
            Case GarmentSet.Bodysuit
                dpP0.X = gdSloperXOffset
                dpP0.Y = gdSloperYOffset

                'Create the backsection of the bodysuit using muslin marks
                SeparatePieces(198, dpP0)

            Case GarmentSet.Top

            Case GarmentSet.Bottom
                Select Case udtStyleText.LStyle
                    Case "Leggings"
                        dpP0.X = 0
                        dpP0.Y = -(udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase +
                                   udtSetting.WaistbandWidth * 2)
                        SeparatePieces(198, dpP0)

                        Exit Sub
                    Case "Sweat Pants", "Work Out"
                        SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase +
                                     udtSetting.WaistbandWidth * 2
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = -(CFront - SideLength)
                        SeparatePieces(198, dpP0)

                    Case "Tap Shorts"
                        SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase +
                                     udtSetting.WaistbandWidth * 2
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = -(SideLength - gdSloperYOffset)
                        SeparatePieces(198, dpP0)

                    Case Else
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = 0

                        SeparatePieces(198, dpP0)
                End Select

            Case Else
        End Select
    End Sub

    Friend Sub GetSkirtSloperDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                                        ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
                                        ByRef FSideHip As Point2d,
                                        ByRef BSideHip As Point2d, ByRef FCwd As Double,
                                        ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double,
                                        ByRef FDart As Double, ByRef BDart As Double)
        ' called by SkirtSloperFront, SkirtSloperBack, DXF Print Sheet, PDF Print Sheet, UpdateSkirtSloper
        'DESCRIPTION: Create front and back skirt dimensions 
        '
        'VARIABLES
        ' LowWaist is the low waistline for the skirt hang from the waist
        ' Sideseam is the final skirt length
        ' FWaist is the front waist   
        ' BWaist is the back waist including hip depth and hip point
        ' FHip is the frontl hip
        ' BHip is the back hip
        ' CFront is the front length of the skirt
        ' Cback is the front length of the skirt
        ' FCwd is the front circumference waist dart 
        ' BCwd is the back circumference waist dart 

        If udtShell.FinLength = 0 Then udtShell.FinLength = CInt(udtShell.KneeDepth)
        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir
        Sideseam = udtShell.FinLength
        FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
        BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        'Adjust the waists based on the waist fit selected.

        Select Case udtShell.WaistFit
            ' Relaxed fit places the waist halfway to the hip. Example: waist 7 and hip 9.5 give
            ' 8.25.
            Case 2 ' relaxed 
                FWaist += (FHip - FWaist) / 2 'Sets front relaxed waist.
                BWaist += (BHip - BWaist) / 2 'Sets back relaxed waist.
            Case 3
                FWaist = FHip 'Sets front slim waist.
                BWaist = BHip 'Sets back slim.
            Case Else
                FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4 'Sets front waist for normal fit.
                BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4 'Sets back waist for normal fit.
        End Select
        'Side Seam Move and fold point on Side Seam. 
        If udtShell.SsMove = 0 Then         'Wait for user correction.
        ElseIf udtShell.SsMove > 0 Then 'Front.
            FWaist += udtShell.SsMove 'Recalculate the front waist or closure.
            BWaist -= udtShell.SsMove 'Recalculate the back waist or closure.
        ElseIf udtShell.SsMove < 0 Then 'Front.
            FWaist += udtShell.SsMove 'Recalculate the front waist or closure.
            BWaist += Math.Abs(udtShell.SsMove) 'Recalculate the bacK waist or closure.
        End If

        'Revise the next two values to get an accurate hip value.
        If udtShell.SsMove = 0 Then         'Wait for user correction.
        ElseIf udtShell.SsMove > 0 Then 'Front.
            FHip += udtShell.SsMove 'Recalculate the front hip or closure.
            BHip -= udtShell.SsMove 'Recalculate the back hip or closure.
        ElseIf udtShell.SsMove < 0 Then 'Front.
            FHip += udtShell.SsMove 'Recalculate the front hip or closure.
            BHip += Math.Abs(udtShell.SsMove) 'Recalculate the back hip or closure.
        End If

        'Skirt Sloper front requires for Hipline to have full hip circumference.
        'Find the waistline and hipline.
        CFront = udtShell.FinLength
        CBack = udtShell.FinLength
        Sideseam = udtShell.FinLength 'Length of front and back side
        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack
        FSideWaist.X = -FWaist 'Front Side Seam
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BWaist) 'Back Side
        BSideWaist.Y = Sideseam
        FSideHip.X = -FHip 'Front side hip.
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth 'Front Side hipline
        BSideHip.X = -(gdBodyWidth - BHip) 'Back side hip.
        BSideHip.Y = BSideWaist.Y - udtShell.HipDepth 'Back side Hipline


        'Find the hem based on the hip and user selection for hem flare.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        'Waist Drops
        If udtShell.CfDrop > 0 Then
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtShell.CfDrop

        End If

        'Waist Drops
        If udtShell.CbDrop > 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtShell.CbDrop

        End If
        'Waist Drops
        If udtShell.SsDrop > 0 Then
            Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)

            Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)

        End If

        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

    End Sub

    ''' <summary>
    ''' FCwd and BCwd are read here, not assigned, so the caller must set them. SDart is a module
    ''' value that this routine does not assign.
    ''' </summary>
    Friend Sub GetDressSkirtSloperDimensions(ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
                                             ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                                             ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FWaist As Double,
                                             ByRef BWaist As Double, ByRef FCwd As Double, ByRef BCwd As Double,
                                             ByRef FDart As Double, ByRef BDart As Double)
        ' called by DartsToGusset, Preview, ReflectGarment
        'DESCRIPTION: Create front and back skirt dimensions 
        '
        'VARIABLES
        ' Sideseam is the final skirt length
        ' FWaist is the front waist   
        ' BWaist is the back waist including hip depth and hip point
        ' FHip is the frontl hip
        ' BHip is the back hip
        ' FCwd is the front circumference waist dart 
        ' BCwd is the back circumference waist dart 
        Dim FCurveLen, BCurveLen As Double

        Sideseam = udtShell.FinLength
        FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        Sideseam = udtShell.FinLength
        'Find the waistline and hipline.
        'Skirt Sloper front requires for Hipline to have full hip circumference.

        CfWaistPt.X = 0
        CfWaistPt.Y = udtShell.FinLength - 0.125
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtShell.FinLength - 0.125
        FSideWaist.X = -(FHip - SDart)
        FSideWaist.Y = udtShell.FinLength
        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        BSideWaist.Y = udtShell.FinLength
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        dpP0.X = -FCwd
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -(FCwd + 0.25)
        dpP1.Y = CfWaistPt.Y
        FCurveLen = LENGTHOFARC(dpP0, dpP1, FSideWaist)
        dpP0.X = -(gdBodyWidth - BCwd)
        dpP0.Y = CbWaistPt.Y
        dpP1.X = -(gdBodyWidth - (BCwd + 0.25))
        dpP1.Y = CbWaistPt.Y
        BCurveLen = LENGTHOFARC(dpP0, dpP1, BSideWaist)

    End Sub

    Friend Sub GetPantSloperDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                                       ByRef FSideWaist As Point2d,
                                       ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d,
                                       ByRef BSideHip As Point2d,
                                       ByRef FCrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FWaist As Double,
                                       ByRef BWaist As Double,
                                       ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double,
                                       ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double,
                                       ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        'DESCRIPTION: see called by and calls
        ' Used for pants, leggings, skirt pants, shorts, bermuda shorts, smoking pants, 
        'Called by:  PantSloperFront, PantSloperBack, PantsToIshikawa
        'DXFExport, PDFExport, PrintSheets, UpdateIshikawaSloper, UpdatePanelSloper, UpdatePantsSloper 
        '
        'VARIABLES 
        '     CFront & CBack is the length of the pants 
        '     FSideWaist.X & BSideWaist.X are the front and back waists 
        '     FSideHip.X & BSideHip.X are the hips
        '     Inseam is the low hip for the front 
        '     CrotchPt(x) is the top of the crotch curve 
        '     CrotchPt(y) is the bottom of the crotch curve 
        '     FHem & BHem are the hem width front and back
        '     FGrain & BGrain are the centerfront and centerback line
        '
        '  If new variables are added for the CrotchExt, add them to the CrotchPt (x) front and back
        '  If new variables are added for the hip, add them to the HipPt (x) front and back
        '  If new variables are added for the waist, add them to the WaistPt (x) front and back
        ' FWaist is the front waist
        ' BWaist is the back waist
        ' SDart is the CF and CB waist dart amount 5/8
        ' FDart & BDart is the value at the end of the dart location measured on the grain
        ' FCrotchExt & BCrotchExt is the crotchextension
        ' gdBodyWidth is the total body width of the mannequin
        ' FGrain is the front grain line of the front and back together

        'Set bottomline of pants
        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir ' Resets low waist if no input

        ' In the pants branch, FHip and BHip are set before WaistFit 2 and 3 read them.
        Select Case giGarmentType

            Case GarmentSet.Bodysuit
                SloperBustCupAdjustment(BustAdj)
                GetSloperHip(FHip, BHip)
                GetSloperWaist(FWaist, BWaist)
                FCwd = udtMeas.BustPoint
                BCwd = udtSetting.BTorsoDartPosition
                Sideseam = gdSideseam
                ' In the bodysuit branch, centre front is 1/8" below the side seam and centre back
                ' 1/4" below.
                CFront = Sideseam - 0.125
                CBack = Sideseam - 0.25

            Case Else
                FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
                BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4

                FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

                'Revise waist based on waist fit adjustment.
                Select Case udtShell.WaistFit
                    Case 2 'relaxed fit egde is 2 inches into chest
                        FWaist += (FHip - FWaist) / 2 'sets front relaxed waist
                        BWaist += (BHip - BWaist) / 2 'sets back relaxed waist
                    Case 3
                        FWaist = FHip 'sets front slim waist and closure
                        BWaist = BHip 'sets back slim waist and closure
                    Case Else
                        'Nothing to be done
                End Select

                'Move the sidseam
                If udtShell.SsMove > 0 Then
                    FWaist += udtShell.SsMove
                    BWaist -= udtShell.SsMove
                ElseIf udtShell.SsMove < 0 Then
                    FWaist += udtShell.SsMove
                    BWaist += Math.Abs(udtShell.SsMove)
                End If

                FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

                'Move the sidseam
                If udtShell.SsMove > 0 Then
                    FHip += udtShell.SsMove
                    BHip -= udtShell.SsMove
                ElseIf udtShell.SsMove < 0 Then
                    FHip += udtShell.SsMove
                    BHip += Math.Abs(udtShell.SsMove)
                End If

                'Adjust the Front Pants length based on the grading next
                CFront = gdSideseam
                CBack = gdSideseam 'Same for the back
                Sideseam = CFront
        End Select


        ' The crotch extension scales with the hip. Example: FHip 10 with gdFCrotch 0.3 gives 3
        ' plus FCrotchExt.
        FCrotchExt = FHip * gdFCrotch + udtShell.FCrotchExt
        BCrotchExt = BHip * gdBCrotch - 0.75 + udtShell.BCrotchExt
        Dim FrontHipPt As Double = FHip + BHip + (FCrotchExt + BCrotchExt)
        ' If the full leg width is under thigh + 2.5, the shortfall is split between both
        ' extensions. Example: thigh 22 needs 24.5. A width of 23.5 adds 0.5 to each side.
        Dim HipDif As Double = FrontHipPt - (gdThighCir + 2.5)

        If FrontHipPt < gdThighCir + 2.5 Then
            FCrotchExt += Math.Abs(HipDif / 2)
            BCrotchExt += Math.Abs(HipDif / 2)
        End If


        ' FGrain is the offset from FSideHip.X to the middle of the front width, which runs from
        ' -FHip to FCrotchExt.
        FGrain = (FHip + FCrotchExt) / 2
        ' This simplifies to (BHip + BCrotchExt) / 2, measured leftward from BSideHip.X.
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2
        FCwd = FHip - FGrain
        BCwd = BHip - BGrain

        ' Find the hem move if there's a side seam move
        FHem = udtShell.PantsHemCir / 2 - 0.25
        BHem = udtShell.PantsHemCir / 2 + 0.25
        If udtShell.SsMove > 0 Then
            FHem += udtShell.SsMove / 2
            BHem -= udtShell.SsMove / 2
        ElseIf udtShell.SsMove < 0 Then
            FHem += udtShell.SsMove / 2
            BHem += Math.Abs(udtShell.SsMove / 2)
        End If
        Select Case giGarmentType
            Case GarmentSet.Bodysuit
                CfWaistPt.X = 0
                CfWaistPt.Y = gdSideseam

                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = gdSideseam

                GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

                FSideWaist.Y = gdSideseam
                GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

                BSideWaist.Y = gdSideseam
                Crotch = gdCrotchDepth + udtShell.CrotchEase

                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = gdSideseam - (udtShell.HipDepth / 2)
                BMidHip.X = -gdBodyWidth
                BMidHip.Y = gdSideseam - (udtShell.HipDepth / 2)
            Case Else
                'Find the waistline and hipline in the case of pants 
                CfWaistPt.X = 0
                CfWaistPt.Y = CFront

                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = CBack

                FSideWaist.X = -FWaist
                FSideWaist.Y = Sideseam

                BSideWaist.X = -(gdBodyWidth - BWaist)
                BSideWaist.Y = Sideseam

                Crotch = gdCrotchDepth + udtShell.CrotchEase

                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = FSideWaist.Y - udtShell.HipDepth
                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtShell.HipDepth

        End Select

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtShell.HipDepth

        ' Find the modified waist front and back for darts and grading
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        'Waist Drops
        If udtShell.CfDrop <> 0 Then Locate(CfWaistPt, FMidHip, udtShell.CfDrop, CfWaistPt)
        If udtShell.CbDrop <> 0 Then Locate(CbWaistPt, BMidHip, udtShell.CbDrop, CbWaistPt)
        If udtShell.SsDrop <> 0 Then
            Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)
            Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)
        End If

        Select Case giGarmentType
            Case GarmentSet.Bodysuit
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)
            Case Else
                Locate(FSideHip, FMidHip, FHip, FMidHip)
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BSideHip, BMidHip, BHip, BMidHip)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)
                'CrotchWidth & CrotchHeight add a width and height adjustment at the Pants Crotch
                'Add CrotchWidth & CrotchHeight avoiding any distortions, which could be caused using the Locate function.
                FMidHip.X += udtShell.FCrotchWidth
                FMidHip.Y += udtShell.FCrotchHeight
                BMidHip.X += udtShell.BCrotchWidth
                BMidHip.Y += udtShell.BCrotchHeight
                FMidCrotch.X += udtShell.FCrotchWidth
                FMidCrotch.Y += udtShell.FCrotchHeight
                BMidCrotch.X += udtShell.BCrotchWidth
                BMidCrotch.Y += udtShell.BCrotchHeight
        End Select
    End Sub

    ''' <summary>
    ''' The parameters are the module fields passed by reference, so this routine rewrites the
    ''' caller's dart, side and arm depth points. FWaist here is local to the routine.
    ''' </summary>
    Friend Sub CalcSloperSheathSideBustDart(ByRef DartPoint As Point2d, ByRef SideTop As Point2d,
                                            ByRef SideBottom As Point2d,
                                            ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d,
                                            ByRef SideDartCenter As Point2d,
                                            ByRef SideDartPt As Point2d)
        'DESCRIPTION: Calculate the sideseam bust dart.
        'Called by:   UpdatePreview, SheathSloperFront, DXFExport, PDFExport
        '
        'VARIABLES
        '  DartPoint is from the dart location in Module DartCalculations
        '  SideDartPt is the midpoint at the seamline that the bustdart meets after 
        '    neutralizing the dart .
        '

        'Find the bottom of the side dart.
        'Add BustAdjustment to fronts to increase radius of a shorter waistline
        SloperBustCupAdjustment(BustAdj)
        If gbFBSplit = True Then
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
            ChestDiff = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
            If ChestDiff < 0 Then
                ChestDiff = 0
            End If
            FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 + ChestDiff
            FChest += udtShell.SideArmPoint
        End If
        FHip += udtShell.SideHipPoint

        Dim FWaist As Double = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        Depth = udtMeas.Cb / 2
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        FSideWaist.X = -FWaist
        FSideWaist.Y = 0

        ' Example: BustPoint 4, Cb 16 and BustDepth 9 place the dart point at (-4, 8 + BustAdj).
        DartPoint.X = -udtMeas.BustPoint
        DartPoint.Y = (udtMeas.Cb + 1 - udtMeas.BustDepth) + BustAdj

        '"Neutralized" dart legs are created below the pivot point and
        'the neutralized leg lengths are calculated using the distance from
        'dartpoint to the seamlines.
        'Create a point on the waist from the front waist so the
        'waistline can be fixed to account for the dart.

        Dim tempPt As Point2d
        ' tempPt uses the shoulder point as it stands when this routine runs. Only the
        ' DartOverride step reads it.
        tempPt.X = SloperFShoulderPt.X + (3 / 8) - udtSetting.FChestWidth
        tempPt.Y = SloperFShoulderPt.Y - (SloperFShoulderPt.Y - FArmDepth.Y) / 2 + udtShell.FChestLevel

        Dim SideSeamAngle As Double
        Dim dRadii As Double
        Dim WaistDartAngle As Double
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)
        WaistDartAngle /= 2

        dpP1.X = DartPoint.X - 1
        dpP1.Y = DartPoint.Y
        ' SideTop is where a horizontal line through the dart point meets the side seam.
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)

        DartLength = LINELENGTH(DartPoint, SideTop)
        LinePt(DartPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        LegLength = LINELENGTH(WaistLeftDart, DartPoint)
        LinePt(DartPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)

        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        SideTop.Y += BustAdj * 2

        ' Both legs get the same distance from DartPoint, so they match when the dart is closed.
        Locate(DartPoint, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(DartPoint, SideBottom, DartLength + (BustAdj / 2), SideBottom)
        SideBottom.Y -= FSideWaist.Y

        GetSloperFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        dAngle = CalcAngle(DartPoint, SideTop, SideBottom)

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2
        LegLength = LINELENGTH(dpP0, DartPoint)

        LinePt(DartPoint, dpP0, LegLength, dAngle, P0)
        FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)

        ' Under slim fit, the side waist takes the lower leg's X.
        If udtShell.WaistFit = 3 Then FSideWaist.X = SideBottom.X

        If udtShell.DartOverride <> 0 Then

            ' dRadii is set only when DartOverride is nonzero, and the final step below is skipped
            ' otherwise.
            dRadii = INCHtoRAD(DartPoint, tempPt, udtShell.DartOverride * 2)

            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -dRadii, SideTop)


        End If

        ' The top leg gets the bottom leg's length so the legs meet when sewn.
        LegLength = LINELENGTH(DartPoint, SideBottom)
        Locate(DartPoint, SideTop, LegLength, SideTop)

        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)


        ' Both legs turn by the same -SideSeamAngle / 4 when less than 2.5 of side seam remains
        ' below the dart.
        If SideBottomLength < 2.5 Then
            SideSeamAngle = CalcAngle(DartPoint, SideTop, SideBottom)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -SideSeamAngle / 4, SideTop)
            LegLength = LINELENGTH(DartPoint, SideBottom)
            LinePt(DartPoint, SideBottom, LegLength, -SideSeamAngle / 4, SideBottom)
        End If

        'Find the SideDartCenter of the side dart
        LocateMid(SideTop, SideBottom, SideDartCenter)

        dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)
        LegLength = LINELENGTH(DartPoint, SideBottom)
        Dim pt1 As Point2d
        ' This uses pi - dAngle, the supplement of the angle at SideBottom.
        LinePt(SideBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, pt1)
        FindInt(DartPoint, SideDartCenter, SideBottom, pt1, SideDartCenter)


        ' ArmDrop is applied to FArmDepth along the line toward SideTop. This is how each 1/8"
        ' added by GetSloperArmDrop reaches the armhole lengths that CalcSloperDropArmhole checks.
        Locate(FArmDepth, SideTop, udtShell.ArmDrop, FArmDepth)
        If udtShell.DartOverride = 0 Then Exit Sub
        LegLength = LINELENGTH(DartPoint, FArmDepth)
        LinePt(DartPoint, FArmDepth, LegLength, -dRadii, FArmDepth)


    End Sub

    ''' <summary>
    ''' Example: SideWaistPoint 2 adds 1 to FWaist and takes 1 from BWaist. Both branches come to
    ''' this same split.
    ''' </summary>
    Friend Sub GetSloperWaist(ByRef FWaist As Double, ByRef BWaist As Double)
        ' called by CalcSloperSheathSideBust, CalcSloperSheathSideBustNoDart, 
        ' CalcSloperSheathSideBustThreeDarts, CalcSloperSheathSideBustTwoDarts
        ' SheathSloperFront
        '
        '     PURPOSE: Find the bustline
        '           Locate the notch by rotating from the intersection point of the dart and the waistline by 5/8" (SDart)

        '     FWaist = udtMeas.WaistCir (full front waist) 
        '     BWaist = udtMeas.WaistCir (full back waist)
        '     SideWaistPoint = extra slide moved to the waistline subtract for the dart


        '
        'Adjust the Front and back waist points based on the side waist point movement near the dart
        'Remove the dart and if moving toward the front remove the rest on the back, 5/8" total if moving toward the back

        FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4

        'Sloper has a relative sidewaist point compared to the garment Pattern
        'The adjustment for a positive or negative point takes place only once on the sloper. 
        '         e.g.        If the side waist point is positive 2 inches, then you move 
        '           the FWaist += 1" more and the BWaist -= 1" to add the additional amount to 
        '           the sloper. The bodice usually has a dart, but not the sloper, The sloper is 
        '           just a block pattern and not the same as the garment pattern equivalent.


        If udtShell.SideWaistPoint > 0 Then
            FWaist += udtShell.SideWaistPoint / 2
            BWaist -= udtShell.SideWaistPoint / 2
        ElseIf udtShell.SideWaistPoint < 0 Then
            FWaist += udtShell.SideWaistPoint / 2
            BWaist += Math.Abs(udtShell.SideWaistPoint / 2)
        End If


    End Sub

    ''' <summary>
    ''' This also sets FChest and BChest as a side effect. Slim fit is read from udtStyle.WaistFit,
    ''' not udtShell.
    ''' </summary>
    Friend Sub GetSloperHip(ByRef FHip As Double, ByRef BHip As Double)
        ' This sub is called by SheathSpecialSlopers and all options for SheathSloperFront, SheathSloperBack and PantsSloperFront and Back
        'PURPOSE: Find the hip width for the sloper front and back

        ' Sidehippoint is side hip as an option. It is controlled in Preferences with default value set to 0 (None). If an option is selected
        '   using the drop down menu, the value is reset and added to the standard hip measurement.
        'Calculate the hip for the sloper
        '
        'Adjust the Front and back waist points based on the side waist point movement near the dart to verify waist to hip relationship.

        FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4
        BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4

        'Sloper has a relative sidehippoint compared to the garment Pattern like the waistpoint
        'The adjustment for a positive or negative point takes place only once on the sloper. 
        '         e.g.        If the side hip point is positive 2 inches, then you move 
        '           the FHip += 1" more and the BHip -= 1" to add the additional amount to 
        '           the sloper (because the point is relative). 
        '

        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        'Adjust the Front and back hip chest points based on the side hip chest point movement.

        If udtStyle.WaistFit = 3 Then
            'Make FChest equal FHip for a tighter fit and allow FHip to be less or greater than the Front chest width
            If FHip > FChest Then
                FChest = FHip
                BChest = BHip
            ElseIf FChest > FHip Then
                FHip = FChest
                BHip = BChest
            Else
                FChest = FHip
                BChest = BHip
            End If
        Else
            'Add to the front or back armdepth the easement of the under bust length if the under bust is less than half
            ' the chest circumference
            'The chest is determined by proportion of the FBSplit measure in relation to the chest circumference.

            If gbFBSplit = True Then
                BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
                Dim ChestDifference As Double = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
                If ChestDifference < 0 Then ChestDifference = 0
                FChest += ChestDifference
            End If

        End If

        'Scoop front/back global setting changes
        If udtShell.SideArmPoint > 0 Then
            FChest += udtShell.SideArmPoint
            BChest -= udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            FChest += udtShell.SideArmPoint
            BChest += Math.Abs(udtShell.SideArmPoint)
        End If

        If udtShell.SideHipPoint > 0 Then
            FHip += udtShell.SideHipPoint
            BHip -= udtShell.SideHipPoint
        ElseIf udtShell.SideHipPoint < 0 Then
            FHip += udtShell.SideHipPoint
            BHip += Math.Abs(udtShell.SideHipPoint)
        End If

        'GBSplit is controlled in Preferences as an option as to whether or not to use FBSplit. If there are no darts on the
        'back of the garment, then FBSplit makes the back narrower by the amount of CP drop used and allows the back chest
        'to have easement over the shoulderblades. If the front and back of the garment has a yoke, then this back easement
        'is not needed nor wanted.

    End Sub

    ''' <summary>
    ''' Returns the front side waist at waist level, Y = 0, with X = -FWaist.
    ''' </summary>
    Friend Sub GetSloperFrontSideWaist(ByVal FChest As Double, ByVal FWaist As Double, ByVal FHip As Double,
                                       ByRef FSideWaist As Point2d)
        'PURPOSE: If waistfit is set to a normal fit, then the waistline is short by an inch and
        ' half from the front chest width used to find the sideseam 'This makes the sloper have the 
        ' standard three inch overage at the waist for a good fit. If the waist fit is set to 
        ' relaxed waist then FWaist + (Fhip - FWaist) / 2) (places the waistline 3 inches less than 
        ' the hip. If slim fit is selected the waist is 1 inch smaller than the front hip circumference.

        'SPECS: Determine skirt waist contour.
        'relaxed waist gather 2" narrowing at the waist min = (hip - waist ) / 2
        'slim      waist dart 1" narrowing at the waist min = (hip - waist ) / 2

        Select Case udtShell.WaistFit
            Case 1 ' Normal fit
                FSideWaist.X = -FWaist
            Case 2
                FSideWaist.X = -(FHip - 1.5)
            Case 3
                FSideWaist.X = -FChest 'This creates a 1 inch dart at the hipline for a slim fit.
        End Select

        FSideWaist.X = -FWaist
        FSideWaist.Y = 0
    End Sub

    ''' <summary>
    ''' Returns the back side waist at Y = 0, with X = -(gdBodyWidth - BWaist).
    ''' </summary>
    Friend Sub GetSloperBackSideWaist(ByVal BChest As Double, ByVal BWaist As Double, ByVal BHip As Double,
                                      ByRef BSideWaist As Point2d)
        'PURPOSE: If waistfit is set to a normal fit, then the waistline is short by an inch and
        ' half from the front chest width used to find the sideseam 'This makes the sloper have the 
        ' standard three inch overage at the waist for a good fit. If the waist fit is set to 
        ' relaxed waist then FWaist + (Fhip - FWaist) / 2) (places the waistline 3 inches less than 
        ' the hip. If slim fit is selected the waist is 1 inch smaller than the front hip circumference.


        Select Case udtShell.WaistFit
            Case 1 ' Normal fit
                BSideWaist.X = -(gdBodyWidth - BWaist)
            Case 2
                BSideWaist.X = -(gdBodyWidth - (BHip - 1.5))
            Case 3
                BSideWaist.X = -(gdBodyWidth - BChest) 'This creates a 1 inch back dart at the hipline for a slim fit.
        End Select

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
    End Sub

    Friend Sub SloperLeotardFront()
        'DESCRIPTION:Calculate sloper and create leotard front
        'whether leotard, tank leotard or scoop leotard.
        'Draws muslin and layer 4 leotard sloper front and calls SloperLeotardBack
        'Called by:      UpdatePreview, PreviewShell, DXFExport, PDFExport, PrintSheets

        'VARIABLES:

        '   Ff is the front width includes neckcir subtractor
        '   Chest is the front width for the full armhole
        '   Depth is the armhole depth
        '   FSlope is the slant measurement at the chest width and Cb
        '   FShHt is the height of NECKPT at the CF
        '   BustAdj is the CB measurement - bust points for the DRESS bust drop bust moves up with the dart
        '   SloperFNeckPt is found with the width and height and has armhole notches marked
        '   SloperBNeckPt is the back neck point relative to the front neck point
        '   SloperBShoulderPt is the back shoulder point based on the distance of the shoulderpt 
        '       from the neck point on the sloper sheath dress style is the Fronts shoulder length. 

        'Find the sloper pattern for the front bodice.
        '
        ' Use shoulder slope as the reference as well as the fabric width.
        ' The shoulder slope is the distance from the center front waist 
        ' to the end of the shoulder.
        ' This calculates the height from the waist to the shoulder end of the garment.
        ' That distance is the amount of the measured shoulder slope less
        ' the shoulder width, which is cut off, on the diagonal grain.
        ' Draw the front pattern
        Dim WaistDart As Double
        Try
            ' Example: FWidth 15 and NeckCir 14 give (15 - 4.456) / 2 - 0.625 = 4.647, rounded to
            ' 4.65.
            dSloperShlth = Math.Round(((udtMeas.FWidth - udtMeas.NeckCir / Math.PI) / 2 - 0.625), 2)

            ' Set the bodice color, width and line type before entering the calculations 
            ' add new therein new primitives into the database.
            gActiveCAD.SetLayer(-1, 195)
            gActiveCAD.SetColor(-1, colSloper)
            BustCupAdjustment(BustAdj)
            Ff = udtMeas.Cb + 1 + udtShell.FNeckPoint

            FSw = udtMeas.FWidth / 2
            Chest = FSw - 0.25 + udtShell.FChestWidth
            Depth = udtMeas.Cb / 2
            ' Unlike the sheath, ShoulderHeight is not added here.
            FShHt = Math.Sqrt(udtMeas.FSlope ^ 2 - FSw ^ 2)
            RiseA = Ff - FShHt 'ADJFSHLTH

            ' RiseB must not be negative, or the Sqrt below returns NaN.
            RiseB = dSloperShlth ^ 2 - RiseA ^ 2

            ' The neck X sits so that the neck-to-shoulder line is dSloperShlth long. Example:
            ' length 4.65 and rise 3 give a horizontal of sqrt(21.62 - 9) = 3.55.
            FShRise = FSw - Math.Sqrt(RiseB)


            ' Example: CrotchLength 26 gives Crotch 11.75 and fdelta 4.875.
            Crotch = udtMeas.CrotchLength / 2 - 1.25
            'The crotch at FShDart is shifted from the bottom crotchlength line going from the Tcp to the 
            ' bottom of the leotard 1/4" toward the back less the ODCB and 3/4" toward the front crotch more the ODCF.
            Dim fdelta = Crotch / 2 - 1
            'CrotchExt for the leotard is front and back
            Dim Pnt0 = udtShell.CrotchWidth / 2

            SloperFNeckPt.X = -FShRise
            SloperFNeckPt.Y = Ff + BustAdj * 2
            SloperFShoulderPt.X = -FSw
            SloperFShoulderPt.Y = FShHt + BustAdj * 2
            'Subtract ease
            Locate(SloperFNeckPt, SloperFShoulderPt, udtShell.NeckWidth, SloperFNeckPt)

            FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4
            FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
            FHip = (udtMeas.HipCir + udtShell.HipEase) / 4

            'Use these to Move the Side Locations for scoop front/back gsetting changes
            FChest += udtShell.SideArmPoint
            FHip += udtShell.SideHipPoint

            GetSloperFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            'Find hip as the fold from the underam point to the waistline

            FSideHip.X = -FHip
            FSideHip.Y = -udtShell.HipDepth

            'Cut the front pattern and then the back pattern must be cut
            FArmDepth.X = -FChest
            ' Here ArmDrop is subtracted from the depth directly.
            FArmDepth.Y = Depth - udtShell.ArmDrop + BustAdj * 2


            'Find the dart position on the waist. 
            'This point is not the final point or dart end and dart length.
            WaistLeftDart.X = FUDartPoint.X - WaistDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + WaistDart / 2
            WaistRightDart.Y = 0

            UarmMid.X = SloperFShoulderPt.X + 0.125
            UarmMid.Y = SloperFShoulderPt.Y - 0.75

            'Find midpoint of LAM  FChestWidth & FChestLevel
            ArmscyeTop.X = UarmMid.X + 0.25 - udtShell.FChestWidth
            ArmscyeTop.Y = (SloperFShoulderPt.Y - (SloperFShoulderPt.Y - FArmDepth.Y) / 2) + udtShell.FChestLevel
            'subtract 3/8 because assume extension of curve by 1/4" results in adding that amount to the top of arm curve (UArmMid).
            'Otherwise, the middle arm curve forces the armhole up 1/4" because of the second Locate().

            'Find midpoint of LAM
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Create the front bodice
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Create a new FArmDepth with the amount added to the neck for the NECKDART
            ' This is the front armdepth with the sloper depth and a 1/4" extension
            CfAtNeck = udtMeas.Cf - udtShell.FNeckDepth + BustAdj * 2

            'Draw the front pattern
            'front centerline
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = CfAtNeck
            AddLineBP(dpP0, dpP1)

            'Front Bust Dartline
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            AddLineBP(dpP0, FArmDepth)

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)

            ' Find the neck and shoulderpoint with and endpoint radius 
            ' and bulge at the start point center
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            dpP1.X = -0.25
            dpP1.Y = CfAtNeck
            AddArcBP(dpP0, dpP1, SloperFNeckPt)
            'LINE shoulder with shldLength
            AddLineBP(SloperFNeckPt, SloperFShoulderPt)
            SloperFShLth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)

            AddArcBP(SloperFShoulderPt, UarmMid, ArmscyeTop)
            gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot

            'Draw the front side
            'Add a 1/4" to the side seam length because of the locate when 
            ' adjusting the waistline
            AddLineBP(FArmDepth, FSideWaist)

            dSloperFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)


            dpP1.X = -FHip
            dpP1.Y = -(fdelta - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(fdelta - 0.125)
            AddArcBP(FSideWaist, dpP1, dpP2)
            dpP0.X = -FHip
            dpP0.Y = -(fdelta - 0.125)
            dpP1.X = -(FHip - 0.25)
            dpP1.Y = dpP0.Y
            dpP2.X = -Pnt0
            dpP2.Y = -Crotch
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -Crotch
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = -Crotch
            dpP1.X = -Pnt0
            dpP1.Y = -Crotch
            AddLineBP(dpP0, dpP1)

            ' Called last because the back places BArmDepth from this front's
            ' dSloperFSideseamLength.
            SloperLeotardBack()

        Catch ex As Exception
            Dim ErrorString As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)
        End Try
    End Sub

    Friend Sub SloperLeotardBack()
        'DESCRIPTION: Called by SloperLeotardFront to draw the leotard back sloper
        ' Create the back bodice for the gArmentStyles:  
        ' Used for Leotard, Tank Leotard and Scoop Leotard
        'VARIABLES: see Called by script

        gActiveCAD.SetLayer(-1, 196)
        gActiveCAD.SetColor(-1, colSloper)

        BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        'Use these to move the side locations for scoop front/back gsetting changes.
        If udtShell.SideArmPoint > 0 Then
            BChest -= udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            BChest += Math.Abs(udtShell.SideArmPoint)
        End If

        If udtShell.SideHipPoint > 0 Then
            BHip -= udtShell.SideHipPoint
        ElseIf udtShell.SideHipPoint < 0 Then
            BHip += Math.Abs(udtShell.SideHipPoint)
        End If

        Cb = udtMeas.Cb
        Fb = Cb + 1 + udtShell.BNeckPoint ' Fb is Cb for the sheath sloper 
        Bsw = udtMeas.BWidth / 2
        Neck = (((udtMeas.NeckCir + 2) / 2) - 1) / 2 ' Front and back round is 6"
        ' Unlike the front, the back shoulder height carries no BustAdj.
        BShHt = Math.Sqrt(udtMeas.BSlope ^ 2 - Bsw ^ 2)

        Depth = udtMeas.Cb / 2
        Crotch = udtMeas.CrotchLength / 2 - 1.25
        Dim fdelta = Crotch / 2 - 1
        ' This half width matches the front Pnt0 only when udtSetting and udtShell hold the same
        ' crotch width.
        Dim CrotchWidth = udtSetting.CrotchWidth / 2

        SloperBNeckPt.X = -(gdSloperBodyWidth - Neck)
        SloperBNeckPt.Y = Fb
        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)
        SloperBShoulderPt.Y = BShHt

        'Subtract ease
        Locate(SloperBNeckPt, SloperBShoulderPt, udtShell.NeckWidth, SloperBNeckPt)

        GetSloperBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' use the front sideseam to locate the back armdepth
        Locate(BSideWaist, BArmDepth, dSloperFSideseamLength, BArmDepth)

        BSideHip.X = -(gdSloperBodyWidth - BHip)
        BSideHip.Y = -udtShell.HipDepth

        ' Set the back center bottom point and neck and shoulder points
        CbNeckPt.X = -gdSloperBodyWidth
        CbNeckPt.Y = Cb - udtShell.BNeckDepth


        'Find the back neck and shoulder
        'This assumes the neck circumference has been adjusted 
        ' to be 1" short of half the body circumference 
        UarmMid.X = SloperBShoulderPt.X - 0.125
        UarmMid.Y = SloperBShoulderPt.Y - 0.75

        ' Find midpoint of LAM BChestWidth & BChestLevel
        ArmscyeTop.X = UarmMid.X - 0.25 + udtShell.BChestWidth
        ArmscyeTop.Y = SloperBShoulderPt.Y - (SloperBShoulderPt.Y - BArmDepth.Y) / 2 + udtShell.BChestLevel
        ' No easement because it's leotard on the back and the front of the shoulder is 
        ' 1 inch short of half the back width.

        ' Find midpoint of LAM
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        ' Draw the back pattern
        'Draw the back center
        dpP0.X = -(gdSloperBodyWidth - 1)
        dpP0.Y = 0
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = CbNeckPt.Y
        AddLineBP(dpP0, dpP1)

        'Draw back depthline
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = BArmDepth.Y
        AddLineBP(dpP0, BArmDepth)

        'Draw back waistline     
        dpP0.X = -(gdSloperBodyWidth - 1)
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)

        'Find the neck and shoulderpoint with and endpoint radius 
        ' and bulge at the start point center
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = CbNeckPt.Y
        dpP1.X = -(gdSloperBodyWidth - 0.5) + udtShell.BNeckWidth
        dpP1.Y = CbNeckPt.Y + udtShell.BNeckHeight
        AddLineBP(dpP0, dpP1)
        'Find the neckpoint 
        dpP0.X = -(gdSloperBodyWidth - 0.5) + udtShell.BNeckWidth
        dpP0.Y = CbNeckPt.Y + udtShell.BNeckHeight
        dpP1.X = -(gdSloperBodyWidth - 0.75) + udtShell.BNeckWidth
        dpP1.Y = CbNeckPt.Y + udtShell.BNeckHeight
        AddArcBP(dpP0, dpP1, SloperBNeckPt)
        AddLineBP(SloperBNeckPt, SloperBShoulderPt)
        AddArcBP(SloperBShoulderPt, UarmMid, ArmscyeTop)
        gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot

        ' Add the back side seam
        AddLineBP(BArmDepth, BSideWaist)

        'Draw back to underarm and Leotard hip
        dpP1.X = -(gdSloperBodyWidth - BHip)
        dpP1.Y = -(fdelta - 0.5)
        dpP2.X = -(gdSloperBodyWidth - BHip)
        dpP2.Y = -(fdelta - 0.125)
        AddArcBP(BSideWaist, dpP1, dpP2)
        'Draw leotard hip
        dpP0.X = -(gdSloperBodyWidth - BHip)
        dpP0.Y = -(fdelta - 0.125)
        dpP1.X = -(gdSloperBodyWidth - (BHip - 1.75))
        dpP1.Y = -(fdelta + 2.25)
        dpP2.X = -(gdSloperBodyWidth - (BHip - 2.75))
        dpP2.Y = -(fdelta + 2.75)
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(gdSloperBodyWidth - (BHip - 2.75))
        dpP0.Y = -(fdelta + 2.75)
        dpP1.X = -(gdSloperBodyWidth - CrotchWidth - 0.25)
        dpP1.Y = -(Crotch - 0.5)
        dpP2.X = -(gdSloperBodyWidth - CrotchWidth)
        dpP2.Y = -(Crotch - 0.25)
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth - CrotchWidth)
        dpP0.Y = -Crotch
        dpP1.X = -(gdBodyWidth - CrotchWidth)
        dpP1.Y = -(Crotch - 0.25)

        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdSloperBodyWidth - 1)
        dpP0.Y = 0
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = -Crotch
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdSloperBodyWidth - CrotchWidth)
        dpP0.Y = -Crotch
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = -Crotch
        AddLineBP(dpP0, dpP1)

        ' The piece is moved to gdSloperXOffset on layer 196.
        dpP0.X = gdSloperXOffset
        dpP0.Y = 0
        SeparatePieces(196, dpP0)

    End Sub


End Module
