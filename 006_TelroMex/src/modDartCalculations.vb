Option Strict Off
Option Explicit On

''' <summary>
''' Shared drafting state for the dart routines, in inches. The Private fields below are scratch
''' values that many routines overwrite in turn, so a value is only good until the next routine
''' that assigns the same field runs. Where a parameter or local has the same name as a field,
''' the parameter or local is the one used inside that routine.
''' </summary>
Module modDartCalculations
    'Bodice armhole dart program
    'Written for French Sleeve bodice
    'Revised February 27, 1996 to change dart setting
    'Revised March 7, 1996 to adjust back waist, leave front width
    'Revised March 19, 1996 to move all variables to structures
    'Revised April 3 to make angle calculations smooth out dart alignment
    'Modified 6/4/96 to include knit sheath front
    'Modified 7/2/96 to place waistline darts at each level
    'Modified 7/8/96 to convert all darts to English
    Private BWDart As Double
    Private lReturnVal As Long
    Private Distance As Double
    Private WaistLeftDart As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d
    Private dTempAngle As Double
    Private BShHt As Double
    Private BladeLevel As Double
    Private BladeLevel2 As Double
    Private Blade As Double
    Private Neck As Double
    Private Bsw As Double
    Private FArmDepth As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private BChest As Double
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private FChest As Double
    Private Chest As Double
    Private Cwd As Double
    Private Ff As Double
    Private FSw As Double
    Private Depth As Double
    Private FWaist As Double
    Private BWaist As Double
    Private DartLength As Double
    Private FSideWaist As modStructures.Point2d
    Private FWaistToSide As Double
    Private DartPoint As modStructures.Point2d
    Private BWaistDart As Double
    Private ChestDiff As Double
    Private BodyWidth As Double
    Private dAngle As Double
    Private MidShlth As modStructures.Point2d
    Private LegLength As Double
    Private BShLth As Double
    Private Cb As Double
    Private Fb As Double
    Private NewBShldArm As modStructures.Point2d
    Private BShldArm As modStructures.Point2d
    Private BShldNeck As modStructures.Point2d
    Private FShHt As Double
    Private RiseA As Double
    Private RiseB As Double
    Private FShRise As Double
    Private HemAllowance As Double
    Private BustPt As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private FinLength As Double
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private SideTopLength As Double 'Length between UFront mark and beginning of front side dart
    Private SideBottomLength As Double 'Length between beginning of front side dart and front side waist
    Private BustAdj As Double

    ''' <summary>
    ''' This sets the empire front waist dart legs a full dart width apart around the upper dart
    ''' point, then stores them with the side waist in the gd globals. Inside this routine,
    ''' FWaist and FHip are the parameters, not the module fields.
    ''' </summary>
    Friend Sub CalcEmpireFrontDarts(ByVal SideBottom As modStructures.Point2d, ByVal FUDartPoint As modStructures.Point2d, ByVal FrontFinLength As Double, ByVal FWaist As Double, ByVal FHip As Double, ByVal FSideWaist As modStructures.Point2d)
        'This routine generates the points necessary to create a side-empire
        'front dart layout.  The side empire line from the waist to beginning of the
        'fitted  bodice above is used to locate the dart when drawing the finished layout
        FWDart = GetFrontDartWidth(FWaist, FHip)
        ' With no dart width, both legs collapse onto the dart point's X and keep their
        ' earlier Y until the lines below set it.
        If FWDart > 0 Then
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            ' For ULength 2 or 3, each leg is placed FrontFinLength from the upper dart point,
            ' following the direction of the leg.
            If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = FUDartPoint.X
            WaistRightDart.X = FUDartPoint.X
        End If

        ' Every leg and the side waist end on the finished-length line, whichever branch ran.
        FSideWaist.Y = FrontFinLength
        WaistRightDart.Y = FrontFinLength
        WaistLeftDart.Y = FrontFinLength

        ' Body side 1 mirrors X about the centre front. Any other value leaves the gd globals
        ' unchanged.
        Select Case giFBodySide
            Case 0
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
                gdpEmpireFRDart.X = WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y
                gdpEmpireFLDart.X = WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
            Case 1
                gdpFSideWaist.X = -FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
                gdpEmpireFRDart.X = -WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y
                gdpEmpireFLDart.X = -WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
        End Select
    End Sub

    ''' <summary>
    ''' This is the back counterpart of CalcEmpireFrontDarts. BWDart is local here, so the
    ''' module field of that name is untouched. The back points are stored unmirrored whatever
    ''' giFBodySide is.
    ''' </summary>
    Friend Sub CalcEmpireBackDarts(ByVal BArmDepth As modStructures.Point2d, ByVal BUDartPoint As modStructures.Point2d, ByVal BackFinLength As Double, ByVal BWaist As Double, ByVal BHip As Double, ByVal BSideWaist As modStructures.Point2d)
        'This routine generates the points necessary to create a side-empire
        'back dart layout.  The side empire line from the waist to beginning of the
        'fitted  bodice above is used to locate the dart when drawing the finished layout
        Dim BWDart As Double

        BWDart = GetBackDartWidth(BWaist, BHip)
        If BWDart > 0 Then
            WaistLeftDart.X = BUDartPoint.X - BWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = BUDartPoint.X + BWDart / 2
            WaistRightDart.Y = 0
            If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = BUDartPoint.X
            WaistRightDart.X = BUDartPoint.X
        End If

        BSideWaist.Y = BackFinLength
        WaistRightDart.Y = BackFinLength
        WaistLeftDart.Y = BackFinLength

        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        gdpEmpireBRDart.X = WaistRightDart.X
        gdpEmpireBRDart.Y = WaistRightDart.Y
        gdpEmpireBLDart.X = WaistLeftDart.X
        gdpEmpireBLDart.Y = WaistLeftDart.Y
    End Sub

    ''' <summary>
    ''' Cup is an Integer, so ChestCir - (UnderBust + 4) is rounded when it is stored.
    ''' Differences of -1 to 2 add nothing. Larger cups add 3/16" per step above 2. Differences
    ''' below -1 fall to Case Else and give a negative value. For example, UnderBust 30 and
    ''' ChestCir 38 give Cup 4 and BustAdj 0.375. Cup 5 gives 0.5625.
    ''' </summary>
    Friend Sub BustCupAdjustment(ByRef BustAdj As Double)
        'Calculates the amount to be added to the side-bust dart length for a given bust cup size
        'July 29, 1998
        Dim BandSize As Double
        Dim Cup As Integer

        BandSize = udtMeas.UnderBust + 4
        Cup = udtMeas.ChestCir - BandSize

        Select Case Cup
            Case -1
                BustAdj = 0
            Case 0
                BustAdj = 0
            Case 1
                BustAdj = 0
            Case 2       '32B
                BustAdj = 0
            Case Else
                BustAdj = (Cup - 2) * 0.375 / 2
        End Select
        ' Only adjustments over 3/8" are halved, and only when FDarts is 0. For example,
        ' 0.5625 becomes 0.28125, while 0.375 stays as it is.
        If BustAdj > 0.375 Then
            If udtStyle.FDarts = 0 Then
                BustAdj = BustAdj / 2
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the same cup table as BustCupAdjustment but without the halving, so sloper and
    ''' jacket values can differ for large cups.
    ''' </summary>
    Friend Sub SloperBustCupAdjustment(ByRef BustAdj As Double)
        'Calculates the amount to be added to the side-bust dart length for a given bust cup size for the slopers
        'Called from systems write.  No halving for 2 dart jackets.
        'any changes made here also have to be made in CalcBodyPoints in the computations for the systems6.0
        'March 9, 2012.
        Dim BandSize As Double
        Dim Cup As Integer

        BandSize = udtMeas.UnderBust + 4
        Cup = udtMeas.ChestCir - BandSize

        Select Case Cup
            Case -1
                BustAdj = 0
            Case 0
                BustAdj = 0
            Case 1
                BustAdj = 0
            Case 2       '32B
                BustAdj = 0
            Case Else
                BustAdj = (Cup - 2) * 0.375 / 2
        End Select

    End Sub

    Friend Sub CalcWaistDartAngle(ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistDartAngle As Double)
        'Calculates the angle between the waist darts.
        'Requires the waist dart points, the chest, waist, and back width, which provides
        'the angle between the front and back darts.

        Dim Chest As Double
        Dim Waist As Double
        Dim DartDistance As Double
        Dim dpDartPt As modStructures.Point2d

        Chest = udtMeas.ChestCir + udtSetting.ChestEase
        Waist = udtMeas.WaistCir + udtSetting.WaistEase
        ' The waist is kept at least 6" below the eased chest so a dart angle always exists.
        ' For example, Chest 38 and Waist 34 gives Waist = 32.
        If Waist > Chest - 6 Then
            Waist = Chest - 6
        End If
        ' CalcWaistDartAngle assigns the module fields Ff, Depth, BodyWidth, BChest,
        ' ChestDiff, FChest, BWaist, FWaist, Cwd, BWaistDart, FSideWaist, FWaistToSide, P0 and
        ' DartLength. Anything a caller stored in those fields before calling it is replaced,
        ' so callers must take values derived from them first.
        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cb / 2
        BodyWidth = udtMeas.ChestCir / 2        ' Center to side-seam length at Chest
        BChest = (udtMeas.UnderBust + 4) / 4    ' Back 1/4 chest width
        ' The front quarter takes the whole excess of the chest quarter over the
        ' underbust-based back quarter. For example, Chest 38 and UnderBust 30 give BChest
        ' 8.5, ChestDiff 1 and FChest 10.5.
        ChestDiff = (Chest / 4) - BChest     ' Difference between measured 1/4 chest and back width
        FChest = (Chest / 4) + ChestDiff    ' Front 1/4 chest adjusted for ChestDiff

        ' The back and front quarters differ by 3/4" and their sum stays at half the waist.
        ' For example, Waist 32 gives 7.625 and 8.375.
        BWaist = (Waist / 4) - 0.375            ' 1/4 waist less 3/8"
        FWaist = (Waist / 4) + 0.375            ' 1/4 waist plus 3/8"
        Cwd = udtMeas.BraBustPt  ' Containment dart width for Bra is 1/4"
        dpDartPt.X = -udtSetting.DartPtHorz
        dpDartPt.Y = (udtMeas.Cf + 2.75) - udtSetting.DartPtVert
        If Cwd >= udtMeas.BustPoint Then
            Cwd = udtMeas.BustPoint - 0.125
        End If

        BWaistDart = GetBackDartWidth(BWaist, BHip)

        ' Depth is Cb / 2, so DartDistance is always 1 and FSideWaist.Y is always 0.625.
        DartDistance = Depth + 1 - udtMeas.Cb / 2
        FSideWaist.X = -(BodyWidth - BWaist - BWaistDart)
        FSideWaist.Y = DartDistance - 0.375
        FWaistToSide = FWaist - Cwd
        WaistRightDart.X = -Cwd
        WaistRightDart.Y = 0
        DartLength = LINELENGTH(dpDartPt, WaistRightDart)
        ' P0 is FWaistToSide along the waistline from the right dart leg toward the side
        ' waist. The left leg is then set at the same distance from the dart point as the
        ' right leg, so both legs have equal length.
        Locate(FSideWaist, WaistRightDart, FWaistToSide, P0) 'P0 is the FWaistToSide point
        Locate(dpDartPt, P0, DartLength, WaistLeftDart)
        WaistDartAngle = CalcAngle(dpDartPt, WaistLeftDart, WaistRightDart)
    End Sub

    ''' <summary>
    ''' This splits the back shoulder excess over the front into a dart centred a set offset
    ''' past the shoulder midpoint.
    ''' </summary>
    Friend Sub CalcBackShoulderDarts()
        'This sub initializes the back shoulder darts.
        'This is done to account for the changes of the shoulder line in the back
        'off 3/4" per intervening darts

        LegLength = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        ' The dart centre sits ShoulderDartPos past half the shoulder. For example, a 5"
        ' shoulder with a 0.25 offset gives 2.75 from the neck point.
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(gdpBNeckPt, gdpBShldPt, LegLength, MidShlth)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt) ' Back shoulder length
        gdBShldDiff = BShLth - gdFShLth

        ' BDarts 5 and 8 take no shoulder excess when ShoulderLength is set. Otherwise the
        ' excess is at least 1/4", so each leg sits at least 1/8" from the centre.
        Select Case udtStyle.BDarts
            Case 5, 8 '3 or 6 rows of shoulder darts
                If udtSetting.ShoulderLength = 0 Then
                    If gdBShldDiff < 0.25 Then
                        gdBShldDiff = 0.25
                    End If
                Else
                    gdBShldDiff = 0
                End If
            Case Else
                If gdBShldDiff < 0.25 Then
                    gdBShldDiff = 0.25
                End If
        End Select
        ' The flag is set just before the test, so the dart block below always runs.
        gbBackShoulderDart = True

        If gbBackShoulderDart = True Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            ' Each leg sits half the excess from the dart centre, one toward the neck and one
            ' toward the shoulder point.
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)   'Find  left shoulder dart leg after miss-match deduction
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt) ' LegLength is radius of shoulder arc
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)   'Find  right shoulder dart leg
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt) 'LegLength is shoulder length
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
        End If
    End Sub

    ''' <summary>
    ''' Cb is passed ByVal, so reducing it by BNeckDepth affects only the neck-height point
    ''' computed below.
    ''' </summary>
    Friend Sub CalcBackNecklineDarts(ByRef DartPoint As modStructures.Point2d, ByVal Cb As Double, ByRef BShoulderNeck As modStructures.Point2d)
        'This sub initializes the back neckline darts if the style is backless and the
        'client wants no vertical back darts, and shoulder lines of front and back don't match.
        'This is done to account for the changes of the shoulder line in the back
        'off 3/4" per intervening darts
        'Only centers the shoulder lines

        Cb = Cb - udtSetting.BNeckDepth


        LocateMid(gdpBNeckPt, gdpBShldPt, MidShlth)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt) ' Back shoulder length
        gdBShldDiff = BShLth - gdFShLth
        ' The excess is at least 1/4" on this path too, with exactly 0.25 falling into the
        ' else branch. The dart block therefore runs for every input.
        If gdBShldDiff > 0.25 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 0.25
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = False Then
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)   'Find  left shoulder dart leg after miss-match deduction
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt) ' LegLength is radius of shoulder arc
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)   'Find  right shoulder dart leg
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, -dAngle, BShoulderNeck)

            ' The neck curve points are 1/2" and 3/4" inside the body width at the lowered
            ' back-neck height. The left leg is placed midway on that arc.
            dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
            dpP0.Y = Cb + udtSetting.BNeckHeight
            dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
            dpP1.Y = dpP0.Y
            LocateMidArc(dpP0, dpP1, gdpBNeckPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
            LocateMid(gdpLeftBackDt, gdpRightBackDt, P0)
            Locate(P0, DartPoint, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)   'Find  base of shoulder dart
        End If
    End Sub

    ''' <summary>
    ''' This menswear routine uses one quarter for both chest and hip, taken from whichever is
    ''' larger, so the side seam runs straight. For example, a chest quarter of 11 and a hip
    ''' quarter of 10.5 both become 11.
    ''' </summary>
    Friend Sub GetMenChest(ByRef FChest As Double, ByRef BChest As Double)
        'Menswear chest code
        'Rewritten April 1, 1996 to allow for FChest > Bway
        'Modified April 1, 2014 to allow side chest, hip, waist point

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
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
        ' SideArmPoint moves width from the back to the front, or the reverse when negative.
        ' FChest + BChest keeps its sum. For example, 0.25 turns 11/11 into 11.25/10.75. There
        ' is no side-hip shift here.
        If udtSetting.SideArmPoint > 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest += Math.Abs(udtSetting.SideArmPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    ''' <summary>
    ''' The results go to both the ByRef arguments and the gd chest and hip globals. GetHip
    ''' computes the same four values, so whichever of the two runs last sets the globals.
    ''' </summary>
    Friend Sub GetChest(ByRef FChest As Double, ByRef BChest As Double)
        'This sub gets the front and back chest widths
        'NOTE: This code replaces the former code in CalcSheathBackSideseam
        'and CalcPinwaleBackSideseam which is no longer called.

        '5/6/2011 - For Sloper, FChest and BChest must be globally saved or be the same throughout.
        'If this is not done, garments with tuck darts will not be matched on the side seams when the dart
        'is open.
        'Modified 08/01/2011 for Mermaid chest width to include one-third of the difference between chest and
        'hip code.  Else, Front chest larger than Front hip
        Dim ChestDiff As Double

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

        ' A wide-hip fit (WaistFit 3) equalises chest and hip to the larger quarter. Any other
        ' fit takes the back chest from the underbust.
        If udtStyle.WaistFit = 3 Then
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
        Else   'This is the mermaid/slim look
            ' For example, UnderBust 30, ChestCir 36 and ease 2 give BChest 9 and ChestDiff
            ' 0.5, so FChest goes up by 0.5. A negative difference adds nothing.
            BChest = (udtMeas.UnderBust + 4 + udtSetting.ChestEase) / 4
            ChestDiff = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest
            If ChestDiff < 0 Then
                ChestDiff = 0
            End If
            FChest = FChest + ChestDiff

        End If

        If udtSetting.SideArmPoint > 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest += Math.Abs(udtSetting.SideArmPoint)
        End If

        ' The side hip shift moves the full amount, just as the arm shift does. The waist
        ' shift in GetWaist moves only half.
        If udtSetting.SideHipPoint > 0 Then
            FHip += udtSetting.SideHipPoint
            BHip -= udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0 Then
            FHip += udtSetting.SideHipPoint
            BHip += Math.Abs(udtSetting.SideHipPoint)

        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    ''' <summary>
    ''' The front and back waists start as equal eased quarters. gdFrontWaist and gdBackWaist
    ''' are the values that downstream code takes.
    ''' </summary>
    Friend Sub GetWaist(ByRef FWaist As Double, ByRef BWaist As Double)
        'This sub gets the front and back waist and side waist widths
        'November 16, 2012

        FWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
        BWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction

        ' Half of SideWaistPoint moves from the back to the front, keeping the sum. For
        ' example, 0.5 turns 8/8 into 8.25/7.75.
        If udtSetting.SideWaistPoint > 0 Then
            FWaist = FWaist + udtSetting.SideWaistPoint / 2
            BWaist = BWaist - udtSetting.SideWaistPoint / 2
        ElseIf udtSetting.SideWaistPoint < 0 Then
            FWaist = FWaist + udtSetting.SideWaistPoint / 2
            BWaist = BWaist + Math.Abs(udtSetting.SideWaistPoint / 2)
        End If

        Select Case udtStyle.WaistFit
            Case 3 'Wide Hip
                ' A wide-hip fit calls GetChest and GetHip. These rewrite the module chest and
                ' hip fields and the gd chest and hip globals, and the dart widths use the hip
                ' values they leave.
                GetChest(FChest, BChest)
                GetHip(FHip, BHip)
                FWDart = GetFrontDartWidth(FWaist, FHip)
                BWDart = GetBackDartWidth(BWaist, BHip)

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
                ' For a wide hip, the stored waists are the straight chest and hip width less
                ' one waist dart. The shifted FWaist and BWaist only feed the dart widths.
                gdFrontWaist = FChest - FWDart
                gdBackWaist = BChest - BWDart
            Case Else
                gdFrontWaist = FWaist
                gdBackWaist = BWaist
        End Select
    End Sub

    ''' <summary>
    ''' Like GetChest, but it always rewrites all four module fields and the gd chest and hip
    ''' globals, whatever argument slots are passed.
    ''' </summary>
    Friend Sub GetHip(ByRef FHip As Double, ByRef BHip As Double)
        'This sub gets the front and back chest widths
        'NOTE: This code replaces the former code in CalcSheathBackSideseam
        'and CalcPinwaleBackSideseam which is no longer called.

        '5/6/2011 - For Sloper, FChest and BChest must be globally saved or be the same throughout.
        'If this is not done, garments with tuck darts will not be matched on the side seams when the dart
        'is open.
        'Modified 08/01/2011 for Mermaid chest width to include one-third of the difference between chest and
        'hip code.  Else, Front chest larger than Front hip
        Dim ChestDiff As Double

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

        If udtStyle.WaistFit = 3 Then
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
        Else    'This is the mermaid/slim look
            BChest = (udtMeas.UnderBust + 4 + udtSetting.ChestEase) / 4
            ChestDiff = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest
            If ChestDiff < 0 Then
                ChestDiff = 0
            End If
            FChest = FChest + ChestDiff
        End If

        ' An empty first branch leaves the widths alone when the shift is zero.
        If udtSetting.SideArmPoint = 0 Then
        ElseIf udtSetting.SideArmPoint > 0 Then
            FChest += udtSetting.SideArmPoint
            BChest -= udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest += udtSetting.SideArmPoint
            BChest += Math.Abs(udtSetting.SideArmPoint)
        End If


        If udtSetting.SideHipPoint = 0 Then
        ElseIf udtSetting.SideHipPoint > 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip

    End Sub

    ''' <summary>
    ''' This returns the length from the adjusted back arm depth to a hip point 1.5" inside the
    ''' back hip quarter, on the Y 0 line.
    ''' </summary>
    Friend Function CalcSheathBackSideseam() As Double
        'This sub is the same as the Pinwale back sideseam routine, except that
        'only the results of Sub 1 are returned, LR, as a Red distance.
        'Written 1/3/01

        Dim ChestDiff As Double
        Dim BustWidth As Double
        Dim WaistDartWidth As Double
        Dim BelowWaistDartWidth As Double
        Dim ChestEase As Double

        Depth = udtMeas.Cb / 2
        BChest = (udtMeas.UnderBust + 4 + ChestEase) / 4
        ChestDiff = (udtMeas.ChestCir + ChestEase) / 4 - BChest
        If ChestDiff < 0 Then
            ChestDiff = 0
        End If
        FChest = ((udtMeas.ChestCir + ChestEase) / 4) + ChestDiff

        FWaist = (udtMeas.WaistCir + WaistDartWidth) / 4 + 0.375
        BWaist = (udtMeas.WaistCir + WaistDartWidth) / 4 - 0.375
        FHip = (udtMeas.HipCir + BelowWaistDartWidth) / 4 + 0.5
        BHip = (udtMeas.HipCir + BelowWaistDartWidth) / 4 - 0.5

        BustWidth = (udtMeas.ChestCir + ChestEase) / 2


        ' With Depth = Cb / 2, this reduces to Cb + 0.375, and Fb lies 1" above that.
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1
        ' Bsw is half the back width, and the blade line is 1/2" inside it.
        Bsw = udtMeas.BWidth / 2
        Blade = Bsw - 0.5
        ' Half the neck plus 1, less 1, halved. For example, NeckCir 14 gives 3.25.
        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2
        ' Pythagoras with the back slope as the hypotenuse and half the back width as one
        ' side. For example, slope 10 and BWidth 12 give 8. A slope shorter than half the back
        ' width gives NaN.
        BShHt = Math.Sqrt((gdBSlope ^ 2) - ((udtMeas.BWidth / 2) ^ 2))
        BladeLevel = BShHt - 3.5
        ' This is 30% of the way from Depth up to the shoulder height. For example, BShHt 18
        ' and Depth 8 give 11.
        BladeLevel2 = BShHt - (BShHt - Depth) * 0.7
        BShldNeck.X = BustWidth - (Neck - 0.25)
        BShldNeck.Y = Fb
        BShldArm.X = BustWidth - Bsw
        BShldArm.Y = BShHt
        FSideWaist.X = -(BustWidth - BWaistDart - BWaist)
        FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2
        FArmDepth.X = -(BustWidth - BChest)
        FArmDepth.Y = Depth

        gdpBShldPt.X = -(BustWidth - Bsw)
        gdpBShldPt.Y = BShHt

        ' Define P1 as 3/8" from sideseam at armscye
        LegLength = LINELENGTH(FArmDepth, FSideWaist)
        LinePt(FSideWaist, FArmDepth, LegLength, gdRAngle, P1)

        ' Define angle as Angle A
        dpP0.X = -(BustWidth - (BHip - 1.5))
        dpP0.Y = 0
        dpP1.X = -(BustWidth)
        dpP1.Y = 0
        FindInt(dpP0, dpP1, P1, FSideWaist, P0)
        ' When the intersection falls outside the centre line, P1 is raised by 0.1 and the
        ' intersection is tried once more. There is no further retry.
        If (P0.X < dpP1.X) Then
            P1.Y = P1.Y + 0.1
            FindInt(dpP0, dpP1, P1, FSideWaist, P0)
        End If

        ' Define angle as Angle A
        dpP0.X = -(BustWidth - Blade)
        dpP0.Y = (BladeLevel2 - udtSetting.Armdrop)
        dAngle = CalcAngle(dpP0, FSideWaist, P0)    ' dpP0 = P0 so it's on top
        ' Angle B = 1/2 * Angle A
        dAngle = dAngle / 2

        'CALC LOWER SIDESEAM LENGTH
        'Solve triangle; P0,dpP0 are known.  Find P1. P0,P1 = 3/8"
        dpP0.X = -(BustWidth - Blade)
        dpP0.Y = (BladeLevel2 - udtSetting.Armdrop)
        LegLength = LINELENGTH(dpP0, FArmDepth)
        ' The arm depth is only turned by half the side angle when the hip point lies to the
        ' left of it.
        If -(BustWidth - (BHip - 1.5)) < FArmDepth.X Then
            LinePt(dpP0, FArmDepth, LegLength, -dAngle, FArmDepth) '-Angle B rotate clockwise
        End If
        dpP0.X = -(BustWidth - (BHip - 1.5))
        dpP0.Y = 0
        CalcSheathBackSideseam = LINELENGTH(FArmDepth, dpP0)
    End Function

    Friend Sub CalcBodiceSideBustDart(ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef SideTop As modStructures.Point2d, ByRef SideBottom As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FArmDepth As modStructures.Point2d, ByRef SideDartCenter As modStructures.Point2d, ByRef SideDartPt As modStructures.Point2d, ByRef WaistDartCenter As modStructures.Point2d, ByRef WaistDartPt As modStructures.Point2d)
        'Modified slightly Nov 15, 2011 to correctly handle the full tuck layout
        'Modified Dec 15 2011 to handle t-love fronts
        'Subroutine handles front side dart placement on bodice and skirt patterns
        'Modified March 7, 1996 as part of the conversion from metric to inches
        ' Modified April 1, 1996 to allow for FChest to be different size than FWaist
        'Revised July 8, 1996 to output dart points
        Dim DartAngle As Double
        Dim FrontWaist As Double
        Dim OverrideAngle As Double
        Dim dpDartPt As modStructures.Point2d

        ' BustAdj is applied at three scales below. The dart point moves up by BustAdj.
        ' SideTop and the armhole reference move up by 2 × BustAdj. Both side dart legs grow
        ' by BustAdj / 2. For example, 0.375 gives 0.375, 0.75 and 0.1875.
        BustCupAdjustment(BustAdj) ' Calculate the total amount to be added to the side-bust dart length
        FSw = (udtMeas.FWidth / 2)
        Chest = FSw - 0.25 + udtSetting.FChestWidth
        Depth = udtMeas.Cb / 2
        GetChest(FChest, BChest)
        GetWaist(FrontWaist, BWaist)

        Cwd = udtMeas.BraBustPt  ' Containment dart width for Bra is 1/4"
        dpDartPt.X = -udtSetting.DartPtHorz
        dpDartPt.Y = (udtMeas.Cf + 2.75) - udtSetting.DartPtVert + BustAdj
        ' This value is negated to a positive X just below, and LocatePtArc then replaces
        ' FSideWaist, so only its Y of 1 (Depth + 1 - Cb / 2) feeds the arc search.
        FSideWaist.X = -(FHip - 1.5)
        FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2

        Dim FrontArmcl As modStructures.Point2d
        With FrontArmcl
            .X = -Chest
            .Y = ((udtMeas.Cf - Depth) / 2) + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + BustAdj * 2
        End With
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y

        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, DartAngle) ' Calc angle using using waist width
        ' The waist dart angle is used in full only for a slim waist (WaistFit 1) when FDarts
        ' is not 8, 9 or 12. Every other case halves it, which splits the closure between the
        ' waist and side darts.
        Select Case udtStyle.FDarts
            Case 8, 9, 12
                DartAngle = DartAngle / 2
            Case Else
                If udtStyle.WaistFit = 1 Then
                Else
                    DartAngle = DartAngle / 2
                End If
        End Select

        ' This keeps the left waist dart leg at least 1/8" to the left of the right leg before
        ' the legs are rotated.
        If WaistLeftDart.X > WaistRightDart.X Then
            WaistLeftDart.X = WaistRightDart.X - 0.125
        End If
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y
        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, FrontWaist - Cwd, FSideWaist)

        dpP1.X = dpDartPt.X - 1
        dpP1.Y = dpDartPt.Y
        'Angle formed by chest and waist arcs is decreased by 1/2 for 2 dart jacket darts
        FindInt(FArmDepth, FSideWaist, dpDartPt, dpP1, SideTop)
        ' SideTop, SideBottom, WaistLeftDart and FSideWaist are all turned by the same
        ' DartAngle about the dart point. This keeps the waist and side closures consistent.
        DartLength = LINELENGTH(dpDartPt, SideTop)
        LinePt(dpDartPt, SideTop, DartLength, DartAngle, SideBottom)
        LegLength = LINELENGTH(WaistLeftDart, dpDartPt)
        LinePt(dpDartPt, WaistLeftDart, LegLength, DartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, dpDartPt)
        LinePt(dpDartPt, FSideWaist, LegLength, DartAngle, FSideWaist)
        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(dpDartPt, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(dpDartPt, SideBottom, DartLength + (BustAdj / 2), SideBottom)
        dAngle = CalcAngle(dpDartPt, SideTop, SideBottom)   ' Despite what it says, returns Angle B, NOT A

        'Calc angle to open Sideseam
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, dpDartPt)
        ' P0 is the raised arm-depth point turned by the side dart angle, and SideBottom is
        ' moved onto the line from P0 to the side waist. This keeps the side seam level when
        ' the dart is closed.
        LinePt(dpDartPt, dpP0, LegLength, dAngle, P0)       ' Locate skirt dart location for a level sideseam
        FindInt(dpDartPt, SideBottom, P0, FSideWaist, SideBottom)

        ' DartOverride is doubled before being turned into an angle, because the dart angle
        ' here has been halved. OverrideAngle stays 0 unless this test passes, and it is only
        ' read again under the same test near the end.
        If Not udtSetting.DartOverride = 0 Then
            'Side dart is overridden using Sew-Knitting settings
            'Angle of override decreased by 1/2 for 2 dart jacket
            OverrideAngle = INCHtoRAD(dpDartPt, FrontArmcl, udtSetting.DartOverride * 2)
            LegLength = LINELENGTH(dpDartPt, SideTop)
            LinePt(dpDartPt, SideTop, LegLength, -OverrideAngle, SideTop)
        End If

        ' The upper leg is made the same length as the lower leg so the two dart legs match
        ' when sewn.
        LegLength = LINELENGTH(dpDartPt, SideBottom) ' Find length of skirt dart
        Locate(dpDartPt, SideTop, LegLength, SideTop)

        Select Case udtStyle.FDarts
            Case 2 'This portion handles the Fitted side dart
                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                ' The fitted side dart ends at most 2" from the side waist, or halfway when
                ' the remaining seam is shorter. For example, 3 gives 2 and 1.5 gives 0.75.
                If SideBottomLength < 2 Then
                    Distance = SideBottomLength / 2
                Else
                    Distance = 2
                End If
                DartAngle = CalcAngle(dpDartPt, SideTop, SideBottom)
                Locate(FSideWaist, SideBottom, Distance, SideBottom)
                LegLength = LINELENGTH(SideBottom, dpDartPt)
                LinePt(dpDartPt, SideBottom, LegLength, -DartAngle, SideTop)
        End Select
        ' This keeps the upper leg at least 1/8" above the lower leg, so the dart cannot
        ' invert.
        If SideTop.Y < SideBottom.Y Then
            SideTop.Y = SideBottom.Y + 0.125
        End If


        ' For a wide-hip fit, the side waist takes the X of the lower leg so the front and
        ' back side seams line up.
        If udtStyle.WaistFit = 3 Then
            'This portion ensures that the Mermaid sideseams match
            FSideWaist.X = SideBottom.X
        End If

        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
        Select Case udtStyle.FDarts
            Case 1 'Closes the darts for the full tuck
                ' For a full tuck, a lower side seam under 2.5" closes the side dart. Each leg
                ' is turned back by half the dart angle, so the legs meet.
                If SideBottomLength < 2.5 Then
                    DartAngle = CalcAngle(dpDartPt, SideTop, SideBottom)
                    LegLength = LINELENGTH(dpDartPt, SideTop)
                    LinePt(dpDartPt, SideTop, LegLength, -(DartAngle / 2), SideTop)
                    LegLength = LINELENGTH(dpDartPt, SideBottom)
                    LinePt(dpDartPt, SideBottom, LegLength, -(DartAngle / 2), SideBottom)
                End If
        End Select

        LocateMid(SideTop, SideBottom, SideDartCenter)
        dAngle = CalcAngle(SideBottom, dpDartPt, FSideWaist)
        LegLength = LINELENGTH(dpDartPt, SideBottom)
        ' 3.14159265358979 is pi. Turning by pi minus the waist-side angle gives a line
        ' through SideBottom, and the dart centre is moved onto its crossing with the centre
        ' line.
        LinePt(SideBottom, dpDartPt, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(dpDartPt, SideDartCenter, SideBottom, P4, SideDartCenter)
        Locate(dpDartPt, SideDartCenter, udtSetting.UFDartLength, SideDartPt)


        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        dpP0.X = 0
        dpP0.Y = 0
        dAngle = CalcAngle(WaistRightDart, dpDartPt, dpP0)
        LegLength = LINELENGTH(dpDartPt, WaistRightDart)
        LinePt(WaistRightDart, dpDartPt, LegLength, 3.14159265358979 - dAngle, P1)
        FindInt(dpDartPt, WaistDartCenter, WaistRightDart, P1, WaistDartCenter)
        Locate(dpDartPt, WaistDartCenter, udtSetting.UFDartLength, WaistDartPt)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        ' The arm depth is finally moved Armdrop toward SideTop from the point raised by 2 ×
        ' BustAdj. Any earlier use of FArmDepth in this routine sees the unmoved point.
        Locate(dpP0, SideTop, udtSetting.Armdrop, FArmDepth)

        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(dpDartPt, FArmDepth) ' Find length of skirt dart
            LinePt(dpDartPt, FArmDepth, LegLength, -OverrideAngle, FArmDepth)
        End If

    End Sub

    ''' <summary>
    ''' This is the sheath variant of the side bust dart. Depth here is two thirds of Cf, not Cb
    ''' / 2, so DartDistance depends on both measures.
    ''' </summary>
    Friend Sub CalcSheathSideBustDart(ByRef DartPoint As modStructures.Point2d, ByRef SideTop As modStructures.Point2d, ByRef SideBottom As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FArmDepth As modStructures.Point2d, ByRef SideDartCenter As modStructures.Point2d, ByRef SideDartPt As modStructures.Point2d)
        'Subroutine handles front side dart placement on Sheath bodice and skirt patterns
        ' 2/12/00
        ' Moved the bust point down to the side-bust dart
        ' Modified to handle changes in front side dart length by bust cup
        ' Modified to calculate FArmDepth based upon arcs

        Dim DartAngle As Double
        Dim FrontWaist As Double
        Dim OverrideAngle As Double

        BustCupAdjustment(BustAdj) ' Calculate the total amount to be added to the side-bust dart length
        GetChest(FChest, BChest)
        GetWaist(FrontWaist, BWaist)
        GetHip(FHip, BHip)

        FSw = udtMeas.FWidth / 2
        Chest = FSw - 0.25 + udtSetting.FChestWidth
        Depth = udtMeas.Cf / 3 * 2
        Dim DartDistance As Double
        ' For example, Cf 15 and Cb 16 give Depth 10 and DartDistance 3, which sets the side
        ' waist at Y 2.625.
        DartDistance = Depth + 1 - udtMeas.Cb / 2
        DartPoint.X = -udtSetting.DartPtHorz
        DartPoint.Y = (udtMeas.Cf + 2.75) - udtSetting.DartPtVert + BustAdj


        ' Used to calculate the sideseam
        Cwd = CWDart(udtMeas.WaistCir + udtSetting.WaistEase)

        BWDart = GetSheathBackDartWidth()

        FSideWaist.X = gdBodyWidth - BWaist - BWDart
        FSideWaist.Y = DartDistance - 0.375

        Dim FrontArmcl As modStructures.Point2d
        With FrontArmcl
            .X = -Chest
            .Y = ((udtMeas.Cf - Depth) / 2) + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + BustAdj * 2
        End With
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y

        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, DartAngle) ' Calc angle using using waist width
        ' The angle is always halved here, whatever the waist fit or FDarts value.
        DartAngle = DartAngle / 2

        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y
        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, FrontWaist - Cwd, FSideWaist)
        dpP1.X = DartPoint.X - 1
        dpP1.Y = DartPoint.Y
        ' Angle formed by chest and waist arcs is decreased by 1/2 for 2 dart jacket darts
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
        DartLength = LINELENGTH(DartPoint, SideTop)
        LinePt(DartPoint, SideTop, DartLength, DartAngle, SideBottom)
        LegLength = LINELENGTH(WaistLeftDart, DartPoint)
        LinePt(DartPoint, WaistLeftDart, LegLength, DartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, DartAngle, FSideWaist)
        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(DartPoint, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(DartPoint, SideBottom, DartLength + (BustAdj / 2), SideBottom)

        ' Calculate the point where the side bottom dart crosses the waistline by decreasing the length of the sheath tuck
        ' 1/2" for a two-dart jacket
        Select Case udtStyle.FDarts
            Case 2 'This portion handles the Fitted side dart
                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                If SideBottomLength < 2 Then
                    Distance = SideBottomLength / 2
                Else
                    Distance = 2
                End If
                DartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
                Locate(FSideWaist, SideBottom, Distance, SideBottom)
                LegLength = LINELENGTH(SideBottom, DartPoint)
                LinePt(DartPoint, SideBottom, LegLength, -DartAngle, SideTop)
        End Select

        ' Bring the bust point down to the Center Front of 1/2 if you don't want the tuck open
        ' The skirt must be moved back to match the top
        SideBottom.Y = SideBottom.Y - FSideWaist.Y
        ' SideBottom has first been dropped by the side-waist height, so the skirt waist lies
        ' on Y 0. The side waist is then reset to the hip less 3/4" at Y 0, and this must
        ' happen before the side seam intersection below.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = 0

        'Calc angle to open Sideseam
        dAngle = CalcAngle(DartPoint, SideTop, SideBottom)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, DartPoint)
        LinePt(DartPoint, dpP0, LegLength, dAngle, P0)       ' Locate skirt dart location for a level sideseam
        FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)
        If udtStyle.WaistFit = 3 Then
            'This portion ensures that the Mermaid sideseams match
            FSideWaist.X = SideBottom.X
        End If

        If Not udtSetting.DartOverride = 0 Then
            'Side dart is overridden using Sew-Knitting settings
            'Angle decreased by 1/2 for 2 dart jacket
            OverrideAngle = INCHtoRAD(DartPoint, FrontArmcl, udtSetting.DartOverride * 2)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -OverrideAngle, SideTop)
        End If


        LegLength = LINELENGTH(DartPoint, SideBottom) ' Find length of skirt dart
        Locate(DartPoint, SideTop, LegLength, SideTop)

        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
        ' A lower seam under 2.5" narrows both legs by a quarter of the dart angle each. This
        ' applies for every FDarts value, unlike the bodice, which uses half and only for the
        ' full tuck.
        If SideBottomLength < 2.5 Then
            DartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -(DartAngle / 4), SideTop)
            LegLength = LINELENGTH(DartPoint, SideBottom)
            LinePt(DartPoint, SideBottom, LegLength, -(DartAngle / 4), SideBottom)
        End If

        LocateMid(SideTop, SideBottom, SideDartCenter)
        dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)
        LegLength = LINELENGTH(DartPoint, SideBottom)
        LinePt(SideBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(DartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)
        Locate(DartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)

        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(DartPoint, FArmDepth) ' Find length of skirt dart
            LinePt(DartPoint, FArmDepth, LegLength, -OverrideAngle, FArmDepth)
        End If

    End Sub

    ''' <summary>
    ''' This is the knit sheath variant. The dart point is measured from Cb + 1 rather than Cf +
    ''' 2.75, and the side waist starts at the front waist width.
    ''' </summary>
    Friend Sub CalcKnitSheathSideBustDart(ByRef DartPoint As modStructures.Point2d, ByRef SideTop As modStructures.Point2d, ByRef SideBottom As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FArmDepth As modStructures.Point2d, ByRef SideDartCenter As modStructures.Point2d, ByRef SideDartPt As modStructures.Point2d)
        'Subroutine handles front side dart placement on Sheath bodice and skirt patterns
        Dim FrontWaist As Double
        Dim OverrideAngle As Double

        BustCupAdjustment(BustAdj) ' Calculate the total amount to be added to the side-bust dart length
        GetChest(FChest, BChest)

        Dim DartAngle As Double
        GetWaist(FrontWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cb / 2
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        FSideWaist.X = -FrontWaist
        FSideWaist.Y = 0
        DartPoint.X = -udtSetting.DartPtHorz
        DartPoint.Y = (udtMeas.Cb + 1) - udtSetting.DartPtVert + BustAdj

        Dim FrontArmcl As modStructures.Point2d
        ' The armhole reference sits 3/8" in from the front shoulder point and halfway down to
        ' the arm depth. For example, a shoulder Y of 16 and an arm depth Y of 8 give 12
        ' before FChestLevel.
        With FrontArmcl
            .X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            .Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

        End With
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, DartAngle) ' Calc angle using using waist width
        DartAngle = DartAngle / 2

        ' Angle formed by chest and waist arcs is decreased by 1/2 for 2 dart jacket darts
        dpP1.X = DartPoint.X - 5 ' Set the random point to insure correct bust dart
        ' The second point lies 5" to the left on the dart point's level, which gives a
        ' horizontal line to intersect with the side seam.
        dpP1.Y = DartPoint.Y
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
        DartLength = LINELENGTH(DartPoint, SideTop)
        LinePt(DartPoint, SideTop, DartLength, DartAngle, SideBottom)
        LegLength = LINELENGTH(WaistLeftDart, DartPoint)
        LinePt(DartPoint, WaistLeftDart, LegLength, DartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, DartAngle, FSideWaist)
        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(DartPoint, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(DartPoint, SideBottom, DartLength + (BustAdj / 2), SideBottom)

        ' Calculate the point where the side bottom dart crosses the waistline by decreasing the length of the sheath tuck
        ' 1/2" for a two-dart jacket
        'Bring the bust point up to the Center Front of 1/2

        SideBottom.Y = SideBottom.Y - FSideWaist.Y
        ' The side waist is replaced here by the waist-fit rule in GetFrontSideWaist, after
        ' SideBottom has been dropped to the Y 0 waist.
        GetFrontSideWaist(FChest, FrontWaist, FHip, FSideWaist)
        'Calc angle to open Sideseam
        dAngle = CalcAngle(DartPoint, SideTop, SideBottom)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, DartPoint)
        LinePt(DartPoint, dpP0, LegLength, dAngle, P0)       ' Locate skirt dart location for a level sideseam
        FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)

        If udtStyle.WaistFit = 3 Then
            'This portion ensures that the Mermaid sideseams match
            FSideWaist.X = SideBottom.X
        End If
        If Not udtSetting.DartOverride = 0 Then
            'Side dart is overridden using Sew-Knitting settings
            OverrideAngle = INCHtoRAD(DartPoint, FrontArmcl, udtSetting.DartOverride * 2)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -OverrideAngle, SideTop)
        End If

        LegLength = LINELENGTH(DartPoint, SideBottom) ' Find length of skirt dart
        Locate(DartPoint, SideTop, LegLength, SideTop)

        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
        If SideBottomLength < 2.5 Then
            DartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -(DartAngle / 4), SideTop)
            LegLength = LINELENGTH(DartPoint, SideBottom)
            LinePt(DartPoint, SideBottom, LegLength, -(DartAngle / 4), SideBottom)
        End If

        LocateMid(SideTop, SideBottom, SideDartCenter)
        dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)
        LegLength = LINELENGTH(DartPoint, SideBottom)
        LinePt(SideBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(DartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)
        Locate(DartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)

        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(DartPoint, FArmDepth) ' Find length of skirt dart
            LinePt(DartPoint, FArmDepth, LegLength, -OverrideAngle, FArmDepth)
        End If
    End Sub

    Friend Function GetHemAllowance() As Double
        'This program calculates and returns the width hem allowance
        'February 14, 1995
        'This calculation should probably be moved to a system setup file

        HemAllowance = udtSetting.HemWidth
        GetHemAllowance = HemAllowance
    End Function

    ''' <summary>
    ''' The back arm depth is set the front side-seam length from the back side waist, so both
    ''' side seams are the same length. It is copied to gdpBArmDepth.
    ''' </summary>
    Friend Sub CalcBackArmDepth(ByVal gdFSideseamLength As Double, ByVal BSideWaist As modStructures.Point2d, ByRef BArmDepth As modStructures.Point2d)
        'Calculates Back Armscye Depth point: the intersection of the back Frontline
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
    End Sub

    ''' <summary>
    ''' The waistline sits on the centre front at a distance equal to the neck point's Y. A
    ''' point 1" to the left gives a horizontal line, and the waist length runs from the centre
    ''' front to where that line meets the side seam.
    ''' </summary>
    Friend Sub MeasureFrontWaistline(ByRef CfNeck As modStructures.Point2d, ByRef CfHem As modStructures.Point2d, ByRef FArmDepth As modStructures.Point2d, ByRef SideHem As modStructures.Point2d)
        'Finds the length of the frontline at the waist

        Locate(CfNeck, CfHem, CfNeck.Y, P0) ' Locate point on Center Front at length of side seam
        dpP0.X = P0.X - 1 ' Locate point to the immediate left of L0
        dpP0.Y = P0.Y
        FindInt(dpP0, P0, FArmDepth, SideHem, Int1) ' Locate intersection of side and waist
        gdFWaistLength = LINELENGTH(P0, Int1)
    End Sub

    Friend Sub MeasureBackWaistline(ByRef CbNeck As modStructures.Point2d, ByRef CbHem As modStructures.Point2d, ByRef gdpBArmDepth As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        'Calculates the back waistline for bodice and skirt panels

        Locate(CbNeck, CbHem, CbNeck.Y, P0) ' Locate point on Center Back at length of side seam
        ' On the back, the helper point goes 1" to the right to form the horizontal line.
        dpP0.X = P0.X + 1 ' Locate point to the immediate right of L0
        dpP0.Y = P0.Y
        FindInt(dpP0, P0, gdpBArmDepth, BSideHem, Int1) ' Locate intersection of side and waist
        gdBWaistLength = LINELENGTH(P0, Int1)
    End Sub

    ''' <summary>
    ''' Body side 0 puts the dart left of the centre front with a negative X, and side 1 mirrors
    ''' it. Other values leave both points unchanged.
    ''' </summary>
    Friend Sub GetFrontDartPoint(ByRef FUDartPoint As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d)
        'Calculates the front bust dart point
        'February 14, 1995
        'Temporarily disabled 1/2/96
        'Enabled 3/13/96 and partially converted to Global variables
        Dim BustAdj As Double

        BustCupAdjustment(BustAdj)  ' Calculate the total amount to be added to the side-bust dart length

        Select Case giFBodySide
            Case 0
                FUDartPoint.X = -udtSetting.DartPtHorz
                ' The upper dart point is the bust point lowered by UFDartLength. The lower
                ' one sits LFDartLength below the waist at Y 0.
                FUDartPoint.Y = (udtMeas.Cf + 2.75) - udtSetting.DartPtVert + BustAdj - udtSetting.UFDartLength
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
            Case 1
                FUDartPoint.X = udtSetting.DartPtHorz
                FUDartPoint.Y = (udtMeas.Cf + 2.75) - udtSetting.DartPtVert + BustAdj - udtSetting.UFDartLength
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
        End Select
    End Sub

    Friend Sub GetFrontBraDartPoint(ByRef FUDartPoint As modStructures.Point2d)
        'Calculates the front bra dart point for the FM9 bra
        'July 2012

        Dim BustAdj As Double
        BustCupAdjustment(BustAdj)  ' Calculate the total amount to be added to the side-bust dart length

        FUDartPoint.X = -udtMeas.BraBustPt
        ' The bra dart point uses the bra bust spacing for X and keeps the full bust height
        ' with no dart length removed.
        FUDartPoint.Y = (udtMeas.Cf + 2.75) - udtSetting.DartPtVert + BustAdj   ' Top of dart will be at the WaistLine

    End Sub

    Friend Sub GetBackDartPoint(ByRef BUDartPoint As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d)
        'Some calculation changes made August 16, 1995
        'Gets the back waist dart points
        'February 14, 1995
        'Temporarily disabled 1/2/96
        'Enabled 3/13/96 and partially converted to Global variables
        'Previously focuses only on the lower waist dart
        'Modified Sept 11/97 to handle odd waist dart point
        Dim FWaist As Double
        Dim BWaist As Double
        Dim BHip As Double
        Dim HipDiff As Double
        Dim Depth As Double
        Dim DartDistance As Double

        FWaist = 0
        GetWaist(FWaist, BWaist)
        FWaist = 0
        ' FWaist is only a scratch slot for GetHip's front-hip output here. The local BHip
        ' takes the back hip, and GetHip also rewrites the gd chest and hip globals.
        GetHip(FWaist, BHip)
        Depth = udtMeas.Cb / 2
        DartDistance = Depth + 1 - udtMeas.Cb / 2
        ' The back hip less 3/4", minus the back waist, is shared among the back torso darts.
        ' Half of one share shifts the dart point. For example, BHip 10, BWaist 7.25 and 2
        ' darts give HipDiff 1, so the point moves 0.5. Because "/" is floating division, a
        ' dart count of zero does not throw. It gives an infinite or NaN offset instead.
        HipDiff = ((BHip - 0.75) - BWaist) / udtStyle.NumBTorsoDarts
        BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - HipDiff / 2)
        BUDartPoint.Y = Depth - DartDistance - udtSetting.UBDartLength
        BLDartPoint.X = BUDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        gdBWaistLength = gdBWaistLength
    End Sub

    ''' <summary>
    ''' Only when there are front torso darts is the dart width computed. Otherwise it stays 0
    ''' and the stored front waist is undarted.
    ''' </summary>
    Friend Sub GetFrontSideWaist(ByVal FChest As Double, ByVal FWaist As Double, ByVal FHip As Double, ByRef FSideWaist As modStructures.Point2d)
        'Gets the front side waist point for a fitted style with a zero back waist point
        'February 14, 1995
        'Temporarily disabled 1/2/96
        'Enabled 3/13/96 and partially converted to Global variables
        Dim FWDart As Double
        FWDart = 0
        If udtStyle.NumFTorsoDarts > 0 Then
            FWDart = GetFrontDartWidth(FWaist, FHip)
        End If

        ' Slim and fitted waists with darts take the hip less 3/4". The wide hip takes the
        ' chest. Garment types 6 and 8 take the full hip with no dart removed. Other WaistFit
        ' values leave X as it was passed in.
        Select Case udtStyle.WaistFit
            Case 1
                If udtStyle.NumFTorsoDarts > 0 Then
                    FSideWaist.X = -(FHip - 0.75)
                Else
                    FSideWaist.X = -FWaist
                End If
                gdFrontWaist = FWaist
            Case 2
                FSideWaist.X = -(FHip - 0.75)
                gdFrontWaist = FHip - 0.75 - FWDart
            Case 3
                Select Case giGarmentType
                    Case 6, 8
                        FSideWaist.X = -FHip
                        gdFrontWaist = FHip
                    Case Else
                        FSideWaist.X = -FChest
                        gdFrontWaist = FChest - FWDart
                End Select
        End Select

        'Next lines allow for front dart on bodysuit

        If udtStyleText.UStyle = "Bodysuit" Or udtStyleText.UStyle = "Leotard" Then
            ' For a bodysuit or leotard, the side waist is reset to the waist last, but
            ' gdFrontWaist keeps the value set above.
            FSideWaist.X = -FWaist
        End If

        FSideWaist.Y = 0
    End Sub

    Friend Sub GetBackSideWaist(ByVal BChest As Double, ByVal BWaist As Double, ByVal BHip As Double, ByRef BSideWaist As modStructures.Point2d)
        'Gets the back side waist point for a fitted style with a zero back waist point
        'February 14, 1995
        'Temporarily disabled 1/2/96
        'Enabled 3/13/96 and partially converted to Global variables
        Dim BWDart As Double
        BWDart = 0
        If udtStyle.NumBTorsoDarts > 0 Then
            BWDart = GetBackDartWidth(BWaist, BHip)
        End If
        ' This mirrors GetFrontSideWaist, measured in from gdBodyWidth, so the back X values
        ' are offsets from the body width.
        Select Case udtStyle.WaistFit
            Case 1
                If udtStyle.NumBTorsoDarts > 0 Then
                    BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                Else
                    BSideWaist.X = -(gdBodyWidth - BWaist)
                End If
                gdBackWaist = BWaist
            Case 2
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                gdBackWaist = BHip - 0.75 - BWDart
            Case 3
                Select Case giGarmentType
                    Case 6, 8
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        gdBackWaist = BHip
                    Case Else
                        BSideWaist.X = -(gdBodyWidth - BChest)
                        gdBackWaist = BChest - BWDart
                End Select
        End Select

        'Next line lets you make a bodysuit with no back waist dart

        If udtStyleText.UStyle = "Bodysuit" Or udtStyleText.UStyle = "Leotard" Then
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If

        BSideWaist.Y = 0
    End Sub

    ''' <summary>
    ''' Skirt side waists take the hip less 1.5", while bodice side waists take the hip less
    ''' 3/4". This routine also resets the module FArmDepth from FChest and Cb / 2.
    ''' </summary>
    Friend Sub GetSkirtFrontSideWaist(ByVal FChest As Double, ByVal FWaist As Double, ByVal FHip As Double, ByRef FSideWaist As modStructures.Point2d)
        ' Gets the front side waist point based upon the front bust width
        ' Modified January 2000 to accommodate separate dartwidths
        ' Modified for side zipper 6/13/01.  If B dart is replaced with side zipper on Sheath, must
        ' adjust FSideWaist point so it matches the side seam.
        ' Modified May 7, 2012 to reflect Sheath change from zero B dart to 1/4 back dart

        FArmDepth.X = -FChest
        FArmDepth.Y = udtMeas.Cb / 2

        Select Case udtStyle.WaistFit
            Case 1 'Slim
                If udtStyle.ULength = 3 Then
                    'FWDart not equal to 0
                    FSideWaist.X = -FWaist
                Else
                    If udtStyle.FDarts > 0 Then
                        'FWDart not equal to 0
                        FSideWaist.X = -(FHip - 1.5)
                    Else
                        FSideWaist.X = -FWaist
                    End If
                End If
            Case 2 'Fitted
                ' A fitted waist always uses the reduced hip, whatever the dart setting.
                FSideWaist.X = -(FHip - 1.5)
            Case 3 'Hip
                FSideWaist.X = -FChest
        End Select
        FSideWaist.Y = 0

    End Sub

    ''' <summary>
    ''' The back counterpart of the routine above. It resets the module BArmDepth from BChest
    ''' and Cb / 2.
    ''' </summary>
    Friend Sub GetSkirtBackSideWaist(ByVal BChest As Double, ByVal BWaist As Double, ByVal BHip As Double, ByRef BSideWaist As modStructures.Point2d)
        'Gets the back side waist point based upon the back bust width
        'Modified January 2000 to accommodate separate dartwidths
        'Modified May 8, 2012 to code for Sheath change from zero B darts to 1/4 B dart (on seam)

        'Next Lines move the side-seam appropriately to size
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cb / 2

        Select Case udtStyle.WaistFit
            Case 1 'Slim
                If udtStyle.ULength = 3 Then
                    'BWaistDart not equal to 0
                    BSideWaist.X = -(gdBodyWidth - BWaist)
                Else
                    If udtStyle.BDarts > 0 Then
                        'BWaistDart not equal to 0
                        BSideWaist.X = -(gdBodyWidth - (BHip - 1.5))
                    Else
                        BSideWaist.X = -(gdBodyWidth - BWaist)
                    End If
                End If
            Case 2 'Fitted
                BSideWaist.X = -(gdBodyWidth - (BHip - 1.5))
            Case 3 'Hip
                BSideWaist.X = -(gdBodyWidth - BChest)
        End Select
        BSideWaist.Y = 0
    End Sub

    Friend Sub TrueSideDartEnd(ByRef SideDartCenter As modStructures.Point2d, ByRef SideDartPt As modStructures.Point2d, ByRef SideTop As modStructures.Point2d, ByRef SideBottom As modStructures.Point2d)
        'Subroutine finds the true end of the front side dart

        DrawDartCenter(SideDartCenter, SideDartPt)
        AddLineBP(SideTop, SideDartCenter)
        AddLineBP(SideBottom, SideDartCenter)
    End Sub

    ''' <summary>
    ''' The dart centre is moved from the midpoint of the legs to the crossing with the
    ''' reflected lower leg. The drawn dart point then sits UFDartLength from the dart point
    ''' along that centre.
    ''' </summary>
    Friend Sub TrueDartEnd(ByRef DartTop As modStructures.Point2d, ByRef DartBottom As modStructures.Point2d, ByRef IntPt As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef DartPt As modStructures.Point2d)
        'Subroutine finds the true end of a generic vertical dart
        'November 3, 1993

        Dim DartCenter As modStructures.Point2d

        LocateMid(DartTop, DartBottom, DartCenter)
        ' Knit fronts (FDarts 7) reuse the underarm dart angle instead of measuring one.
        If udtStyle.FDarts = 7 Then  ' knit front dart angle is equal to underarm dart angle
            dAngle = gdRAngle
        Else
            dAngle = CalcAngle(DartBottom, DartPoint, IntPt)
        End If
        LegLength = LINELENGTH(DartPoint, DartBottom)
        LinePt(DartBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(DartPoint, DartCenter, DartBottom, P4, DartCenter)
        Locate(DartPoint, DartCenter, udtSetting.UFDartLength, DartPt)
        DrawDartCenter(DartCenter, DartPt)
        AddLineBP(DartTop, DartCenter)
        AddLineBP(DartBottom, DartCenter)
    End Sub

    ''' <summary>
    ''' A table of the containment dart width, rising 1/8" per band of waist, with each band's
    ''' upper bound included. For example, 29 falls in the band over 28.5 up to 30.5 and gives
    ''' 2.75.
    ''' </summary>
    Friend Function CWDart(ByVal WaistCir As Double) As Double
        'Calculates the containment dart width allowance for a given waist
        'from the Containment dart sizing chart
        'August 7, 1997
        'If the CWD > bust diff, probelm as front top dart point moves too far to side and completely fouls
        'Maybe need to decrease Cwd value for larger sizes so don't cross bust pt at waist level
        'As of this writing, only a bustpoint 4.5 to 5 works

        CWDart = 0

        If WaistCir = 0 Then
            CWDart = 0
        End If

        If WaistCir <= 17.5 Then
            CWDart = 1.625
        End If

        If WaistCir > 17.5 And WaistCir <= 19 Then
            CWDart = 1.75
        End If

        If WaistCir > 19 And WaistCir <= 21.5 Then
            CWDart = 1.875
        End If

        If WaistCir > 21.5 And WaistCir <= 22.5 Then
            CWDart = 2
        End If

        If WaistCir > 22.5 And WaistCir <= 23.5 Then
            CWDart = 2.125
        End If

        If WaistCir > 23.5 And WaistCir <= 24.5 Then
            CWDart = 2.25
        End If

        If WaistCir > 24.5 And WaistCir <= 25.5 Then
            CWDart = 2.375
        End If

        If WaistCir > 25.5 And WaistCir <= 26.5 Then
            CWDart = 2.5
        End If

        If WaistCir > 26.5 And WaistCir <= 28.5 Then
            CWDart = 2.625
        End If

        If WaistCir > 28.5 And WaistCir <= 30.5 Then
            CWDart = 2.75
        End If

        If WaistCir > 30.5 And WaistCir <= 32.5 Then
            CWDart = 2.875
        End If

        If WaistCir > 32.5 And WaistCir <= 34.5 Then
            CWDart = 3
        End If

        If WaistCir > 34.5 And WaistCir <= 36.5 Then
            CWDart = 3.125
        End If

        If WaistCir > 36.5 And WaistCir <= 38.5 Then
            CWDart = 3.25
        End If

        If WaistCir > 38.5 And WaistCir <= 40.5 Then
            CWDart = 3.375
        End If

        If WaistCir > 40.5 And WaistCir <= 42.5 Then
            CWDart = 3.5
        End If

        If WaistCir > 42.5 And WaistCir <= 44.5 Then
            CWDart = 3.625
        End If

        If WaistCir > 44.5 And WaistCir <= 46.5 Then
            CWDart = 3.75
        End If

        If WaistCir > 46.5 And WaistCir <= 48.5 Then
            CWDart = 3.875
        End If

        If WaistCir > 48.5 And WaistCir <= 50.5 Then
            CWDart = 4
        End If

        If WaistCir > 50.5 And WaistCir <= 52.5 Then
            CWDart = 4.125
        End If

        If WaistCir > 52.5 And WaistCir <= 54.5 Then
            CWDart = 4.25
        End If

        If WaistCir > 54.5 And WaistCir <= 56.5 Then
            CWDart = 4.375
        End If

        If WaistCir > 56.5 And WaistCir <= 58.5 Then
            CWDart = 4.5
        End If

        If WaistCir > 58.5 Then
            CWDart = 4.625
        End If
        ' The result is kept 1/8" short of BustPoint. For example, BustPoint 2.5 with a 40"
        ' waist turns 3.375 into 2.375.
        If CWDart >= udtMeas.BustPoint Then
            CWDart = udtMeas.BustPoint - 0.125
        End If

    End Function

    ''' <summary>
    ''' The width steps 1/16" per inch of chest minus waist, from 0.25 up to 1.1875 above 15.
    ''' Equal measures give 0.125. For example, 6.5 gives 0.625. A negative difference matches
    ''' no branch and returns 0.
    ''' </summary>
    Friend Function GetSheathBackDartWidth() As Double
        'Calculates the containment dart width allowance for a given difference for the Sheath
        'Combines Chest/Waist/Hip differences

        Dim BodyDiff As Double
        BodyDiff = udtMeas.ChestCir - udtMeas.WaistCir
        If BodyDiff = 0 Then
            GetSheathBackDartWidth = 0.125
        ElseIf BodyDiff > 0 And BodyDiff <= 1 Then
            GetSheathBackDartWidth = 0.25
        ElseIf BodyDiff > 1 And BodyDiff <= 2 Then
            GetSheathBackDartWidth = 0.3125
        ElseIf BodyDiff > 2 And BodyDiff <= 3 Then
            GetSheathBackDartWidth = 0.375
        ElseIf BodyDiff > 3 And BodyDiff <= 4 Then
            GetSheathBackDartWidth = 0.4375
        ElseIf BodyDiff > 4 And BodyDiff <= 5 Then
            GetSheathBackDartWidth = 0.5
        ElseIf BodyDiff > 5 And BodyDiff <= 6 Then
            GetSheathBackDartWidth = 0.5625
        ElseIf BodyDiff > 6 And BodyDiff <= 7 Then
            GetSheathBackDartWidth = 0.625
        ElseIf BodyDiff > 7 And BodyDiff <= 8 Then
            GetSheathBackDartWidth = 0.6875
        ElseIf BodyDiff > 8 And BodyDiff <= 9 Then
            GetSheathBackDartWidth = 0.75
        ElseIf BodyDiff > 9 And BodyDiff <= 10 Then
            GetSheathBackDartWidth = 0.8125
        ElseIf BodyDiff > 10 And BodyDiff <= 11 Then
            GetSheathBackDartWidth = 0.875
        ElseIf BodyDiff > 11 And BodyDiff <= 12 Then
            GetSheathBackDartWidth = 0.9375
        ElseIf BodyDiff > 12 And BodyDiff <= 13 Then
            GetSheathBackDartWidth = 1
        ElseIf BodyDiff > 13 And BodyDiff <= 14 Then
            GetSheathBackDartWidth = 1.0625
        ElseIf BodyDiff > 14 And BodyDiff <= 15 Then
            GetSheathBackDartWidth = 1.125
        ElseIf BodyDiff > 15 Then
            GetSheathBackDartWidth = 1.1875
        End If

    End Function

    ''' <summary>
    ''' The component flag picks the dart length for flag 1 and the facing width for any other
    ''' value. The dart centre is the crossing of the mid-leg line with the reflected left leg.
    ''' </summary>
    Friend Sub TrueBackShoulderDart()
        'Draws the back shoulder dart point
        Dim BackShoulderDartCenter As modStructures.Point2d
        LocateMid(gdpRightBackDt, gdpLeftBackDt, BackShoulderDartCenter)
        Select Case giComponentFlag
            Case 1
                Locate(BackShoulderDartCenter, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Case Else
                Locate(BackShoulderDartCenter, gdpBShoulderDtPt, udtSetting.FacingWidth, gdpBShoulderDtPt)
        End Select

        LocateMid(gdpLeftBackDt, gdpRightBackDt, P0)
        dAngle = CalcAngle(gdpLeftBackDt, gdpBNeckPt, gdpBShoulderDtPt)
        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        LinePt(gdpLeftBackDt, gdpBShoulderDtPt, LegLength, 3.14159265358979 + dAngle, P1)
        FindInt(gdpBShoulderDtPt, P0, gdpLeftBackDt, P1, Int1)
        DrawDartCenter(gdpBShoulderDtPt, Int1)
        ' Only garment type 1 with BDarts 2 makes the right leg as long as the left and draws
        ' real dart legs. Every other case adds plain lines.
        If giGarmentType = 1 Then
            If udtStyle.BDarts = 2 Then 'Vertical armscye darts in the back
                'Feb 1 97 added next 2 lines to lengthen shoulder line
                LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
                Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
                DrawDartLeg(gdpLeftBackDt, Int1)
                DrawDartLeg(gdpRightBackDt, Int1)
            Else
                AddLineBP(gdpLeftBackDt, Int1)
                AddLineBP(gdpRightBackDt, Int1)
            End If
        Else
            AddLineBP(gdpLeftBackDt, Int1)
            AddLineBP(gdpRightBackDt, Int1)
        End If
    End Sub

    ''' <summary>
    ''' The shoulder excess over the front is at least 1/4", so a dart is always made. The
    ''' tilted shoulder line is then held back to the armhole and the dart is rebuilt there.
    ''' </summary>
    Friend Sub CalcBackArmscyeDarts()
        'Last changed 08/05/99
        'This program calculates the proper back armscye darts
        'after the size increase and then calculates the final position
        'of the back shoulder dart
        'It also returns the dart angle
        'Original program 8/19/98
        'Creates an armscye dart if the back shoulder line is longer than
        '1/4 inch from the front.
        Dim dpTempP0 As modStructures.Point2d

        LocateMid(gdpBNeckPt, gdpBShldPt, MidShlth) ' Locate mid point of back shoulder line
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt) ' Back shoulder length
        gdBShldDiff = BShLth - gdFShLth
        If gdBShldDiff >= 0.25 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 0.25
            gbBackShoulderDart = True
        End If


        If gbBackShoulderDart = True Then
            dpP0.X = -gdBodyWidth ' Initialize shoulder dart point search
            dpP0.Y = 0
            ' The search starts 3" from the shoulder midpoint toward the body width at Y 0.
            Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt) ' Find left shoulder dart leg after miss-match deduction
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt) ' Find length of shoulder arc
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt) ' Find right shoulder dart leg
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt) ' If the shoulder line of the new back outlay is longer
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt) ' LegLength is shoulder length
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt) ' LegLength is shoulder length
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt) ' Tilt back shoulder line
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, -dAngle, gdpBShldPt)
            ' The armhole reference runs from 5" to 6.5" below the tilted shoulder point, 1/2"
            ' inside it, adjusted by the back chest settings and Armdrop.
            dpP0.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
            dpP0.Y = gdpBShldPt.Y - 5 + udtSetting.BChestLevel - udtSetting.Armdrop
            dpP1.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
            dpP1.Y = gdpBShldPt.Y - 6.5 + udtSetting.BChestLevel - udtSetting.Armdrop
            P0.X = 0
            P0.Y = gdpBShoulderDtPt.Y
            FindArcInt(gdpBShoulderDtPt, P0, gdpBShldPt, dpP0, dpP1, gdpLeftBackDt, P0, lReturnVal)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
            LocateMid(gdpLeftBackDt, gdpRightBackDt, dpTempP0)
            ' The final dart point sits BShoulderDartLength from the midpoint of the rebuilt
            ' legs.
            Locate(dpTempP0, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        End If
    End Sub
End Module
