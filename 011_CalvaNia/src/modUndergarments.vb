''' <summary>
''' Drafts flat pattern pieces for chemises, partlets, shifts, chemisettes and a combination slip as
''' lines, arcs, markings and labels in the active CAD drawing. Fronts go on layer 100, backs on
''' layer 104 and separate sleeves on layer 119. Each draft derives its points from udtMeas and
''' udtSetting, with centre front at X = 0, centre back at X = -gdBodyWidth, the waist at Y = 0 and
''' the hem at a negative Y. The drafts share the module's point fields and several globals; some
''' backs read gdFShLth or gdFSideseamLength, which only a front draft writes, so the front of such
''' a pair has to be drawn first. Most drafts finish by adding seam allowance when SeamAll is
''' positive, and backs and sleeves are then moved along X with SeparatePieces.
''' </summary>
Module modUndergarments
    ''' <summary>
    ''' Module-level working points shared by every draft. Each draft reassigns the ones it uses, so
    ''' a value left by one draft is still there when the next draft starts.
    ''' </summary>
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim CbNeckPt As Point2d
    Dim FUDartPoint As Point2d
    Dim BNeckPt As Point2d
    Dim BLDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim BArmDepth As Point2d
    Dim CfNeckPt As Point2d
    Dim CfHem As Point2d
    Dim CbHem As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim FMidNeck As Point2d
    Dim FMidChest As Point2d
    Dim FMidArm As Point2d
    Dim FLowerArm As Point2d
    Dim FArmDepth As Point2d
    Dim BMidNeck As Point2d
    Dim BMidChest As Point2d
    Dim BMidArm As Point2d
    Dim BLowerArm As Point2d
    ''' <summary>
    ''' Only PartletFront and CombinationFront fill this through BustCupAdjustment; every other
    ''' front passes whatever value it last held to DrawNecklineFront.
    ''' </summary>
    Dim BustAdj As Double
    Dim DartPt As Point2d
    ''' <summary>
    ''' Only GatheredPartletFront assigns this angle; the other fronts hand its current value to
    ''' DrawNecklineFront unchanged.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim BSideWaist As Point2d
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartPt As Point2d
    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim TopWristPt As Point2d
    Dim BottomWristPt As Point2d
    Dim BTopWristPt As Point2d
    Dim BBottomWristPt As Point2d
    Dim MidSideseam As Point2d
    Dim BHip As Double
    Dim BChest As Double
    Dim MidChest As Point2d
    Dim ShldNeck As Point2d
    Dim BShldArm As Point2d
    Dim FNeckSeam As Point2d
    Dim BNeckSeam As Point2d
    Dim FNeckSeam2 As Point2d
    Dim BNeckSeam2 As Point2d
    'Sleeve
    Dim HemAllowance As Double
    '
    Dim FrontFinLength As Double
    ''' <summary>
    ''' Usually the negated finished length, so the hem lies below the waist line. It is zero in the
    ''' gathered partlet and a rounded side-point height in the partlet and combination drafts.
    ''' </summary>
    Dim BackFinLength As Double
    '
    Dim dpP0 As Point2d
    ''' <summary>
    ''' Scratch points. dpP0 also serves as a label position and as the offset passed to
    ''' SeparatePieces, and dpP1 is the arc guide placed 0.25 beside a centre hem.
    ''' </summary>
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim dAngle As Double
    Dim dpFirst As Point2d
    Dim dpSecond As Point2d
    Dim MidUnderarm As Point2d
    Dim MidShlth As Point2d
    Dim FChest As Double
    Dim Depth As Double
    Dim FHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim FSideWaist As Point2d
    ''' <summary>
    ''' P0 is reused for the godet marking point and for the dolman underarm corner.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d
    Dim P8 As Point2d
    Dim Int1 As Point2d
    Dim LegLength As Double

    Friend Sub DolmanChemiseFront()
        'Purpose:  Draws front dolman chemise pattern
        '
        Try

            ' Layer and colour are set before any geometry is added, so every entity below lands
            ' on the front layer.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetFrontChestHipStraight(FChest, FHip)

            ' Negated so the hem sits below the waist line. For example, a FinLength of 30 puts
            ' the hem at Y = -30.
            FrontFinLength = -udtSetting.FinLength

            ' Armhole depth here is two thirds of the centre front measurement. For example, Cf 18
            ' gives 12, and an Armdrop of 2 puts the underarm at Y = 10.
            Depth = udtMeas.Cf / 3 * 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            ' The neck and shoulder points are read back from gdpFNeckPt and gdpFShldPt straight
            ' after the neckline is drawn.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' This length is kept globally; DolmanChemiseBack reads it to size its own sleeve, so
            ' this front must run first.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' The sleeve is cut in one with the body. The top wrist point lies on the
            ' neck-to-shoulder line at SleeveLength + 6 + shoulder length from the neck, for
            ' example 20 + 6 + 5 = 31.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' The wrist edge starts half the hem circumference back toward the neck. LinePt then
            ' turns it by -gdRAngle about the top wrist point while keeping that length.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            AddLineBP(NeckPt, TopWristPt)
            ' ShoulderPt is moved onto the drawn sleeve line at the same shoulder length, so the
            ' rectangle marks the shoulder on that line.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)
            ' Only half the wrist is drafted, so the edge is doubled. A SleeveHemCir of 12 gives a
            ' 6 edge and gdFinWrist 12.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            ' The underarm runs level from the bottom wrist point toward centre front for half the
            ' sleeve length, then straight to the arm depth point.
            P0.X = BottomWristPt.X + udtSetting.SleeveLength / 2
            P0.Y = BottomWristPt.Y
            AddLineBP(BottomWristPt, P0)
            AddLineBP(P0, FArmDepth)
            ' Sweep style 2 flares the side seam. The side hem point swings about FArmDepth by the
            ' angle INCHtoRAD returns for HemFlare over that seam, and the seam keeps its length.
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            AddLineBP(FArmDepth, FSideHem)
            ' Sweep style 4 marks the top of a godet with a circle GodetHeight up the side seam
            ' from the hem.
            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FSideWaist, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            ' This guide point, 0.25 toward the side from the centre front hem, shapes the curved
            ' hem used with the flared style; other styles keep a straight hem.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            ' The label sits 4 toward centre front and 2 below the underarm point.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Seam allowance is added to the whole front layer only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            ' Any exception stops the draft at the failing step and goes to GeneralError with this
            ' method's name instead of reaching the caller.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub DolmanChemiseBack()
        'Purpose:  Draws back dolman chemise pattern
        '
        Try

            ' Same construction as the dolman front, but on the back layer, with the rotation sign
            ' flipped and the underarm run going the other way.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            GetBackChestHipStraight(BChest, BHip)

            BackFinLength = -udtSetting.FinLength

            Depth = udtMeas.Cf / 3 * 2

            BArmDepth.X = -FChest
            BArmDepth.Y = Depth - udtSetting.Armdrop

            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = 0

            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength
            ' The back piece is measured from centre back, which lies at -gdBodyWidth.
            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            DrawNecklineBack(BackFinLength, 104, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            ' This uses the front's gdFShLth, so both sleeves reach the same distance from the
            ' neck, for example 31 with a shoulder length of 5.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            ' Here the angle is +gdRAngle where the front uses -gdRAngle, which mirrors the wrist
            ' edge.
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            ' Here the level underarm run goes toward -X, the opposite direction to the front's.
            P0.X = BottomWristPt.X - udtSetting.SleeveLength / 2
            P0.Y = BottomWristPt.Y
            AddLineBP(BottomWristPt, P0)
            AddLineBP(P0, BArmDepth)
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(BArmDepth, BSideHem)
                dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
                ' Back drafts pass +dAngle where fronts pass -dAngle, matching the mirrored layout
                ' in which the side seam lies to the right of centre back.
                LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
            End If
            AddLineBP(BArmDepth, BSideHem)
            If udtStyle.HemlineSweep = 4 Then
                Locate(BSideHem, BSideWaist, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            ' The hem guide point sits 0.25 to the right of the centre back hem.
            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CbHem, dpP1, BSideHem)
            Else
                AddLineBP(CbHem, BSideHem)
            End If

            dpP0.X = CbHem.X + 4
            dpP0.Y = BArmDepth.Y - 2
            gsPieceName = "Back"
            ' DrawText receives only a position and a layer, so the label text is placed in
            ' gsPieceName first.
            DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

            ' The back is moved left by twice SleeveLength + 8, for example -56 for a 20 sleeve,
            ' and the offset is recorded in gdBackXOffset.
            dpP0.X = -(udtSetting.SleeveLength + 8) * 2
            dpP0.Y = 0
            SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub YokedChemise()
        'Purpose:  Draw yoked front Chemise

        Try

            ' Draws a yoked front and a separate sleeve on layer 119. The sleeve and the front
            ' both use the slanted edge from the arm depth point to the yoke corner.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetFrontChestHipStraight(FChest, FHip)

            FrontFinLength = -udtSetting.FinLength

            ' Depth is half of Cb here, not two thirds of Cf as in the dolman.
            Depth = udtMeas.Cb / 2

            ' The underarm sits 1.5 times the front chest out from centre front. For example,
            ' FChest 10 puts it at X = -15.
            FArmDepth.X = -(FChest * 1.5)
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            ' These calls only yield the neck and shoulder points used for gdFShLth; NeckPt is
            ' reassigned below as a sleeve corner.
            CalcNeckline()
            CalcNeckShoulderPoints(0)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' dpP0, 1 unit toward -X from the arm depth point, gives the direction for placing the
            ' bottom wrist point SleeveLength beyond the arm depth.
            dpP0.X = FArmDepth.X - 1
            dpP0.Y = FArmDepth.Y
            Locate(FArmDepth, dpP0, udtSetting.SleeveLength, BottomWristPt)
            TopWristPt.X = BottomWristPt.X
            BottomWristPt.Y = FArmDepth.Y
            ' The sleeve is always 16 high, so gdFinWrist below always comes out as 32, whatever
            ' SleeveHemCir is.
            TopWristPt.Y = BottomWristPt.Y + 16

            ' The sleeve lines go on their own layer so they can be seamed and moved apart from
            ' the front.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            ' NeckPt now marks the top inner corner of the sleeve at X = -FChest, level with the
            ' top wrist point.
            NeckPt.X = -FChest
            NeckPt.Y = TopWristPt.Y
            dpP0.X = -FChest
            dpP0.Y = CfNeckPt.Y
            ' The vertical sleeve edge runs from yoke height to the top. The next line draws the
            ' slanted edge that is drawn again on the front layer below.
            AddLineBP(dpP0, NeckPt)
            AddLineBP(FArmDepth, dpP0)
            ' The top edge is marked as a fold. When seam allowance is on, short markings extend
            ' it inward at both ends.
            DrawMarkings(NeckPt, TopWristPt)
            If udtSetting.SeamAll > 0 Then
                dpP0.X = NeckPt.X + udtSetting.SeamAll
                dpP0.Y = NeckPt.Y
                DrawMarkings(NeckPt, dpP0)
                dpP0.X = TopWristPt.X - udtSetting.SeamAll
                dpP0.Y = TopWristPt.Y
                DrawMarkings(TopWristPt, dpP0)
            End If
            dpP0.X = BottomWristPt.X + 3
            dpP0.Y = TopWristPt.Y - 0.5
            ' AddTextBP takes the text directly. gsPieceName is reused for the sleeve label that
            ' follows.
            gsPieceName = "Place on Fold"
            AddTextBP(dpP0, gsPieceName)
            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            AddLineBP(BottomWristPt, FArmDepth)
            dpP0.X = BottomWristPt.X + 3
            dpP0.Y = TopWristPt.Y - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)

            ' The layer is switched back so that the centre front, yoke and body lines land on the
            ' front layer.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' A UClosure of 0 draws a marked centre front with seam-allowance markings at the neck
            ' and hem ends; any other value draws a plain line.
            Select Case udtStyle.UClosure
                Case 0
                    DrawCF(CfNeckPt, CfHem)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        DrawMarkings(CfNeckPt, dpP0)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - udtSetting.SeamAll
                        DrawMarkings(CfHem, dpP0)
                    End If
                Case Else
                    AddLineBP(CfNeckPt, CfHem)
            End Select

            ' The yoke seam runs level from X = -FChest at neck height to the centre front neck
            ' point.
            dpP0.X = -FChest
            dpP0.Y = CfNeckPt.Y
            AddLineBP(dpP0, CfNeckPt)
            AddLineBP(FArmDepth, dpP0)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            AddLineBP(FArmDepth, FSideHem)
            ' The side seam length is stored globally for later drafts.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Each layer gets its own seam allowance before the sleeve layer is moved 10 to the
            ' left.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            dpP0.X = -10
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub RaglanChemise()
        'Purpose:  Draw fitted front Raglan sleeve front chemise
        Dim ArmholePt As Point2d
        Dim RcrvPt As Point2d
        Try

            '******************************  Figure out lengths  **********************************
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetFrontChestHipStraight(FChest, FHip)

            FrontFinLength = -udtSetting.FinLength

            Depth = udtMeas.Cf / 3 * 2

            ' BodiceGathers adds width beyond the chest, so FChest 10 with 2 of gathers puts the
            ' underarm at X = -12.
            FArmDepth.X = -(FChest + udtSetting.BodiceGathers)
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength


            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            CalcNeckline()
            CalcNeckShoulderPoints(0)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            dpP0.X = FArmDepth.X - 1
            dpP0.Y = FArmDepth.Y
            Locate(FArmDepth, dpP0, udtSetting.SleeveLength, BottomWristPt)
            TopWristPt.X = BottomWristPt.X
            BottomWristPt.Y = FArmDepth.Y
            ' The sleeve is half the hem circumference high, so gdFinWrist below equals
            ' SleeveHemCir.
            TopWristPt.Y = BottomWristPt.Y + udtSetting.SleeveHemCir / 2

            ' NeckPt is reused as the top inner corner of the sleeve.
            NeckPt.X = -FChest
            NeckPt.Y = TopWristPt.Y
            dpP0.X = -0.25
            dpP0.Y = CfNeckPt.Y
            ' The guide curve runs from the centre front neck through a point 0.25 in, at the same
            ' height, to the sleeve corner. ArmholePt is its middle point.
            LocateMidArc(CfNeckPt, dpP0, NeckPt, ArmholePt)
            LegLength = LENGTHOFARC(CfNeckPt, dpP0, NeckPt)
            ' RcrvPt lies 0.25 past the middle along the same curve and shapes the sleeve's arc
            ' from its corner to ArmholePt.
            LocatePtArc(CfNeckPt, dpP0, NeckPt, LegLength / 2 + 0.25, RcrvPt)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            AddArcBP(NeckPt, RcrvPt, ArmholePt)
            ' From ArmholePt the sleeve edge drops straight to the arm depth point, and the front
            ' repeats this line below so the two pieces match.
            AddLineBP(FArmDepth, ArmholePt)
            DrawMarkings(NeckPt, TopWristPt)
            ' With seam allowance on, the fold ends get markings extending SeamAll inward.
            If udtSetting.SeamAll > 0 Then
                dpP1.X = NeckPt.X + udtSetting.SeamAll
                dpP1.Y = NeckPt.Y
                DrawCF(NeckPt, dpP1)
                dpP1.X = TopWristPt.X - udtSetting.SeamAll
                dpP1.Y = TopWristPt.Y
                DrawMarkings(TopWristPt, dpP1)
            End If

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            AddLineBP(BottomWristPt, FArmDepth)

            dpP0.X = BottomWristPt.X + 3
            dpP0.Y = TopWristPt.Y - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)

            dpP0.X = BottomWristPt.X + 3
            dpP0.Y = TopWristPt.Y - 0.5
            gsPieceName = "Place on Fold"
            AddTextBP(dpP0, gsPieceName)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' Unlike the yoked draft, the centre front is always drawn as a marked line here.
            DrawCF(CfNeckPt, CfHem)
            If udtSetting.SeamAll > 0 Then
                dpP1.X = CfNeckPt.X
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawCF(CfNeckPt, dpP1)
                dpP1.X = CfHem.X
                dpP1.Y = CfHem.Y - udtSetting.SeamAll
                ' The hem end of the centre front gets a hem-seam marking instead of a plain one.
                DrawHemlineSeam(CfHem, dpP1)
            End If

            dpP0.X = -0.25
            dpP0.Y = CfNeckPt.Y
            ' The front raglan edge uses the same guide as the split above, so it ends at the
            ' ArmholePt the sleeve edge reaches.
            AddArcBP(CfNeckPt, dpP0, ArmholePt)
            AddLineBP(FArmDepth, ArmholePt)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            AddLineBP(FArmDepth, FSideHem)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '******************************  Draw seam allowance  **********************************
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            ' After both layers are seamed, the sleeve layer is moved 10 to the left.
            dpP0.X = -10
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub GatheredPartletFront()
        '****************************************************************************************
        ' Purpose:  Draw the front of a geatherd partlet pattern
        '
        Dim NeckBackExt As Double = 0
        Dim NeckFrontExt As Double = 0
        Try


            ' A zero finished length makes the waist line at Y = 0 the bottom edge.
            FrontFinLength = 0
            BackFinLength = 0
            HemAllowance = udtSetting.SeamAll

            ' NeckBackExt is filled here and passed to DrawAlternateCenterFront.
            GetExtensions(NeckBackExt, NeckFrontExt)
            GetCfNeckPoint(CfNeckPt)
            GetChest(FChest, BChest)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Depth = udtMeas.Cb / 2
            '**************************************************************************************
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop
            ' The side narrows by 1 from the underarm down to the waist.
            FSideWaist.X = FArmDepth.X + 1
            FSideWaist.Y = FrontFinLength
            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'Calculate front neck curve length
            dpP0.X = -0.25
            dpP0.Y = CfNeckPt.Y
            ' The front neck curve length is measured on the same guide as the neck arc drawn
            ' below.
            gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP0, NeckPt)
            ' With a positive ShoulderLength, the shoulder point is raised 0.25 before Locate
            ' moves it by the negated ShoulderLength.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' SideDartAngle becomes the angle INCHtoRAD gives for 8 along the centre front from
            ' neck to waist, and it is passed to the cowl dart calculation next.
            SideDartAngle = INCHtoRAD(CfNeckPt, CfWaistPt, 8)
            '
            CalcCowlUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ArmscyeTop, ArmscyeBottom)

            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, NeckBackExt, 100, colUFront)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            '
            dpP0.X = -0.25
            dpP0.Y = CfNeckPt.Y
            AddArcBP(CfNeckPt, dpP0, NeckPt)
            AddLineBP(NeckPt, ShoulderPt)
            ' The shoulder length is taken after the adjustment; GatheredPartletBack copies it.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' The armhole is drawn as two arcs, shoulder to ArmscyeTop and ArmscyeTop to underarm,
            ' using the points CalcFrontArmhole set.
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(CfWaistPt, FSideWaist)
            ' The side waist point is published globally for other drafts.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            ' GatheredPartletBack stretches its side seam to this length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = -4
            dpP0.Y = 4
            gsPieceName = "Partlet Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            '*****************************************************************************************
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub GatheredPartletBack()
        'Draw gathered partlet back pattern guide
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        BackFinLength = 0

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        CalcNeckShoulderPoints(0)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        Depth = udtMeas.Cb / 2

        '******************************************************************************************
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - BWaist)
        '
        BSideWaist.Y = BackFinLength
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength
        Dim BackNeckPt As Point2d
        BackNeckPt.X = gdpBNeckPt.X
        BackNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'Calculate back neck curve length
        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = CbNeckPt.Y
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP0, BackNeckPt)

        ' The back neck point is placed the front shoulder length from the shoulder point, so both
        ' shoulder seams match.
        Locate(ShoulderPt, BackNeckPt, gdFShLth, BackNeckPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        gdpBSideWaist.X = BSideWaist.X

        ' The dart angle is the one INCHtoRAD gives for 8 along centre back from neck to waist.
        dAngle = INCHtoRAD(CbNeckPt, CbWaistPt, 8)

        CalcCowlBackDarts(BackNeckPt, ShoulderPt, BUDartPoint, UarmMid, LArmMid, BArmDepth, ArmscyeTop, dAngle)

        ' The centre back neck is lowered by 1.5 only after the darts are computed, so the centre
        ' back line and the neck arc start from the lower point.
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - 1.5
        DrawCenterBack(BackFinLength, 0, 104, colUBack)

        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, BackNeckPt)
        AddLineBP(BackNeckPt, ShoulderPt)
        ' The arm depth point is moved along the side seam so the back seam equals the front's
        ' stored length.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(CbWaistPt, BSideWaist)

        'text
        dpP0.X = -(gdBodyWidth - 4)
        dpP0.Y = 4
        gsPieceName = "Partlet Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = -7
        dpP0.Y = 0

        SeparatePieces(104, dpP0)
        ' Both offsets are read from dpP0 after the move.
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub
    Friend Sub PartletFront()
        '****************************************************************************************
        ' Purpose: Draws Partlet Front
        '
        Try

            ' Draws a partlet front whose bottom edge sits at a rounded height up the side seam.
            ' It stores the side seam length that PartletBack uses.
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' Here the finished length is a positive distance, Cb minus FinLength, rounded to an
            ' integer.
            FrontFinLength = CInt(udtMeas.Cb - udtSetting.FinLength)
            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            ' The bust adjustment is doubled on the underarm height, so a BustAdj of 0.5 raises it
            ' by 1.
            FArmDepth.Y = Depth - udtSetting.Armdrop + BustAdj * 2
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The side point sits the seam length minus the finished length along the seam from
            ' the underarm. For example, a seam of 8 and a FrontFinLength of 3 put it 5 along.
            Locate(FArmDepth, FSideWaist, gdFSideseamLength - FrontFinLength, FSideWaist)
            ' CInt rounds halves to even, so a height of 2.5 becomes 2. The hem and the finished
            ' length both use this rounded height.
            FSideWaist.Y = CInt(FSideWaist.Y)
            FrontFinLength = CInt(FSideWaist.Y)

            CfHem.X = 0
            CfHem.Y = FSideWaist.Y
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Shoulder and armhole points are calculated first and then drawn with them.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            AddLineBP(FArmDepth, FSideWaist)
            ' The seam length is taken again after the side point moved; PartletBack reads this
            ' value.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = -0.25
            dpP0.Y = CfHem.Y
            ' The bottom edge runs straight from centre front to the side point.
            AddLineBP(CfHem, FSideWaist)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'text
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub PartletBack()
        '****************************************************************************************
        ' Purpose: Draws Partlet Back
        '
        giBBodySide = 0
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BackFinLength = CInt(udtMeas.Cb - udtSetting.FinLength)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        ' The back side point is placed the front seam length from the underarm, and the finished
        ' length becomes its rounded height.
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
        BackFinLength = CInt(BSideWaist.Y)

        CbHem.X = -gdBodyWidth
        CbHem.Y = BSideWaist.Y
        ' The neckline is drawn with that rounded length, while the hem and side lines use the
        ' unrounded side point.
        DrawNecklineBack(BackFinLength, 104, colUBack)


        'Partlet Back
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Dim BackNeckPt As Point2d
        BackNeckPt.X = gdpBNeckPt.X
        BackNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        DrawBackShoulderLine(BackNeckPt, ShoulderPt)

        ' The armhole points are calculated from the back shoulder and underarm before the armhole
        ' is drawn.
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BackNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y
        AddLineBP(CbHem, BSideWaist)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'Back
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = -7
        dpP0.Y = 0

        ' The back is moved 7 to the left, and the offset is recorded.
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    Friend Sub ClassicChemiseFront()
        'Purpose:  Draws front classic chemise pattern
        '
        Try

            ' Draws a front with no separate armhole. The shoulder line ends at the side, the side
            ' runs straight to the hem, and a rectangle marks where the sleeve opening ends.
            gActiveCAD.SetLayer(-1, 100)

            gActiveCAD.SetColor(-1, colUFront)

            GetFrontChestHipStraight(FChest, FHip)

            FrontFinLength = -udtSetting.FinLength

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ' Sweep style 2 keeps the calculated shoulder point; other styles carry the shoulder
            ' out to the chest width so the side drops straight from it.
            Select Case udtStyle.HemlineSweep
                Case 2
                    ShoulderPt.X = gdpFShldPt.X
                Case Else
                    ShoulderPt.X = -FChest
            End Select
            ShoulderPt.Y = gdpFShldPt.Y
            FSideHem.X = ShoulderPt.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength
            AddLineBP(NeckPt, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' The rectangle marks the end of the shoulder line.
            RectangleMarking(ShoulderPt)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(ShoulderPt, FSideHem)
                dAngle = INCHtoRAD(ShoulderPt, FSideHem, udtSetting.HemFlare)
                LinePt(ShoulderPt, FSideHem, LegLength, -dAngle, FSideHem)
            End If

            AddLineBP(ShoulderPt, FSideHem)

            ' The sleeve opening mark sits half of Bicep + 3 down the side, for example 7.5 for a
            ' 12 bicep.
            Locate(ShoulderPt, FSideHem, (udtMeas.Bicep + 3) / 2, dpP0)
            FilledRectangleMarking(dpP0)
            ' This overwrites the shared GodetHeight setting with the rest of the side, so a style
            ' 4 godet circle lands on the same point. A 40 side with a 7.5 opening gives 32.5.
            udtSetting.GodetHeight = LINELENGTH(dpP0, FSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, ShoulderPt, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            'Add text above shoulder
            dpP0.X = -4
            dpP0.Y = 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            'Seamallowance
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub ClassicChemiseBack()
        'Purpose:  Draws back classic chemise pattern
        '
        Try

            ' Mirrors the classic front on the back layer and recalculates GodetHeight from its
            ' own side line.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            GetBackChestHipStraight(BChest, BHip)

            BackFinLength = -udtSetting.FinLength
            DrawNecklineBack(BackFinLength, 104, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y

            Select Case udtStyle.HemlineSweep
                Case 2
                    ShoulderPt.X = gdpBShldPt.X
                Case Else
                    ' Outside style 2, the shoulder runs out to the back chest width measured from
                    ' centre back.
                    ShoulderPt.X = -(gdBodyWidth - BChest)
            End Select
            ShoulderPt.Y = gdpBShldPt.Y
            BSideHem.X = ShoulderPt.X
            BSideHem.Y = BackFinLength
            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength
            AddLineBP(NeckPt, ShoulderPt)

            RectangleMarking(ShoulderPt)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(ShoulderPt, BSideHem)
                dAngle = INCHtoRAD(ShoulderPt, BSideHem, udtSetting.HemFlare)
                ' Here the flare angle is positive, the reverse of the front's.
                LinePt(ShoulderPt, BSideHem, LegLength, dAngle, BSideHem)
            End If

            AddLineBP(ShoulderPt, BSideHem)
            Locate(ShoulderPt, BSideHem, (udtMeas.Bicep + 3) / 2, dpP0)
            FilledRectangleMarking(dpP0)
            udtSetting.GodetHeight = LINELENGTH(dpP0, BSideHem)
            If udtStyle.HemlineSweep = 4 Then
                Locate(BSideHem, ShoulderPt, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CbHem, dpP1, BSideHem)
            Else
                AddLineBP(CbHem, BSideHem)
            End If


            'text
            dpP0.X = CbHem.X + 3
            dpP0.Y = 4
            gsPieceName = "Back"
            DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

            ' The back is moved 20 to the left.
            dpP0.X = -20
            dpP0.Y = 0

            SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub ShiftFront()
        '****************************************************************************************
        ' Purpose: Draws Shift Front
        '
        Try

            ' With sweep style 2 the width comes from GetChest; otherwise it comes from
            ' GetFrontChestHipStraight.
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            '

            If udtStyle.HemlineSweep = 2 Then
                GetChest(FChest, BChest)
            Else
                GetFrontChestHipStraight(FChest, FHip)
            End If

            FrontFinLength = -udtSetting.FinLength

            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            ' The shoulder point and the armhole points are calculated before the shoulder line
            ' and armhole are drawn from them.
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If

            AddLineBP(FArmDepth, FSideHem)

            ' The side seam length is stored globally after any flare.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'Add text
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub ShiftBack()
        '****************************************************************************************
        ' Purpose: Draws Shift Back
        '
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0

        BackFinLength = -udtSetting.FinLength

        If udtStyle.HemlineSweep = 2 Then
            GetChest(FChest, BChest)
        Else
            GetBackChestHipStraight(BChest, BHip)
        End If

        DrawNecklineBack(BackFinLength, 104, colUBack)

        Depth = udtMeas.Cb / 2
        ' The underarm is placed BChest in from centre back at the half-Cb depth less Armdrop.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        If udtStyle.HemlineSweep = 2 Then
            LegLength = LINELENGTH(BArmDepth, BSideHem)
            dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
            LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        End If

        AddLineBP(BArmDepth, BSideHem)

        If udtStyle.HemlineSweep = 4 Then
            Locate(BSideHem, BArmDepth, udtSetting.GodetHeight, P0)
            FilledCircleMarking(P0)
        End If
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        If udtStyle.HemlineSweep = 2 Then
            AddArcBP(CbHem, dpP1, BSideHem)
        Else
            AddLineBP(CbHem, BSideHem)
        End If

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'Back
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' The move scales with the flare: a HemFlare of 2 gives -6, and a HemFlare of 0 leaves the
        ' back where it is.
        dpP0.X = -udtSetting.HemFlare * 3
        dpP0.Y = 0

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    Friend Sub SleevelessChemiseFront()
        'Purpose:  Draws Sleeveless Chemise Front Guide
        Try

            ' Draws a sleeveless front whose armhole is built here from FChestWidth and
            ' FChestLevel instead of from CalcFrontArmhole.
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            '

            If udtStyle.HemlineSweep = 2 Then
                GetChest(FChest, BChest)
            Else
                GetFrontChestHipStraight(FChest, FHip)
            End If

            FrontFinLength = -udtSetting.FinLength

            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The shoulder point is moved along the neck-to-shoulder line by ShoulderLength,
            ' passed negated.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' ArmscyeTop lies FChestWidth beyond the shoulder point in X, halfway down to the
            ' underarm plus FChestLevel. A shoulder at 20 and an underarm at 8 give 14 +
            ' FChestLevel.
            ArmscyeTop.X = ShoulderPt.X - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            ' The arcs' middle points and the lower curve's start are set here as CalcFrontArmhole
            ' sets them, since no earlier call of this draft does.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ' Making the bottom equal the top means the lower armhole curve starts at ArmscyeTop.
            ArmscyeBottom = ArmscyeTop
            GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)
            AddLineBP(NeckPt, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If

            AddLineBP(FArmDepth, FSideHem)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'Add text
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub SleevelessChemiseBack()
        '****************************************************************************************
        'Purpose:  Sleeveless Chemise Back Guide
        '
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0

        BackFinLength = -udtSetting.FinLength

        If udtStyle.HemlineSweep = 2 Then
            GetChest(FChest, BChest)
        Else
            GetBackChestHipStraight(BChest, BHip)
        End If

        DrawNecklineBack(BackFinLength, 104, colUBack)

        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' The back shoulder is cut to the front shoulder length so the seams match.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(BNeckPt, ShoulderPt)

        ' The back adds BChestWidth where the front subtracts it, because the back is laid out
        ' mirrored.
        ArmscyeTop.X = ShoulderPt.X + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        ' The arcs' middle points are set here as CalcBackArmhole sets them, since no earlier call
        ' of this draft does.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ' The global back arm depth is set to this draft's point before the lower armhole point is
        ' computed.
        gdpBArmDepth = BArmDepth
        GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        If udtStyle.HemlineSweep = 2 Then
            LegLength = LINELENGTH(BArmDepth, BSideHem)
            dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
            LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        End If

        AddLineBP(BArmDepth, BSideHem)

        If udtStyle.HemlineSweep = 4 Then
            Locate(BSideHem, BArmDepth, udtSetting.GodetHeight, P0)
            FilledCircleMarking(P0)
        End If
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        If udtStyle.HemlineSweep = 2 Then
            AddArcBP(CbHem, dpP1, BSideHem)
        Else
            AddLineBP(CbHem, BSideHem)
        End If

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'Back
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' As in ShiftBack, the move is three times HemFlare, and none at all when HemFlare is 0.
        dpP0.X = -udtSetting.HemFlare * 3
        dpP0.Y = 0

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    Friend Sub ChemisetteFront()
        '****************************************************************************************
        ' Purpose:  Development front chemisette with no sleeves or fullness

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Draws a chemisette front: neck, a shoulder moved by 2, a straight drop from the
            ' shoulder to the hem level and a hem back to centre front.
            FrontFinLength = -udtSetting.FinLength
            Dim FrontHem As Point2d
            FrontHem.X = 0
            FrontHem.Y = FrontFinLength

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The shoulder point is moved by 2 along the neck-to-shoulder line, passed as -2.
            Locate(ShoulderPt, NeckPt, -2, ShoulderPt)

            AddLineBP(NeckPt, ShoulderPt)
            ' The back chemisette reads this shoulder length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Dim UNeckPt As Point2d
            ' The corner below the shoulder shares the shoulder's X and the hem's Y, giving a
            ' rectangle below the shoulder.
            UNeckPt.X = ShoulderPt.X
            UNeckPt.Y = FrontHem.Y
            AddLineBP(FrontHem, UNeckPt)
            AddLineBP(ShoulderPt, UNeckPt)

            dpP0.X = -3
            dpP0.Y = FrontHem.Y + 3
            gsPieceName = "Front"
            DrawText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub ChemisetteBack()
        '****************************************************************************************
        ' Purpose:  Development back chemisette with no sleeves or fullness
        '

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BackFinLength = -udtSetting.FinLength

        Dim BackHem As Point2d
        BackHem.X = -gdBodyWidth
        BackHem.Y = BackFinLength
        DrawNecklineBack(BackFinLength, 104, colUBack)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(NeckPt, ShoulderPt)
        Dim UNeckPt As Point2d
        UNeckPt.X = ShoulderPt.X
        UNeckPt.Y = BackHem.Y
        AddLineBP(BackHem, UNeckPt)
        AddLineBP(ShoulderPt, UNeckPt)

        dpP0.X = BackHem.X + 3
        dpP0.Y = BackHem.Y + 3
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' The back is moved 3 to the left, and the offset is not recorded.
        dpP0.X = -3
        dpP0.Y = 0

        SeparatePieces(104, dpP0)

    End Sub
    Friend Sub CombinationFront()
        'Purpose:  Draws Combination Slip Front Pattern

        Try

            ' Draws a combination slip front to hip width. SheathFrontWaistDarts finishes it after
            ' the side seam length is stored.
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            ' The bust adjustment is doubled on the underarm height, as in PartletFront.
            FArmDepth.Y = Depth - udtSetting.Armdrop + BustAdj * 2
            ' At the waist line the side lies at hip width less 0.75.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0
            ' CInt rounds halves to even, so a HipDepth of 9 gives -4.5 and then -4.
            FrontFinLength = CInt(-(udtSetting.HipDepth / 2))
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            AddLineBP(FArmDepth, FSideWaist)
            ' CombinationBack sizes its side seam from this length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            SheathFrontWaistDarts()

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'text
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub CombinationBack()
        '****************************************************************************************
        ' Purpose: Draws Combination Slip Back
        '
        giBBodySide = 0
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Unlike the front, no Armdrop is taken off here. CalcBackArmDepth then sets the underarm
        ' from the front seam length and the side waist point.
        BArmDepth.Y = Depth
        ' The side waist sits at hip width less 0.75 from centre back. Body width 20 and BHip 10
        ' give X = -10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        BackFinLength = CInt(-(udtSetting.HipDepth / 2))
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        DrawNecklineBack(BackFinLength, 104, colUBack)
        ' The layer is set after the neckline call, which takes its layer directly, so the lines
        ' that follow land on the back layer.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        AddLineBP(BArmDepth, BSideWaist)

        'text
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = -7
        dpP0.Y = 0

        ' The back is moved 7 to the left, and the offset is recorded.
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

End Module
