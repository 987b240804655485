''' <summary>
''' Drafts seamless bra pieces (a front and a back) and a front-only pasties piece on the active CAD
''' drawing. The geometry is built from measurements and settings around the bust apex FUDartPoint:
''' dart legs are turned about the apex, and the side seam is found by intersecting lines. The
''' finished shapes are drawn onto layer 100 (front) and layer 104 (back). Both subs share the
''' module-level points and doubles as scratch storage, and each sub reassigns every value it reads
''' before using it. Seam and edge lengths are left in shared globals such as gdFNeckLength,
''' gdFWaistLength, gdBNeckLength and gdBWaistLength.
''' </summary>
Module modBrasBralenix

  Dim ScalePoint, BSideWaist, CfTop, CFBottom, CBTop, CBBottom, BWaistLeft, BWaistRight As Point2d

  Dim BWaistDartAngle, FHip, BHip, SideDartAngle, WaistDartAngle As Double

  Dim BDartPoint, FArmDepth, FSideWaist, BArmDepth As Point2d

  Dim ShoulderLeft, ShoulderRight, SideDartCenter, SideDartPt, WaistDartCenter, WaistDartPt As Point2d

  Dim SideTop, SideBottom, WaistLeft, WaistRight As Point2d

  Dim FWaist, BChest As Double

  Dim dpP0, dpP1, dpP2 As Point2d

  Dim BodSideseam, FChest, Cwd, Depth, BWaist As Double

  Dim SideWaist, FUDartPoint As Point2d

  Dim LegLength As Double

  Dim Int1, Int2, P0, P1, P2, P3, P4 As Point2d

  Dim dAngle As Double

  Dim CbWaist, BWaistDart As Double

  Dim ArmDepth As Point2d

  Dim BustAdj As Double

  Friend Sub SeamlessBra()
    Try
      ' BustAdj is filled here before CalcNeckShoulderPoints receives it, so this call must stay
      ' ahead of the neck and shoulder setup.
      BraBustCupAdjustment(BustAdj)

      GetBraChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      GetFrontDartPoint(FUDartPoint, dpP0)
      CalcNeckline()
      CalcNeckShoulderPoints(BustAdj)

      Dim StrapX As Double = 1 / 2


      Depth = udtMeas.Cb / 2
      ' This always reduces to 1, because Cb/2 is added and then subtracted: Cb = 14 gives Depth 7
      ' and CbWaist 7 + 1 - 7 = 1.
      CbWaist = Depth + 1 - udtMeas.Cb / 2
      Cwd = udtMeas.BraBustPt

      BWaistDart = GetBackDartWidth(BWaist, BHip)


      ' X grows negative from centre front at X = 0 toward the back. With gdBodyWidth 20 and
      ' BWaist 7, the back side waist sits at X = -13.
      BSideWaist.X = -(gdBodyWidth - BWaist) : BSideWaist.Y = 0
      BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth

      LocateMid(gdpFNeckPt, gdpFShldPt, ShoulderRight)

      CalcBodiceSideBustDart(WaistLeft, WaistRight, SideTop, SideBottom, SideWaist, ArmDepth, SideDartCenter, SideDartPt, WaistDartCenter, WaistDartPt)

      ' The apex angle between the side dart legs is doubled, and the shoulder leg is then swung
      ' by this amount.
      SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
      SideDartAngle = SideDartAngle * 2

      ' ShoulderRight is pulled along its line to lie udtSetting.BraHeight from the apex, which
      ' sets the cup height.
      Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)

      LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
      ' ShoulderLeft is placed at the same distance from the apex as ShoulderRight, turned by the
      ' doubled side dart angle.
      LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

      WaistDartAngle = CalcAngle(FUDartPoint, WaistRight, WaistLeft)
      ' Each waist leg turns by half the dart angle in opposite directions. Both are then cut back
      ' to BustRadius so the cup's lower edge stays on a circle around the apex.
      WaistDartAngle = WaistDartAngle / 2
      LegLength = LINELENGTH(WaistRight, FUDartPoint)
      LinePt(FUDartPoint, WaistRight, LegLength, -WaistDartAngle, WaistRight)
      Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

      LegLength = LINELENGTH(WaistLeft, FUDartPoint)
      LinePt(FUDartPoint, WaistLeft, LegLength, WaistDartAngle, WaistLeft)
      Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

      'Bra neckline
      dpP0.X = BArmDepth.X + 1 : dpP0.Y = FUDartPoint.Y + 1.25
      ' dpP0 and dpP1 define a side line that leans 3/8 across a 3-unit drop. Its crossings with
      ' the rays toward ShoulderLeft and WaistLeft give the top and bottom of the side seam.
      dpP1.X = BArmDepth.X + 1.375 : dpP1.Y = FUDartPoint.Y - 1.75
      P0.X = BArmDepth.X : P0.Y = FUDartPoint.Y + 1.25
      FindInt(P0, ShoulderLeft, dpP0, dpP1, FArmDepth)
      P0.X = BArmDepth.X : P0.Y = FUDartPoint.Y - 1.75
      FindInt(P0, WaistLeft, dpP0, dpP1, FSideWaist)


      dpP0.X = 0 : dpP0.Y = FUDartPoint.Y : dpP1.X = -FChest : dpP1.Y = FUDartPoint.Y
      ' Int1 is where the horizontal line through the apex meets that side seam.
      FindInt(dpP0, dpP1, FArmDepth, FSideWaist, Int1)

      'Bra back
      SideDartAngle = CalcAngle(FUDartPoint, ShoulderRight, ShoulderLeft)
      WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

      ' These three points form the back waist dart, with its centre at BWaistDart/2 inside Cwd
      ' from the back edge. The apex angle is halved so each leg turns by half.
      dpP0.X = -(gdBodyWidth - Cwd - BWaistDart / 2) : dpP0.Y = FUDartPoint.Y + 1
      dpP1.X = -(gdBodyWidth - Cwd - BWaistDart) : dpP1.Y = CbWaist
      dpP2.X = -(gdBodyWidth - Cwd) : dpP2.Y = CbWaist
      BWaistDartAngle = CalcAngle(dpP0, dpP1, dpP2)
      BWaistDartAngle = BWaistDartAngle / 2


      'Back waist dart
      dpP0.X = -gdBodyWidth : dpP0.Y = FUDartPoint.Y + 1 / 2
      dpP1.X = BArmDepth.X : dpP1.Y = FUDartPoint.Y + 1.25
      ' BDartPoint is where the vertical centre line of the back dart meets the line running from
      ' centre back (1/2 above the apex) to the arm depth (1.25 above).
      P0.X = -(gdBodyWidth - Cwd - BWaistDart / 2) : P0.Y = FUDartPoint.Y + udtSetting.BraCbHeight
      P1.X = -(gdBodyWidth - Cwd - BWaistDart / 2) : P1.Y = 0
      FindInt(dpP0, dpP1, P0, P1, BDartPoint)


      dpP0.X = -(gdBodyWidth - Cwd - BWaistDart) : dpP0.Y = CbWaist
      LegLength = LINELENGTH(dpP0, BDartPoint)
      ' Each back waist leg turns in the opposite direction by the half angle and is then set 2
      ' units from BDartPoint. The full angle between the two repositioned legs is measured next.
      LinePt(BDartPoint, dpP0, LegLength, -BWaistDartAngle, BWaistRight)
      Locate(BDartPoint, BWaistRight, 2, BWaistRight)

      dpP0.X = -(gdBodyWidth - Cwd) : dpP0.Y = CbWaist
      LegLength = LINELENGTH(dpP0, BDartPoint)
      LinePt(BDartPoint, dpP0, LegLength, BWaistDartAngle, BWaistLeft)
      Locate(BDartPoint, BWaistLeft, 2, BWaistLeft)

      BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

      'Dart legs
      dpP0.X = -gdBodyWidth : dpP0.Y = FUDartPoint.Y + (udtSetting.BraCbHeight / 2 - 1 / 8)
      ' The centre back top and bottom start BraCbHeight/2 ± 1/8 above and below the apex level.
      ' Each is swung about BDartPoint by the back dart angle so the dart closes into the centre
      ' back edge.
      LegLength = LINELENGTH(dpP0, BDartPoint) : LinePt(BDartPoint, dpP0, LegLength, BWaistDartAngle, CBTop)

      dpP0.X = -gdBodyWidth : dpP0.Y = FUDartPoint.Y - (udtSetting.BraCbHeight / 2 + 1 / 8)
      LegLength = LINELENGTH(dpP0, BDartPoint) : LinePt(BDartPoint, dpP0, LegLength, BWaistDartAngle, CBBottom)

      LegLength = LINELENGTH(CBTop, BDartPoint)
      Locate(CBBottom, CBTop, LegLength, P2)
      dAngle = CalcAngle(CBTop, BDartPoint, CBBottom)

      ' P2 is turned about CBBottom, and if it lands left of CBBottom it is flipped by 180 degrees
      ' so it stays on the side-seam side.
      LinePt(CBBottom, P2, LegLength, -dAngle, P2)
      If P2.X < CBBottom.X Then
        LinePt(CBBottom, P2, LegLength, Deg2Rad(180.0), P2)
      End If

      LinePt(CBBottom, P2, LegLength, -BWaistDartAngle, BWaistLeft)

      '-------------------------Draw Bra Front-----------------------------------------
      gActiveCAD.SetLayer(-1, 100)
      gActiveCAD.SetColor(-1, colUFront)

      dpP0.X = 0 : dpP0.Y = FUDartPoint.Y + StrapX
      dpP1.X = 0 : dpP1.Y = FUDartPoint.Y - StrapX

      ' The centre front edge is a 1-unit line, StrapX above and below the apex.
      AddLineBP(dpP0, dpP1)

      ' ShoulderLeft becomes the midpoint of the strap edge, and its Y later positions the straps.
      LocateMid(ShoulderRight, ShoulderLeft, ShoulderLeft)
      dpP0.X = ShoulderLeft.X + udtSetting.FStrapOffset : dpP0.Y = ShoulderLeft.Y - 1 / 4
      DrawNotch(ShoulderLeft, dpP0)

      AddLineBP(ShoulderLeft, FArmDepth)

      LegLength = LINELENGTH(ShoulderLeft, FArmDepth)
      Locate(ShoulderLeft, FArmDepth, 1, P0)
      Locate(FArmDepth, ShoulderLeft, 1, P1)
      CircleMarking(P0) : CircleMarking(P1)

      dpP0.X = 0 : dpP0.Y = FUDartPoint.Y + StrapX
      Locate(ShoulderRight, dpP0, 1, ShoulderRight)
      CircleMarking(ShoulderRight)

      ' P0 here is still the mark 1 unit in from ShoulderLeft. ArcNeck must be measured before P0
      ' is reused on the next lines.
      Dim ArcNeck As Double = LENGTHOFARC(P0, ShoulderLeft, ShoulderRight)

      dpP0.X = 0 : dpP0.Y = FUDartPoint.Y + StrapX
      LocatePtArc(dpP0, ShoulderRight, ShoulderLeft, 1, P0)
      CircleMarking(P0)

      dpP0.X = 0 : dpP0.Y = FUDartPoint.Y + StrapX
      AddArcBP(ShoulderLeft, ShoulderRight, dpP0)

      gdFNeckLength = LENGTHOFARC(ShoulderLeft, ShoulderRight, dpP0) + LegLength

      ' Front neck length is the neckline arc plus the strap edge, minus the arc measured from the
      ' 1-unit mark.
      gdFNeckLength = gdFNeckLength - ArcNeck
      'Waist
      dpP0.X = 0 : dpP0.Y = FUDartPoint.Y - StrapX
      Locate(WaistRight, dpP0, 1, WaistRight)
      CircleMarking(WaistRight)

      Locate(WaistLeft, FSideWaist, 1, WaistLeft)
      CircleMarking(WaistLeft)

      dpP0.X = 0 : dpP0.Y = FUDartPoint.Y - StrapX
      AddLineBP(dpP0, WaistRight)

      LegLength = LINELENGTH(dpP0, WaistRight)

      AddLineBP(FSideWaist, WaistLeft)

      ' Front waist length sums only the two straight segments on either side of the waist arc.
      ' The arc itself is drawn through a midpoint dropped 1/5.
      gdFWaistLength = LINELENGTH(FSideWaist, WaistLeft) + LegLength
      LocateMid(WaistLeft, WaistRight, P0)
      P0.Y = P0.Y - 1 / 5
      AddArcBP(WaistLeft, P0, WaistRight)

      'Side Seam
      AddLineBP(FArmDepth, FSideWaist)

      'Dogs
      dpP0.X = -1 : dpP0.Y = FUDartPoint.Y + StrapX
      dpP1.X = FSideWaist.X + 1 : dpP1.Y = FUDartPoint.Y + StrapX
      DrawDOGS(dpP0, dpP1)

      dpP0.X = FUDartPoint.X - 1 : dpP0.Y = FUDartPoint.Y
      gsPieceName = "Bra Front"
      DrawText(dpP0, 100)

      '-------------------------Draw Bra Back-----------------------------------------
      gActiveCAD.SetLayer(-1, 104)
      gActiveCAD.SetColor(-1, colUBack)

      ' The back reuses the front side seam endpoints, so both pieces share an identical side
      ' seam.
      AddLineBP(FArmDepth, FSideWaist)
      AddLineBP(BDartPoint, FArmDepth)
      LegLength = LINELENGTH(BDartPoint, FArmDepth)
      AddLineBP(CBTop, BDartPoint)
      ' Back neck length runs from CBTop through BDartPoint to FArmDepth.
      gdBNeckLength = LINELENGTH(BDartPoint, CBTop) + LegLength

      AddLineBP(CBTop, CBBottom)

      Locate(CBBottom, CBTop, 1 / 4, P0)
      ' The midpoint of the back waist arc is 1/4 from CBBottom, turned by -gdRAngle.
      LinePt(CBBottom, CBTop, 1 / 4, -gdRAngle, P0)

      AddArcBP(CBBottom, P0, FSideWaist)
      gdBWaistLength = LENGTHOFARC(CBBottom, P0, FSideWaist)

      dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = FUDartPoint.Y
      dpP1.X = FSideWaist.X - 1 : dpP1.Y = FUDartPoint.Y
      DrawDOGS(dpP0, dpP1)

      dpP0.X = -(gdBodyWidth - 4) : dpP0.Y = FSideWaist.Y + 2
      gsPieceName = "Bra Back"
      DrawText(dpP0, 104)

      If udtSetting.BraStretchType0 > 0 Then
        ' Only X is scaled (Y stays 1), so stretch reduction narrows the piece without changing
        ' its height. The scale origin is whatever dpP0 last held, which is the back label point.
        ScalePoint.X = udtSetting.BraStretchReduction0 : ScalePoint.Y = 1
        ScaleSelectedPieces(100, dpP0, ScalePoint)
      End If

      If udtSetting.BraStretchType2 > 0 Then
        ScalePoint.X = udtSetting.BraStretchReduction2 : ScalePoint.Y = 1
        ScaleSelectedPieces(104, dpP0, ScalePoint)
      End If

      If udtSetting.SeamAll > 0 Then
        AddSeams(100, colUFront, True)
      End If

      If udtSetting.SeamAll > 0 Then
        AddSeams(104, colUBack, True)
      End If

      dpP0.X = -4 : dpP0.Y = 0
      ' The back layer is shifted 4 units left so it does not overlap the front.
      SeparatePieces(104, dpP0)

      ' Only strap styles 1 and 2 draw straps; any other value leaves the bra without them.
      Select Case udtStyle.StrapStyle
        Case Is = 1
          Straps(ShoulderLeft.Y + 3, 25.0)
        Case Is = 2
          ShapedStraps(ShoulderLeft.Y + 3, 25.0)
      End Select

    Catch ex As Exception
      ' Errors are reported under this method's name and not rethrown. Anything already drawn
      ' stays on the layers.
      Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(st, ex)
    End Try
  End Sub

  Friend Sub PastiesFront()
    Dim StrapX As Double = 0
    Try
      BraBustCupAdjustment(BustAdj)

      GetBraChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetFrontDartPoint(FUDartPoint, dpP0)
      CalcNeckline()
      CalcNeckShoulderPoints(BustAdj)

      ' Stretch reduction scales all chest and waist widths before any geometry is built from
      ' them.
      FChest = FChest * udtSetting.StretchReduction
      BChest = BChest * udtSetting.StretchReduction
      FWaist = FWaist * udtSetting.StretchReduction
      BWaist = BWaist * udtSetting.StretchReduction

      StrapX = 1 + udtSetting.BraHeight / 8
      Depth = udtMeas.Cb / 2
      CbWaist = Depth + 1 - udtMeas.Cb / 2
      Cwd = udtMeas.BraBustPt

      BWaistDart = BraBackDartWidth()
      ' Because CbWaist is always 1, this equals Depth - 0.625. With Cb = 14, Depth is 7,
      ' BodSideseam is 6.375 and BSideWaist.Y is 0.625.
      BodSideseam = Depth - (CbWaist - 3 / 8)

      BSideWaist.X = -(gdBodyWidth - BWaistDart - BWaist)
      BSideWaist.Y = Depth - BodSideseam
      BArmDepth.X = -(gdBodyWidth - BChest)
      BArmDepth.Y = Depth

      LocateMid(gdpFNeckPt, gdpFShldPt, ShoulderRight)
      ' Here the side dart angle comes straight from the bra-specific helper rather than being
      ' measured from the leg points.
      CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)

      'Pasties Front
      SideDartAngle = SideDartAngle * 2

      ' SideDartAngle was just doubled; ShoulderRight is now set BraHeight from the apex.
      Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)

      LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
      LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

      WaistDartAngle = CalcAngle(FUDartPoint, WaistRight, WaistLeft)
      WaistDartAngle = WaistDartAngle / 2
      LegLength = LINELENGTH(WaistRight, FUDartPoint)
      LinePt(FUDartPoint, WaistRight, LegLength, -WaistDartAngle, WaistRight)
      Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

      LegLength = LINELENGTH(WaistLeft, FUDartPoint)
      LinePt(FUDartPoint, WaistLeft, LegLength, WaistDartAngle, WaistLeft)
      Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

      SideDartAngle = CalcAngle(FUDartPoint, ShoulderRight, ShoulderLeft)
      WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)

      ' The side angle is re-measured after the legs move and then halved. WaistLeft is turned by
      ' that half so the side dart is folded into the waist dart.
      SideDartAngle = SideDartAngle / 2

      '-----------------------------Draw Front-------------------------------------------
      gActiveCAD.SetLayer(-1, 100)
      gActiveCAD.SetColor(-1, colUFront)

      LegLength = LINELENGTH(FUDartPoint, WaistLeft)
      LinePt(FUDartPoint, WaistLeft, LegLength, -SideDartAngle, WaistLeft)

      ' The whole outer edge is one three-point arc from WaistLeft through ShoulderRight to
      ' WaistRight, and its length becomes gdFNeckLength.
      AddArcBP(WaistLeft, ShoulderRight, WaistRight)
      gdFNeckLength = LENGTHOFARC(WaistLeft, ShoulderRight, WaistRight)
      DrawDartLeg(FUDartPoint, WaistRight)
      DrawDartLeg(FUDartPoint, WaistLeft)

      AddLineBP(WaistRight, WaistLeft)


      dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y - 1 / 8
      CircleMarking(ShoulderRight)
      dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y - 2
      DrawStyleText(dpP0, 100)

      dpP0.X = ShoulderRight.X - 1 : dpP0.Y = ShoulderRight.Y - 1
      dpP1.X = ShoulderRight.X - 1 : dpP1.Y = ShoulderRight.Y - 3
      DrawGrainline(dpP0, dpP1)

      If udtSetting.BraStretchType0 > 0 Then
        ' The scale origin here is the grainline start, 1 unit left of and below ShoulderRight.
        ScalePoint.X = udtSetting.BraStretchReduction0 : ScalePoint.Y = 1
        ScaleSelectedPieces(100, dpP0, ScalePoint)
      End If

      If udtSetting.SeamAll > 0 Then
        AddSeams(100, colUFront, True)
      End If


      Select Case udtStyle.StrapStyle
        Case Is = 1
          ' Pasties straps start 5 above ShoulderLeft.Y, whereas SeamlessBra uses 3.
          Straps(ShoulderLeft.Y + 5, 25.0)
        Case Is = 2
          ShapedStraps(ShoulderLeft.Y + 5, 25.0)
      End Select

    Catch ex As Exception
      Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(st, ex)
    End Try
  End Sub


End Module
