' Drafts a one-piece, straight front color-block top. It first gathers front and back chest,
' waist, hip, length and bust figures into module-level fields, then locates neck, shoulder,
' armhole and side points. It then draws five pattern pieces, each on its own CAD layer from 200
' to 204 with its own block color. The module-level Point2d fields are shared state: each step
' reads points that an earlier step filled, and dpP0, dpP1 and dpP2 are scratch points overwritten
' many times, so the calls must stay in their present order. Seam allowances and the moving apart
' of the pieces come last, after every outline has been drawn.
Option Strict Off
Option Explicit On

Partial Module modColorBlocks
    'Provides procedures for creating Color Block Apparel Patterns
    '-----------------------------------------------------------------
    Private colLayerColor As Color
    ''' <summary>
    ''' Scratch points reused throughout the routine as arc middles, grainline ends and text
    ''' anchors; each use sets them again just before the call that reads them.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' Side finish lengths handed to GetSkirtFinLength together with the front and back finish
    ''' lengths.
    ''' </summary>
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private BArmDepth As Point2d
    Private BNeckPt As Point2d
    Private CfNeckPt As Point2d
    Private CbNeckPt As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    Private BUDartPoint As Point2d
    Private FArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private BShoulderLeft As Point2d
    Private BShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    ''' <summary>
    ''' Set to 0 when the style has no front darts; otherwise the angle CalcAngle returns from the
    ''' bust dart apex and the two side dart legs.
    ''' </summary>
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartCenter As Point2d
    Private CfWaistPt As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private BChest As Double
    Private BSideWaist As Point2d
    Private FChest As Double
    ''' <summary>
    ''' Starts as two-thirds of the centre front measure and, with no darts, is shortened by the
    ''' back waist drop; for example, Cf 15 gives 10.
    ''' </summary>
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P0Center As Point2d
    Private P1Center As Point2d
    Private P2Center As Point2d
    Private P3Center As Point2d
    Private P4Center As Point2d
    Private P5Center As Point2d
    ''' <summary>
    ''' Only P0LT and P1LT from these point sets are placed in the routine shown; the others keep
    ''' their default value here.
    ''' </summary>
    Private P0LT As Point2d
    Private P1LT As Point2d
    Private P2LT As Point2d
    Private P3LT As Point2d
    Private P4LT As Point2d
    Private P5LT As Point2d
    Private P6LT As Point2d
    Private P7LT As Point2d
    Private P8LT As Point2d
    Private P0LB As Point2d
    Private P1LB As Point2d
    Private P2LB As Point2d
    Private P3LB As Point2d
    Private P4LB As Point2d
    Private P5LB As Point2d
    Private P6LB As Point2d
    Private P7LB As Point2d
    Private P8LB As Point2d
    ''' <summary>
    ''' P0RT marks the middle of the right hip-to-hem line, P3RT sits 0.25 to its left, and P1RT and
    ''' P2RT lie on the curve through FSideHip, P3RT and P0RT.
    ''' </summary>
    Private P0RT As Point2d
    Private P1RT As Point2d
    Private P2RT As Point2d
    Private P3RT As Point2d
    Private P4RT As Point2d
    Private P5RT As Point2d
    Private P6RT As Point2d
    Private P7RT As Point2d
    Private P8RT As Point2d
    Private P0RB As Point2d
    Private P1RB As Point2d
    Private P2RB As Point2d
    Private P3RB As Point2d
    Private P4RB As Point2d
    Private P5RB As Point2d
    Private P6RB As Point2d
    Private P7RB As Point2d
    Private P8RB As Point2d
    Private YokePt As Point2d
    Private RYokePt As Point2d
    Private LYokePt As Point2d
    Private TopWristPt As Point2d
    Private BottomWristPt As Point2d
    Private BTopWristPt As Point2d
    Private BBottomWristPt As Point2d
    Private MidSidePt As Point2d
    Private CbWaist As Double
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FCenterHem As Point2d
    Private FHip As Double
    Private BHip As Double
    Private BustAdj As Double
    Private BWaist As Double
    Private FLDartPoint As Point2d
    Private dpLeftBDart As Point2d
    Private dpRightBDart As Point2d
    Private dpBShoulderDtPt As Point2d
    Private lReturnVal As Long
    ''' <summary>
    ''' R-prefixed points belong to the side across centre front: the neckline arc runs from NeckPt
    ''' through CfNeckPt to RNeckPt, and both sides are drawn with the same helper routines.
    ''' </summary>
    Private RNeckPt As Point2d
    Private RShoulderPt As Point2d
    Private RShoulderRight As Point2d
    Private RShoulderLeft As Point2d
    Private RBShoulderRight As Point2d
    Private RBShoulderLeft As Point2d
    Private RArmscyeTop As Point2d
    Private RArmscyeBottom As Point2d
    Private RFSideWaist As Point2d
    Private RFArmDepth As Point2d
    Private RBSideWaist As Point2d
    Private RBArmDepth As Point2d
    Private RFUDartPoint As Point2d
    Private RUarmMid As Point2d
    Private RLArmMid As Point2d
    Private RSideTop As Point2d
    Private RSideBottom As Point2d
    Private RSideDartCenter As Point2d
    Private RSideDartPt As Point2d
    Private RFSideHip As Point2d
    Private RFMidHip As Point2d
    Private RFSideHem As Point2d
    Private RFCenterHem As Point2d
    Private RBSideHip As Point2d
    Private RBMidHip As Point2d
    Private RBSideHem As Point2d
    Private RBCenterHem As Point2d
    Private dBandWidth As Double
    Private LegLength As Double
    Private dTopLength As Double
    Private dBotLength As Double
    Private dSideLength As Double
    Private iLayerNum As Integer = -1

    ''' <summary>
    ''' Builds the front top as Upper Front (layer 200), Front (201), Skirt Front (202), Upper Arc
    ''' Inset (203) and Lower Arc Inset (204), with the curved hip seam between the front and skirt
    ''' split by two narrow inset bands.
    ''' </summary>
    Friend Sub Arcs1StraightFront()
        'ONE PIECE STRAIGHT FRONT COLOR BLOCK TOP
        '------------------------------------------------------
        Try
            ' Written to the global before any of the shared calculation helpers below are called.
            giFBodySide = FBodyEnum.Front 'LVS
            '---------------------------------------------------------------
            'Get lengths
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            '-----------------------------------------------------
            'Get front and back chest and waist
            '-----------------------------------------------------
            Call BustCupAdjustment(BustAdj)
            ' The dart points, chest, waist and hip must be known before GetFrontSideWaist and the
            ' depth calculation use them.
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            '-----------------------------------------------------------------
            'Locate neck and shoulder points and waist
            '-------------------------------------------------------
            Call CalcNeckline()
            ' Receives the bust adjustment filled in by BustCupAdjustment just above.
            Call CalcNeckShoulderPoints(BustAdj)
            Call GetCfNeckPoint(CfNeckPt)
            '-----------------------------------------------------
            'Locate side waist points
            '-----------------------------------------------------
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            '-------------------------------------------------------------------
            'Calc total sheath depth and cf/cb waistline
            '-------------------------------------------------------------------
            Depth = udtMeas.Cf / 3 * 2
            ' The style's front dart setting decides how the armhole depth point is found.
            Select Case udtStyle.FDarts
                Case FrontDarts.None
                    ' Worked example: Depth 10 and Cb 16 give CbWaist = 10 + 1 - 8 = 3, then Depth
                    ' = 10 - (3 - 0.375) = 7.375.
                    CbWaist = Depth + 1 - udtMeas.Cb / 2
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0
                    ' Two points describe the side line: chest width at the reduced depth, and hip
                    ' width at the front finish length.
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    ' FArmDepth is located from the chest point dpP0 toward the hip point dpP1,
                    ' using the armdrop setting as the distance.
                    Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    '-----------------------------------------------------
                    'Adjust Armdepth
                    '-----------------------------------------------------
                    FArmDepth.Y = FArmDepth.Y + 0.5 'cor
                Case Else
                    '-------------------------------------------------------------
                    'Calculate side bust dart
                    '-------------------------------------------------------------
                    Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    ' The dart angle is kept so the dart can be drawn later from its apex.
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    '------------------------------------------------------
                    'Add Bust Adjustment To side dart to get Armdepth
                    '--------------------------------------------------
                    FArmDepth.Y = FArmDepth.Y + BustAdj * 2
                    '-------------------------------------------------------------------
            End Select
            ' Copied to the global after either branch so other routines can read the final
            ' armhole depth point.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            '-----------------------------------------------------------------
            'Locate front shoulder shared points
            '-------------------------------------------------------
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            '-----------------------------------------------------
            'Divide Armhole into 4 Points
            '-----------------------------------------------------
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            '-------------------------------------------------------------------------------
            '-----------------------------------------------------------------
            'Draw Right Side Points For Upper Front (Color Block)
            '-----------------------------------------------------------------
            Call CalculateFrontRightSidePoints()
            '-----------------------------------------------------
            'Pattern in Upper Color Block
            '-----------------------------------------------------
            LocateMid(NeckPt, ShoulderPt, P0LT)
            '-----------------------------------------------------
            LocateMid(RFSideHip, RFSideHem, P0RT)
            ' Offsetting P3RT by 0.25 gives a third point, so the curve from FSideHip to P0RT has
            ' a slight bow instead of being a straight line.
            P3RT.X = P0RT.X - 0.25
            P3RT.Y = P0RT.Y
            ' With an arc length of 12, P1RT sits 8.04 along from FSideHip, P2RT sits at 6, and
            ' P1LT sits 8.04 back from P0RT, that is 3.96 from FSideHip.
            LegLength = LENGTHOFARC(FSideHip, P3RT, P0RT)
            Call LocatePtArc(FSideHip, P3RT, P0RT, LegLength * 0.67, P1RT)
            Call LocatePtArc(FSideHip, P3RT, P0RT, LegLength / 2, P2RT)
            Call LocatePtArc(P0RT, P3RT, FSideHip, LegLength * 0.67, P1LT)
            ' Every outline drawn from here to the next SetLayer belongs to the Upper Front piece.
            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            '-----------------------------------------------------------------
            'Draw Front Neckline (Right)
            '-----------------------------------------------------------------
            dpP0.X = CfNeckPt.X - 0.25
            dpP0.Y = CfNeckPt.Y
            ' One arc spans the whole front neckline, from the left neck point through centre
            ' front to the right neck point.
            Call AddArcBP(NeckPt, CfNeckPt, RNeckPt)
            Call AddLineBP(NeckPt, P0LT)
            ' A point 0.25 below P0LT bends the style line from the shoulder midpoint across to
            ' the right armhole depth point.
            dpP0.X = P0LT.X
            dpP0.Y = P0LT.Y - 0.25
            Call AddArcBP(P0LT, dpP0, RFArmDepth)
            '-----------------------------------------------------------------
            'Draw Front Shoulderline (Right)
            '-----------------------------------------------------------------
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            '-----------------------------------------------------------------
            'Draw Front Armhole (Right)
            Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            '------------------------------------------------------------------
            dpP0.X = CfNeckPt.X
            dpP0.Y = CfNeckPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = CfNeckPt.Y - 5
            Call DrawGrainline(dpP0, dpP1)
            dpP0.X = 1
            dpP0.Y = CfNeckPt.Y - 3
            ' DrawText takes the label from the global gsPieceName, so the name is set just before
            ' each label call.
            gsPieceName = "Upper Front"
            Call DrawText(dpP0, 200)
            ' The main Front piece starts here; it repeats the Upper Front style-line arc exactly
            ' so that the two pieces share that seam.
            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)
            '-----------------------------------------------------------------
            'Draw Front Neckline (Right)
            '-----------------------------------------------------------------
            dpP0.X = P0LT.X
            dpP0.Y = P0LT.Y - 0.25
            Call AddArcBP(P0LT, dpP0, RFArmDepth)
            Call AddLineBP(P0LT, ShoulderPt)
            '-----------------------------------------------------------------
            'Draw Front Armhole (Left)
            '-----------------------------------------------------------------
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            '-----------------------------------------------------
            'Draw Front Side Seam
            '-----------------------------------------------------
            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            '-----------------------------------------------------------------
            'Draw Front Darts (MDU/LDU/BDU/NDD)
            '-----------------------------------------------------------------
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            '-----------------------------------------------------------------
            'Draw Skirt Front Waist and Side Hip (Left)
            '-----------------------------------------------------------------
            Select Case udtStyle.WaistFit
                Case WaistFit.Straight
                    Call AddLineBP(FSideWaist, FSideHip)
                Case Else
                    Select Case udtStyle.HemlineSweep
                        Case WaistFit.Flared
                            Call AddLineBP(FSideWaist, FSideHip)
                        Case Else
                            Call AddArcBP(FSideWaist, FMidHip, FSideHip) 'LVS
                    End Select
            End Select
            '-----------------------------------------------------------------
            'Draw Front Darts (MDU/LDU/BDU/NDD)
            '-----------------------------------------------------------------
            Call DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, RArmscyeTop, RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
            '-----------------------------------------------------
            'Draw Front Side Seam
            '-----------------------------------------------------
            Call DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)
            '-----------------------------------------------------------------
            'Draw Skirt Front Waist and Side Hip (Right)
            '-----------------------------------------------------------------
            Select Case udtStyle.WaistFit
                Case WaistFit.Straight
                    Call AddLineBP(RFSideWaist, RFSideHip)
                Case Else
                    Select Case udtStyle.HemlineSweep
                        Case WaistFit.Flared
                            Call AddLineBP(RFSideWaist, RFSideHip)
                        Case Else
                            Call AddArcBP(RFSideWaist, RFMidHip, RFSideHip) 'LVS
                    End Select
            End Select
            '-----------------------------------------------------------------
            'Pattern front hem in Right Side
            '-----------------------------------------------------------------
            Call AddLineBP(RFSideHip, P0RT)
            dpP1.X = P2RT.X
            dpP1.Y = P2RT.Y + 7
            Call AddArcBP(FSideHip, dpP1, P1RT)
            Call AddArcBP(P0RT, P3RT, P1RT)
            ' The grainline runs from 1 below the bust dart apex down to Y = -3.
            dpP0.X = CfNeckPt.X
            dpP0.Y = FUDartPoint.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = -3
            Call DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = FArmDepth.Y - 4
            gsPieceName = "Front"
            ' This piece is labelled with DrawStyleText, while the other four pieces use DrawText.
            Call DrawStyleText(dpP0, 201)
            ' Skirt Front is drawn next; its top edge is the lower of the two curved seams.
            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)
            '-----------------------------------------------------------------
            'Draw Front Hemline
            '-----------------------------------------------------------------
            Call AddLineBP(FSideHip, FSideHem)
            ' A flared hem gets arc markings through the centre front hem; otherwise straight
            ' markings are drawn between the side hems. The hem allowance is added only when a
            ' seam allowance is set.
            Select Case udtStyle.HemlineSweep
                Case WaistFit.Flared
                    Call DrawArcMarkings(FSideHem, CfHem, RFSideHem)
                    If udtSetting.SeamAll > 0 Then Call DrawFlaredFrontHemAllowance(True, CfHem, RFSideHem, FSideHem)
                Case Else
                    Call DrawMarkings(FSideHem, RFSideHem) 'hemline markings
                    If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)
            End Select
            Call AddLineBP(P0RT, RFSideHem)
            dpP1.X = P2RT.X
            ' The arc's middle point sits 7 below P2RT unless that falls below the hem; then it is
            ' moved to 3 above the hem. With P2RT.Y = 1 and FSideHem.Y = -4, 1 - 7 = -6 is too
            ' low, so -1 is used.
            If P2RT.Y - 7 < FSideHem.Y Then
                dpP1.Y = FSideHem.Y + 3
            Else
                dpP1.Y = P2RT.Y - 7
            End If
            Call AddArcBP(P0RT, dpP1, P1LT)
            ' The second arc bends through a point 0.25 along the hip curve from FSideHip, closing
            ' the skirt's top edge back at P1LT.
            LocatePtArc(FSideHip, P3RT, P0RT, 0.25, dpP2)
            Call AddArcBP(FSideHip, dpP2, P1LT)
            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHip.Y - 5
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, 202)
            '-----------------------------------------------------------------
            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)
            '-----------------------------------------------------------------
            dpP1.X = P2RT.X
            dpP1.Y = P2RT.Y + 7
            Call AddArcBP(FSideHip, dpP1, P1RT)
            LocatePtArc(FSideHip, P3RT, P0RT, 0.25, dpP2)
            Call AddArcBP(FSideHip, dpP2, P1RT)
            dpP0.X = P2RT.X
            dpP0.Y = P2RT.Y + 1
            dpP1.X = dpP0.X
            dpP1.Y = FSideHip.Y - 1
            Call DrawGrainline(dpP0, dpP1)
            dpP0.X = P2RT.X - 2
            dpP0.Y = P2RT.Y + 4
            gsPieceName = "Upper Arc Inset"
            Call DrawText(dpP0, 203)
            ' The Lower Arc Inset repeats the skirt's top arc, paired with an arc bent 0.25 from
            ' the P0RT end; both arcs meet at P1LT.
            gActiveCAD.SetLayer(-1, 204)
            gActiveCAD.SetColor(-1, colBlock5)
            '-----------------------------------------------------------------
            dpP1.X = P2RT.X
            If P2RT.Y - 7 < FSideHem.Y Then
                dpP1.Y = FSideHem.Y + 3
            Else
                dpP1.Y = P2RT.Y - 7
            End If
            Call AddArcBP(P0RT, dpP1, P1LT)
            LocatePtArc(P0RT, P3RT, FSideHip, 0.25, dpP2)
            Call AddArcBP(P0RT, dpP2, P1LT)
            dpP0.X = P2RT.X + 2
            dpP0.Y = P2RT.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = dpP1.Y
            Call DrawGrainline(dpP0, dpP1)
            dpP0.X = P2RT.X
            dpP0.Y = P2RT.Y - 1
            gsPieceName = "Lower Arc Inset"
            Call DrawText(dpP0, 204)
            '-----------------------------------------------------------------
            'Add Seams For Front Color Block
            '-----------------------------------------------------------------
            If udtSetting.SeamAll > 0 Then Call AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(203, colBlock4, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(204, colBlock5, True)
            '-----------------------------------------------------------------
            'Separate Color Block Pieces
            '-----------------------------------------------------------------
            dpP0.X = 4
            dpP0.Y = 6
            Call SeparatePieces(200, dpP0)
            '-----------------------------------------------------
            dpP0.X = 0
            dpP0.Y = -20
            Call SeparatePieces(202, dpP0)
            dpP0.X = -4
            dpP0.Y = -5
            Call SeparatePieces(203, dpP0)
            dpP0.X = 6
            dpP0.Y = -10
            Call SeparatePieces(204, dpP0)
        Catch ex As Exception
            ' Any exception stops the remaining drawing steps and is passed to GeneralError
            ' together with this routine's name.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    '
    '
End Module
