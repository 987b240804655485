' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module modSkirtsJeans

  Private dpP0 As Point2d
  Private dpP1 As Point2d
  Private dpP2 As Point2d
  Private LegLength As Double
  Private P0 As Point2d
  Private P1 As Point2d
  Private P2 As Point2d
  Private CfHem As Point2d
  Private CbHem As Point2d
  Private colLayerColor As System.Drawing.Color
  Private FSideHem As Point2d
  Private BSideHem As Point2d
  Private CbWaistPt As Point2d
  Private FWaist As Double 'Actual front waist measurement
  Private FSideWaist As Point2d
  Private BSideWaist As Point2d 'Back waist on the side-hem
  Private iLayerNum As Integer = -1
  Private dAngle As Double
  Private BWaist As Double 'Actual back waist measurement
  Private FSideHip As Point2d
  Private BSideHip As Point2d
  Private CfWaistPt As Point2d
  Private BCwd As Double 'Cross Waist Distance for the back
  Private FDart As Double 'Width of the front dart
  Private LDart1 As Point2d
  Private DartPt1 As Point2d
  Private RDart1 As Point2d
  Private YokeSideWaist As Point2d
  Private BackYokePt As Point2d
  Private BDart As Double 'Width of the back dart
  Private FCwd As Double 'Cross Waist Distance for the front

  Friend Sub YokeJeansSkirt()

    ' Errors from YokeJeansSkirtBack and JeansSkirtYoke also land in this handler, because they
    ' have no handler of their own.
    Try

      Call GetLayer(iLayerNum, colLayerColor, 1)
      Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

      Select Case (udtStyle.HemShape)
        Case HemShapes.clsSkirtFishTail
          Call GetFrontFishTailHem(CfHem, FSideHem)
        Case Else
          Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
      End Select

      Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

      dpP1.X = 0
      dpP1.Y = CfWaistPt.Y
      ' Connect the front waist point to the side waist point.
      Call AddLineBP(FSideWaist, CfWaistPt)
      gdFWaistLength = LINELENGTH(FSideWaist, CfWaistPt)

      dpP1.X = FSideHip.X
      ' The middle arc point sits 0.25 off the hip point in Y, which gives the three-point side
      ' curve its bend.
      dpP1.Y = FSideHip.Y + 0.25
      Call AddArcBP(FSideWaist, dpP1, FSideHip)
      Call FilledRectangleMarking(FSideHip)

      If udtStyle.SsBoxPleat = True Then
        Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
      Else
        'Connect the side hip to the side hem
        Call AddLineBP(FSideHip, FSideHem)
      End If

      Call SkirtFrontHemShapes(CfHem, FSideHem)

      If udtMeas.SeatedFigure = True Then
        ' Crotch tuck for seated figure.
        Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
      End If

      If udtSetting.SeamAll > 0.0# Then
        Call AddSeams(108, colLFront, True)
      End If

      dpP0.X = -4
      dpP0.Y = CfWaistPt.Y - 4
      gsPieceName = "Skirt Front"
      Call DrawStyleText(dpP0, 108)

      ' The back must be drafted before the yoke, because it sets BackYokePt, YokeSideWaist and
      ' gdYokeLength, which JeansSkirtYoke reads.
      Call YokeJeansSkirtBack()

      Call JeansSkirtYoke()

    Catch ex As Exception
      Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
    End Try

  End Sub

  Friend Sub YokeJeansSkirtBack()

    Call GetLayer(iLayerNum, colLayerColor, 2)
    Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

    Select Case (udtStyle.HemShape)
      Case HemShapes.clsSkirtFishTail
        Call GetBackFishTailHem(CbHem, BSideHem)
      Case Else
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
    End Select

    ' The back piece starts 3 below the centre back waist in Y; the strip between them becomes the
    ' yoke.
    BackYokePt.X = CbWaistPt.X
    BackYokePt.Y = CbWaistPt.Y - 3
    Call SkirtBackSeams(BackYokePt, CbHem, iLayerNum, colLayerColor)

    dpP1.X = BSideHip.X
    dpP1.Y = BSideHip.Y + 0.25
    ' The back side curve stops at YokeSideWaist, not BSideWaist, so the part above it is left for
    ' the yoke.
    Call LocatePtArc(BSideWaist, dpP1, BSideHip, 1.5, YokeSideWaist)
    Call AddArcBP(BSideHip, dpP1, YokeSideWaist)
    Call AddLineBP(BackYokePt, YokeSideWaist)
    ' Kept so that the yoke's lower edge can be made the same length as this edge.
    gdYokeLength = LINELENGTH(BackYokePt, YokeSideWaist)

    If udtStyle.SsBoxPleat = True Then
      Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
    Else
      Call AddLineBP(BSideHip, BSideHem)
    End If
    Call FilledRectangleMarking(BSideHip)

    Call SkirtBackHemShapes(CbHem, BSideHem)

    If udtSetting.SeamAll > 0.0# Then
      Call AddSeams(112, colLBack, True)
    End If

    dpP0.X = -(gdBodyWidth - 2.0#)
    dpP0.Y = CbWaistPt.Y - 6.0#
    gsPieceName = "Skirt Back"
    Call DrawText(dpP0, 112)

    Call GetSeparatePiecesBackOffset(dpP0)
    Call SeparatePieces(112, dpP0)

  End Sub

  Friend Sub JeansSkirtYoke()

    Call GetLayer(iLayerNum, colLayerColor, 10)
    ' This reloads the waist and hip points but not BackYokePt or YokeSideWaist, which still hold
    ' the back piece's values.
    Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

    Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

    Call SkirtYokeBackSeams(CbWaistPt, BackYokePt)

    dAngle = CalcAngle(DartPt1, RDart1, LDart1)

    LegLength = LINELENGTH(DartPt1, BSideWaist)
    ' Both side points are turned about the dart point by the dart angle, which closes the dart
    ' inside the yoke.
    Call LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)
    LegLength = LINELENGTH(DartPt1, YokeSideWaist)
    Call LinePt(DartPt1, YokeSideWaist, LegLength, dAngle, YokeSideWaist)
    ' After the turn, the yoke side point is placed again so the seam matches gdYokeLength.
    Call Locate(BackYokePt, YokeSideWaist, gdYokeLength, YokeSideWaist)

    dpP0.X = CbWaistPt.X + 0.25
    dpP0.Y = CbWaistPt.Y + 0.05
    Call AddArcBP(CbWaistPt, dpP0, BSideWaist)
    gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)

    ' Connect the side waist to the yoke.
    Call AddLineBP(BSideWaist, YokeSideWaist)

    ' Connect back waist to back yoke.
    Call AddLineBP(BackYokePt, YokeSideWaist)

    If udtSetting.SeamAll > 0.0# Then
      Call AddSeams(132, colYBack, True)
    End If

    dpP0.X = CbWaistPt.X + 1
    dpP0.Y = CbWaistPt.Y - 1
    gsPieceName = "Jeans Yoke"
    Call DrawText(dpP0, 132)

    Call GetSeparatePiecesBackOffset(dpP0)
    ' Only the Y offset is forced to 3; X keeps the back offset.
    dpP0.Y = 3
    Call SeparatePieces(132, dpP0)

  End Sub

End Module
