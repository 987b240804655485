''' <summary>
''' Drafts the front and back of a sheath dress whose sleeve runs in one straight line from the neck
''' past the shoulder to the wrist, in a plain version and a shoulder-princess version that splits
''' each side into a centre piece and a side piece on separate layers. Each routine reads udtMeas,
''' udtSetting and udtStyle, builds points in module-level Point2d fields that all routines share as
''' scratch space, then draws lines, arcs and markings. Each routine passes its side waist and hip
''' to a skirt routine and adds labels and seams. The back routines take their shoulder length from
''' gdFShLth, which only the front routines assign, so a front routine must run before its back. The
''' back routines finish by shifting their layers left with SeparatePieces and recording the offsets
''' in global fields.
''' </summary>
Module modSheathDolman


    ''' <summary>
    ''' Passed as the direction point for the wrist hem allowance in each drafting routine.
    ''' </summary>
    Dim MidSidePt As Point2d

    Dim FTopWrist, BTopWrist As Point2d
    Dim BLDartPoint, FLDartPoint, BUDartPoint As Point2d
    Dim BArmDepth As Point2d
    Dim SideHem As Point2d, BSideHem As Point2d
    Dim FMidNeck As Point2d, FMidChest As Point2d, FMidArm As Point2d, FLowerArm As Point2d, FArmDepth As Point2d
    Dim BMidNeck As Point2d, BMidChest As Point2d, BMidArm As Point2d, BLowerArm As Point2d
    ''' <summary>
    ''' BustAdj is filled by BustCupAdjustment and then handed to DrawNecklineFront and DrawBustPt.
    ''' </summary>
    Dim BustAdj As Double, DartPt As Point2d
    Dim SideDartAngle As Double
    Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d, ShoulderLeft As Point2d, ShoulderRight As Point2d, NeckPt As Point2d, ShoulderPt As Point2d, LArmMid As Point2d, UarmMid As Point2d, BSideWaist As Point2d
    Dim SideDartCenter As Point2d, SideDartPt As Point2d, WaistDartPt As Point2d, WaistDartCenter As Point2d
    Dim SideTop As Point2d, SideBottom As Point2d, WaistLeftDart As Point2d, WaistRightDart As Point2d

    Dim TopWristPt As Point2d, BottomWristPt, BTopWristPt, BBottomWristPt As Point2d
    Dim MidSideseam As Point2d
    Dim BHip As Double, BWDart As Double, BChest As Double, MidChest As Point2d, ShldNeck As Point2d, BShldArm As Point2d
    Dim FNeckSeam As Point2d, BNeckSeam As Point2d, FNeckSeam2 As Point2d, BNeckSeam2 As Point2d
    Dim HemAllowance As Double

    ''' <summary>
    ''' Filled through GetDressWaistLength at the start of each routine; the back length also sets
    ''' the back grainline end.
    ''' </summary>
    Dim FrontFinLength, BackFinLength As Double
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim dpFirst As Point2d, dpSecond As Point2d

    Dim MidUnderarm, MidShlth As Point2d

    Dim FChest, FWDart As Double, Depth, FHip, FWaist, BWaist As Double

    Dim FSideWaist As Point2d

    ''' <summary>
    ''' Scratch points reused by every routine for arcs and markings; DrawDolmanSleeveHemAllowance
    ''' also writes P0 and P1, so values held before a hem call do not survive it.
    ''' </summary>
    Dim P0, P1, P2, P3, P4 As Point2d, Int1 As Point2d

    Dim LegLength As Double

    Dim FUDartPoint As Point2d
    ''' <summary>
    ''' Drafts the plain front on layer 100. It gets the body widths from the measurement helpers,
    ''' draws the neckline, a straight sleeve from neck to wrist, the underarm join, the skirt, the
    ''' label and the seams. It sets gdFShLth and gdFinWrist for later routines, and any exception
    ''' is reported through GeneralError with this method's name.
    ''' </summary>
    Friend Sub SheathDolmanFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' A quarter of chest girth plus ease; e.g. ChestCir 36 and ChestEase 4 give 10.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2

            ' The armhole corner sits FChest left of X = 0 at Y = Depth - 2 - Armdrop; e.g. Cb 16
            ' and Armdrop 1 give Y = 8 - 2 - 1 = 5.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ' ShoulderPt takes the shoulder's X but the neck's Y, so NeckPt to ShoulderPt is level
            ' and gdFShLth is the horizontal neck-to-shoulder span; the back routines reuse this
            ' length.
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFNeckPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' TopWristPt is placed from NeckPt toward ShoulderPt at SleeveLength + 6 + gdFShLth,
            ' so the sleeve continues the shoulder line; e.g. SleeveLength 22 and a 5 shoulder
            ' give 33.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            ' BottomWristPt is first set half the hem circumference back toward the neck. LinePt
            ' then recomputes it from TopWristPt at the same length with angle -gdRAngle, so the
            ' wrist edge is SleeveHemCir / 2 long; the back routines use +gdRAngle instead.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            DrawBustPt(BustAdj)

            AddLineBP(NeckPt, TopWristPt)

            ' ShoulderPt is moved onto the drawn sleeve line at the shoulder length, so the filled
            ' rectangle sits on the edge actually drawn.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)

            FilledRectangleMarking(ShoulderPt)

            ' With no cuff the wrist gets a hemline and a hem allowance outline; with any cuff
            ' only the plain wrist edge is drawn.
            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            ' Twice the front wrist edge; e.g. SleeveHemCir 12 gives an edge of 6 and gdFinWrist
            ' 12.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            Select Case udtStyle.KimonoStyle
                ' Square joint: P0 and P1 are set half the underarm-to-waist length from
                ' FArmDepth, along the side seam and the sleeve underside. P2, their midpoint
                ' pulled halfway back toward FArmDepth, becomes the arc's middle point, so the
                ' corner is replaced by a curve. E.g. a side length of 8 puts P0 and P1 4 from the
                ' corner.
                Case ArmStyle.SqJnt
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)

                    AddArcBP(P0, P2, P1)

                    AddLineBP(BottomWristPt, P1)
                    ' WaistFit 3 gives the side waist the corner's X, making the side seam
                    ' vertical. The change stays in FSideWaist, so DrawSheathFrontSkirt receives
                    ' the moved point too.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)

                ' Knee-style joint keeps a sharp corner: two straight lines meet at FArmDepth,
                ' with a rectangle SeamAll along the sleeve leg and a diamond SeamAll along the
                ' side leg.
                Case ArmStyle.KnnJt
                    AddLineBP(BottomWristPt, FArmDepth)

                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)

                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, FArmDepth)

                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)

                    ' P0 and P1 sit 3 from the corner on each leg, and their midpoint P2 sets a
                    ' direction through the corner. Locating LegLength + 3 from P2 toward
                    ' FArmDepth puts the circle marking 3 beyond the corner when Locate measures
                    ' from its first point.
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)


                    LocateMid(P0, P1, P2)

                    LegLength = LINELENGTH(FArmDepth, P2)

                    Locate(P2, FArmDepth, LegLength + 3, P0)

                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select

            ' The skirt starts from the side waist and hip width computed above, after any
            ' WaistFit change.
            DrawSheathFrontSkirt(FSideWaist, FHip)

            If udtStyle.Casing = True Then DrawFrontWaistCasing(FChest)

            ' The label is placed 2 right of the shoulder X and 2 past Depth.
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Seam allowances are added to layer 100 only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the plain back on layer 104 in the same order as the front. Its shoulder length comes
    ''' from gdFShLth, which a front routine sets, and its wrist edge turns by +gdRAngle. It then
    ''' adds a sleeve placket, moves the layer left and stores the offset. It has no Try block, so
    ''' exceptions pass to the caller.
    ''' </summary>
    Friend Sub SheathDolmanBack()
        Dim PlacketPt0, PlacketPt1, PlacketPt2, PlacketPt3 As Point2d, Base As Double


        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

        ' Need side Waist before Back Waist on Princess
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2

        ' The back armhole corner sits at -(gdBodyWidth - BChest); e.g. gdBodyWidth 20 and BChest
        ' 10 give X = -10.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        'Draw Neckline
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBNeckPt.Y

        ' Uses the front's gdFShLth, so the back sleeve ends the same distance from the neck as
        ' the front sleeve.
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

        ' This position is replaced once the sleeve line is drawn; only the later ShoulderPt
        ' carries the marking.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)


        AddLineBP(NeckPt, TopWristPt)

        Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)

        FilledRectangleMarking(ShoulderPt)

        ' Measured from TopWristPt toward ShoulderPt, which lies on the same sleeve line, then
        ' turned by +gdRAngle.
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        If udtStyle.SleeveCuff = 0 Then
            DrawHemline(TopWristPt, BottomWristPt)
            DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
        Else
            AddLineBP(TopWristPt, BottomWristPt)
        End If

        'Draw Sleeve Side Arm Seam
        Select Case udtStyle.KimonoStyle
            Case ArmStyle.SqJnt
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                LocateMid(P0, P1, P2)
                LegLength = LINELENGTH(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)

                AddArcBP(P0, P2, P1)

                AddLineBP(BottomWristPt, P1)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, P0)
                FilledCircleMarking(P0)
                FilledCircleMarking(P1)

            Case ArmStyle.KnnJt

                AddLineBP(BottomWristPt, BArmDepth)

                Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                RectangleMarking(dpP0)


                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, BArmDepth)

                Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                DrawDiamondMarking(dpP0)

                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, P1)


                LocateMid(P0, P1, P2)

                LegLength = LINELENGTH(BArmDepth, P2)

                Locate(P2, BArmDepth, LegLength + 3, P0)

                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)

        End Select
        ' Placket points are spaced along the wrist edge from BottomWristPt. With an edge of 6,
        ' PlacketPt0 is 1.5 from the bottom, PlacketPt2 1.0, PlacketPt1 2.5 and PlacketPt3 3.0.
        Base = LINELENGTH(TopWristPt, BottomWristPt)

        Locate(BottomWristPt, TopWristPt, Base / 4, PlacketPt0)
        Locate(BottomWristPt, TopWristPt, Base / 4 - 0.5, PlacketPt2)
        Locate(PlacketPt0, TopWristPt, 1, PlacketPt1)
        Locate(PlacketPt0, TopWristPt, 1.5, PlacketPt3)


        'Sleeve Placket
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"

                ' Tailored placket: PlacketPt1 is recomputed 4.5 from PlacketPt0 with angle
                ' gdRAngle, and a single slit line is drawn.
                Dim PlacketWidth As Double = 4.5
                Locate(PlacketPt0, TopWristPt, PlacketWidth, PlacketPt1)
                LinePt(PlacketPt0, PlacketPt1, PlacketWidth, gdRAngle, PlacketPt1)
                DrawDartLeg(PlacketPt0, PlacketPt1)

            ' Bias bound placket: a slit 3 long whose base spreads 0.125 to each side of
            ' PlacketPt0 along the wrist, giving a wedge 0.25 wide, plus a centre line. An ease
            ' circle marks one base corner.
            Case "Bias Bound"
                Locate(PlacketPt0, TopWristPt, 3, PlacketPt1)
                LinePt(PlacketPt0, PlacketPt1, 3, gdRAngle, PlacketPt1)
                Locate(PlacketPt0, BottomWristPt, 0.125, PlacketPt2)
                DrawDartLeg(PlacketPt1, PlacketPt2)
                FilledEaseCircleMarking(PlacketPt2)
                Locate(PlacketPt0, BottomWristPt, -0.125, PlacketPt2)
                DrawDartLeg(PlacketPt1, PlacketPt2)
                DrawDartLeg(PlacketPt0, PlacketPt1)

            Case Else
                ' The listed cuff codes get no placket marks. Code 2 draws the same wedge as Bias
                ' Bound, and any other positive code gets ease markings at the four placket
                ' points. SleeveCuff 0 with no named placket draws nothing here.
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                        Case 2
                            Locate(PlacketPt0, TopWristPt, 3, PlacketPt1)
                            LinePt(PlacketPt0, PlacketPt1, 3, gdRAngle, PlacketPt1)
                            Locate(PlacketPt0, BottomWristPt, 0.125, PlacketPt2)
                            DrawDartLeg(PlacketPt1, PlacketPt2)
                            FilledEaseCircleMarking(PlacketPt2)
                            Locate(PlacketPt0, BottomWristPt, -0.125, PlacketPt2)
                            DrawDartLeg(PlacketPt1, PlacketPt2)
                            DrawDartLeg(PlacketPt0, PlacketPt1)
                        Case Else

                            FilledEaseCircleMarking(PlacketPt0)
                            EaseCircleMarking(PlacketPt1)
                            EaseRectangleMarking(PlacketPt2)
                            EaseRectangleMarking(PlacketPt3)

                    End Select
                End If


        End Select

        ' The back skirt uses the side waist after any WaistFit 3 change.
        DrawSheathBackSkirt(BSideWaist, BHip)

        If udtStyle.Casing Then DrawBackWaistCasing(BChest)

        ' Draw text
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        'Add Seams
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'Separate Pieces
        Select Case udtStyle.FDarts
            ' The shift depends on FDarts compared with ArmSize.sLarge and on sleeve length; e.g.
            ' SleeveLength 22 gives -(28 × 2.5) = -70 or -(28 × 2) = -56.
            Case ArmSize.sLarge
                dpP0.X = -((udtSetting.SleeveLength + 6) * 2.5)
                dpP0.Y = 0
            Case Else
                dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
                dpP0.Y = 0
        End Select

        SeparatePieces(104, dpP0)
        ' Records the shift applied to layer 104.
        gdBackXOffset = dpP0.X


    End Sub
    ''' <summary>
    ''' Drafts a front split by a shoulder princess seam. The centre front on layer 100 runs neck,
    ''' princess shoulder point, FUDartPoint, right waist dart leg. The side front on layer 102
    ''' holds the rest of the shoulder, the sleeve, the underarm and the side. Here gdFShLth is the
    ''' full distance from gdpFNeckPt to gdpFShldPt. Afterwards only the side front is moved left.
    ''' </summary>
    Friend Sub SheathDolmanShoulderPrincessFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)


            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            ' The waist dart legs straddle FUDartPoint's X on Y = 0; e.g. FWDart 1.5 puts them
            ' 0.75 to each side.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)


            ' The princess seam meets the shoulder at half its length plus ShoulderDartPos; e.g. a
            ' 5 shoulder and offset 0.5 give 3 from the neck. ShoulderLeft copies ShoulderRight
            ' because both pieces start at that point.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos

            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y

            'Draw shoulder neck to shoulder dart
            AddLineBP(NeckPt, ShoulderRight)

            'Draw Shoulder Dart point to waist
            AddLineBP(ShoulderRight, FUDartPoint)

            'Draw the right side of shoulder princess dart
            AddLineBP(FUDartPoint, WaistRightDart)

            ' Matching notches 2 from FUDartPoint on both centre-front legs; the side piece places
            ' its own at the same distances.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The following lines belong to the side front layer.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            'Draw the left side of shoulder princess dart
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)

            ' The side piece's legs stop 2 short of FUDartPoint, and an arc through a point 1.75
            ' along the waist leg joins them, so this edge curves instead of meeting at the dart
            ' point.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            AddLineBP(ShoulderLeft, P0)

            AddLineBP(WaistLeftDart, P1)

            AddArcBP(P0, P2, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)


            ' The side front shoulder runs from the princess seam to ShoulderPt, then on to the
            ' wrist.
            AddLineBP(ShoulderLeft, ShoulderPt)

            AddLineBP(ShoulderPt, TopWristPt)

            FilledRectangleMarking(ShoulderPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            Select Case udtStyle.KimonoStyle
                Case ArmStyle.SqJnt
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)

                    AddArcBP(P0, P2, P1)

                    AddLineBP(BottomWristPt, P1)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)

                Case ArmStyle.KnnJt
                    AddLineBP(BottomWristPt, FArmDepth)

                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)

                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, FArmDepth)

                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)

                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)


                    LocateMid(P0, P1, P2)

                    LegLength = LINELENGTH(FArmDepth, P2)

                    Locate(P2, FArmDepth, LegLength + 3, P0)

                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select
            ' Both grainline ends share X = FArmDepth.X + 3, so the line is vertical, from arm
            ' depth to 2 past FrontFinLength.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y

            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)

            ' Stored before the skirt is drawn and after any WaistFit 3 change, so it matches the
            ' drawn side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            ' Only the side front layer moves, 4 to the left; the centre front stays in place.
            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(102, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts a back split by a princess seam from mid-shoulder through BUDartPoint to the waist
    ''' dart. The centre back is on layer 104 and the side back with the sleeve on layer 105. The
    ''' shared seam is drawn once on each layer. Both layers are then moved left, and the offsets
    ''' are stored in gdBackXOffset and gdSideBackXOffset.
    ''' </summary>
    Friend Sub SheathDolmanShoulderPrincessBack()
        Dim PlacketPt0, PlacketPt1, PlacketPt2, PlacketPt3 As Point2d

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

        ' Need side Waist before Back Waist on Princess

        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        ' Back waist dart legs straddle BUDartPoint's X on Y = 0 by half the dart width each.
        BWDart = GetBackDartWidth(BWaist, BHip)
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        'Draw Neckline
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' MidShlth is the midpoint between NeckPt and the point gdFShLth along the shoulder, so
        ' the centre back's shoulder is half the front shoulder length.
        LocateMid(NeckPt, ShoulderPt, MidShlth)

        AddLineBP(NeckPt, MidShlth)

        ' The centre back's princess edge is a straight leg up from the left waist dart. It is
        ' joined by an arc from BUDartPoint through a point 0.25 higher in Y to MidShlth.
        AddLineBP(BUDartPoint, WaistLeftDart)

        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25

        AddArcBP(BUDartPoint, dpP0, MidShlth)

        ' Lines from here on belong to the side back layer.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(MidShlth, TopWristPt)

        ' Half of gdFShLth past MidShlth puts the shoulder marking gdFShLth from the neck in
        ' total, matching the front.
        Locate(MidShlth, TopWristPt, gdFShLth / 2, ShoulderPt)

        FilledRectangleMarking(ShoulderPt)

        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)


        If udtStyle.SleeveCuff = 0 Then
            DrawHemline(TopWristPt, BottomWristPt)
            DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
        Else
            AddLineBP(TopWristPt, BottomWristPt)
        End If

        'Draw Sleeve Side Arm Seam
        Select Case udtStyle.KimonoStyle
            Case ArmStyle.SqJnt
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                LocateMid(P0, P1, P2)
                LegLength = LINELENGTH(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)

                AddArcBP(P0, P2, P1)

                AddLineBP(BottomWristPt, P1)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, P0)
                FilledCircleMarking(P0)
                FilledCircleMarking(P1)

            Case ArmStyle.KnnJt

                AddLineBP(BottomWristPt, BArmDepth)

                Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                RectangleMarking(dpP0)


                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, BArmDepth)

                Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                DrawDiamondMarking(dpP0)

                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, P1)

                LocateMid(P0, P1, P2)

                LegLength = LINELENGTH(BArmDepth, P2)

                Locate(P2, BArmDepth, LegLength + 3, P0)

                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)

        End Select

        ' The princess seam is drawn again on layer 105 from the other dart leg with the same arc,
        ' so each piece has its own copy of the shared edge.
        AddLineBP(WaistRightDart, BUDartPoint)

        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25

        AddArcBP(BUDartPoint, dpP0, MidShlth)

        ' The grainline uses the global gdpBArmDepth, not BArmDepth, 4 left of it and ending 2
        ' past BackFinLength.
        dpP0.X = gdpBArmDepth.X - 4
        dpP0.Y = gdpBArmDepth.Y + 2
        dpP1.X = gdpBArmDepth.X - 4
        dpP1.Y = BackFinLength + 2
        DrawGrainline(dpP0, dpP1)

        Dim Base As Double

        Base = LINELENGTH(TopWristPt, BottomWristPt)

        Locate(BottomWristPt, TopWristPt, Base / 4, PlacketPt0)
        Locate(BottomWristPt, TopWristPt, Base / 4 - 0.5, PlacketPt2)
        Locate(PlacketPt0, TopWristPt, 1, PlacketPt1)
        Locate(PlacketPt0, TopWristPt, 1.5, PlacketPt3)


        'Sleeve Placket
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"

                Dim PlacketWidth As Double = 4.5
                Locate(PlacketPt0, TopWristPt, PlacketWidth, PlacketPt1)
                LinePt(PlacketPt0, PlacketPt1, PlacketWidth, gdRAngle, PlacketPt1)
                DrawDartLeg(PlacketPt0, PlacketPt1)

            Case "Bias Bound"
                Locate(PlacketPt0, TopWristPt, 3, PlacketPt1)
                LinePt(PlacketPt0, PlacketPt1, 3, gdRAngle, PlacketPt1)
                Locate(PlacketPt0, BottomWristPt, 0.125, PlacketPt2)
                DrawDartLeg(PlacketPt1, PlacketPt2)
                FilledEaseCircleMarking(PlacketPt2)
                Locate(PlacketPt0, BottomWristPt, -0.125, PlacketPt2)
                DrawDartLeg(PlacketPt1, PlacketPt2)
                DrawDartLeg(PlacketPt0, PlacketPt1)

            Case Else
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                        Case 2
                            Locate(PlacketPt0, TopWristPt, 3, PlacketPt1)
                            LinePt(PlacketPt0, PlacketPt1, 3, gdRAngle, PlacketPt1)
                            Locate(PlacketPt0, BottomWristPt, 0.125, PlacketPt2)
                            DrawDartLeg(PlacketPt1, PlacketPt2)
                            FilledEaseCircleMarking(PlacketPt2)
                            Locate(PlacketPt0, BottomWristPt, -0.125, PlacketPt2)
                            DrawDartLeg(PlacketPt1, PlacketPt2)
                            DrawDartLeg(PlacketPt0, PlacketPt1)
                        Case Else

                            FilledEaseCircleMarking(PlacketPt0)
                            EaseCircleMarking(PlacketPt1)
                            EaseRectangleMarking(PlacketPt2)
                            EaseRectangleMarking(PlacketPt3)

                    End Select
                End If

        End Select

        DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        ' Draw text
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = Depth + 2

        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        'Add Seams
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        'Separate Pieces
        Select Case udtStyle.FDarts
            Case ArmSize.sLarge
                dpP0.X = -((udtSetting.SleeveLength + 6) * 2.5)
                dpP0.Y = 0
            Case Else
                dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
                dpP0.Y = 0
        End Select

        ' The side back moves by the computed offset and the centre back 3 further. E.g. -56 for
        ' the side back puts the centre back at -59, and the final assignments leave gdBackXOffset
        ' at -59 and gdSideBackXOffset at -56.
        SeparatePieces(105, dpP0)

        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X
        gdSideBackXOffset = dpP0.X + 3
    End Sub
    ''' <summary>
    ''' Draws the wrist hem allowance as three lines: one from each wrist end and a closing line
    ''' between them.
    ''' </summary>
    Friend Sub DrawDolmanSleeveHemAllowance(ByVal TopWristPt As Point2d, ByVal BottomWristPt As Point2d, ByVal MidSidePt As Point2d)

        Dim Angle As Double = 0

        ' P0 starts SleeveHemWidth from BottomWristPt toward MidSidePt, and dpP1 lies the same
        ' width from BottomWristPt in +Y. CalcAngle measures these three points, and LinePt
        ' recomputes P0 at -(2 × Angle).
        Locate(BottomWristPt, MidSidePt, udtSetting.SleeveHemWidth, P0)

        dpP1.X = BottomWristPt.X
        dpP1.Y = BottomWristPt.Y + udtSetting.SleeveHemWidth

        Angle = CalcAngle(BottomWristPt, dpP1, P0)

        LinePt(BottomWristPt, P0, udtSetting.SleeveHemWidth, -(Angle * 2), P0)

        ' Resets P0 to exactly SleeveHemWidth from BottomWristPt along the turned direction.
        Locate(BottomWristPt, P0, udtSetting.SleeveHemWidth, P0)

        ' P1 shares P0's X and TopWristPt's Y, so the closing line P0 to P1 is vertical and the
        ' top line is level.
        P1.X = P0.X
        P1.Y = TopWristPt.Y

        AddLineBP(TopWristPt, P1)
        AddLineBP(BottomWristPt, P0)
        AddLineBP(P0, P1)

    End Sub


End Module
