''' <summary>
''' Drafts halter dress bodice pieces on the CAD canvas: a plain waist-seam front, a sheath front
''' for waist-seam dresses, a gathered or pleated waist front, and a princess-armscye front with a
''' side front, each paired with a back. Every front routine loads measurements through the shared
''' Get helpers, draws the neckline, a short shoulder strap, the armhole and the side seam on the
''' front layer, adds seam allowance when SeamAll is positive, and then calls a back routine. The
''' backs draw on the back layers and move pieces apart with SeparatePieces. Module fields serve as
''' shared scratch state. The backs need a front to have run first, because they size their side
''' seam from the global gdFSideseamLength that the front leaves behind.
''' </summary>
Module modDressHalters

  ''' <summary>
  ''' Written only by the FindArcInt call in DressHalterArmscyePrincessFront.
  ''' </summary>
  Private lReturnVal As Long
  'Temporary values for Front darts.
  Private SideFrontFinLength As Double = 0.0
  Private SideBackFinLength As Double = 0.0
  Private BackFinLength As Double = 0.0
  Dim BArmDepth As Point2d = Nothing
  'Temporary values for Back darts.
  Dim BUDartPoint As Point2d = Nothing
  Dim BLDartPoint As Point2d = Nothing
  'Temporary values for Front darts.
  Dim FLDartPoint As Point2d = Nothing
  Dim FExtension As Double = 0.0
  Dim BExtension As Double = 0.0

  ''' <summary>
  ''' The points and lengths from here down are reassigned by each routine before it reads them;
  ''' measurement values are reloaded through the Get helpers in every routine rather than taken
  ''' from the previous one.
  ''' </summary>
  Dim ArmscyeTop As Point2d = Nothing
  Dim ArmscyeBottom As Point2d = Nothing
  Dim ShoulderLeft As Point2d = Nothing
  Dim ShoulderRight As Point2d = Nothing
  Dim NeckPt As Point2d = Nothing
  Dim ShoulderPt As Point2d = Nothing
  Dim LArmMid As Point2d = Nothing
  Dim UarmMid As Point2d = Nothing
  Dim CbNeckPt As Point2d = Nothing
  Dim SideDartAngle As Double = 0.0
  Dim SideDartCenter As Point2d = Nothing
  Dim SideDartPt As Point2d = Nothing
  Dim SideTop As Point2d = Nothing
  Dim SideBottom As Point2d = Nothing
  Dim WaistLeftDart As Point2d = Nothing
  Dim WaistRightDart As Point2d = Nothing
  ''' <summary>
  ''' dpP0, dpP1 and dpP2 are throwaway points reused within a routine for arc control points, label
  ''' anchors, grainline ends and reference lines, so a value holds only until the next assignment.
  ''' </summary>
  Dim dpP0 As Point2d = Nothing
  Dim dpP1 As Point2d = Nothing
  Dim dpP2 As Point2d = Nothing
  Dim FChest As Double = 0.0
  Dim BChest As Double = 0.0
  Dim Depth As Double = 0.0
  Dim FWaist As Double = 0.0
  Dim FSideWaist As Point2d = Nothing
  Dim BSideWaist As Point2d = Nothing
  Dim FUDartPoint As Point2d = Nothing
  Dim LegLength As Double = 0.0
  Dim P0 As Point2d = Nothing
  Dim P1 As Point2d = Nothing
  Dim P2 As Point2d = Nothing
  Dim FrontFinLength As Double = 0.0
  Dim FHip As Double = 0.0
  Dim BHip As Double = 0.0
  Dim dAngle As Double = 0.0
  Dim FArmDepth As Point2d = Nothing
  Dim BWaist As Double = 0.0
  Dim BustAdj As Double = 0.0
  Dim HemAllowance As Double = 0.0

  'Halter top must be fitted on seam line.
  'Draw Halter Style Dress Front with Waist Seam
  Friend Sub DressHalterFront()

    ' The front layer and color are set first so that each AddLineBP and AddArcBP below lands on
    ' the front piece until a back routine switches the layer.
    Try
      gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.UFront)
      gActiveCAD.SetColor(CadColors.Layer, colUFront)
      GetDressWaistLength(FrontFinLength, BackFinLength)

      BustCupAdjustment(BustAdj)
      GetFrontDartPoint(FUDartPoint, FLDartPoint)
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      HemAllowance = udtSetting.SeamAll

      'draw the front upper dart
      CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
      SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
      ' Moves the armhole depth point by twice the bust cup adjustment, e.g. BustAdj 0.25 shifts Y
      ' by 0.5.
      FArmDepth.Y = FArmDepth.Y + BustAdj * 2

      'halter has no armscye underarm - side seam is a straight line between
      'waist and armscye, therefore depth is 2/3 between FCF and BCF
      Depth = udtMeas.Cf / 3 * 2

      CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
      GetEmpireFinLength(FrontFinLength, BackFinLength)


      DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, StyleLayers.UFront, colUFront)
      ' Copies the global neck and shoulder points into the module fields after the neckline call;
      ' the shoulder line and armhole below are built from these copies.
      NeckPt.X = gdpFNeckPt.X
      NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X
      ShoulderPt.Y = gdpFShldPt.Y
      DrawBustPt(BustAdj)

      CalcFrontShoulderPt(NeckPt, ShoulderPt)

      'Front armscye and side seam, must be 0.5" out from other side to accomodate
      'seam allowance.
      CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
      ' Locate is given 1.5 from NeckPt toward ShoulderPt and overwrites ShoulderPt, so the halter
      ' shoulder is a short 1.5 strap rather than the full shoulder length.
      Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
      AddLineBP(NeckPt, ShoulderPt)

      ' The two 0.5 shifts run in sequence, first along the side seam toward the waist and then
      ' sideways in X; both the armhole arc and the side seam start from this shifted point.
      Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
      FArmDepth.X = FArmDepth.X + 0.5

      ' The front dart style picks the start of the armhole arc: NoDarts draws no arc, armscye and
      ' sheath darts start it at the shifted FArmDepth, and waist darts start it at SideTop; in
      ' each drawn case the control point sits 0.25 in X and 0.1 in Y off the start.
      Select Case udtStyle.FDarts
        Case DartStyles.NoDarts
        Case DartStyles.ArmscyeDarts, DartStyles.Sheath
          dpP1.X = FArmDepth.X + 0.25
          dpP1.Y = FArmDepth.Y + 0.1
          AddArcBP(FArmDepth, dpP1, ShoulderPt)
        Case DartStyles.WaistDarts
          dpP1.X = SideTop.X + 0.25
          dpP1.Y = SideTop.Y + 0.1
          AddArcBP(SideTop, dpP1, ShoulderPt)
      End Select

      'dart intake for half Bust md supersize measure
      'apply 1/2 BustAdj at armhole, 1/2 BustAdj at side seam
      DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, _
      ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

      DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
      EmpireFrontWaistline()

      ' The label anchor sits 2 to the right of the shoulder at Y Depth + 2, e.g. Cf 15 gives
      ' Depth 10 and Y 12.
      dpP0.X = ShoulderPt.X + 2
      dpP0.Y = Depth + 2
      gsPieceName = "Front"
      DrawStyleText(dpP0, StyleLayers.UFront)


      ' Seam allowance is added only for a positive SeamAll; zero leaves the piece on its seam
      ' lines.
      If udtSetting.SeamAll > 0.0# Then
        AddSeams(StyleLayers.UFront, colUFront, True)
      End If

      'Belt Dress
      If udtStyle.ULength = Lengths.Belt Then
        BeltFront()
      End If

      ' The back is chosen by the back dart style, not the front one: ArmscyePrincess gets the
      ' princess back and every other value gets the plain halter back.
      Select Case udtStyle.BDarts
        Case DartStyles.ArmscyePrincess
          DressHalterArmscyePrincessBack()
        Case Else
          DressHalterBack()
      End Select

    Catch ex As Exception
      ' Errors are reported with the method name and not rethrown; an exception anywhere above
      ' also skips the back call, so the back is drawn only when the front completes.
      Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
      GeneralError(ProcName, ex)
    End Try

  End Sub

  'Draw Halter Style Dress Front with Waist Seam
  Friend Sub DressHalterWaistFront()

    Try
      gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.UFront)
      gActiveCAD.SetColor(CadColors.Layer, colUFront)
      GetDressWaistLength(FrontFinLength, BackFinLength)

      BustCupAdjustment(BustAdj)
      GetFrontDartPoint(FUDartPoint, FLDartPoint)
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      HemAllowance = udtSetting.SeamAll

      ' Depth is two thirds of Cf, e.g. Cf 15 gives 10, and it sets the label height below.
      Depth = udtMeas.Cf / 3 * 2

      CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
      SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
      DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, StyleLayers.UFront, colUFront)
      NeckPt.X = gdpFNeckPt.X
      NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X
      ShoulderPt.Y = gdpFShldPt.Y
      DrawBustPt(BustAdj)
      Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
      AddLineBP(NeckPt, ShoulderPt)

      Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
      FArmDepth.X = FArmDepth.X + 0.5
      dpP1.X = FArmDepth.X + 0.25
      dpP1.Y = FArmDepth.Y + 0.1
      AddArcBP(FArmDepth, dpP1, ShoulderPt)

      ' The side waist is found from a point at X -(FHip - 0.75) on the finished length line, e.g.
      ' FHip 10 gives -9.25. That point is turned about FUDartPoint by minus the side dart angle.
      ' LegLength is its own distance from the dart point, so the turn keeps the radius and only
      ' swings the point.
      dpP1.X = -(FHip - 0.75)
      dpP1.Y = FrontFinLength
      LegLength = LINELENGTH(dpP1, FUDartPoint)
      LinePt(FUDartPoint, dpP1, LegLength, -1 * SideDartAngle, FSideWaist)
      AddLineBP(FArmDepth, FSideWaist)
      ' The finished front side seam length is kept globally; the back routines read it so the
      ' back side seam matches.
      gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

      SheathFrontDartsForWaistDresses(SideDartAngle, FSideWaist)

      If udtSetting.SeamAll > 0 Then
        AddSeams(StyleLayers.UFront, colUFront, True)
      End If

      ' Here the back is drawn before the front label, so DrawStyleText is given
      ' StyleLayers.UFront explicitly even though the back routine has moved the active layer to
      ' the back.
      Select Case udtStyle.BDarts
        Case DartStyles.ArmscyePrincess
          DressHalterArmscyePrincessBack()
        Case Else
          DressHalterBack()
      End Select

      dpP0.X = ShoulderPt.X + 2
      dpP0.Y = Depth + 2
      gsPieceName = "Front"
      DrawStyleText(dpP0, StyleLayers.UFront)

      'Belt Dress
      If udtStyle.ULength = Lengths.Belt Then
        BeltFront()
      End If

    Catch ex As Exception
      Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
      GeneralError(ProcName, ex)
    End Try

  End Sub

  ''' <summary>
  ''' Has no Try of its own, so its errors rise into the calling front routine's handler; it relies
  ''' on gdFSideseamLength set by the front drawn before it.
  ''' </summary>
  Friend Sub DressHalterBack()
    GetDressWaistLength(FrontFinLength, BackFinLength)
    GetBackDartPoint(BUDartPoint, BLDartPoint)

    GetExtensions(FExtension, BExtension)

    GetChest(FChest, BChest)
    GetWaist(FWaist, BWaist)
    GetHip(FHip, BHip)
    'what depth best for halter tops? waist or armscye?
    Depth = udtMeas.Cf / 3 * 2
    CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
    GetEmpireFinLength(FrontFinLength, BackFinLength)
    ' The arm depth from CalcEmpireBackDarts is replaced by body width less back chest with 0.5
    ' taken off, e.g. width 20 and BChest 9 give X -11.5, before CalcBackArmDepth adjusts it
    ' against the front side seam length.
    BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
    BArmDepth.Y = Depth
    CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

    ' Center back lies at X -gdBodyWidth, and the neck point shares the arm depth height.
    CbNeckPt.X = -gdBodyWidth
    CbNeckPt.Y = BArmDepth.Y

    gActiveCAD.SetLayer(Cad.CadLayers.Pattern, StyleLayers.UBack)
    gActiveCAD.SetColor(Cad.CadColors.Layer, colUBack)
    GetEmpireFinLength(FrontFinLength, BackFinLength)
    DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, StyleLayers.UBack, colUBack)

    ' A straight edge runs from the armhole point across to center back at the same height; this
    ' back has no armhole curve.
    dpP1.X = -gdBodyWidth
    dpP1.Y = BArmDepth.Y
    AddLineBP(BArmDepth, dpP1)

    ' For sheath waist fit, the side waist moves straight under the arm depth point, making the
    ' side seam vertical, and the global gdpBSideWaist is kept in step with the local point.
    If udtStyle.WaistFit = DartStyles.Sheath Then
      BSideWaist.X = BArmDepth.X
      gdpBSideWaist.X = BSideWaist.X
    End If

    AddLineBP(BArmDepth, BSideWaist)

    EmpireBackWaistline()
    gdBWaistLength = BWaist

    'This text must be drawn on back - otherwise hiding of pieces will not work
    dpP0.X = -(gdBodyWidth - 2)
    dpP0.Y = BArmDepth.Y - 1
    gsPieceName = "Back"
    DrawText(dpP0, StyleLayers.UBack)

    If udtSetting.SeamAll > 0 Then
      AddSeams(StyleLayers.UBack, colUBack, True)
    End If

    'make the layer change above before calling this routine.
    'pass the next available style layer to this routine.
    'use the style layer after next to draw back and side back for skirt.

    GetSeparatePiecesBackOffset(dpP0)
    ' SeparatePieces moves the back layer by the offset from GetSeparatePiecesBackOffset, and that
    ' offset's X is then kept in gdBackXOffset.
    SeparatePieces(StyleLayers.UBack, dpP0)

    'prevent formulas in the back from erasing back
    gdBackXOffset = dpP0.X

    'Belt Dress
    If udtStyle.ULength = Lengths.Belt Then
      BeltBack()
    End If
  End Sub

  'This is for Dress Halter Top with gathers or pleats at waist - Front
  Friend Sub DressHalterGathersFront()

    ' GetSkirtFinLength also returns side front and side back lengths; only the front and back
    ' ones are used in this module.
    Try
      gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.UFront)
      gActiveCAD.SetColor(CadColors.Layer, colUFront)
      GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

      BustCupAdjustment(BustAdj)
      GetFrontDartPoint(FUDartPoint, FLDartPoint)
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      'measured at the waist on Halter Top, assuming waist-cf is 1/2 Cf (2/3 is old width at waist)
      Depth = udtMeas.Cf / 3 * 2
      CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
      SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

      ' Passes 0 where the other fronts pass SideDartAngle as the neckline angle.
      DrawNecklineFront(0, FrontFinLength, BustAdj, StyleLayers.UFront, colUFront)
      NeckPt.X = gdpFNeckPt.X
      NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X
      ShoulderPt.Y = gdpFShldPt.Y
      DrawBustPt(BustAdj)
      Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)

      AddLineBP(NeckPt, ShoulderPt)

      Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
      FArmDepth.X = FArmDepth.X + 0.5
      dpP1.X = FArmDepth.X + 0.25
      dpP1.Y = FArmDepth.Y + 0.1
      AddArcBP(FArmDepth, dpP1, ShoulderPt)

      ' The side seam swing angle for a sheath dress reuses the side dart angle. Any other garment
      ' converts udtSetting.HemFlare into an angle over a vertical line Cf long from the origin.
      Select Case giGarmentType
        Case GarmentTypes.gtDressSheath
          dAngle = SideDartAngle
        Case Else
          dpP0.X = 0
          dpP0.Y = 0
          dpP1.X = 0
          dpP1.Y = udtMeas.Cf
          dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
      End Select

      ' The same foot point (FArmDepth.X, 0) is turned twice about FUDartPoint. Turning it by the
      ' side dart angle gives P0, which serves only to measure gdFSideseamLength. Turning it by
      ' dAngle gives the actual side waist, so for a sheath the two points coincide.
      dpP1.X = FArmDepth.X
      dpP1.Y = 0
      LegLength = LINELENGTH(dpP1, FUDartPoint)
      LinePt(FUDartPoint, dpP1, LegLength, -1 * SideDartAngle, P0)
      gdFSideseamLength = LINELENGTH(FArmDepth, P0)
      LinePt(FUDartPoint, dpP1, LegLength, -1 * dAngle, FSideWaist)

      ' The side waist is then placed gdFSideseamLength - FrontFinLength from the arm depth, e.g.
      ' 9 and 2 give 7.
      Locate(FArmDepth, FSideWaist, gdFSideseamLength - FrontFinLength, FSideWaist)

      AddLineBP(FArmDepth, FSideWaist)

      ' The waist curve runs from center front at (0, FrontFinLength), with a control point 0.25
      ' to the left, to the side waist.
      dpP0.X = 0
      dpP0.Y = FrontFinLength
      dpP1.X = -0.25
      dpP1.Y = FrontFinLength

      AddArcBP(dpP0, dpP1, FSideWaist)

      dpP0.X = ShoulderPt.X + 2
      dpP0.Y = Depth + 2
      gsPieceName = "Front"
      DrawStyleText(dpP0, StyleLayers.UFront)

      If udtSetting.SeamAll > 0 Then
        AddSeams(StyleLayers.UFront, colUFront, True)
      End If

      'Pleats or Gathers at Waist.
      DressHalterSheathGathersBack()

      'Belt Dress
      If udtStyle.ULength = Lengths.Belt Then
        BeltFront()
      End If

    Catch ex As Exception
      Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
      GeneralError(ProcName, ex)
    End Try

  End Sub

  'This is for Dress Halter Top with gathers or pleats at waist - Back
  Friend Sub DressHalterSheathGathersBack()

    ' Called after the gathered front; it reads gdFSideseamLength and uses FrontFinLength, not
    ' BackFinLength, for the side seam length and the waist curve height.
    gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.UBack)
    gActiveCAD.SetColor(CadColors.Layer, colUBack)

    GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
    GetChest(FChest, BChest)
    GetWaist(FWaist, BWaist)
    GetHip(FHip, BHip)

    Depth = udtMeas.Cf / 3 * 2

    ' The arm depth X is body width less back chest with no ease, e.g. 20 and 9 give -11, at
    ' height Depth.
    BArmDepth.X = -(gdBodyWidth - BChest)
    BArmDepth.Y = Depth

    BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
    BSideWaist.Y = 0

    ' Sheath dresses use a fixed flare of 6 converted over the Cf line; all other garments use
    ' HemFlare.
    Select Case giGarmentType
      Case GarmentTypes.gtDressSheath
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf
        dAngle = INCHtoRAD(dpP0, dpP1, 6)
      Case Else
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
    End Select

    CbNeckPt.X = -gdBodyWidth
    CbNeckPt.Y = BArmDepth.Y

    GetExtensions(FExtension, BExtension)
    DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, StyleLayers.UBack, colUBack)

    dpP0.X = -gdBodyWidth
    dpP0.Y = BArmDepth.Y
    AddLineBP(dpP0, BArmDepth)

    ' The side waist starts directly below the arm depth at Y 0 and is swung about BArmDepth by
    ' dAngle at its own distance. It is then set gdFSideseamLength - FrontFinLength from
    ' BArmDepth, so the back side seam matches the front one.
    BSideWaist.X = BArmDepth.X
    BSideWaist.Y = 0
    LegLength = LINELENGTH(BArmDepth, BSideWaist)
    LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)
    Locate(BArmDepth, BSideWaist, gdFSideseamLength - FrontFinLength, BSideWaist)

    AddLineBP(BArmDepth, BSideWaist)

    ' The back waist curve runs from center back at height FrontFinLength, with a control point
    ' 0.25 toward the side.
    dpP0.X = -gdBodyWidth
    dpP0.Y = FrontFinLength
    dpP1.X = -gdBodyWidth + 0.25
    dpP1.Y = FrontFinLength

    AddArcBP(dpP0, dpP1, BSideWaist)

    If udtSetting.SeamAll > 0 Then
      AddSeams(StyleLayers.UBack, colUBack, True)
    End If

    dpP0.X = -(gdBodyWidth - 3)
    dpP0.Y = BArmDepth.Y - 2
    gsPieceName = "Back"
    DrawText(dpP0, StyleLayers.UBack)

    GetSeparatePiecesBackOffset(dpP0)
    SeparatePieces(StyleLayers.UBack, dpP0)

    'Belt Dress
    If udtStyle.ULength = Lengths.Belt Then
      BeltBack()
    End If

  End Sub

  'Draw Princess Armscye Halter Style Dress Front with Waist Seam
  Friend Sub DressHalterArmscyePrincessFront()

    ' Draws two front pieces, the front on UFront and the side front on USFront, with matching
    ' notches on the princess seam.
    Try
      gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.UFront)
      gActiveCAD.SetColor(CadColors.Layer, colUFront)
      GetDressWaistLength(FrontFinLength, BackFinLength)

      BustCupAdjustment(BustAdj)
      GetFrontDartPoint(FUDartPoint, FLDartPoint)
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      'measured at the waist on Halter Top, assuming waist-cf is 1/2 Cf (2/3 is old width at waist)
      Depth = udtMeas.Cf / 3 * 2
      CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
      SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
      FArmDepth.Y = FArmDepth.Y + BustAdj * 2

      'halter has no armscye underarm - side seam is a straight line between
      'waist and armscye, therefore depth is 2/3 between FCF and BCF
      CalcFrontShoulderPt(NeckPt, ShoulderPt)

      CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

      ' The right shoulder point sits half the shoulder length plus ShoulderDartPos from the neck,
      ' e.g. gdFShLth 5 and 0.5 give 3.
      LegLength = gdFShLth / 2 + udtSetting.ShoulderDartPos
      Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

      'find armhole points - These points must be adjusted by 0.5" in final pattern
      'to account for seam allowance
      LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
      ' Each armhole point is turned about FUDartPoint by SideDartAngle at its own distance.
      ' ArmscyeBottom is the turned copy of ArmscyeTop, which gives the side front its own edge of
      ' the princess seam.
      LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
      LegLength = LINELENGTH(FUDartPoint, LArmMid)
      LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
      LegLength = LINELENGTH(FUDartPoint, FArmDepth)
      LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

      'Draw the empire end top of side dart
      CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

      ' Copies the global empire dart ends; the right one ends the front princess seam and the
      ' left one ends the side front seam.
      WaistRightDart.X = gdpEmpireFRDart.X
      WaistRightDart.Y = gdpEmpireFRDart.Y
      WaistLeftDart.X = gdpEmpireFLDart.X
      WaistLeftDart.Y = gdpEmpireFLDart.Y

      GetEmpireFinLength(FrontFinLength, BackFinLength)
      DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, StyleLayers.UFront, colUFront)
      Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
      AddLineBP(NeckPt, ShoulderPt)
      Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
      FArmDepth.X = FArmDepth.X + 0.5

      dpP1.X = FArmDepth.X + 0.25
      dpP1.Y = FArmDepth.Y + 0.15
      ' FindArcInt meets the line FUDartPoint–ArmscyeTop with the armhole arc from FArmDepth
      ' through dpP1 to ShoulderPt, and the hit replaces ArmscyeTop.
      FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, ShoulderPt, ArmscyeTop, P0, lReturnVal)
      Locate(ArmscyeTop, FUDartPoint, -1, ArmscyeTop)
      ' ArmscyeBottom is placed at the same distance from the dart point as the adjusted
      ' ArmscyeTop, so both seam edges have equal length above the dart point.
      LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
      Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)


      'find the point intercepting the line and arc
      AddLineBP(ArmscyeTop, FUDartPoint)
      dpP1.X = ShoulderPt.X - 0.125
      dpP1.Y = ShoulderPt.Y - 0.75
      AddArcBP(ShoulderPt, dpP1, ArmscyeTop)

      ' Notches are placed 2 from the dart point along both front seam lines; the side front gets
      ' notches at the same distances so the pieces align.
      Locate(FUDartPoint, ArmscyeTop, 2, P0)
      Locate(FUDartPoint, WaistRightDart, 2, P1)
      FilledRectangleMarking(P0)
      FilledRectangleMarking(P1)

      ' Drawing from here goes to the side front layer.
      gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.USFront)
      gActiveCAD.SetColor(CadColors.Layer, colUSFront)

      'Armscye is same as bodice/dress, princess armscye
      dpP1.X = FArmDepth.X + 0.25
      dpP1.Y = FArmDepth.Y + 0.15
      AddArcBP(FArmDepth, dpP1, ArmscyeBottom)

      AddLineBP(FArmDepth, FSideWaist)

      Locate(FUDartPoint, ArmscyeBottom, 2, P0)
      Locate(FUDartPoint, WaistLeftDart, 2, P1)
      ' P2 at 1.75 along the same line is the middle point of the short arc from P0 to P1.
      Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

      FilledRectangleMarking(P0)
      FilledRectangleMarking(P1)

      AddLineBP(ArmscyeBottom, P0)
      AddArcBP(P0, P2, P1)

      FilledRectangleMarking(P0)
      FilledRectangleMarking(P1)

      ' The side front's side seam length is kept for the back routines.
      gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

      ' The grainline runs 3 to the right of the arm depth, from the arm depth height to Y one
      ' past the side waist.
      dpP0.X = FArmDepth.X + 3
      dpP0.Y = FArmDepth.Y
      dpP1.X = FArmDepth.X + 3
      dpP1.Y = FSideWaist.Y + 1

      DrawGrainline(dpP0, dpP1)

      EmpirePrincessFrontWaistline(P1, FUDartPoint)

      dpP0.X = ShoulderRight.X + 2
      dpP0.Y = FArmDepth.Y - 1
      gsPieceName = "Front"
      DrawStyleText(dpP0, StyleLayers.UFront)
      dpP0.X = FArmDepth.X + 4
      dpP0.Y = FArmDepth.Y - 1
      gsPieceName = "Side Front"
      DrawText(dpP0, StyleLayers.USFront)
      If udtSetting.SeamAll > 0.0# Then
        AddSeams(StyleLayers.UFront, colUFront, True)
      End If
      If udtSetting.SeamAll > 0.0# Then
        AddSeams(StyleLayers.USFront, colUSFront, True)
      End If

      'Belt Dress
      If udtStyle.ULength = Lengths.Belt Then
        BeltFront()
      End If

      'Separate side front for dress side bodices or PJs.
      GetSeparatePiecesFrontOffset(dpP0)
      ' Only the side front layer is moved; the front stays in place.
      SeparatePieces(StyleLayers.USFront, dpP0)

      Select Case udtStyle.BDarts
        Case DartStyles.ArmscyePrincess
          DressHalterArmscyePrincessBack()
        Case Else
          DressHalterBack()
      End Select

    Catch ex As Exception
      Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
      GeneralError(ProcName, ex)
    End Try


  End Sub

  'Princess armscye for dress halter top back. Draws back and side back of dress.
  Friend Sub DressHalterArmscyePrincessBack()

    ' Draws the back on UBack and the side back on USBack, sizing the side seam from the
    ' gdFSideseamLength that the front drew.
    gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.UBack)
    gActiveCAD.SetColor(CadColors.Layer, colUBack)

    GetDressWaistLength(FrontFinLength, BackFinLength)
    GetBackDartPoint(BUDartPoint, BLDartPoint)
    GetChest(FChest, BChest)
    GetWaist(FWaist, BWaist)
    GetHip(FHip, BHip)
    'what depth best for halter tops? waist or armscye?
    Depth = udtMeas.Cf / 3 * 2

    BArmDepth.X = -(gdBodyWidth - BChest)
    BArmDepth.Y = Depth

    BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
    BSideWaist.Y = 0

    CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
    GetEmpireFinLength(FrontFinLength, BackFinLength)
    CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

    CbNeckPt.X = -gdBodyWidth
    CbNeckPt.Y = BArmDepth.Y
    GetEmpireFinLength(FrontFinLength, BackFinLength)
    GetExtensions(FExtension, BExtension)
    DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, StyleLayers.UBack, colUBack)

    'Bust Dart for side back
    dpP0.X = BUDartPoint.X
    dpP0.Y = BArmDepth.Y
    dpP1.X = -gdBodyWidth
    dpP1.Y = BArmDepth.Y
    ' The edge from the dart's X to center back, plus the vertical line to BUDartPoint, bound the
    ' back piece; the same vertical line is drawn again on the side back layer so both pieces
    ' carry the seam.
    AddLineBP(dpP0, dpP1)

    dpP0.X = BUDartPoint.X
    dpP0.Y = BArmDepth.Y
    AddLineBP(dpP0, BUDartPoint)

    gActiveCAD.SetLayer(CadLayers.Pattern, StyleLayers.USBack)
    gActiveCAD.SetColor(CadColors.Layer, colUSBack)

    dpP0.X = BUDartPoint.X
    dpP0.Y = BArmDepth.Y
    AddLineBP(BArmDepth, dpP0)

    dpP0.X = BUDartPoint.X
    dpP0.Y = BArmDepth.Y
    AddLineBP(dpP0, BUDartPoint)

    AddLineBP(BArmDepth, BSideWaist)

    ' The side back grainline sits 3 toward center back from the arm depth.
    dpP0.X = BArmDepth.X - 3
    dpP0.Y = BArmDepth.Y - 2
    dpP1.X = BArmDepth.X - 3
    dpP1.Y = BSideWaist.Y + 1

    DrawGrainline(dpP0, dpP1)
    EmpirePrincessBackWaistline()

    dpP0.X = -(gdBodyWidth - 1)
    dpP0.Y = BArmDepth.Y - 2
    gsPieceName = "Back"
    DrawText(dpP0, StyleLayers.UBack)
    dpP0.X = BUDartPoint.X + 2
    dpP0.Y = BUDartPoint.Y - 2
    gsPieceName = "Side Back"
    DrawText(dpP0, StyleLayers.USBack)
    If udtSetting.SeamAll > 0.0# Then
      AddSeams(StyleLayers.UBack, colUBack, True)
    End If
    If udtSetting.SeamAll > 0.0# Then
      AddSeams(StyleLayers.USBack, colUSBack, True)
    End If
    'Separate side back for PJs
    'side back
    GetSeparatePiecesBackOffset(dpP0)
    ' The side back moves first and its offset X is kept in gdSideBackXOffset; the back then moves
    ' to an offset 3 further in negative X, kept in gdBackXOffset.
    SeparatePieces(StyleLayers.USBack, dpP0)
    gdSideBackXOffset = dpP0.X
    'back
    dpP0.X = dpP0.X - 3
    SeparatePieces(StyleLayers.UBack, dpP0)
    gdBackXOffset = dpP0.X

    'Belt Dress
    If udtStyle.ULength = Lengths.Belt Then
      BeltBack()
    End If
  End Sub

End Module
