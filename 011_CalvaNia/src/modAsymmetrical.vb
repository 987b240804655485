' Drafts asymmetric front pattern pieces for two styles: a crossover front with left, right and
' side front pieces, and the left and right fronts of a coat with stepped inset panels. Each
' Friend Sub reads the shared measurement, setting and style records and derives key points such
' as arm depth, hip, hem and dart points. It then draws lines and arcs on layers picked by
' GetLayer and, when SeamAll is set, adds seam allowances, labels, separates and flips the pieces
' numbered 100 to 102. All points are module-level fields, so values left by one call are still
' present in the next. Several results are also copied into global gdp variables for other code.
Option Strict Off
Option Explicit On

Module modAsymmetrical
	Dim colLayerColor As System.Drawing.Color
	Dim SideFrontFinLength As Double = 0
	Dim SideBackFinLength As Double = 0
	Dim BArmDepth As Point2d
	Dim BNeckPt As Point2d
	Dim FSideHem As Point2d
	Dim BSideHem As Point2d
	Dim FSideHip As Point2d
	Dim BSideHip As Point2d
	Dim BUDartPoint As Point2d
	Dim FArmDepth As Point2d
	Dim ArmscyeTop As Point2d
	Dim ArmscyeBottom As Point2d
	Dim ShoulderLeft As Point2d
	Dim ShoulderRight As Point2d
	Dim CfNeckPt As Point2d
	Dim CbNeckPt As Point2d
	Dim CfWaistPt As Point2d
	Dim NeckPt As Point2d
	Dim ShoulderPt As Point2d
	Dim LArmMid As Point2d
	Dim UarmMid As Point2d
	Dim SideDartAngle As Double = 0
	Dim SideDartCenter As Point2d
	Dim SideDartPt As Point2d
	Dim WaistDartPt As Point2d
	Dim WaistDartCenter As Point2d
	Dim SideTop As Point2d
	Dim SideBottom As Point2d
	Dim ShoulderLeftDart As Point2d
    Dim ShoulderRightDart As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim BChest As Double = 0
    Dim BSideWaist As Point2d
    Dim FCenterHem As Point2d
	Dim BCenterHem As Point2d
	Dim CbHem As Point2d
	Dim CbWaistPt As Point2d
	Dim dpBackOffset As Point2d
	Dim dpP0 As Point2d
	Dim dpP1 As Point2d
	Dim dpP2 As Point2d
	Dim FChest As Double = 0
	Dim Depth As Double = 0
	Dim FWaist As Double = 0
	Dim FSideWaist As Point2d
	Dim FUDartPoint As Point2d
	Dim BLDartPoint As Point2d
	Dim LegLength As Double = 0
	Dim CfHem As Point2d
	Dim P0 As Point2d
	Dim P1 As Point2d
	Dim P2 As Point2d
	Dim P0Center As Point2d
	Dim P1Center As Point2d
	Dim P2Center As Point2d
	Dim P3Center As Point2d
	Dim P4Center As Point2d
	Dim P5Center As Point2d
	Dim P0CenterHem As Point2d
	Dim P1CenterHem As Point2d
	Dim P2CenterHem As Point2d
	Dim P0L As Point2d ' CENTER LINE - FRONT SCALLOP FIN
	Dim P1L As Point2d
	Dim P2L As Point2d
	Dim P3L As Point2d
	Dim P4L As Point2d
	Dim P5L As Point2d
	Dim P0R As Point2d ' CENTER LINE - FRONT SCALLOP FIN
	Dim P1R As Point2d
	Dim P2R As Point2d
	Dim P3R As Point2d
	Dim P4R As Point2d
	Dim P5R As Point2d
	Dim RFNeckPt As Point2d

	Dim RFSideWaist As Point2d
	Dim RFSideHem As Point2d
    Dim RFSideHip As Point2d
    Dim CbWaist As Double = 0

    Dim FExtension As Double = 0 ' LEG SLIT LENGTH - FRONT PANEL
	Dim BExtension As Double = 0 ' LEG SLIT LENGTH - BACK PANEL   
	Dim dAngle As Double = 0      ' USED IN CALC. OF COLLAR AND LAPEL
	Dim FrontFinLength As Double = 0
	Dim BackFinLength As Double = 0
    Dim FHip As Double = 0
    Dim BHip As Double = 0
	Dim BustAdj As Double = 0
	Dim BWaist As Double = 0
	Dim HemAllowance As Double = 0
    Dim FLDartPoint As Point2d
    Dim CfYokePt As Point2d
    Dim SsYokePt As Point2d

    ''' <summary>
    ''' Passed by each GetLayer call together with colLayerColor, with the layer number as the last
    ''' argument; starts at -1 before the first call.
    ''' </summary>
    Dim iLayerNum As Integer = -1


    ' Front Panel - Eastern ORIGINAL 1900's
    ' Note that actual style does not use a sideseam.

    Friend Sub Crossover1Front()

        Try

            ' Marks the left body side (0); SheathSteppedInsetPanelCoatRightFront sets 2 instead.
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)     ' Call code from Tools Menu :: Layers
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Its results feed both branches of the select below; the dart branch repeats the call
            ' before measuring the dart angle.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' ARMHOLE
            Depth = udtMeas.Cf / 3 * 2
            Select Case udtStyle.FDarts


                Case 0  ' No Dart

                    ' With Cf 15 and Cb 16, Depth is first 10, CbWaist becomes 10 + 1 - 8 = 3, and
                    ' Depth drops to 10 - (3 - 0.375) = 7.375, the chest level used for dpP0.
                    CbWaist = Depth + 1 - (udtMeas.Cb / 2)
                    Depth = Depth - (CbWaist - 0.375)

                    SideDartAngle = 0
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    ' FArmDepth is placed by Armdrop along the line from the chest point (-FChest,
                    ' Depth) toward the hem-level hip point (-FHip, FrontFinLength), then shifted
                    ' 0.5 in Y.
                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5

                Case Else

                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

                    ' The dart angle comes from the upper dart point and the two dart legs on the
                    ' side seam; the arm depth is then moved by twice the bust cup adjustment.
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2.0)

            End Select

            ' Copied to the global only after either branch has adjusted it, so other code sees
            ' the final arm depth.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' The left side uses negative X; the RF points mirror hip and hem to positive X for
            ' the right half of the crossover.
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength

            RFSideHip.X = FHip
            RFSideHip.Y = -udtSetting.HipDepth

            RFSideHem.X = FHip
            RFSideHem.Y = FSideHem.Y

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            RFNeckPt.X = -NeckPt.X
            RFNeckPt.Y = NeckPt.Y

            If (udtSetting.ShoulderLength > 0) Then           ' always>0
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            ' Locate repositions ShoulderPt along the shoulder–neck line using the negated
            ' ShoulderLength; gdFShLth stores the resulting neck-to-shoulder length, and
            ' ShoulderRight is its midpoint.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LocateMid(NeckPt, ShoulderPt, ShoulderRight)               ' Midpoint of the shoulder line

            ' The dart end sits 1 unit past the upper dart point in X at hip level; its X-mirror
            ' is the right-hand end used for the center fold.
            WaistLeftDart.X = FUDartPoint.X + 1.0
            WaistLeftDart.Y = FSideHip.Y

            WaistRightDart.X = -WaistLeftDart.X
            WaistRightDart.Y = WaistLeftDart.Y
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Front Panel

            GetLayer(iLayerNum, colLayerColor, 1)     ' Call code from Tools Menu :: Layers

            ' P0 comes from FindInt on the neck-to-right-hem line and the right hip-to-dart line;
            ' it ends the center fold and is also stored as the center-front notch.
            FindInt(NeckPt, RFSideHem, RFSideHip, WaistRightDart, P0)      ' Create Center Fold
            AddLineBP(NeckPt, P0)

            AddLineBP(NeckPt, ShoulderRight)

            AddLineBP(FSideHip, WaistLeftDart)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistLeftDart.Y + 1
            ' The middle point is 1 unit off WaistLeftDart in Y, bending the curve from the
            ' shoulder midpoint down to the dart point.
            AddArcBP(ShoulderRight, dpP0, WaistLeftDart)

            ' FCenterHem drops straight from P0 to hem level, closing the piece with the side seam
            ' and hem lines.
            FCenterHem.X = P0.X               ' Tapered flare
            FCenterHem.Y = RFSideHem.Y

            AddLineBP(P0, FCenterHem)
            AddLineBP(FSideHip, FSideHem)
            AddLineBP(FSideHem, FCenterHem)

            gdpNeckTop.X = P0.X
            gdpNeckTop.Y = P0.Y             ' Set Notch at CENTER FRONT

            ' Grainline runs along X = 0 from the origin to 2 past hem level.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2

            DrawGrainline(dpP0, dpP1)

            ' create the break point

            GetLayer(iLayerNum, colLayerColor, 3)     ' Call code from Tools Menu :: Layers

            ' LinePt gets the current neck-to-hem length and the HemFlare angle in radians and
            ' writes back into RFSideHem, so the right hem point from here on is the flared one,
            ' and gdpCfHem takes it.
            LegLength = LINELENGTH(NeckPt, RFSideHem)
            LinePt(NeckPt, RFSideHem, LegLength, DEG2RAD(udtSetting.HemFlare), RFSideHem)

            AddLineBP(NeckPt, RFSideHem)
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(FSideHip, WaistLeftDart)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistLeftDart.Y + 1
            AddArcBP(ShoulderRight, dpP0, WaistLeftDart)
            AddLineBP(FSideHip, FSideHem)

            ' Hem arc from the left side hem to the flared right hem, through a point 0.25 in X
            ' from FSideHem.
            dpP0.X = FSideHem.X + 0.25
            dpP0.Y = FSideHem.Y
            AddArcBP(FSideHem, dpP0, RFSideHem)

            gdpCfHem.X = RFSideHem.X
            gdpCfHem.Y = RFSideHem.Y

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2

            DrawGrainline(dpP0, dpP1)

            ' DRAW SIDE PANEL ELEMENTS
            GetLayer(iLayerNum, colLayerColor, 7)     ' Call code from Tools Menu :: Layers
            DrawBustPt(BustAdj)

            AddLineBP(ShoulderPt, ShoulderRight)

            ' Silhouette 2 draws a dolman front; every other value draws the set-in armhole, side
            ' seam and bust darts.
            Select Case udtStyle.Silhouette

                Case 2

                    DrawLeftSideDolmanFront(NeckPt, ShoulderPt, iLayerNum, colLayerColor)

                Case Else

                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
                    DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

                    ' Bust dart
                    DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            End Select

            ' Sideseam - Skip Side Piece
            AddLineBP(FSideWaist, FSideHip)
            ' Redraws the hip-to-dart line and its curve from the first pass on this layer as
            ' well.
            AddLineBP(FSideHip, WaistLeftDart)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistLeftDart.Y + 1
            AddArcBP(ShoulderRight, dpP0, WaistLeftDart)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHip.Y + 2

            DrawGrainline(dpP0, dpP1)

            ' Seam allowances are added to the three pieces only when SeamAll is positive.
            If (udtSetting.SeamAll > 0) Then

                AddSeams(100, colUFront, True)           ' Command from Pieces Menu
                AddSeams(101, colUCFront, True)           ' Command from Pieces Menu
                AddSeams(102, colUSFront, True)           ' Command from Pieces Menu
            End If

            ' NOW GROUP THE FRONT PIECE ELEMENTS
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 2

            gsPieceName = "Side Front"
            DrawStyleText(dpP0, 102)     ' Text Piece Name


            ' Left and Right Front labels start at the same spot; piece 101 is then given offset
            ' (25, 0) and flipped, while 102 gets (-6, 6).
            dpP0.X = -3
            dpP0.Y = WaistLeftDart.Y - 2

            gsPieceName = "Left Front"
            DrawText(dpP0, 100)

            dpP0.X = -3
            dpP0.Y = WaistLeftDart.Y - 2

            gsPieceName = "Right Front"
            DrawText(dpP0, 101)

            dpP0.X = -6
            dpP0.Y = 6
            SeparatePieces(102, dpP0)

            dpP0.X = 25
            dpP0.Y = 0
            SeparatePieces(101, dpP0)

            FlipSelectedVertical(101)

        Catch ex As Exception
            ' Any exception ends the sub at the failing step and is passed to GeneralError with
            ' this method's name.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub


    ' FRONT OF THE SUIT JACKET - STEPPED INSET PANELS
    'SUCCESSFUL STYLE USING THE SHEATH BLOCK - MODIFIED BUT KEPT AS A GOOD BLOCK
    Friend Sub SheathSteppedInsetPanelCoatFront()

        Try

            giFBodySide = 0 '' Left side

            ' Gallery of Style - Coat: Stepped Inset Panels, Notched Collar (2)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' HERE IS THE CHEST LINE CODE
            ' Complete waist shaping code - not needed for now.

            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2

            ' Same chest-depth reduction as Crossover1Front: with Cf 15 and Cb 16, Depth ends at
            ' 7.375.
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            ' No bust dart is used here, so SideDartAngle stays 0 when the neckline is drawn.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            ' FSideWaist is set straight above or below the arm depth at Y 0 only to measure the
            ' side seam: for FArmDepth.Y of 7.875 the stored length is 7.875.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Drawn with piece number 100 and its front colour rather than the iLayerNum layer
            ' picked next.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)     ' Call code from Tools Menu :: Layers

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(0)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' SET gdpReferencePt - Waist point

            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' FSideWaist is overwritten with the arm depth before the skirt is drawn, so
            ' gdFSideseamLength has to be computed first.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FArmDepth.Y

            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)           ' Command from Pieces Menu

            If (udtSetting.SeamAll > 0) Then

                AddSeams(100, colUFront, True)           ' Command from Pieces Menu
            End If

            ' NOW GROUP THE FRONT PIECE ELEMENTS

            dpP0.X = ShoulderPt.X + 2
            ' Label sits 2 in X from the shoulder point and 4 in Y beyond Depth.
            dpP0.Y = Depth + 4

            gsPieceName = "Left Front"
            DrawStyleText(dpP0, 100)   ' Text Piece Name

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub


    ' SUCCESSFUL STYLE USING THE SHEATH BLOCK - MODIFIED BUT KEPT AS A GOOD BLOCK
    Friend Sub SheathSteppedInsetPanelCoatRightFront()

        ' Step length for every segment of the stepped center-front edge.
        Dim dpOffset As Double = 4

        Try

            ' Right body side; no module field is reset here, so SideDartAngle, FUDartPoint and
            ' FSideHem keep the values from the last sub that set them.
            giFBodySide = 2

            GetLayer(iLayerNum, colLayerColor, 3)     ' Call code from Tools Menu :: Layers
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' HERE IS THE CHEST LINE CODE
            ' Complete waist shaping code - not needed for now.

            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2

            Depth = Depth - (CbWaist - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            GetLayer(iLayerNum, colLayerColor, 3)     ' Call code from Tools Menu :: Layers

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CircleMarking(FUDartPoint)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' P0 is FHip along the center line from gdpCenterTop; each following point is dpOffset
            ' away and turned by plus or minus gdRAngle, giving the alternating steps P1, P2R, P2L
            ' and P3R.
            gdpCfHem.X = 0
            gdpCfHem.Y = FrontFinLength
            Locate(gdpCenterTop, gdpCenterBottom, FHip, P0)
            Locate(P0, gdpCenterTop, dpOffset, P1)   ' 4 inches out
            LinePt(P0, P1, dpOffset, -gdRAngle, P1)
            LinePt(P1, P0, dpOffset, -gdRAngle, P2R)
            LinePt(P2R, P1, dpOffset, gdRAngle, P2L)
            LinePt(P2L, P2R, dpOffset, -gdRAngle, P3R)
            ' The stepped edge runs center top, P0, P1, P2R, P2L, P3R, then to the center-front
            ' hem.
            AddLineBP(gdpCenterTop, P0)
            AddLineBP(P0, P1)
            AddLineBP(P1, P2R)
            AddLineBP(P2R, P2L)
            AddLineBP(P2L, P3R)
            AddLineBP(P3R, gdpCfHem)
            gdpCfHem.X = 0
            gdpCfHem.Y = FrontFinLength
            If (udtSetting.SeamAll > 0) Then
                FinishCfHemAllowance(True)
            End If

            ' The same stepped edge is drawn again on layer 7 so it appears on both layers.
            GetLayer(iLayerNum, colLayerColor, 7)
            AddLineBP(gdpCenterTop, P0)
            AddLineBP(P0, P1)
            AddLineBP(P1, P2R)
            AddLineBP(P2R, P2L)
            AddLineBP(P2L, P3R)
            AddLineBP(P3R, gdpCfHem)

            ' P4R is placed FinLength + 2 along the center line, then LinePt swings it 10 degrees
            ' past gdRAngle at that same length, giving the flare's outer edge.
            Locate(gdpCenterTop, gdpCenterBottom, udtSetting.FinLength + 2, P4R)
            dAngle = INCHtoRAD(gdpCenterTop, P4R, 3)
            LinePt(gdpCenterTop, P4R, udtSetting.FinLength + 2, gdRAngle + DEG2RAD(10), P4R)


            AddLineBP(gdpCenterTop, P4R)

            ' Hem arc of the flare, from the center-front hem through a point 0.25 off in X to
            ' P4R.
            dpP0.X = gdpCfHem.X + 0.25
            dpP0.Y = gdpCfHem.Y
            AddArcBP(gdpCfHem, dpP0, P4R)

            ' FSideHem is not assigned in this sub, so the grainline end uses its value from an
            ' earlier call.
            dpP0.X = P3R.X + 2
            dpP0.Y = P3R.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)

            GetLayer(iLayerNum, colLayerColor, 3)     ' Call code from Tools Menu :: Layers

            ' SET gdpReferencePt - Waist point

            FSideWaist.X = FArmDepth.X
            ' FSideWaist takes the arm depth point before the skirt sides are drawn, as in the
            ' left front.
            FSideWaist.Y = FArmDepth.Y

            DrawCollectionsSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)           ' Command from Pieces Menu

            If (udtSetting.SeamAll > 0) Then

                AddSeams(101, colUCFront, True)           ' Command from Pieces Menu
                AddSeams(102, colUSFront, True)           ' Command from Pieces Menu

            End If

            ' NOW GROUP THE FRONT PIECE ELEMENTS

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Right Front"
            DrawText(dpP0, 101)      ' Text Piece Name

            dpP0.X = P3R.X + 3
            dpP0.Y = P3R.Y

            gsPieceName = "Right Front Flare"
            DrawText(dpP0, 102)   ' Text Piece Name

            ' gdpCfHem is returned to the origin once the flare is drawn and labelled.
            gdpCfHem.X = 0
            gdpCfHem.Y = 0

            FlipSelectedVertical(101)      ' Right Front
            FlipSelectedVertical(102)      ' Right Front Flare

            ' Both pieces are flipped, then given offsets of 20 and 35 in X; Y stays 0 from the
            ' first offset.
            dpP0.X = 20
            dpP0.Y = 0
            SeparatePieces(101, dpP0)

            dpP0.X = 35
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            ' Any exception ends the sub at the failing step and is passed to GeneralError with
            ' this method's name.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

End Module
