' Two routines draft front pattern pieces onto CAD layers. Each one fills module-level measurement
' and point variables through the Get* and Calc* helpers, then builds construction points from
' them, then draws. The body front goes on layer 200 and each extra piece goes on its own layer
' (201–204). Outlines that pieces share are traced on both layers, so the edges match. When
' udtSetting.SeamAll > 0, seam allowances are added layer by layer. Finally SeparatePieces moves
' the extra layers to fixed offsets. Any exception is passed to GeneralError with the method name,
' and the routine then returns.
Imports System.Reflection

Partial Module modColorBlocks


  ''' <summary>
  ''' Drafts a front body with four extra pieces cut from it (layers 201–204). The left side is
  ''' drawn with giFBodySide = 0 and the right side with giFBodySide = 1. The petal points computed
  ''' first are reused by every layer below.
  ''' </summary>
  Friend Sub FlowerPower2Front()

    Try
      giFBodySide = 0
      'Determine front and back skirt length
      Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
      ' These getters fill shared variables that are read throughout the routine.
      ' GetFrontSideWaist comes last because it needs FChest, FWaist and FHip from the three calls
      ' before it.
      Call BustCupAdjustment(BustAdj)
      Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
      Call GetChest(FChest, BChest)
      Call GetWaist(FWaist, BWaist)
      Call GetHip(FHip, BHip)
      Call GetCfNeckPoint(CfNeckPt)
      Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

      'Lower front dart
      Depth = (udtMeas.Cf / 3) * 2
      ' Depth simplifies to Cb/2 - 0.625, so Cf cancels out. For example, Cf = 15 and Cb = 16 give
      ' Depth = 10, then CbWaist = 10 + 1 - 8 = 3, then Depth = 10 - 2.625 = 7.375.
      CbWaist = Depth + 1 - udtMeas.Cb / 2
      Depth = Depth - (CbWaist - 0.375)
      SideDartAngle = 0
      'Locate arm depth point
      dpP0.X = -FChest : dpP0.Y = Depth
      dpP1.X = -FHip : dpP1.Y = FrontFinLength
      ' FArmDepth is found from the chest point at Depth, the hip point at FrontFinLength and
      ' udtSetting.Armdrop. X is negative on this side.
      Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
      'adjust for waist drop
      FArmDepth.Y = FArmDepth.Y + 0.5

      Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
      Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
      Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
      ' This produces the R* mirror points that the right-side drawing and P2RT use. It must run
      ' after the left-side points exist.
      Call CalculateFrontRightSidePoints()

      'Petal points
      P3Center.X = 0 : P3Center.Y = 0
      ' P0LT and P0RT sit one unit either side of the centre-front X, at Y = -HipDepth/2. For
      ' example, HipDepth 8 puts them at Y = -4.
      P0LT.X = CfNeckPt.X - 1 : P0LT.Y = -(udtSetting.HipDepth / 2)
      P0RT.X = CfNeckPt.X + 1 : P0RT.Y = P0LT.Y

      'Check for side hem flare
      If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
        'Locate bottom back waist, where flare and side seams intersect
        Call Locate(FSideWaist, FSideHem, udtSetting.HipDepth, P0LB)
      Else
        ' Without flare, the lower-left point sits at side hip. P0RB gets a provisional Y two past
        ' the hem before the midpoint call below replaces it.
        P0LB.X = FSideHip.X : P0LB.Y = FSideHip.Y
        P0RB.X = P0LB.X : P0RB.Y = FSideHem.Y + 2
        Call LocateMid(P0LB, FSideHem, P0RB)
      End If

      ' In both branches, P0RB ends up as the LocateMid result of P0LB and FSideHem.
      Call LocateMid(P0LB, FSideHem, P0RB)
      ' The P2 points form a box set four units inside each arm-depth point, with the bottom pair
      ' at Y one less than the top.
      P2LT.X = FArmDepth.X + 4 : P2LT.Y = FArmDepth.Y
      P2LB.X = P2LT.X : P2LB.Y = FArmDepth.Y - 1
      P2RT.X = RFArmDepth.X - 4 : P2RT.Y = P2LT.Y
      P2RB.X = P2RT.X : P2RB.Y = P2LB.Y
      ' P3LT lies one sixth of the arc length along the arc from P0RT through P2RB to P2RT.
      LegLength = LENGTHOFARC(P0RT, P2RB, P2RT)
      LocatePtArc(P0RT, P2RB, P2RT, LegLength / 6, P3LT)
      LocateMid(P3LT, P2LT, P3Center)
      P3Center.Y = P3Center.Y + 0.125
      LocatePtArc(P3LT, P3Center, P2LT, 4, P3Center)
      P3Center.Y = P3Center.Y + 2
      P4RT.X = P2RT.X - 1 : P4RT.Y = P2RT.Y - 0.25
      P0Center.X = CfNeckPt.X : P0Center.Y = P2LT.Y + 2
      ' P1Center and P2Center are three units along the side arcs. P4Center and P5Center are a
      ' quarter unit further, and serve as through points for the centre piece's arcs on layer
      ' 203.
      LocatePtArc(P2LT, P3Center, P3LT, 3, P1Center)
      LocatePtArc(P3Center, P1Center, P2LT, 0.25, P4Center)
      LocatePtArc(P2RT, P4RT, P3Center, 3, P2Center)
      LocatePtArc(P3Center, P2Center, P2RT, 0.25, P5Center)

      'Draw front
      gActiveCAD.SetLayer(-1, 200)
      gActiveCAD.SetColor(-1, colBlock1)
      Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
      ' Silhouette 2 swaps the armhole and arm-to-waist side line for the dolman side drawing.
      Select Case udtStyle.Silhouette
        Case 2
          Call DrawLeftSideDolmanFront(NeckPt, ShoulderPt, 200, colBlock1)
        Case Else
          Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
          Call AddLineBP(FArmDepth, FSideWaist)
      End Select
      ' Flare (HemlineSweep 2 or WaistFit 2) uses straight side lines. Otherwise the side curves
      ' through FMidHip to FSideHip.
      If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
        Call AddLineBP(FSideWaist, P0LB)
        Call AddLineBP(P0RB, FSideHem)
      Else
        Call AddArcBP(FSideWaist, FMidHip, FSideHip)
        Call AddLineBP(P0RB, FSideHem)
      End If

      ' The flag is switched so the second neckline call draws the other side. The right side uses
      ' the R-prefixed points throughout.
      giFBodySide = 1
      Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
      Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
      Select Case udtStyle.Silhouette
        Case 2
          Call DrawRightSideDolmanFront(NeckPt, ShoulderPt, 200, colBlock1)
        Case Else
          Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
          Call AddLineBP(RFArmDepth, RFSideWaist)
      End Select
      'Flared front hemline
      If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
        Call AddLineBP(RFSideWaist, RFSideHem)
      Else
        Call AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
        Call AddLineBP(RFSideHip, RFSideHem)
      End If

      Select Case udtStyle.HemlineSweep
        Case 2
          Call DrawHemlineCurve(FSideHem, CfHem, RFSideHem)
          If udtSetting.SeamAll > 0 Then Call DrawFlaredFrontHemAllowance(True, CfHem, RFSideHem, FSideHem)
        Case Else
          Call DrawHemline(FSideHem, RFSideHem)
          If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)
      End Select


      ' The petal seam lines are also drawn on the body layer. dpP0 is scratch here, set afresh
      ' before each use. The P0Center arcs at offsets 0.375/0.25 are repeated exactly on layer 203
      ' so the edges coincide.
      Call AddArcBP(P0LT, P2LB, P2LT)
      Call LocatePtArc(P2LT, P3Center, P3LT, 0.25, dpP0)
      Call AddArcBP(P2LT, dpP0, P1Center)
      Call AddArcBP(P0RT, P2RB, P2RT)
      Call LocatePtArc(P2RT, P4RT, P3Center, 0.25, dpP0)
      Call AddArcBP(P2RT, dpP0, P2Center)
      dpP0.X = P1Center.X + 0.375 : dpP0.Y = P1Center.Y + 0.25
      Call AddArcBP(P0Center, dpP0, P1Center)
      dpP0.X = P2Center.X - 0.375 : dpP0.Y = P2Center.Y + 0.25
      Call AddArcBP(P0Center, dpP0, P2Center)
      dpP0.X = P0LT.X : dpP0.Y = P0LT.Y - 1
      Call AddArcBP(P0LT, dpP0, P0LB)
      dpP0.X = P0RT.X : dpP0.Y = P0RT.Y - 1
      Call AddArcBP(P0RT, dpP0, P0RB)
      'Grainline
      dpP0.X = RFSideHip.X - 4 : dpP0.Y = -3
      dpP1.X = dpP0.X : dpP1.Y = RFSideHem.Y + 2
      Call DrawGrainline(dpP0, dpP1)
      dpP0.X = -4 : dpP0.Y = FArmDepth.Y + 5
      gsPieceName = "Front"
      Call DrawStyleText(dpP0, 200)

      ' Left piece: bounded by the P0LT–P2LT arc, the arc to P3LT, and lines back to P0RT.
      gActiveCAD.SetLayer(-1, 201)
      gActiveCAD.SetColor(-1, colBlock2)
      Call AddArcBP(P0LT, P2LB, P2LT)
      Call AddArcBP(P2LT, P3Center, P3LT)
      Call AddLineBP(P0LT, P0RT)
      Call AddLineBP(P3LT, P0RT)
      dpP0.X = -1 : dpP0.Y = P3Center.Y - 0.5
      dpP1.X = dpP0.X : dpP1.Y = P3LT.Y
      Call DrawGrainline(dpP0, dpP1)
      dpP0.X = dpP0.X - 2.5
      gsPieceName = "Left Petal"
      Call DrawText(dpP0, 201)

      gActiveCAD.SetLayer(-1, 202)
      gActiveCAD.SetColor(-1, colBlock3)
      ' Right piece: shares the P3LT–P3Center arc with the centre piece, using a through point
      ' 0.25 along it.
      Call AddArcBP(P3LT, P2RB, P2RT)
      Call AddArcBP(P2RT, P4RT, P3Center)
      Call LocatePtArc(P3LT, P3Center, P2LT, 0.25, dpP0)
      Call AddArcBP(P3LT, dpP0, P3Center)
      dpP0.X = P3LT.X + 0.25 : dpP0.Y = P3Center.Y + 2
      dpP1.X = dpP0.X : dpP1.Y = P3LT.Y + 2
      Call DrawGrainline(dpP0, dpP1)
      dpP0.X = dpP0.X + 0.5
      gsPieceName = "Right Petal"
      Call DrawText(dpP0, 202)

      gActiveCAD.SetLayer(-1, 203)
      gActiveCAD.SetColor(-1, colBlock4)
      ' Same through points as the body layer, so this piece's top edges match the outline on
      ' layer 200.
      dpP0.X = P1Center.X + 0.375 : dpP0.Y = P1Center.Y + 0.25
      Call AddArcBP(P0Center, dpP0, P1Center)
      dpP0.X = P2Center.X - 0.375 : dpP0.Y = P2Center.Y + 0.25
      Call AddArcBP(P0Center, dpP0, P2Center)
      Call AddArcBP(P1Center, P4Center, P3Center)
      Call AddArcBP(P2Center, P5Center, P3Center)
      'Grainline
      dpP0.X = CfNeckPt.X : dpP0.Y = P0Center.Y - 1
      dpP1.X = dpP0.X : dpP1.Y = P3Center.Y + 2
      Call DrawGrainline(dpP0, dpP1)
      dpP0.X = dpP0.X - 1 : dpP0.Y = dpP0.Y - 2
      gsPieceName = "Center Petal"
      Call DrawText(dpP0, 203)

      gActiveCAD.SetLayer(-1, 204)
      gActiveCAD.SetColor(-1, colBlock5)
      ' A strip between the two side arcs from the P0 points, closed by straight top and bottom
      ' lines.
      dpP0.X = P0LT.X : dpP0.Y = P0LT.Y - 1
      Call AddArcBP(P0LT, dpP0, P0LB)
      dpP0.X = P0RT.X : dpP0.Y = P0RT.Y - 1
      Call AddArcBP(P0RT, dpP0, P0RB)
      Call AddLineBP(P0LT, P0RT)
      Call AddLineBP(P0LB, P0RB)
      'Grainline
      dpP0.X = P0LB.X + 1 : dpP0.Y = P0LB.Y - 2
      dpP1.X = dpP0.X : dpP1.Y = P0RB.Y + 2
      Call DrawGrainline(dpP0, dpP1)
      dpP0.X = dpP0.X + 2 : dpP0.Y = dpP0.Y - 1
      gsPieceName = "Flower Stem"
      Call DrawText(dpP0, 204)

      'Markings for all pieces
      If udtSetting.SeamAll > 0 Then Call AddSeams(200, colBlock1, True)
      ' Each layer from 200 to 204 gets its own AddSeams call, each guarded by the same SeamAll
      ' check.
      If udtSetting.SeamAll > 0 Then Call AddSeams(201, colBlock2, True)
      If udtSetting.SeamAll > 0 Then Call AddSeams(202, colBlock3, True)
      If udtSetting.SeamAll > 0 Then Call AddSeams(203, colBlock4, True)
      If udtSetting.SeamAll > 0 Then Call AddSeams(204, colBlock5, True)
      'Separate all pieces on layout
      Select Case udtStyle.Silhouette
        ' Dolman layouts shift pieces 201–203 seven units lower in Y and piece 204 three units
        ' lower, compared with the default offsets.
        Case 2
          dpP0.X = 22 : dpP0.Y = -7
          Call SeparatePieces(201, dpP0)
          dpP0.X = 30 : dpP0.Y = -7
          Call SeparatePieces(202, dpP0)
          dpP0.X = 25 : dpP0.Y = -2
          Call SeparatePieces(203, dpP0)
          dpP0.X = 30 : dpP0.Y = -8
          Call SeparatePieces(204, dpP0)
        Case Else
          dpP0.X = 22 : dpP0.Y = 0
          Call SeparatePieces(201, dpP0)
          dpP0.X = 30 : dpP0.Y = 0
          Call SeparatePieces(202, dpP0)
          dpP0.X = 25 : dpP0.Y = 5
          Call SeparatePieces(203, dpP0)
          dpP0.X = 30 : dpP0.Y = -5
          Call SeparatePieces(204, dpP0)
      End Select

    Catch ex As Exception
      Dim sMessage As String
      ' The method name is taken by reflection for the report. The exception is not rethrown.
      sMessage = MethodBase.GetCurrentMethod.Name
      GeneralError(sMessage, ex)
    End Try

  End Sub

  ''' <summary>
  ''' Drafts a front with a centre piece (layer 202) and a band (layer 201) along the neckline.
  ''' Darts and the arm-depth rule depend on udtStyle.FDarts.
  ''' </summary>
  Friend Sub FlowerPower3Front()

    ' CbEase sets how far the band's lower points P4LT and P4LB are offset from the bottom arc. It
    ' also places P3LB CbEase - 0.5 = 1.5 units from P0RB.
    Dim CbEase As Double = 2    'Back waist ease allowance
    Try
      giFBodySide = 0
      'Determine front and back skirt length
      Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
      Call BustCupAdjustment(BustAdj)
      Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
      Call GetChest(FChest, BChest)
      Call GetWaist(FWaist, BWaist)
      Call GetHip(FHip, BHip)
      Call GetCfNeckPoint(CfNeckPt)

      Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

      Call CalcNeckline()
      Call CalcNeckShoulderPoints(BustAdj)

      Depth = (udtMeas.Cf / 3) * 2
      ' FDarts 0 repeats the lower-dart arm-depth rule from the routine above. Any other value
      ' derives a side bust dart and raises arm depth by 2 × BustAdj; for example, BustAdj 0.5
      ' adds 1.
      Select Case udtStyle.FDarts
        Case 0
          'Lower front dart
          CbWaist = Depth + 1 - udtMeas.Cb / 2
          Depth = Depth - (CbWaist - 0.375)
          SideDartAngle = 0
          'Locate arm depth point
          dpP0.X = -FChest : dpP0.Y = Depth
          dpP1.X = -FHip : dpP1.Y = FrontFinLength
          Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
          'adjust for waist drop
          FArmDepth.Y = FArmDepth.Y + 0.5
        Case Else
          Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
          SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
          'adjust for waist drop
          FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
      End Select
      ' The arm depth is copied to the global gdpFArmDepth after either branch.
      gdpFArmDepth.X = FArmDepth.X : gdpFArmDepth.Y = FArmDepth.Y

      gActiveCAD.SetLayer(-1, 200)
      gActiveCAD.SetColor(-1, colBlock1)

      'Calculate front pattern
      NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
      Call CalcFrontShoulderPt(NeckPt, ShoulderPt)

      Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

      'Front Darts
      Select Case udtStyle.FDarts
        ' Upper darts are calculated only for FDarts 4, 5 and 6. Drawing is selected separately,
        ' for 1, 2, 4 and 5.
        Case 4, 5, 6
          'Calculate front darts
          Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
      End Select

      Call CalculateFrontRightSidePoints()

      'Set width of flower petal band
      dBandWidth = 1
      'Draw bust curve
      dpP0.X = CfNeckPt.X - 0.25 : dpP0.Y = CfNeckPt.Y
      ' The curve bends through a point a quarter unit left of CfNeckPt. P0 lies dBandWidth along
      ' it and P0LT a quarter further; with width 1, that is 1 and 1.25.
      Call LocatePtArc(CfNeckPt, dpP0, NeckPt, dBandWidth, P0)
      Call LocatePtArc(CfNeckPt, dpP0, NeckPt, dBandWidth + 0.25, P0LT)
      gActiveCAD.SetLayer(-1, 202)
      gActiveCAD.SetColor(-1, colBlock3)
      Call AddArcBP(CfNeckPt, P0, P0LT)
      ' The centre piece runs down from P0LT to side-hip level. Its centre line ends at P0RB,
      ' which is 4 less than side-hip Y at X = 0. It closes with a shallow arc.
      P0LB.X = P0LT.X : P0LB.Y = FSideHip.Y
      Call AddLineBP(P0LT, P0LB)
      P0RB.X = 0 : P0RB.Y = FSideHip.Y - 4
      Call AddLineBP(CfNeckPt, P0RB)
      dpP0.X = P0.X : dpP0.Y = P0RB.Y + 0.25
      Call AddArcBP(P0LB, dpP0, P0RB)
      'Draw text
      dpP0.X = P0LT.X + 0.25 : dpP0.Y = FArmDepth.Y
      gsPieceName = "Center Front"
      Call DrawText(dpP0, 202)
      'Layer colBlock2 - Front band
      gActiveCAD.SetLayer(-1, 201)
      gActiveCAD.SetColor(-1, colBlock2)
      ' P1LT is the shoulder midpoint. P1LB and P2LT are first located on lines or arcs, then
      ' moved off them by LinePt, turned by -gdRAngle.
      Call LocateMid(NeckPt, ShoulderPt, P1LT)
      LegLength = LINELENGTH(NeckPt, P1LT)
      Call LocatePtArc(P0, P0LT, NeckPt, dBandWidth * 1.5, P1LB)
      Call LinePt(P1LB, P0, dBandWidth * 1.5, -gdRAngle, P1LB)
      Call Locate(P1LT, NeckPt, 0.25, P2LT)
      Call LinePt(P1LT, P2LT, 0.25, -gdRAngle, P2LT)
      P2LB.X = P1LB.X : P2LB.Y = P0LB.Y + 1
      P3LB.X = CfNeckPt.X : P3LB.Y = P0RB.Y - (CbEase - 0.5)
      dpP0.X = P0.X : dpP0.Y = P0RB.Y + 0.25
      ' dpP0 and dpP1 are the bottom arc's midpoint, approached from each end. They are offset
      ' CbEase in opposite turn directions to give P4LT and P4LB.
      LegLength = LENGTHOFARC(P0LB, dpP0, P0RB)
      Call LocatePtArc(P0LB, dpP0, P0RB, LegLength / 2, dpP0)
      Call LocatePtArc(P0RB, dpP0, P0LB, LegLength / 2, dpP1)
      Call LinePt(dpP0, P0LB, CbEase, gdRAngle, P4LT)
      Call LinePt(dpP1, P0RB, CbEase, -gdRAngle, P4LB)

      Call LocatePtArc(NeckPt, P0LT, CfNeckPt, 0.25, dpP0)
      Call AddArcBP(P0LT, dpP0, NeckPt)
      Call AddLineBP(NeckPt, P1LT)
      Call AddArcBP(P1LT, P2LT, P1LB)
      Call AddLineBP(P1LB, P2LB)
      Call AddLineBP(P0RB, P3LB)
      dpP0.X = P2LB.X - 0.25 : dpP0.Y = P2LB.Y + 0.25
      Call AddArcBP(P2LB, dpP0, P4LT)
      dpP0.X = P4LT.X - 0.25 : dpP0.Y = P4LT.Y
      Call AddArcBP(P4LT, dpP0, P4LB)
      dpP0.X = P3LB.X : dpP0.Y = P3LB.Y - 0.25
      Call AddArcBP(P3LB, dpP0, P4LB)

      ' This retraces the centre piece's side line and bottom arc on the band layer, so the two
      ' pieces share that edge.
      P0LB.X = P0LT.X : P0LB.Y = FSideHip.Y
      Call AddLineBP(P0LT, P0LB)
      dpP0.X = P0.X : dpP0.Y = P0RB.Y + 0.25
      Call AddArcBP(P0LB, dpP0, P0RB)
      'Draw text
      dpP0.X = P1LB.X + 0.25 : dpP0.Y = FArmDepth.Y
      gsPieceName = "Band Front"
      Call DrawText(dpP0, 201)

      gActiveCAD.SetLayer(-1, 200)
      gActiveCAD.SetColor(-1, colBlock1)
      Call DrawBustPt(BustAdj)
      ' The shoulder is drawn only from P1LT outward, because the inner half belongs to the band
      ' outline.
      Call AddLineBP(P1LT, ShoulderPt)

      Select Case udtStyle.Silhouette
        Case 2
          Call DrawLeftSideDolmanFront(NeckPt, ShoulderPt, 200, colBlock1)
        Case Else
          Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
          Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

          Select Case udtStyle.FDarts
            Case 1, 2, 4, 5
              Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
          End Select
      End Select

      ' Flare uses one straight side line. Otherwise the side curves to hip and then runs straight
      ' to the hem, with hem markings.
      If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
        Call AddLineBP(FSideWaist, FSideHem)
      Else
        Call AddArcBP(FSideWaist, FMidHip, FSideHip)
        Call AddLineBP(FSideHip, FSideHem)
        Call DrawMarkings(CfHem, FSideHem)
      End If
      Call AddLineBP(P3LB, CfHem)

      ' The band outline is repeated on the body layer, with the same through points as on layer
      ' 201.
      Call AddArcBP(P1LT, P2LT, P1LB)
      Call AddLineBP(P1LB, P2LB)
      dpP0.X = P2LB.X - 0.25 : dpP0.Y = P2LB.Y + 0.25
      Call AddArcBP(P2LB, dpP0, P4LT)
      dpP0.X = P4LT.X - 0.25 : dpP0.Y = P4LT.Y
      Call AddArcBP(P4LT, dpP0, P4LB)
      dpP0.X = P3LB.X : dpP0.Y = P3LB.Y - 0.25
      Call AddArcBP(P3LB, dpP0, P4LB)

      ' A flared hem gets arc markings through a point three units left of CfHem. A straight hem
      ' gets plain markings.
      If udtStyle.HemlineSweep = 2 Then
        dpP0.X = CfHem.X - 3 : dpP0.Y = CfHem.Y
        Call DrawArcMarkings(CfHem, dpP0, FSideHem)
        If udtSetting.SeamAll > 0 Then Call DrawFlaredFrontHemAllowance(True, CfHem, CfHem, FSideHem)
      Else
        Call DrawMarkings(CfHem, FSideHem)
        If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemAllowance(True, CfHem, FSideHem)
      End If

      dpP0.X = FArmDepth.X + 2 : dpP0.Y = FArmDepth.Y
      gsPieceName = "Front"
      Call DrawStyleText(dpP0, 200)

      'Markings for all pieces
      If udtSetting.SeamAll > 0 Then Call AddSeams(200, colBlock1, True)
      If udtSetting.SeamAll > 0 Then Call AddSeams(201, colBlock2, True)
      If udtSetting.SeamAll > 0 Then Call AddSeams(202, colBlock3, True)

      'Separate all pieces on layout
      dpP0.X = 15 : dpP0.Y = 0
      ' Only the centre piece (X 15) and the band (X 10) are moved. The body stays where it was
      ' drawn.
      Call SeparatePieces(202, dpP0)
      dpP0.X = 10 : dpP0.Y = 0
      Call SeparatePieces(201, dpP0)

    Catch ex As Exception
      Dim sMessage As String
      ' As above, the method name is reported to GeneralError, and the routine returns without
      ' rethrowing.
      sMessage = MethodBase.GetCurrentMethod.Name
      GeneralError(sMessage, ex)
    End Try

  End Sub

End Module
