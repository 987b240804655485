Module modVests

  Private CfNeckPt As Point2d
  Private CbNeckPt As Point2d
  Private CbWaist As Double
  Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
  Private lReturnVal As Long
  Private FrontFinLength As Double, BackFinLength As Double
  Private BArmDepth As Point2d, ArmscyeTop As Point2d, ArmscyeBottom As Point2d, ShoulderLeft As Point2d, ShoulderRight As Point2d
  Private NeckPt As Point2d, BNeckPt As Point2d, ShoulderPt As Point2d, UarmMid As Point2d, LArmMid As Point2d
  Private WaistLeftDart As Point2d, WaistRightDart As Point2d, BSideWaist As Point2d
  ''' <summary>
  ''' Depth is the armhole depth below Cf: 0.44 * Cb in most drafts and a different formula in
  ''' FormalVest.
  ''' </summary>
  Private FChest As Double, BChest As Double, BWaistDart As Double, Depth As Double, Chest As Double
  Private FWaist As Double, DartLength As Double, FSideWaist As Point2d, FWaistToSide As Double, DartAngle As Double, FUDartPoint As Point2d, BUDartPoint As Point2d
  Private LegLength As Double
  Private Int1 As Point2d, Int2 As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d
  ''' <summary>
  ''' Integer, unlike FrontFinLength and BackFinLength, so assignments round to whole units: a
  ''' setting of 4.5 gives -4 and 4.6 gives -5.
  ''' </summary>
  Private FinLength As Integer
  Private FWDart As Double, FWDart2 As Double, FHip As Double, BHip As Double, dAngle As Double, FArmDepth As Point2d
  Private MidChest As Point2d, BustAdj As Double, BWaist As Double, WDartLength As Double, HemAllowance As Double
  Private Bsw As Double, Blade As Double, BladeLevel As Double, BShHt As Double, BShLth As Double, BShldDiff As Double, BladeLevel2 As Double
  Private BWDart As Double, BWDart2 As Double, BShldArm As Point2d
  Private bReturnVal As Boolean = False
  ''' <summary>
  ''' Drafts the classic front on layer 100, then the back chosen by style, leaving the front
  ''' shoulder length in gdFShLth for that back to match.
  ''' </summary>
  Friend Sub ClassicVestFront()
    Try
      gActiveCAD.SetLayer(lLayer:=100)
      gActiveCAD.SetColor(lColor:=colUFront)
      ' The hem lies below the waist line, so the finished length is negated: a setting of 4 puts
      ' the hem at Y = -4, and the back starts from the same value.
      FrontFinLength = -udtSetting.FinLength
      BackFinLength = FrontFinLength
      HemAllowance = udtSetting.SeamAll
      ' With the hem at -4 this gives -4.9; it sets the far Y of the vertical lines that are
      ' intersected with the hem curve below.
      WDartLength = FrontFinLength - 1 + 0.1

      GetChest(FChest, BChest)
      GetHip(FHip, BHip)
      GetWaist(FWaist, BWaist)
      GetFrontDartPoint(FUDartPoint, dpP0)
      ' Armhole depth is a fixed share of Cb: Cb = 17 gives 7.48.
      Depth = udtMeas.Cb * 0.44
      ' Half of the hip-minus-waist excess after 0.75 ease becomes the dart width: FHip 10 and
      ' FWaist 8 give (10 - 0.75 - 8) / 2 = 0.625, split 0.3125 either side of the dart point.
      FWDart = (FHip - 0.75 - FWaist) / 2
      FArmDepth.X = -FChest
      ' Cf 16 with Depth 7.48 and Armdrop 0.5 puts the underarm at Y = 8.02.
      FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

      'FRONT -----------------------------------------------------------------------------------------
      Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
      NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
      ' The shoulder is raised 0.25 only when a ShoulderLength adjustment is set, and Locate then
      ' moves it along the neck–shoulder line by the negated setting; with a setting of 0 neither
      ' change applies.
      If udtSetting.ShoulderLength > 0 Then
        ShoulderPt.Y = gdpFShldPt.Y + 0.25
      End If
      Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

      ' The back drafts lay this length along the back neck–shoulder line, so it must be stored
      ' before the back is drawn.
      gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
      UarmMid.X = ShoulderPt.X + 0.125
      UarmMid.Y = ShoulderPt.Y - 0.75
      ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
      ' The armhole top sits halfway between shoulder and underarm, shifted by FChestLevel and
      ' lowered by Armdrop once more: shoulder Y 16 and underarm Y 8 give 12 + FChestLevel -
      ' Armdrop.
      ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
      ' The lower armhole middle point is the underarm moved 0.25 toward centre front, at underarm
      ' height.
      LArmMid.X = FArmDepth.X + 0.25
      LArmMid.Y = FArmDepth.Y
      Call AddLineBP(NeckPt, ShoulderPt)
      Call AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
      Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

      ' Upper dart legs run from the waist line at the dart point's X plus and minus FWDart / 2 up
      ' to FUDartPoint.
      dpP0.X = FUDartPoint.X + FWDart / 2 : dpP0.Y = 0
      Call DrawDartLeg(dpP0, FUDartPoint)

      dpP0.X = FUDartPoint.X - FWDart / 2 : dpP0.Y = 0
      Call DrawDartLeg(dpP0, FUDartPoint)
      ' Hem curve: the start and middle points begin together at the front point (-0.5, hem - 2);
      ' the middle is then moved 0.25 toward the side-hem point and lifted 0.05, giving a shallow
      ' arc to (-FChest, hem).
      dpP0.X = -0.5 : dpP0.Y = FrontFinLength - 2
      dpP1.X = -0.5 : dpP1.Y = FrontFinLength - 2
      dpP2.X = -FChest : dpP2.Y = FrontFinLength
      Call Locate(dpP1, dpP2, 0.25, dpP1)
      dpP1.Y = dpP1.Y + 0.05
      Call AddArcBP(dpP0, dpP1, dpP2)
      ' Lower dart legs: a vertical line down from each leg's waist point is intersected with the
      ' hem arc, and Int1 ends the leg; this leg's far Y is WDartLength - 0.25 - SeamAll, the next
      ' leg's is WDartLength - 2.
      P0.X = FUDartPoint.X - FWDart / 2 : P0.Y = 0
      P1.X = FUDartPoint.X - FWDart / 2 : P1.Y = WDartLength - 0.25 - udtSetting.SeamAll
      Call FindArcInt(P0, P1, dpP0, dpP1, dpP2, Int1, Int2, lReturnVal)
      Call DrawDartLeg(P0, Int1)

      P0.X = FUDartPoint.X + FWDart / 2 : P0.Y = 0
      P1.X = FUDartPoint.X + FWDart / 2 : P1.Y = WDartLength - 2
      Call FindArcInt(P0, P1, dpP0, dpP1, dpP2, Int1, Int2, lReturnVal)
      Call DrawDartLeg(P0, Int1)
      ' The dart centre line runs from the dart point down to the Y of the second leg's hem
      ' intersection, which Int1 holds at this point.
      dpP1.X = FUDartPoint.X : dpP1.Y = Int1.Y
      Call DrawDartLeg(FUDartPoint, dpP1)

      ' Side seam from the underarm to the hem at the same X, bowed 0.15 toward centre front at Y
      ' = 0.5.
      dpP1.X = FArmDepth.X + 0.15 : dpP1.Y = 0.5
      dpP2.X = FArmDepth.X : dpP2.Y = FrontFinLength
      Call AddArcBP(FArmDepth, dpP1, dpP2)
      ' A short line from centre front at hem level to the start of the hem curve closes the front
      ' point.
      dpP0.X = 0 : dpP0.Y = FrontFinLength
      dpP1.X = -0.5 : dpP1.Y = FrontFinLength - 2
      Call AddLineBP(dpP0, dpP1)

      'MARKINGS-----------------------------------------------------------------------------------------

      'NAMING-----------------------------------------------------------------------------------------
      dpP0.X = ArmscyeTop.X + 1 : dpP0.Y = ArmscyeTop.Y
      ' gsPieceName is module-wide, so it is set right before each label call.
      gsPieceName = "Front"
      Call DrawStyleText(dpP0, 100)
      'SEAMS-----------------------------------------------------------------------------------------
      If udtSetting.SeamAll > 0 Then
        Call AddSeams(100, colUFront, True)
      End If

      ' The pinafore style gets PinaforeBack with a flare angle of 0; every other style gets
      ' ClassicVestBack.
      Select Case udtStyleText.UStyle
        Case "Pinafore Vest"
          Call PinaforeBack(0)
        Case Else
          Call ClassicVestBack()
      End Select
    Catch ex As Exception
      ' Errors from this draft or from the back it calls arrive here and are reported under this
      ' method's name.
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      Call GeneralError(sProcName, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Drafts the classic back on layer 104 and moves it clear of the front; its shoulder length
  ''' comes from whatever gdFShLth last held.
  ''' </summary>
  Friend Sub ClassicVestBack()
    gActiveCAD.SetLayer(lLayer:=104)
    gActiveCAD.SetColor(lColor:=colUBack)
    GetChest(FChest, BChest)
    GetHip(FHip, BHip)
    GetWaist(FWaist, BWaist)
    GetBackDartPoint(BUDartPoint, dpP0)
    BackFinLength = -udtSetting.FinLength
    WDartLength = BackFinLength + 0.1
    Depth = udtMeas.Cb * 0.44
    ' BHip 10 and BWaist 8 give 0.625; the three dart lines below end at the hem at -0.625, 0 and
    ' +0.625 from the dart point's X, a spread of 1.25.
    BWDart = (BHip - 0.75 - BWaist) / 2

    HemAllowance = udtSetting.SeamAll

    Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

    ' Layer and colour are set again so the rest of the back lands on layer 104 whatever
    ' DrawNecklineBack left active.
    gActiveCAD.SetLayer(lLayer:=104)
    gActiveCAD.SetColor(lColor:=colUBack)
    BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
    ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
    ' Back points are measured from centre back at -gdBodyWidth: body width 20 and BChest 9 put
    ' the underarm at X = -11.
    BArmDepth.X = -(gdBodyWidth - BChest)
    BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
    ' The back shoulder is laid off from the back neck toward the shoulder at the front shoulder
    ' length.
    Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
    Call AddLineBP(BNeckPt, ShoulderPt)
    UarmMid.X = ShoulderPt.X - 0.125
    UarmMid.Y = ShoulderPt.Y - 0.75
    ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
    ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
    Call AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
    ' Unlike the front, the lower armhole middle point hangs 0.25 straight below the armhole top.
    LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
    Call AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
    ' The back side seam ends at the front side-hem X (-FChest), passing X = -(FChest + 0.15) at Y
    ' = 0.5.
    dpP1.X = -(FChest + 0.15) : dpP1.Y = 0.5
    dpP2.X = -FChest : dpP2.Y = BackFinLength
    Call AddArcBP(BArmDepth, dpP1, dpP2)
    ' The hem runs from that side point to centre back at the finished length.
    dpP0.X = -FChest : dpP0.Y = BackFinLength
    dpP1.X = -gdBodyWidth : dpP1.Y = BackFinLength
    Call AddLineBP(dpP0, dpP1)
    dpP1.X = BUDartPoint.X + BWDart : dpP1.Y = BackFinLength
    Call DrawDartLeg(BUDartPoint, dpP1)
    dpP1.X = BUDartPoint.X : dpP1.Y = BackFinLength
    Call DrawDartLeg(BUDartPoint, dpP1)
    dpP1.X = BUDartPoint.X - BWDart : dpP1.Y = BackFinLength
    Call DrawDartLeg(BUDartPoint, dpP1)

    'MARKINGS-----------------------------------------------------------------------------------------

    'NAMING-----------------------------------------------------------------------------------------
    dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = Depth
    gsPieceName = "Back"
    Call DrawText(dpP0, 104)

    If udtSetting.SeamAll > 0 Then
      Call AddSeams(104, colUBack, True)
    End If

    'SeparatePieces -----------------------------------------------------------------------------------------
    Call GetSeparatePiecesBackOffset(dpP0)
    Call SeparatePieces(104, dpP0)
  End Sub

  ''' <summary>
  ''' Splits the classic front into a facing (layer 129) and a lining (layer 177) along a line from
  ''' the dart point to the middle of the shoulder, then drafts the lining back.
  ''' </summary>
  Friend Sub ClassicVestLiningFront()
    Dim dpMidNeck As Point2d
    Try
      gActiveCAD.SetLayer(lLayer:=129)
      gActiveCAD.SetColor(lColor:=colFacingFront)
      FinLength = -udtSetting.FinLength
      HemAllowance = udtSetting.SeamAll
      ' With FinLength -4 this gives -4.9.
      WDartLength = FinLength - 1 + 0.1
      GetChest(FChest, BChest)
      GetHip(FHip, BHip)
      GetWaist(FWaist, BWaist)
      GetFrontDartPoint(FUDartPoint, dpP0)
      Depth = udtMeas.Cb * 0.44
      FWDart = (FHip - 0.75 - FWaist) / 2
      FArmDepth.X = -FChest
      FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

      'FRONT -----------------------------------------------------------------------------------------
      Call LiningNoDartNecklines(FinLength, FinLength, HemAllowance)
      NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
      If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
      Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
      ' The shoulder midpoint is where facing and lining meet on the shoulder.
      Call LocateMid(NeckPt, ShoulderPt, dpMidNeck)
      Call AddLineBP(NeckPt, dpMidNeck)
      ' This dart-point-to-mid-shoulder line is the shared edge of the two pieces, so it is drawn
      ' here on the facing layer and again later on the lining layer.
      Call AddLineBP(FUDartPoint, dpMidNeck)
      ' The facing keeps the dart leg nearer centre front, with X raised by FWDart / 2 toward 0.
      WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
      Call AddLineBP(WaistRightDart, FUDartPoint)
      ' The hem arc is built exactly as on the shell front so the leg meets the same hem curve.
      dpP0.X = -0.5 : dpP0.Y = FinLength - 2
      dpP1.X = -0.5 : dpP1.Y = FinLength - 2
      dpP2.X = -FChest : dpP2.Y = FinLength
      Call Locate(dpP1, dpP2, 0.25, dpP1)
      dpP1.Y = dpP1.Y + 0.05
      P0.X = FUDartPoint.X + FWDart / 2 : P0.Y = 0
      P1.X = FUDartPoint.X + FWDart / 2 : P1.Y = WDartLength - 0.25 - udtSetting.SeamAll
      Call FindArcInt(P0, P1, dpP0, dpP1, dpP2, Int1, Int2, lReturnVal)
      Call AddLineBP(P0, Int1)
      ' The facing hem is a straight line from the front hem point to the leg's hem intersection.
      dpP0.X = -0.5 : dpP0.Y = FinLength - 2
      Call AddLineBP(dpP0, Int1)
      dpP0.X = 0 : dpP0.Y = FinLength
      dpP1.X = -0.5 : dpP1.Y = FinLength - 2
      Call AddLineBP(dpP0, dpP1)

      ' Everything from here to the markings goes on the lining layer 177.
      gActiveCAD.SetLayer(lLayer:=177)
      gActiveCAD.SetColor(lColor:=colFacingSideFront)
      UarmMid.X = ShoulderPt.X + 0.125
      UarmMid.Y = ShoulderPt.Y - 0.75
      ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
      ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
      LArmMid.X = FArmDepth.X + 0.25 : LArmMid.Y = FArmDepth.Y
      Call AddLineBP(dpMidNeck, ShoulderPt)
      Call AddLineBP(FUDartPoint, dpMidNeck)

      Call AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
      Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

      ' The lining takes the dart leg nearer the side.
      WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0
      Call AddLineBP(WaistLeftDart, FUDartPoint)
      dpP0.X = -0.5 : dpP0.Y = FinLength - 2
      dpP1.X = -0.5 : dpP1.Y = FinLength - 2
      ' FSideWaist is the side-hem point (-FChest, hem); dpP2 still holds that same point, so the
      ' FindArcInt call below sees the same hem arc.
      FSideWaist.X = -FChest : FSideWaist.Y = FinLength
      Call Locate(dpP1, FSideWaist, 0.25, dpP1)
      dpP1.Y = dpP1.Y + 0.05
      P0.X = FUDartPoint.X - FWDart / 2 : P0.Y = 0
      P1.X = FUDartPoint.X - FWDart / 2 : P1.Y = WDartLength - 2
      Call FindArcInt(P0, P1, dpP0, dpP1, dpP2, Int1, Int2, lReturnVal)
      Call AddLineBP(P0, Int1)
      ' The lining hem is an arc from the leg's hem intersection to the side-hem point, its middle
      ' 0.25 in from the side.
      dpP1.X = FSideWaist.X + 0.25 : dpP1.Y = FSideWaist.Y
      Call AddArcBP(Int1, dpP1, FSideWaist)
      dpP1.X = FArmDepth.X + 0.15 : dpP1.Y = 0.5
      dpP2.X = FArmDepth.X : dpP2.Y = FinLength
      Call AddArcBP(FArmDepth, dpP1, dpP2)

      'MARKINGS-----------------------------------------------------------------------------------------
      dpP0.X = FArmDepth.X + 2 : dpP0.Y = FArmDepth.Y
      ' The grainline runs 2 in from the side, from underarm height to 1 above the hem.
      dpP1.X = FArmDepth.X + 2 : dpP1.Y = FSideWaist.Y + 1
      Call DrawGrainline(dpP0, dpP1)

      'NAMING-----------------------------------------------------------------------------------------
      dpP0.X = -3 : dpP0.Y = Depth
      gsPieceName = "Facing Front"
      Call DrawText(dpP0, 129)
      dpP0.X = ArmscyeTop.X + 0.25 : dpP0.Y = Depth
      gsPieceName = "Lining Front"
      Call DrawText(dpP0, 177)

      'SEAMS-----------------------------------------------------------------------------------------
      If udtSetting.SeamAll > 0 Then
        Call AddSeams(129, colFacingFront, True)
      End If
      If udtSetting.SeamAll > 0 Then
        Call AddSeams(177, colFacingSideFront, True)
      End If

      'SeparatePieces -----------------------------------------------------------------------------------------
      Call GetSeparatePiecesFrontOffset(dpP0)         'Separates from Front
      Call SeparatePieces(177, dpP0)         'Separates from Front
      Call ClassicVestLiningBack()
    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      Call GeneralError(sProcName, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Drafts the back facing (layer 178) and back lining (layer 139), reading module fields left by
  ''' ClassicVestLiningFront, including FArmDepth for the armhole and side seam, and gdFShLth as
  ''' last stored.
  ''' </summary>
  Friend Sub ClassicVestLiningBack()
    gActiveCAD.SetLayer(lLayer:=139)
    gActiveCAD.SetColor(lColor:=colFacingBack)
    GetChest(FChest, BChest)
    GetHip(FHip, BHip)
    GetWaist(FWaist, BWaist)
    GetBackDartPoint(BUDartPoint, dpP0)
    FinLength = -udtSetting.FinLength
    Depth = udtMeas.Cb * 0.44
    BWDart = (BHip - 0.75 - BWaist) / 2

    'Backneckpoints
    BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
    ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
    BArmDepth.X = -(gdBodyWidth - BChest)
    BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
    gActiveCAD.SetLayer(lLayer:=178)
    gActiveCAD.SetColor(lColor:=colFacingSideBack)

    'Use a shoulder length seam
    Dim E1 As Point2d, dpV1 As Point2d, CPt As Point2d
    Dim dSSLth As Double
    ' The facing depth along the shoulder is the smaller of half the front shoulder less 0.25 and
    ' FacingWidth: gdFShLth 5 and FacingWidth 3 give 2.25, short of the shoulder's middle.
    If gdFShLth / 2 - 0.25 < udtSetting.FacingWidth Then
      dSSLth = gdFShLth / 2 - 0.25
    Else
      dSSLth = udtSetting.FacingWidth
    End If

    Call Locate(gdpBNeckPt, ShoulderPt, dSSLth, E1)
    Call AddLineBP(gdpBNeckPt, E1)
    ' The facing's lower edge meets centre back FacingWidth below the back neck depth: Cb 17,
    ' BNeckDepth 1 and FacingWidth 3 give Y = 13.
    dpV1.X = -gdBodyWidth
    dpV1.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
    CPt.X = dpV1.X + 0.25 : CPt.Y = dpV1.Y
    Call AddArcBP(E1, CPt, dpV1)

    gActiveCAD.SetLayer(lLayer:=139)
    gActiveCAD.SetColor(lColor:=colFacingBack)
    ' The lining starts at E1; the arc from E1 to centre back is the shared edge, so it is drawn
    ' again on layer 139.
    Call AddLineBP(E1, ShoulderPt)
    Call AddArcBP(E1, CPt, dpV1)

    UarmMid.X = ShoulderPt.X - 0.125
    UarmMid.Y = ShoulderPt.Y - 0.75
    ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
    ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
    Call AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
    LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
    Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

    dpP1.X = -(FChest + 0.15) : dpP1.Y = 0.5
    dpP2.X = -FChest : dpP2.Y = FinLength
    Call AddArcBP(FArmDepth, dpP1, dpP2)

    dpP0.X = -FChest : dpP0.Y = FinLength
    dpP1.X = -gdBodyWidth : dpP1.Y = FinLength
    Call AddLineBP(dpP0, dpP1)

    ' The two outer dart lines end on the waist line at Y = 0, while the centre line runs to the
    ' hem.
    dpP1.X = BUDartPoint.X + BWDart : dpP1.Y = 0
    Call DrawDartLeg(BUDartPoint, dpP1)
    dpP1.X = BUDartPoint.X : dpP1.Y = FinLength
    Call DrawDartLeg(BUDartPoint, dpP1)
    dpP1.X = BUDartPoint.X - BWDart : dpP1.Y = 0
    Call DrawDartLeg(BUDartPoint, dpP1)
    'SEAMS-----------------------------------------------------------------------------------------
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(139, colFacingBack, True)
    End If
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(178, colFacingSideBack, True)
    End If

    'NAMING-----------------------------------------------------------------------------------------
    dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = dpV1.Y + 2
    gsPieceName = "Facing Back"
    Call DrawText(dpP0, 178)
    dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = Depth + 2
    gsPieceName = "Lining Back"
    Call DrawText(dpP0, 139)
    'SeparatePieces -----------------------------------------------------------------------------------------
    Call GetSeparatePiecesBackOffset(dpP0)
    Call SeparatePieces(139, dpP0)
    dpP0.Y = 3
    Call SeparatePieces(178, dpP0)
  End Sub

  ''' <summary>
  ''' Drafts a waist-length bolero front with no darts; the front edge curves from the neck down to
  ''' dart-point height and then round to the side waist.
  ''' </summary>
  Friend Sub BoleroVestFront()
    Try
      gActiveCAD.SetLayer(lLayer:=100)
      gActiveCAD.SetColor(lColor:=colUFront)

      GetChest(FChest, BChest)
      GetHip(FHip, BHip)
      GetWaist(FWaist, BWaist)
      GetFrontDartPoint(FUDartPoint, dpP0)
      FinLength = 0
      HemAllowance = udtSetting.SeamAll
      Depth = udtMeas.Cb * 0.44
      FArmDepth.X = -FChest
      FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
      ' The neck and shoulder globals are calculated without DrawNecklineFront, since this routine
      ' draws its own front edge from the neck point.
      Call CalcNeckShoulderPoints()
      NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
      If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
      Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

      UarmMid.X = ShoulderPt.X + 0.125
      UarmMid.Y = ShoulderPt.Y - 0.75
      ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
      ' Unlike the classic front, Armdrop is not subtracted again here.
      ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
      LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

      ' The front edge arc runs from the neck point to (-0.5, dart-point height); its middle is
      ' taken 1 from the lower end toward the neck and pushed 0.25 toward centre front.
      dpP0.X = -0.5 : dpP0.Y = FUDartPoint.Y
      Call Locate(dpP0, gdpFNeckPt, 1, dpP1)
      dpP1.X = dpP1.X + 0.25
      Call AddArcBP(gdpFNeckPt, dpP1, dpP0)

      'Shoulder Seam
      Call AddLineBP(NeckPt, ShoulderPt)
      gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

      Call AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
      Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

      ' The side waist is 1 toward centre front from the underarm X, so the side seam slants by 1
      ' over its height.
      FSideWaist.X = FArmDepth.X + 1 : FSideWaist.Y = 0
      Call AddLineBP(FArmDepth, FSideWaist)

      ' The lower edge arcs from the front edge's end to the side waist, its middle 0.25 in from
      ' the side.
      dpP0.X = -0.5 : dpP0.Y = FUDartPoint.Y
      dpP1.X = FSideWaist.X + 0.25 : dpP1.Y = FSideWaist.Y
      Call AddArcBP(dpP0, dpP1, FSideWaist)
      ' The side seam length is stored and handed to the back.
      gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
      'MARKINGS-----------------------------------------------------------------------------------------

      'NAMING-----------------------------------------------------------------------------------------
      dpP0.X = -3 : dpP0.Y = FArmDepth.Y
      gsPieceName = "Front"
      Call DrawStyleText(dpP0, 100)
      'SEAMS-----------------------------------------------------------------------------------------
      If udtSetting.SeamAll > 0 Then
        Call AddSeams(100, colUFront, True)
      End If

      Call BoleroVestBack(gdFSideseamLength)
    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      Call GeneralError(sProcName, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Draws the bolero back on layer 104 from the back neck and shoulder globals and the front
  ''' shoulder length, with a centre-back line tagged by SetMirrorLineXData.
  ''' </summary>
  Friend Sub BoleroVestBack(gdFSideseamLength As Double)
    gActiveCAD.SetLayer(lLayer:=104)
    gActiveCAD.SetColor(lColor:=colUBack)

    GetChest(FChest, BChest)
    GetWaist(FWaist, BWaist)
    GetHip(FHip, BHip)
    FinLength = 0
    Depth = udtMeas.Cb * 0.44
    BArmDepth.X = -(gdBodyWidth - BChest)
    BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

    BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
    ' This writes the global back shoulder point, so the 0.5 drop below the neck point stays in
    ' gdpBShldPt for any later draft.
    If udtSetting.ShoulderLength > 0 Then gdpBShldPt.Y = gdpBNeckPt.Y - 0.5
    ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
    Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
    UarmMid.X = ShoulderPt.X - 0.125
    UarmMid.Y = ShoulderPt.Y - 0.75
    ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
    ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
    LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

    Call CalcNeckline()

    ' The centre-back neck point lies BNeckDepth below Cb.
    CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
    ' The centre-back line reaches one seam allowance past both ends: with FinLength 0 and SeamAll
    ' 0.5 it runs from neck + 0.5 down to -0.5.
    dpP0.X = -gdBodyWidth : dpP0.Y = CbNeckPt.Y + udtSetting.SeamAll
    dpP1.X = -gdBodyWidth : dpP1.Y = FinLength - udtSetting.SeamAll
    Call DrawCB(dpP0, dpP1)
    ' Called straight after DrawCB, with nothing drawn in between, so the handle placed in
    ' glEHandle0 is taken before any other entity is added.
    bReturnVal = gActiveCAD.Last(glEHandle0)

    Call SetMirrorLineXData(glEHandle0)

    ' The back neck curve runs from centre back to the neck point, its middle 0.5 in from centre
    ' back.
    dpP1.X = -gdBodyWidth + 0.5 : dpP1.Y = CbNeckPt.Y
    Call AddArcBP(CbNeckPt, dpP1, gdpBNeckPt)
    Call AddLineBP(BNeckPt, ShoulderPt)
    Call AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
    Call AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

    ' The side waist is 1 toward centre back from the underarm, matching the front's 1 toward
    ' centre front.
    BSideWaist.X = BArmDepth.X - 1 : BSideWaist.Y = 0
    Call AddLineBP(BArmDepth, BSideWaist)

    ' The waist line from centre back to the side waist closes the piece.
    dpP0.X = -gdBodyWidth : dpP0.Y = FinLength
    Call AddLineBP(dpP0, BSideWaist)

    'MARKINGS-----------------------------------------------------------------------------------------

    'NAMING-----------------------------------------------------------------------------------------
    dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = Depth
    gsPieceName = "Back"
    Call DrawText(dpP0, 104)

    If udtSetting.SeamAll > 0 Then
      Call AddSeams(104, colUBack, True)
    End If


    'SeparatePieces -----------------------------------------------------------------------------------------
    Call GetSeparatePiecesBackOffset(dpP0)
    Call SeparatePieces(104, dpP0)
    ' The X offset used to move the back is kept in gdBackXOffset.
    gdBackXOffset = dpP0.X
  End Sub

  ''' <summary>
  ''' Drafts a pinafore front whose side seam is swung out by the hem-flare setting, then drafts the
  ''' back with that angle.
  ''' </summary>
  Friend Sub PinaforeFront()
    Try
      gActiveCAD.SetLayer(lLayer:=100)
      gActiveCAD.SetColor(lColor:=colUFront)
      GetChest(FChest, BChest)
      GetHip(FHip, BHip)
      Depth = udtMeas.Cb * 0.44
      FArmDepth.X = -FChest
      ' The underarm sits a fixed 1 below Cf - Depth here instead of using Armdrop.
      FArmDepth.Y = udtMeas.Cf - Depth - 1
      FrontFinLength = -udtSetting.FinLength
      HemAllowance = udtSetting.SeamAll

      dpP1.X = -FChest : dpP1.Y = FrontFinLength

      ' INCHtoRAD turns HemFlare into an angle at the underarm, using the straight side line from
      ' the underarm to (-FChest, hem).
      dAngle = INCHtoRAD(FArmDepth, dpP1, udtSetting.HemFlare)
      dpP1.X = -FChest : dpP1.Y = FrontFinLength
      LegLength = LINELENGTH(FArmDepth, dpP1)
      ' P0, the flared side-hem point, is placed by LinePt from the underarm at the straight side
      ' line's own length, turned by -dAngle.
      Call LinePt(FArmDepth, dpP1, LegLength, -dAngle, P0)

      'NECKLINES***********************************************************************************************
      Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
      ' This moves the global gdpFShldPt in place, 1 along the neck–shoulder line, so later
      ' readers see the moved point.
      Call Locate(gdpFShldPt, gdpFNeckPt, 1, gdpFShldPt)
      Call AddLineBP(gdpFNeckPt, gdpFShldPt)
      gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)
      ArmscyeTop.X = gdpFShldPt.X + 0.25 - udtSetting.FChestWidth
      ' The armhole top is halfway between Depth and the shoulder height, less Armdrop, plus
      ' FChestLevel; one arc then runs from shoulder through armhole top to underarm.
      ArmscyeTop.Y = Depth + ((gdpFShldPt.Y - Depth) / 2) - udtSetting.Armdrop + udtSetting.FChestLevel
      Call AddArcBP(gdpFShldPt, ArmscyeTop, FArmDepth)
      Call AddLineBP(FArmDepth, P0)
      ' The hem drops by CfExtension at centre front: the arc ends at (0, hem - CfExtension) with
      ' its middle 0.25 from centre front.
      dpP1.X = -0.25 : dpP1.Y = FrontFinLength - udtSetting.CfExtension
      dpP2.X = 0 : dpP2.Y = FrontFinLength - udtSetting.CfExtension
      Call AddArcBP(P0, dpP1, dpP2)

      If udtSetting.SeamAll > 0 Then
        Call AddSeams(100, colUFront, True)
      End If

      'NAMING-----------------------------------------------------------------------------------------
      dpP0.X = gdpFShldPt.X + 1 : dpP0.Y = Depth
      gsPieceName = "Front"
      Call DrawStyleText(dpP0, 100)

      Call PinaforeBack(dAngle)
    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      Call GeneralError(sProcName, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Drafts the pinafore back on layer 104 from neck and shoulder globals, recalculated at the
  ''' start, and the front shoulder length in gdFShLth.
  ''' </summary>
  Friend Sub PinaforeBack(BdAngle As Double)
    Dim dLength As Double
    dLength = 0

    gActiveCAD.SetLayer(lLayer:=104)
    gActiveCAD.SetColor(lColor:=colUBack)
    GetChest(FChest, BChest)
    GetHip(FHip, BHip)
    CalcNeckline()
    CalcNeckShoulderPoints()
    Dim E As Point2d
    Depth = udtMeas.Cb * 0.44
    ' E is the back underarm point, BChest in from centre back and 1 below Cf - Depth, as on the
    ' pinafore front.
    E.X = -(gdBodyWidth - BChest) : E.Y = udtMeas.Cf - Depth - 1
    FinLength = -udtSetting.FinLength

    BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
    ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
    Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

    ' Neck and shoulder points are reflected across centre back: X - 2 * |-gdBodyWidth - X| equals
    ' -2 * gdBodyWidth - X when X lies on the front side, so width 20 and X = -17 give -23; a
    ' point already past centre back moves further out instead.
    dLength = Math.Abs(-gdBodyWidth - BNeckPt.X)
    BNeckPt.X = BNeckPt.X - (dLength * 2)

    dLength = Math.Abs(-gdBodyWidth - ShoulderPt.X)
    ShoulderPt.X = ShoulderPt.X - (dLength * 2)

    Call AddLineBP(BNeckPt, ShoulderPt)

    ' dpP0 equals E; the neck arc runs from the reflected neck point to it, its middle 1 beyond E
    ' toward centre back.
    dpP0.X = -(gdBodyWidth - BChest) : dpP0.Y = udtMeas.Cf - Depth - 1
    dpP1.X = -(gdBodyWidth - BChest + 1) : dpP1.Y = udtMeas.Cf - Depth - 1
    Call AddArcBP(BNeckPt, dpP1, dpP0)

    ' The side seam runs from E straight down to the hem, bowed 0.15 toward centre back at Y =
    ' 0.5.
    dpP1.X = E.X - 0.15 : dpP1.Y = 0.5
    dpP2.X = E.X : dpP2.Y = FinLength
    Call AddArcBP(E, dpP1, dpP2)

    ' The outer edge arcs from the reflected shoulder point, through a point 1 below it, to the
    ' hem below E.
    dpP1.X = ShoulderPt.X : dpP1.Y = ShoulderPt.Y - 1

    dpP2.X = E.X : dpP2.Y = FinLength

    Call AddArcBP(ShoulderPt, dpP1, dpP2)

    'MARKINGS-----------------------------------------------------------------------------------------
    dpP0.X = E.X - 4 : dpP0.Y = E.Y - 3
    ' The grainline and label are placed by fixed offsets from E.
    dpP1.X = E.X - 4 : dpP1.Y = E.Y - 1
    Call DrawGrainline(dpP0, dpP1)

    'NAMING-----------------------------------------------------------------------------------------
    dpP0.X = E.X - 6 : dpP0.Y = E.Y - 1
    gsPieceName = "Back"
    Call DrawText(dpP0, 104)
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(104, colUBack, True)
    End If

    'SeparatePieces -----------------------------------------------------------------------------------------
    Call GetSeparatePiecesBackOffset(dpP0)         'Separates from Origin
    Call SeparatePieces(104, dpP0)         'Separates from Origin
  End Sub

  ''' <summary>
  ''' Drafts the formal vest front on layer 100 with a fixed 0.5 dart, a short notched side seam and
  ''' the hem curve, then the back and the vest belt.
  ''' </summary>
  Friend Sub FormalVest()
    Try

      gActiveCAD.SetLayer(lLayer:=100)
      gActiveCAD.SetColor(lColor:=colUFront)
      FinLength = -udtSetting.FinLength

      HemAllowance = udtSetting.SeamAll
      WDartLength = FinLength - 1 + 0.1
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)

      ' Depth here comes from Cf and Cb: Cf 16 and Cb 18 give 16 - 6 - 2 = 8, used directly as the
      ' underarm Y.
      Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 2

      FWDart = 0.5

      ' The dart point comes straight from the settings, not from GetFrontDartPoint.
      FUDartPoint.X = -udtSetting.FTorsoDartPosition
      FUDartPoint.Y = udtSetting.UFDartLength
      FArmDepth.X = -FChest
      FArmDepth.Y = Depth
      dpP1.X = -FHip
      dpP1.Y = FinLength
      ' The underarm is moved by Armdrop along the line toward (-FHip, hem).
      Call Locate(FArmDepth, dpP1, udtSetting.Armdrop, FArmDepth)
      Dim dpSideSeam As Point2d
      ' The side-hem point lies directly below the moved underarm.
      dpSideSeam.X = FArmDepth.X : dpSideSeam.Y = FinLength


      Call DrawNecklineFront(FinLength, HemAllowance, 100, colUFront)
      NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
      ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
      If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
      Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
      gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
      UarmMid.X = ShoulderPt.X + 0.125
      UarmMid.Y = ShoulderPt.Y - 0.75
      ArmscyeTop.X = ShoulderPt.X + 0.25 - udtSetting.FChestWidth
      ArmscyeTop.Y = ((udtMeas.Cf - Depth) / 2) + Depth + udtSetting.FChestLevel
      Call GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)
      Call AddLineBP(NeckPt, ShoulderPt)

      ' P0 is 2 from the side-hem point toward the underarm, then moved 0.5 further from centre
      ' front; the side seam runs from P0 to the hem.
      Call Locate(dpSideSeam, FArmDepth, 2, P0)
      P0.X = P0.X - 0.5
      Call AddLineBP(P0, dpSideSeam)
      ' FArmDepth is redefined as 1 above P0, and this short edge gets an X mark at each end; the
      ' armhole arc below ends at this new point.
      FArmDepth.X = P0.X
      FArmDepth.Y = P0.Y + 1
      Call AddLineBP(FArmDepth, P0)
      Call XMarking(FArmDepth)
      Call XMarking(P0)

      Call AddArcBP(ShoulderPt, UarmMid, FArmDepth)
      dpP0.X = -0.5 : dpP0.Y = FinLength - 2
      dpP1.X = -0.5 : dpP1.Y = FinLength - 2
      Call Locate(dpP1, dpSideSeam, 0.25, dpP1)
      dpP1.Y = dpP1.Y + 0.05
      Call AddArcBP(dpP0, dpP1, dpSideSeam)

      dpP0.X = FUDartPoint.X + FWDart / 2 : dpP0.Y = 0
      Call DrawDartLeg(dpP0, FUDartPoint)

      dpP0.X = FUDartPoint.X - FWDart / 2 : dpP0.Y = 0
      Call DrawDartLeg(dpP0, FUDartPoint)
      P0.X = FUDartPoint.X - FWDart / 2 : P0.Y = 0
      ' This leg's far Y is WDartLength less a fixed 5.25; the other leg uses WDartLength - 2.
      P1.X = FUDartPoint.X - FWDart / 2 : P1.Y = WDartLength - 0.25 - 5
      ' The hem arc points are rebuilt because dpP0 was reused for the upper dart legs above.
      dpP0.X = -0.5 : dpP0.Y = FinLength - 2
      dpP1.X = -0.5 : dpP1.Y = FinLength - 2
      Call Locate(dpP1, dpSideSeam, 0.25, dpP1)
      dpP1.Y = dpP1.Y + 0.05
      Call FindArcInt(P0, P1, dpP0, dpP1, dpSideSeam, Int1, Int2, lReturnVal)
      Call DrawDartLeg(P0, Int1)

      P0.X = FUDartPoint.X + FWDart / 2 : P0.Y = 0
      P1.X = FUDartPoint.X + FWDart / 2 : P1.Y = WDartLength - 2
      Call FindArcInt(P0, P1, dpP0, dpP1, dpSideSeam, Int1, Int2, lReturnVal)
      Call DrawDartLeg(P0, Int1)

      ' The dart centre line runs down to the second leg's hem intersection height.
      dpP1.X = FUDartPoint.X : dpP1.Y = Int1.Y
      Call DrawDartLeg(FUDartPoint, dpP1)

      dpP0.X = 0 : dpP0.Y = FinLength
      dpP1.X = -0.5 : dpP1.Y = FinLength - 2
      Call AddLineBP(dpP0, dpP1)

      dpP0.X = -4 : dpP0.Y = Depth
      gsPieceName = "Formal Vest"
      Call DrawStyleText(dpP0, 100)

      If udtSetting.SeamAll > 0 Then
        Call AddSeams(100, colUFront, True)
      End If
      Call FormalVestBack()
    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      Call GeneralError(sProcName, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Draws the formal back on layer 104 from the back neck and shoulder globals and gdFShLth, then
  ''' a vest belt on layer 107, and moves both pieces apart.
  ''' </summary>
  Friend Sub FormalVestBack()

    Dim dpSideSeam As Point2d
    ' This local Depth hides the module field, so nothing here changes the module's Depth.
    Dim XOffset As Double, Depth As Double
    XOffset = 0
    Depth = 0
    gActiveCAD.SetLayer(lLayer:=104)
    gActiveCAD.SetColor(lColor:=colUBack)

    GetWaist(FWaist, BWaist)

    XOffset = 3

    ' Here FinLength is a positive Y, the back neck height less 1, rounded: Cb 18 and BNeckDepth
    ' 0.75 give CInt(16.25) = 16.
    FinLength = CInt(udtMeas.Cb - udtSetting.BNeckDepth - 1)
    ' dpSideSeam holds the centre-back neck point at X = -gdBodyWidth.
    dpSideSeam.X = -gdBodyWidth : dpSideSeam.Y = udtMeas.Cb - udtSetting.BNeckDepth
    BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
    ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
    dpP1.X = dpSideSeam.X + 0.5 : dpP1.Y = dpSideSeam.Y
    Call AddArcBP(dpSideSeam, dpP1, BNeckPt)

    dpP1.X = dpSideSeam.X : dpP1.Y = FinLength
    ' Markings run down centre back from the neck to FinLength.
    Call DrawMarkings(dpSideSeam, dpP1)

    Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
    Call AddLineBP(BNeckPt, ShoulderPt)
    dpP0.X = dpSideSeam.X : dpP0.Y = FinLength
    dpP1.X = dpSideSeam.X + 0.5 : dpP1.Y = FinLength
    ' The lower edge arcs from centre back at FinLength to the shoulder point, its middle 0.5 in
    ' from centre back.
    Call AddArcBP(dpP0, dpP1, ShoulderPt)

    ' A tab XOffset (3) wide is added beyond centre back, from neck height down to FinLength.
    dpP1.X = dpSideSeam.X - XOffset : dpP1.Y = dpSideSeam.Y
    Call AddLineBP(dpSideSeam, dpP1)

    dpP0.X = dpSideSeam.X - XOffset : dpP0.Y = dpSideSeam.Y
    dpP1.X = dpSideSeam.X - XOffset : dpP1.Y = FinLength
    Call AddLineBP(dpP0, dpP1)

    dpP0.X = dpSideSeam.X - XOffset : dpP0.Y = FinLength
    dpP1.X = dpSideSeam.X : dpP1.Y = FinLength
    Call AddLineBP(dpP0, dpP1)
    'NAMING-----------------------------------------------------------------------------------------
    dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = dpSideSeam.Y - 0.5
    gsPieceName = "Back"
    Call DrawText(dpP0, 104)

    'SEAMS-----------------------------------------------------------------------------------------
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(104, colUBack, True)
    End If

    'VESTBELT--------------------------------------------------------------------------------------
    gActiveCAD.SetLayer(lLayer:=107)
    gActiveCAD.SetColor(lColor:=colUCBack)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = 2
    Call AddLineBP(dpP0, dpP1)

    dpP0.X = 0 : dpP0.Y = 2
    dpP1.X = BWaist + 3 : dpP1.Y = 2
    Call AddLineBP(dpP0, dpP1)

    dpP0.X = BWaist + 3 : dpP0.Y = 2
    dpP1.X = BWaist + 3 : dpP1.Y = 0
    Call AddLineBP(dpP0, dpP1)

    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = BWaist + 3 : dpP1.Y = 0
    Call AddLineBP(dpP0, dpP1)

    dpP0.X = 0 : dpP0.Y = 1
    dpP1.X = BWaist + 3 : dpP1.Y = 1
    Call DrawMarkings(dpP0, dpP1)

    dpP0.X = BWaist + 3 : dpP0.Y = 1
    Call XMarking(dpP0)

    dpP0.X = BWaist + 3 : dpP0.Y = 0
    Call XMarking(dpP0)

    dpP0.X = 0 : dpP0.Y = 1
    Call XMarking(dpP0)

    dpP0.X = 0 : dpP0.Y = 0
    Call XMarking(dpP0)

    dpP0.X = 1.5 : dpP0.Y = 1.5
    gsPieceName = "Vest Belt"
    Call DrawText(dpP0, 107)

    If udtSetting.SeamAll > 0 Then
      ' The belt's AddSeams call passes False where every other piece in this module passes True.
      Call AddSeams(107, colUCBack, False)
    End If

    ' The belt is moved by a fixed (-25, 5) before dpP0 is overwritten with the back offset.
    dpP0.X = -25 : dpP0.Y = 5
    Call SeparatePieces(107, dpP0)
    'SeparatePieces -----------------------------------------------------------------------------------------
    Call GetSeparatePiecesBackOffset(dpP0)         'Separates from Origin
    Call SeparatePieces(104, dpP0)         'Separates from Origin
    ' The back's X offset is kept in gdBackXOffset, as BoleroVestBack does.
    gdBackXOffset = dpP0.X
  End Sub
End Module
