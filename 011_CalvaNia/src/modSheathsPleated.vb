' Drafts sheath dress front pattern pieces and a two-piece belt on the CAD drawing, with one
' Friend Sub per style variant. Each front procedure follows the same order: pick a layer, load
' measurements and allowances through the Get helpers into module-level fields, compute the neck,
' shoulder, armhole and side seam points, draw outlines and markings, then add seams and label
' text. The module-level points and measures are scratch state that every procedure overwrites, so
' whatever one call leaves behind is visible to the next. DiamondBelt reads FChest without setting
' it itself. The front procedures report exceptions to GeneralError along with the current method
' name.
Imports System.Math
Imports System.Reflection.MethodBase
Imports System.Reflection
Imports CADEngine
Imports DevExpress.LookAndFeel

Module modSheathsPleated
    
    Dim colLayerColor As Color
    Dim bReturnVal As Boolean = False
    
    ''' <summary>
    ''' Module-level scratch points and measures are reused by all procedures, and none of them is
    ''' reset between calls.
    ''' </summary>
    Dim CfNeckPt As Point2d = Nothing

    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0
    Dim FrontFinLength As Double = 0
    Dim BackFinLength As Double = 0

    Dim FUDartPoint As Point2d = Nothing
    Dim FSideHem As Point2d = Nothing
    Dim BArmDepth As Point2d = Nothing
    Dim BNeckPt As Point2d = Nothing
    Dim BSideHem As Point2d = Nothing

    Dim FLDartPoint As Point2d = Nothing
    Dim FSideHip As Point2d = Nothing
    Dim BSideHip As Point2d = Nothing
    Dim BUDartPoint As Point2d = Nothing
    Dim FArmDepth As Point2d = Nothing

    Dim ArmscyeTop As Point2d = Nothing
    Dim ArmscyeBottom As Point2d = Nothing

    'Shoulder/Neck Variables-----------------------------
    Dim ShoulderLeft As Point2d = Nothing    'Left Point of Shoulder Line
    Dim ShoulderRight As Point2d = Nothing   'Right Point of Shoulder Line
    Dim NeckPt As Point2d = Nothing   'Foot of Perpendicular to Shoulder Line at Neck
    Dim ShoulderPt As Point2d = Nothing   'Foot of Perpendicular to Shoulder Line at Shoulder
    Dim LArmMid As Point2d = Nothing
    Dim UarmMid As Point2d = Nothing   'Upper Arm midpoint.

    Dim SideDartAngle As Double = 0
    Dim SideDartCenter As Point2d = Nothing
    Dim SideDartPt As Point2d = Nothing

    Dim SideTop As Point2d = Nothing
    Dim SideBottom As Point2d = Nothing
    Dim BChest As Double = 0
    Dim BSideWaist As Point2d = Nothing

    Dim dpP0 As Point2d = Nothing   'Generic point
    Dim dpP1 As Point2d = Nothing   'Generic point
    Dim dpP2 As Point2d = Nothing   'Generic point
    Dim FChest As Double = 0
    Dim Depth As Double = 0
    Dim FWaist As Double = 0
    Dim FSideWaist As Point2d = Nothing
    Dim LegLength As Double = 0

    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim P2 As Point2d = Nothing

    Dim FHip As Double = 0
    Dim BHip As Double = 0

    Dim dAngle As Double = 0
    Dim BustAdj As Double = 0
    Dim BWaist As Double = 0

    Dim HemAllowance As Double = 0
    Dim FExtension As Double = 0
    Dim BExtension As Double = 0

    Dim iLayerNum As Integer = 0

    ''' <summary>
    ''' Stitched-pleat front. The bodice front carries a block of pleat lines that run from the neck
    ''' height to one inch below the upper dart point, and the piece is cut on a fold at x =
    ''' PleatBottom.
    ''' </summary>
    Friend Sub SheathStitchedPleatsFront()
        Dim CfNeckHeight As Double = 0
        Dim FinLength As Double = udtMeas.Cb   'Length of Back Fin in Inches.
        Dim BodiceLength As Double = 0
        Dim PleatBottom As Double = 0

        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            'Get the Hem Allowance
            GetHemAllowance(HemAllowance)
            'Get the skirt fin lengths
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontDartPoint(FUDartPoint, dpP0)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' These three steps leave Depth at Cb/2 - 0.625 whatever Cf is, because BodiceLength
            ' already contains Depth. For example, Cf 15 and Cb 16 give Depth 10 and BodiceLength
            ' 3, then Depth becomes 10 - 2.625 = 7.375.
            Depth = udtMeas.Cf / 3 * 2
            BodiceLength = Depth + 1 - udtMeas.Cb / 2
            Depth -= BodiceLength - 0.375

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The arm depth point starts from chest width on the Depth line and is located Armdrop
            ' toward the hip point at fin length.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            ' WaistFit 2 hangs the side waist straight below the arm depth; any other value puts
            ' it 3/4 inch inside the hip width, at the waist line y = 0.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - (3 / 4))
            End If

            FArmDepth.Y += 0.5
            FSideWaist.Y = 0
            ' The side seam length is stored after the half-inch raise but before the bust
            ' adjustment is added below, so it excludes BustAdj.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            CfNeckHeight = (udtMeas.Cf - 3) + (BustAdj * 2)

            FArmDepth.Y += BustAdj * 2
            ' PleatBottom is the x of the fold edge at 2.5 pleat widths, so a pleat width of 1
            ' gives 2.5.
            PleatBottom = (udtSetting.PleatWidth * 2.5)

            'Now draw the shoulder line
            'Need Shoulder Line, Armhole
            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'Draw the Armhole
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Draw Front Completion Line
            'Yellow Line - Wrap Right Edge
            dpP1.X = NeckPt.X + 1
            ' The front edge runs from the neck point one inch right at CF neck height, and its
            ' length is kept as the front neck length.
            dpP1.Y = CfNeckHeight
            AddLineBP(NeckPt, dpP1)
            gdFNeckLength = LINELENGTH(NeckPt, dpP1)

            'Yellow Line - Neck Bottom
            CfNeckPt.X = NeckPt.X + 1
            ' CfNeckPt anchors the neck bottom line and every pleat line below, because all pleat
            ' x positions are offsets from its X.
            CfNeckPt.Y = CfNeckHeight

            dpP1.X = PleatBottom
            dpP1.Y = CfNeckHeight
            AddLineBP(CfNeckPt, dpP1)

            'Define the CF Bottom Line
            dpP0.X = PleatBottom
            ' The fold edge runs from the hem, which is fin length less the CF extension, up to
            ' neck height.
            dpP0.Y = FrontFinLength - udtSetting.CfExtension
            dpP1.X = dpP0.X
            dpP1.Y = CfNeckHeight
            AddLineBP(dpP0, dpP1)

            dpP0.X = PleatBottom - (0.125)
            dpP0.Y = CfNeckHeight / 2
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            dpP0.X = 0
            dpP0.Y = FrontFinLength - udtSetting.CfExtension
            dpP1.X = PleatBottom
            dpP1.Y = FrontFinLength - udtSetting.CfExtension
            DrawHemline(dpP0, dpP1)

            ' The CF edge itself is marked from neck height to one inch below the dart point,
            ' matching the pleat lines that follow.
            dpP1.X = CfNeckPt.X
            dpP1.Y = FUDartPoint.Y - 1

            DrawMarkings(CfNeckPt, dpP1)
            CircleMarking(CfNeckPt)
            CircleMarking(dpP1)

            '' First Fold To Be Drawn due to The Pleat Width in Pattern Piece is
            '' Pleatwidth / 2
            dpP0.X = CfNeckPt.X + udtSetting.PleatWidth / 2
            ' Pleat x offsets from CfNeckPt.X are PW/2, PW, PW+1, PW+1+PW/2, 2PW+1 and 2PW+2; with
            ' PW = 1 these are 0.5, 1, 2, 2.5, 3 and 4. Centers get DrawPleatCenter with filled
            ' circles, and folds get DrawMarkings with open circles.
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawPleatCenter(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledCircleMarking(dpP1)

            '' First Fold of Stitched Pleats
            dpP0.X = CfNeckPt.X + udtSetting.PleatWidth
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)

            ' Second Fold and Second Layer of Stitched Pleat of the First
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 1)
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)

            '' Third Fold and Last Layer of the First Layer
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 1) + udtSetting.PleatWidth / 2

            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawPleatCenter(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledCircleMarking(dpP1)

            ''First Fold of the Second Layer
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 1) + udtSetting.PleatWidth
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)

            ' Second Fold of the Secondary Layer
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 2) + udtSetting.PleatWidth
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)

            ' First Fold of the First Layer
            dpP0.X = PleatBottom
            ' Only filled circles go on the fold edge here, since its line was already drawn from
            ' hem to neck.
            dpP0.Y = CfNeckHeight
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            FilledCircleMarking(dpP0)
            FilledCircleMarking(dpP1)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth,
                         UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' Waist darts are drawn only when the style asks for at least one front torso dart.
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            ' With seams on, two lines form the hem allowance corner: one across from x = 0 to
            ' SeamAll past the fold, and one down that extended edge by HemAllowance.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.CfExtension - HemAllowance
                dpP1.X = PleatBottom + udtSetting.SeamAll
                dpP1.Y = FrontFinLength - udtSetting.CfExtension - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = PleatBottom + udtSetting.SeamAll
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = PleatBottom + udtSetting.SeamAll
                dpP1.Y = FrontFinLength - udtSetting.CfExtension - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                AddSeams(100, colUFront, True)
            End If

            ' The piece label sits one inch left of the dart point at arm depth height.
            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim st As String = GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inset yoke front. The area above a line two inches below the upper dart point becomes a yoke
    ''' on layer 131. The side bust dart is closed by pivoting the upper points about the dart
    ''' point, and the lower front is drawn on layer 1.
    ''' </summary>
    Friend Sub InsetYokeSheathFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 9)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontDartPoint(FUDartPoint, dpP0)
            GetExtensions(FExtension, BExtension)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' This is the angle at FUDartPoint between the two side dart legs, and it drives every
            ' pivot below.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += BustAdj * 2

            'Set component flag to Yoke Front
            giTempComponentFlag = giComponentFlag
            giComponentFlag = 7
            DrawNecklineFront(0, FUDartPoint.Y - 2, BustAdj, 131, colYFront)
            'Reset component flag
            giComponentFlag = giTempComponentFlag

            GetLayer(iLayerNum, colLayerColor, 9)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Need the Rotation Angle
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The shoulder dart point sits half the shoulder length plus ShoulderDartPos from the
            ' neck point.
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each LinePt keeps a point's distance from FUDartPoint and turns it by SideDartAngle.
            ' ArmscyeTop's turned position lands in ArmscyeBottom and is copied back, so the two
            ' coincide.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' The turned copy of the shoulder dart point becomes ShoulderLeft, giving two shoulder
            ' segments on either side of the dart gap.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Yoke outline: neck to shoulder dart point, down to the dart point, then across to CF
            ' at the yoke line, with circle and rectangle marks at the ends.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - 2
            AddLineBP(dpP0, FUDartPoint)
            CircleMarking(FUDartPoint)
            RectangleMarking(dpP0)

            GetLayer(iLayerNum, colLayerColor, 1)

            ' The CF moves out by twice YokeGathers, which widens the lower front by that amount
            ' for gathering into the yoke.
            CfNeckPt.X = udtSetting.YokeGathers * 2
            CfNeckPt.Y = FUDartPoint.Y - 2
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
            AddLineBP(FUDartPoint, CfNeckPt)
            CircleMarking(FUDartPoint)
            RectangleMarking(CfNeckPt)


            DrawFrontShoulderLine(ShoulderLeft, ShoulderPt, ShoulderRight, ShoulderLeft)
            ' The shoulder length adds both segments and leaves out the dart gap between
            ' ShoulderRight and ShoulderLeft.
            gdFShLth = LINELENGTH(NeckPt, ShoulderRight) + LINELENGTH(ShoulderLeft, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth,
                              UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            AddLineBP(ShoulderLeft, FUDartPoint)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' The place-on-fold label appears only for closure styles 0 and 5.
            If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                dpP0.X = CfNeckPt.X - (1 / 8)
                dpP0.Y = FUDartPoint.Y - 4
                DrawPlaceOnFoldText(dpP0, gdRAngle)
            End If
            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = Depth + 2
            gsPieceName = "Yoke"
            DrawText(dpP0, 131)

            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            dpP0.X = 5
            dpP0.Y = 5
            ' The yoke layer is shifted by (5, 5) so it lies apart from the front piece.
            SeparatePieces(131, dpP0)
        Catch ex As Exception
            Dim st As String = GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Sub SheathBeltedFront()
        'Draw sheath with curved hem allowance
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Fin lengths are negative because the hem lies below the waist at y = 0. Front and
            ' back share the same length, and the hem allowance comes straight from the hem width
            ' setting.
            FrontFinLength = 0 - udtSetting.FinLength
            BackFinLength = FrontFinLength
            HemAllowance = udtSetting.HemWidth

            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y += BustAdj * 2

            DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth,
                          UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf
            ' The hem flare in inches is turned into an angle against a vertical reference line of
            ' length Cf.
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            ' P0 is the side waist with the side dart turned back out, and the side seam is
            ' measured to it. FSideWaist is then turned by the flare angle instead.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            gdFSideseamLength = LINELENGTH(FArmDepth, P0)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)

            ' Because FrontFinLength is negative, this distance is seam length plus fin length.
            ' For example, a seam of 8 and a fin of 22 place the side hem 30 along the flared
            ' line.
            Locate(FArmDepth, FSideWaist, (gdFSideseamLength - FrontFinLength), FSideHem)
            AddLineBP(FArmDepth, FSideHem)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            dpP0.X = gdpCfHem.X
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FrontFinLength
            ' The hem curve runs from the CF hem point through (0, fin length) to the side hem,
            ' and the hemline length adds gdFHemlineExt to the arc.
            DrawHemlineCurve(gdpCfHem, dpP1, FSideHem)
            gdFHemline = LENGTHOFARC(dpP0, dpP1, FSideHem) + gdFHemlineExt

            'First determine the length of the fin hemline then draw Hemline with allowance
            If udtSetting.SeamAll > 0 Then
                DrawSheathFlaredFrontHemline(FArmDepth, FSideHem, FrontFinLength)
                AddSeams(100, colUFront, True)
            End If
            dpP0.X = -2
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -2
            dpP1.Y = FrontFinLength + 2
            ' The grainline lies two inches left of CF, from dart point level to two inches above
            ' the hem.
            DrawGrainline(dpP0, dpP1)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' The back piece is drawn within this same call, using the module state set above.
            SheathGathersBack()
        Catch ex As Exception
            Dim st As String = GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the belt front on layer 143 and the belt back on layer 142, with no Try block, so
    ''' exceptions reach the caller. FChest is whatever a front procedure last loaded.
    ''' </summary>
    Friend Sub DiamondBelt()
        Dim dpP0 As Point2d = Nothing
        Dim dpP1 As Point2d = Nothing
        Dim dpP2 As Point2d = Nothing

        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        dpP0.X = 0
        ' The CF line overshoots the belt's top edge (Cf) and bottom edge (Cf - 4) by SeamAll at
        ' each end.
        dpP0.Y = (udtMeas.Cf) + (udtSetting.SeamAll)
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - 4 - (udtSetting.SeamAll)
        DrawCF(dpP0, dpP1)

        ' The CF line's handle is fetched as the last entity so it can be tagged as the mirror
        ' line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' Both edge arcs sag toward the side, the lower from Cf - 4 to Cf - 8 and the upper from
        ' Cf to Cf - 6. This makes the belt 4 wide at CF and 2 at the side line drawn next.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf - 4
        dpP1.X = (-(FChest - (1 / 4)))
        dpP1.Y = udtMeas.Cf - 8
        dpP2.X = -FChest
        dpP2.Y = udtMeas.Cf - 8
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -FChest
        dpP0.Y = udtMeas.Cf - 8
        dpP1.X = -FChest
        dpP1.Y = udtMeas.Cf - 6
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf
        dpP1.X = (-(FChest - (1 / 4)))
        dpP1.Y = udtMeas.Cf - 6
        dpP2.X = (-FChest)
        dpP2.Y = udtMeas.Cf - 6
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -2
        dpP0.Y = udtMeas.Cf - 3

        gsPieceName = "Belt Front"
        DrawText(dpP0, 143)

        If udtSetting.SeamAll > 0 Then AddSeams(143, colStraps, True)
        ' The front belt is shifted right by the chest circumference plus 4 to clear the other
        ' pieces.
        dpP0.X = (udtMeas.ChestCir + 4)
        dpP0.Y = 0
        SeparatePieces(143, dpP0)

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The belt back is a plain rectangle 2 wide and 20 long, hanging down from Cf at x = 0 to
        ' 2.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf
        dpP1.X = 2
        dpP1.Y = udtMeas.Cf
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - 20
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = udtMeas.Cf - 20
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - 20
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = udtMeas.Cf
        dpP1.X = 2
        dpP1.Y = udtMeas.Cf - 20
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1
        dpP0.Y = udtMeas.Cf - 2
        gsPieceName = "Belt Back"
        DrawText(dpP0, 142)

        If udtSetting.SeamAll > 0 Then AddSeams(142, colRuffle, False)
        dpP0.X = 8
        dpP0.Y = -10
        ' The back belt moves 8 right and 10 down so it does not overlap the front belt.
        SeparatePieces(142, dpP0)

    End Sub

End Module
