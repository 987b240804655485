' Drafts raglan bodice pattern pieces on the active CAD drawing for sheath and dress styles. A
' third draft, built by WarmUpFront and WarmUpBack, also produces a one-piece sleeve. Each front
' routine reads the measurements, drafts the front on layer 100, then calls its back routine for
' layer 104, so the back reads globals the front left behind, such as gdFSideseamLength, gdFShLth
' and BExtension. All routines share the module-level points and lengths below and overwrite them
' on every run. The two Calc routines only measure an armhole into global length fields; they draw
' nothing.
Imports CADEngineCameo.COMCameoCAD
Imports DevExpress.XtraRichEdit.Model

Module modSheathRaglanStyles
    ''' <summary>
    ''' Module-level scratch state shared by every routine here. Each draft reassigns what it uses,
    ''' so values left by one call, or by a front before its back call, are still there for the
    ''' next.
    ''' </summary>
    Dim FLDartPoint, BUDartPoint, BArmDepth, SideHem, BSideHem As Point2d
    ''' <summary>
    ''' Filled by GetExtensions in WarmUpFront. WarmUpBack reads BExtension without fetching it
    ''' again, so it depends on the front having run first.
    ''' </summary>
    Dim FExtension, BExtension As Double
    Dim CfAtNeck As Double
    Dim FMidNeck, FMidChest, FMidArm, FLowerArm, FArmDepth As Point2d
    Dim BMidNeck, BMidChest, BMidArm, BLowerArm As Point2d
    Dim BustAdj As Double
    Dim DartPt As Point2d
    Dim ArmscyeTop, ArmscyeBottom As Point2d
    Dim ShoulderLeft, ShoulderRight As Point2d
    Dim NeckPt, ShoulderPt, LArmMid, UarmMid, BSideWaist As Point2d
    Dim SideDartCenter, SideDartPt As Point2d
    Dim WaistDartPt, WaistDartCenter As Point2d
    Dim SideTop, SideBottom As Point2d
    Dim WaistLeftDart, WaistRightDart As Point2d
    Dim TopWristPt, BottomWristPt As Point2d
    Dim BTopWristPt, BBottomWristPt As Point2d
    Dim MidSideseam As Point2d
    Dim BHip As Double
    Dim BChest As Double
    Dim MidChest As Point2d
    Dim ShldNeck, BShldArm As Point2d
    Dim FNeckSeam, BNeckSeam As Point2d
    Dim FNeckSeam2, BNeckSeam2 As Point2d
    ''' <summary>
    ''' Refilled by GetDressWaistLength at the start of every front and back routine.
    ''' </summary>
    Dim HemAllowance As Double
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim dpFirst As Point2d
    Dim dpSecond As Point2d
    Dim MidUnderarm As Point2d
    Dim MidShlth As Point2d
    Dim FChest As Double
    Dim Depth As Double
    Dim FHip As Double
    Dim Bsw As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim FSideWaist As Point2d
    ''' <summary>
    ''' General scratch points whose meaning changes from step to step within each routine.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim Int1 As Point2d
    Dim LegLength As Double
    Dim FUDartPoint As Point2d
    Dim BShHt As Double
    ''' <summary>
    ''' Module copy of the sleeve's top wrist. WarmUpBack takes a parameter of the same name that
    ''' hides this field.
    ''' </summary>
    Dim FTopWrist As Point2d

    ''' <summary>
    ''' Drafts the sheath front. The side bust dart supplies the armpit, the armhole is measured,
    ''' two notches are set on it, and the raglan seam is drawn as two arcs from the mid neck
    ''' through the mid-arm notch to the armpit before the back is drafted. The Try block also
    ''' covers SheathRaglanBack, so an error there is reported under this method's name.
    ''' </summary>
    Friend Sub SheathRaglanFront()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' Fills FArmDepth among its outputs; the next lines lift it and then slide it toward
            ' the side waist.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Raises the armpit by twice the bust-cup adjustment, so BustAdj 0.5 lifts it by 1.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' Passing FArmDepth as both start and result replaces it with the point 1 unit along
            ' the line to FSideWaist.
            Locate(FArmDepth, FSideWaist, 1, FArmDepth)
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, HemAllowance)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' dpP1 sits 1/8 out and 3/4 below the shoulder point, the same offset
            ' CalcRaglanSleeveFrontArmhole uses for UarmMid, so the arc through shoulder, dpP1 and
            ' armpit follows the measured armhole.
            dpP1.X = gdpFShldPt.X + 1 / 8
            dpP1.Y = gdpFShldPt.Y - 3 / 4
            CalcRaglanSleeveFrontArmhole(FArmDepth)

            ' The two notches are taken on that arc 1/4 apart, at half the armhole length minus 1
            ' and minus 1.25. With gdFArmLength 10 they fall at 4 and 3.75.
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            ' The seam's middle point starts halfway between the mid-arm notch and the mid neck,
            ' then LinePt offsets it 3/8 off that line so the arc bows. The back uses +gdRAngle,
            ' so its bow mirrors this one.
            LocateMid(gdpFMidArm, gdpFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 3 / 8, P0)
            LinePt(gdpFMidChest, P0, 3 / 8, -gdRAngle, gdpFMidChest)

            DrawBustPt(BustAdj)

            AddArcBP(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            ' Both raglan segment lengths go to global fields, measured on the same three points
            ' just drawn.
            gdFUpperArmLength = LENGTHOFARC(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            FilledRectangleMarking(gdpFMidArm)
            DrawFrontSideWaist(FSideWaist, FArmDepth, FrontFinLength)
            DrawSheathFrontSkirt(FSideWaist, FHip)

            If udtStyle.Casing = True Then DrawFrontWaistCasing(FChest)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' The back reads front-side globals such as gdFSideseamLength, so it runs only after
            ' the front is drawn.
            SheathRaglanBack()

            ' The label is anchored at the shoulder X and armpit height.
            dpP0.X = gdpFShldPt.X
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' This measures gdFArmLength again. It was first set before the armhole notches were
            ' placed, so the LocatePtArc calls above read the current arm length.
            CalcRaglanSleeveFrontArmhole(FArmDepth)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the sheath back on layer 104 by the same steps as the front, with mirrored X offsets.
    ''' It then shifts the finished piece sideways and records the shift in gdBackXOffset. It has no
    ''' error handler of its own and relies on its caller's.
    ''' </summary>
    Friend Sub SheathRaglanBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2    ' Half the Cb Measurement
        Bsw = udtMeas.BWidth / 2 + gdDesignEase

        ' Back shoulder height by Pythagoras: the rise of a slope of length gdBSlope whose run is
        ' half the back width. gdBSlope 10 and BWidth 12 give Sqrt(100 - 36) = 8, plus half the
        ' design ease. If half the back width exceeds gdBSlope, Math.Sqrt returns NaN.
        BShHt = Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2) + gdDesignEase / 2

        ' These coordinates only set a direction. Locate then replaces BArmDepth with the point
        ' gdFSideseamLength from the back side waist, so the back side seam matches the front one
        ' in length.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        ' Sets gdBArmLength but also overwrites UarmMid and ArmscyeTop, which the next lines
        ' assign again from the back width.
        CalcRaglanSleeveBackArmhole(BArmDepth)

        ' UarmMid is the middle point of the arc the notches are measured along. It sits 2.5 below
        ' the back shoulder height, moved by the chest level and width settings and lowered by
        ' Armdrop.
        UarmMid.X = -(gdBodyWidth - (Bsw - 1 / 2)) + udtSetting.BChestWidth
        UarmMid.Y = BShHt - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = -(gdBodyWidth - (Bsw - 1 / 2)) + udtSetting.BChestWidth
        ' ArmscyeTop lies 60% of the way down from BShHt to Depth. BShHt 16 and Depth 8 give 16 -
        ' 8 × 0.6 = 11.2 before the settings are added.
        ArmscyeTop.Y = BShHt - (BShHt - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop

        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)
        LocateMid(gdpBMidArm, gdpBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 3 / 8, P0)
        LinePt(gdpBMidChest, P0, 3 / 8, gdRAngle, gdpBMidChest)
        AddArcBP(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)

        ' A circle marks the back notch where the front uses a rectangle, so the pieces can be
        ' told apart when matching.
        FilledCircleMarking(gdpBMidArm)
        DrawBackSideWaist(BSideWaist, BArmDepth, BackFinLength)
        DrawSheathBackSkirt(BSideWaist, BHip)

        If udtStyle.Casing = True Then DrawBackWaistCasing(BChest)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' dpP0 is reused to receive the offset. SeparatePieces moves layer 104 by it, and
        ' gdBackXOffset keeps its X.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        ' Measures gdBArmLength again. It was first set before the back notches were placed, so
        ' the LocatePtArc calls above used the current arm length.
        CalcRaglanSleeveBackArmhole(BArmDepth)

    End Sub
    ''' <summary>
    ''' Drafts the dress front like the sheath front, with three differences: the armpit is placed
    ''' from the chest and Cb measurements, the armhole is measured as one arc, and the draft ends
    ''' at an empire or natural waistline chosen by udtStyle.ULength.
    ''' </summary>
    Friend Sub DressRaglanFront()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            FArmDepth.X = -FChest
            ' Armpit height is half Cb, raised by twice the bust adjustment and lowered by
            ' Armdrop. Cb 16, BustAdj 0.5 and Armdrop 1 give 8 + 1 - 1 = 8.
            FArmDepth.Y = udtMeas.Cb / 2 + BustAdj * 2 - udtSetting.Armdrop
            Locate(FArmDepth, FSideWaist, 1, FArmDepth)

            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, HemAllowance)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            dpP1.X = gdpFShldPt.X + 1 / 8
            dpP1.Y = gdpFShldPt.Y - 3 / 4
            ' Armhole length here is the single arc through shoulder, dpP1 and armpit. The notch
            ' arithmetic below runs on this value, not on CalcRaglanSleeveFrontArmhole's two-arc
            ' sum.
            gdFArmLength = LENGTHOFARC(gdpFShldPt, dpP1, FArmDepth)

            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            LocateMid(gdpFMidArm, gdpFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 3 / 8, P0)
            LinePt(gdpFMidChest, P0, 3 / 8, -gdRAngle, gdpFMidChest)

            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            AddArcBP(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            gdFUpperArmLength = LENGTHOFARC(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            FilledRectangleMarking(gdpFMidArm)

            ' WaistFit 3 sets the side waist straight below the armpit, giving a vertical side
            ' seam.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            ' ULength 2 ends the side seam at the empire waist point. In both branches, though,
            ' gdFSideseamLength is measured to FSideWaist, and DressRaglanBack uses that length to
            ' place its armpit.
            Select Case udtStyle.ULength
                Case 2
                    AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case Else
                    AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            ' Called whatever ULength is.
            EmpireFrontWaistline()
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' Runs after gdFSideseamLength is set, which the back needs, and before the front
            ' label is placed.
            DressRaglanBack()
            dpP0.X = gdpFShldPt.X
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the dress back, mirroring DressRaglanFront: armpit placed by the front side-seam
    ''' length, one-arc armhole, notches, raglan seam, then an empire or natural side seam. Finally
    ''' the piece is shifted and its offset recorded.
    ''' </summary>
    Friend Sub DressRaglanBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2    ' Half the Cb Measurement
        Bsw = udtMeas.BWidth / 2 + gdDesignEase

        BShHt = Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2) + gdDesignEase / 2

        BArmDepth.X = -(gdBodyWidth - BChest)

        BArmDepth.Y = Depth
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        UarmMid.X = -(gdBodyWidth - (Bsw - 1 / 2)) + udtSetting.BChestWidth
        UarmMid.Y = BShHt - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop

        ArmscyeTop.X = -(gdBodyWidth - (Bsw - 1 / 2)) + udtSetting.BChestWidth
        ArmscyeTop.Y = BShHt - (BShHt - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop

        ' Measures the armhole as one arc through shoulder, UarmMid and armpit. No Calc routine is
        ' called here, so UarmMid keeps the value just assigned.
        gdBArmLength = LENGTHOFARC(gdpBShldPt, UarmMid, BArmDepth)

        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)


        LocateMid(gdpBMidArm, gdpBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 3 / 8, P0)
        LinePt(gdpBMidChest, P0, 3 / 8, gdRAngle, gdpBMidChest)

        ' Stored only after the armpit is final, so gdpBArmDepth holds the relocated point.
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        AddArcBP(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpBMidNeck, gdpBMidChest, gdpBMidArm)


        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
        FilledCircleMarking(gdpBMidArm)

        ' Unlike the front, no side seam length is recorded here.
        Select Case udtStyle.ULength
            Case 2
                AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                AddLineBP(BArmDepth, BSideWaist)
        End Select

        EmpireBackWaistline()

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y - 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Drafts the front bodice on layer 100 and the front half of a one-piece sleeve on layer 120;
    ''' the two share the raglan line from FMidNeck to the underarm point P2. The sleeve half is
    ''' aligned against two points on x = 0 and given a grainline. WarmUpBack is then called with
    ''' the top wrist, so both halves align to the same target.
    ''' </summary>
    Friend Sub WarmUpFront()
        Dim TempPoint As New Point2d
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' Chest width is computed here directly as a quarter of chest circumference plus ease,
            ' e.g. (36 + 4) / 4 = 10, rather than through GetChest.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = udtMeas.Cb / 2    ' Half the Cb Measurement

            FArmDepth.X = -FChest
            ' Armpit 2 below half Cb, lowered further by Armdrop.
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            CalcNeckline()
            CalcNeckShoulderPoints(0)
            ' Center-front neck height: Cf less the neck depth, raised by twice the bust
            ' adjustment.
            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Front shoulder length. WarmUpBack uses it too, both for the wrist distance and to
            ' cut the back shoulder to the same length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Call GetExtensions(FExtension, BExtension)
            DrawCenterFront(0, 0, FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, 100, colUFront)

            FMidNeck.X = gdpFNeckPt.X + 11 / 16 + udtSetting.FNeckWidth
            FMidNeck.Y = CfAtNeck + 13 / 16 + udtSetting.FNeckHeight

            ' On the sleeve layer, the neckline segment from the neck point to FMidNeck belongs to
            ' the sleeve, and its length starts gdFNeckLength.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            dpP1.X = gdpFNeckPt.X + 1 / 4
            dpP1.Y = CfAtNeck + 1.75
            AddArcBP(gdpFNeckPt, dpP1, FMidNeck)
            gdFNeckLength = LENGTHOFARC(gdpFNeckPt, dpP1, FMidNeck)

            ' Top wrist lies on the neck-to-shoulder line, at sleeve length plus 6 plus shoulder
            ' length from the neck point.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            FTopWrist.X = TopWristPt.X
            FTopWrist.Y = TopWristPt.Y
            ' BottomWristPt is first placed half the hem circumference toward the neck, then
            ' LinePt turns it by -gdRAngle. This gives a wrist line of SleeveHemCir / 2, e.g. 5
            ' for a 10 hem, square to the shoulder line.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            AddLineBP(TopWristPt, BottomWristPt)

            ' P0 is halfway down the side seam, and P1 is the same distance toward the bottom
            ' wrist. P2 starts midway between them, then moves halfway back toward the armpit.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
            Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
            LocateMid(P0, P1, P2)
            LegLength = LINELENGTH(FArmDepth, P2)
            Locate(P2, FArmDepth, LegLength / 2, P2)
            LocateMid(gdpFNeckPt, TopWristPt, TempPoint)
            ' P2 is finally set (Bicep + 1) / 2 from the middle of the neck-to-wrist line, in the
            ' direction of its earlier position, so Bicep 11 puts the underarm 6 from the sleeve
            ' center.
            Locate(TempPoint, P2, (udtMeas.Bicep + 1) / 2, P2)

            ' P3 is found on the arc before P1 moves. Then P1 is set 1/4 above P2 and P3 0.06
            ' above P1, changing Y only, which shapes the sleeve underarm curve.
            LocatePtArc(P1, P2, P0, 1 / 4, P3)
            P1.Y = P2.Y + 1 / 4
            P3.Y = P1.Y + 0.06
            AddArcBP(P1, P3, P2)
            ' The raglan line FMidNeck to P2 is drawn here on the sleeve layer and again below on
            ' the body layer, so both pieces carry it.
            AddLineBP(FMidNeck, P2)
            FilledRectangleMarking(P2)
            AddLineBP(BottomWristPt, P1)
            FilledCircleMarking(P1)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Bodice part of the neckline, from center front through a point 1/4 out at the same
            ' height to FMidNeck. Its length is added to the sleeve part, so gdFNeckLength covers
            ' the whole front neck.
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            dpP1.X = -1 / 4
            dpP1.Y = CfAtNeck
            AddArcBP(dpP0, dpP1, FMidNeck)
            gdFNeckLength += LENGTHOFARC(dpP0, dpP1, FMidNeck)
            DrawBustPt(BustAdj)

            ' P4 is taken after P1 was moved, so the body's underarm curve uses the adjusted P1.
            LocatePtArc(P0, P2, P1, 1 / 4, P4)
            AddArcBP(P0, P4, P2)
            AddLineBP(FMidNeck, P2)
            FilledRectangleMarking(P2)

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            AddLineBP(FSideWaist, P0)
            FilledCircleMarking(P0)

            DrawSheathFrontSkirt(FSideWaist, FHip)
            If udtStyle.Casing = True Then DrawFrontWaistCasing(FChest)

            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' The sleeve layer is aligned against two points on x = 0, from the top-wrist height
            ' down to 0; the grainline below is drawn on the same line.
            dpP0.X = 0
            dpP0.Y = FTopWrist.Y
            dpP1.X = 0
            dpP1.Y = 0
            AlignPieces(120, gdpFNeckPt, FTopWrist, dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FTopWrist.Y - 3
            dpP1.X = 0
            dpP1.Y = -5
            DrawGrainline(dpP0, dpP1)

            ' Passing FTopWrist lets the back sleeve half align to the same target height as the
            ' front half.
            WarmUpBack(FTopWrist)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the back bodice on layer 104 and the back sleeve half on layer 119, mirroring
    ''' WarmUpFront, and adds a placket slit chosen by the placket text or cuff style. It then
    ''' aligns the back half to the front's target and merges layer 119 into sleeve layer 120. It
    ''' reads gdFShLth and BExtension left by WarmUpFront, so it must be called after it.
    ''' </summary>
    Friend Sub WarmUpBack(ByVal FTopWrist As Point2d)
        Dim NeckArcPt As Point2d, temppt As Point2d, FirstPt As Point2d, PlacketPt As Point2d, SecondPt As Point2d, PlacketPt2 As Point2d
        GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        ' Same quarter-chest formula as the front.
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2    ' Half the Cb Measurement

        Dim BackNeck As New Point2d With {.X = -gdBodyWidth, .Y = udtMeas.Cb - udtSetting.BNeckDepth}
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        dpP1.X = -(gdBodyWidth - 1 / 2) + udtSetting.BNeckWidth
        dpP1.Y = BackNeck.Y + udtSetting.BNeckHeight
        ' BMidNeck is placed on the full back neck arc. The body draws only the part up to
        ' BMidNeck, while gdBNeckLength measures the whole arc to the neck point.
        LocateMidArc(BackNeck, dpP1, NeckPt, BMidNeck)
        AddArcBP(BackNeck, dpP1, BMidNeck)

        gdBNeckLength = LENGTHOFARC(BackNeck, dpP1, NeckPt)

        ' Layer 119 holds the back sleeve half so it can be aligned on its own before ChangeLayers
        ' moves it onto layer 120.
        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)
        dpP0.X = -(gdBodyWidth - 1 / 2) + udtSetting.BNeckWidth
        dpP0.Y = BackNeck.Y + udtSetting.BNeckHeight
        dpP1.X = -(gdBodyWidth - 3 / 4) + udtSetting.BNeckWidth
        dpP1.Y = BackNeck.Y + udtSetting.BNeckHeight

        LocatePtArc(NeckPt, dpP1, dpP0, 1 / 4, NeckArcPt)
        AddArcBP(BMidNeck, NeckArcPt, NeckPt)

        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' Cuts the back shoulder to the front shoulder length. It stays on the same line, so the
        ' wrist points below keep their direction.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        ' +gdRAngle turns the wrist line the opposite way from the front, mirroring the sleeve
        ' half.
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
        Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
        LocateMid(P0, P1, P2)
        LegLength = LINELENGTH(BArmDepth, P2)
        Locate(P2, BArmDepth, LegLength / 2, P2)
        LocateMid(NeckPt, TopWristPt, temppt)
        Locate(temppt, P2, (udtMeas.Bicep + 1) / 2, P2)
        LocatePtArc(P1, P2, P0, 0.25, P3)
        P1.Y = P2.Y + 1 / 4
        P3.Y = P1.Y + 0.06
        AddArcBP(P1, P3, P2)
        AddLineBP(BottomWristPt, P1)
        FilledCircleMarking(P1)
        AddLineBP(BMidNeck, P2)
        FilledCircleMarking(P2)

        ' FirstPt sits a quarter of the wrist line up from the bottom wrist, e.g. 1.25 on a 5
        ' wrist. SecondPt starts 1/2 below it and PlacketPt 1 above it, but the cases below set
        ' their own points.
        Dim TempLength As Double = 0
        TempLength = LINELENGTH(TopWristPt, BottomWristPt)
        Locate(BottomWristPt, TopWristPt, TempLength / 4, FirstPt)
        Locate(BottomWristPt, TopWristPt, TempLength / 4 - 1 / 2, SecondPt)
        Locate(FirstPt, TopWristPt, 1, PlacketPt)
        Locate(FirstPt, TopWristPt, 1.5, PlacketPt2)
        ' Tailored cuts a 4.5 slit turned by gdRAngle from the wrist. Bias Bound cuts a 3 slit
        ' with legs to points 1/8 either side of FirstPt, plus a center line. Otherwise cuff style
        ' 2 draws the bias-bound shape and every other cuff value draws nothing.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                Dim PlacketLength As Double = 4.5
                Locate(FirstPt, TopWristPt, PlacketLength, PlacketPt)
                LinePt(FirstPt, PlacketPt, PlacketLength, gdRAngle, PlacketPt)
                DrawDartLeg(FirstPt, PlacketPt)
            Case "Bias Bound"
                Locate(FirstPt, TopWristPt, 3, PlacketPt)
                LinePt(FirstPt, PlacketPt, 3, gdRAngle, PlacketPt)
                Locate(FirstPt, BottomWristPt, 0.125, SecondPt)
                DrawDartLeg(PlacketPt, SecondPt)
                FilledEaseCircleMarking(SecondPt)
                Locate(FirstPt, BottomWristPt, -0.125, SecondPt)
                DrawDartLeg(PlacketPt, SecondPt)

                DrawDartLeg(FirstPt, PlacketPt)
            Case Else

                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                            Exit Select
                        Case 2
                            Locate(FirstPt, TopWristPt, 3, PlacketPt)
                            LinePt(FirstPt, PlacketPt, 3, gdRAngle, PlacketPt)
                            Locate(FirstPt, BottomWristPt, 0.125, SecondPt)
                            DrawDartLeg(PlacketPt, SecondPt)
                            FilledEaseCircleMarking(SecondPt)
                            Locate(FirstPt, BottomWristPt, -0.125, SecondPt)
                            DrawDartLeg(PlacketPt, SecondPt)
                            DrawDartLeg(FirstPt, PlacketPt)
                    End Select
                End If

        End Select


        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        LocatePtArc(P0, P2, P1, 1 / 4, P4)
        AddArcBP(P0, P4, P2)
        AddLineBP(BMidNeck, P2)
        FilledCircleMarking(P2)
        ' As on the front, WaistFit 3 makes the side seam vertical below the armpit.
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BSideWaist, P0)
        FilledCircleMarking(P0)

        DrawSheathBackSkirt(BSideWaist, BHip)
        If udtStyle.Casing = True Then DrawBackWaistCasing(BChest)

        dpP0.X = 0
        dpP0.Y = FTopWrist.Y
        dpP1.X = 0
        dpP1.Y = 0
        ' Aligned to the same target points as the front half, using the back neck point and this
        ' half's top wrist.
        AlignPieces(119, gdpBNeckPt, TopWristPt, dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = -8
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)
        ' After alignment the back half moves to layer 120 with the front half, so the sleeve is
        ' one piece when seams are added and it is separated.
        ChangeLayers(119, 120, colUSleeve)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = udtMeas.Cb / 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        ' The sleeve layer is shifted by (1.5 × FHip, 10), e.g. (15, 10) for FHip 10.
        dpP0.X = FHip * 1.5
        dpP0.Y = 10
        SeparatePieces(120, dpP0)

    End Sub
    ''' <summary>
    ''' Measures the front armhole from the shoulder point to FArmDepth as two three-point arcs:
    ''' shoulder to ArmscyeTop through UarmMid, then ArmscyeTop to the armpit through LArmMid. Each
    ''' part goes to gdFArmTop and gdFArmBot, and their sum to gdFArmLength. It overwrites the
    ''' module fields ShoulderPt, UarmMid, ArmscyeTop and LArmMid, and its parameter hides the
    ''' module FArmDepth.
    ''' </summary>
    Friend Sub CalcRaglanSleeveFrontArmhole(ByVal FArmDepth As Point2d)
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y

        UarmMid.X = ShoulderPt.X + 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4
        ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
        ' ArmscyeTop sits halfway between shoulder and armpit height plus FChestLevel, so shoulder
        ' Y 16 and armpit Y 8 give 12.
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot
    End Sub
    ''' <summary>
    ''' Back counterpart of CalcRaglanSleeveFrontArmhole, with the X offsets and chest-width setting
    ''' reversed in sign. It writes gdBArmTop, gdBArmBot and gdBArmLength and overwrites the same
    ''' module fields.
    ''' </summary>
    Friend Sub CalcRaglanSleeveBackArmhole(ByVal BArmDepth As Point2d)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4
        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
    End Sub
End Module
