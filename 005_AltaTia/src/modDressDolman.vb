''' <summary>
''' Drafts the front and back pieces of a dress whose sleeve is cut in one with the bodice. There
''' are four families: a plain dolman, a kimono with a rotated wrist line, shoulder-princess
''' variants that split the body into centre and side panels, and yoked variants that add a yoke
''' above a curved seam. Every routine follows the same path. It gathers lengths and the chest,
''' waist and hip widths from the measurement helpers, places the arm-depth point, computes the
''' empire darts and applies blousing. It then draws the neckline, the neck-to-wrist line, the wrist
''' edge and the underarm seam, followed by the waistline, labels, seam allowances and belt or
''' gusset, and finally shifts layers apart with SeparatePieces. Every back routine reads gdFShLth,
''' which the front routines set, and some also read gdFSideseamLength, FArmDepth or FSideWaist, so
''' the matching front routine has to run first. The front routines report errors through
''' GeneralError, while the back routines let exceptions reach their caller.
''' </summary>
Module modDressDolman


    ''' <summary>
    ''' These module-level fields keep their values between calls and are shared by every routine
    ''' here. A routine that does not reassign one, for example FArmDepth, FSideWaist, HemAllowance
    ''' or the WaistLeftDart, WaistRightDart and WaistDartCenter points, starts from whatever the
    ''' previous routine left in it.
    ''' </summary>
    Dim MidSidePt As Point2d
    Dim BLDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim BArmDepth As Point2d 'Depth of armscye
    Dim FSideseamLength As Double
    Dim SideHem As Point2d 'Point on Side Front Hem
    Dim BSideHem As Point2d 'Point on Side Back Hem
    Dim FExtension As Double
    Dim BExtension As Double
    Dim CfAtNeck As Double
    Dim FMidNeck As Point2d
    Dim FMidChest As Point2d
    Dim FMidArm As Point2d
    Dim FLowerArm As Point2d
    Dim FArmDepth As Point2d
    Dim BMidNeck As Point2d
    Dim BMidChest As Point2d
    Dim BMidArm As Point2d
    Dim BLowerArm As Point2d
    Dim SideTopLength As Double
    Dim SideBottomLength As Double
    Dim dFAngle As Double
    Dim dBAngle As Double
    Dim BWaistDart As Double 'Back waist dart amount
    Dim ArmShelf As Double 'For Shelf style neckline
    Dim FWaistLen As Double
    Dim BustAdj As Double
    Dim DartPt As Point2d
    Dim SideDartAngle As Double
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim TopLength As Double
    Dim BottomLength As Double
    Dim BSideLength As Double
    Dim BSideWaist As Point2d
    Dim BXDiff As Double
    Dim BYDiff As Double
    Dim dTestAngle As Double
    Dim dTestAngle1 As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartPt As Point2d
    Dim WaistDartAngle As Double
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
    Dim BWDart As Double
    Dim BChest As Double
    Dim MidChest As Point2d
    Dim ShldNeck As Point2d
    Dim BShldArm As Point2d
    Dim DartAngle As Double
    Dim FNeckSeam As Point2d
    Dim BNeckSeam As Point2d
    Dim FNeckSeam2 As Point2d
    Dim BNeckSeam2 As Point2d
    Dim ArcLen1 As Double
    Dim ArcLen2 As Double
    Dim ArcLen As Double
    Dim HemAllowance As Double
    Dim FrontFinLength As Double, BackFinLength As Double, SideFrontFinLength As Double, SideBackFinLength As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim dAngle As Double
    Dim dpFirst As Point2d
    Dim dpSecond As Point2d
    Dim MidUnderarm As Point2d 'for 2 piece kimono style
    Dim MidShlth As Point2d
    ''' <summary>
    ''' FChest and BChest hold quarter-chest widths, and FWaist, BWaist, FHip and BHip are filled in
    ''' through the GetWaist and GetHip helpers. Depth is recomputed in every routine as 0.44 of the
    ''' Cb measurement.
    ''' </summary>
    Dim FChest As Double, Cwd As Double, FWDart As Double, FSw As Double, Depth As Double, FHip As Double, Chest As Double, Cb As Double, Fb As Double, Bsw As Double, FWaist As Double, BWaist As Double
    Dim FSideWaist As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P4 As Point2d
    Dim Int1 As Point2d
    Dim LegLength As Double
    Dim FUDartPoint As Point2d
    Dim FWDart2 As Double
    Dim BShHt As Double
    Dim BWDart2 As Double

    ''' <summary>
    ''' Draws the one-piece dolman front on layer 100, with an optional detachable sleeve on layer
    ''' 126. It sets gdFShLth, which every back routine in this module reuses to size its shoulder
    ''' and sleeve, and it also records gdFinWrist and gdFArmLength.
    ''' </summary>
    Friend Sub DressDolmanFront()

        Try
            '******************************************************************************************************************
            'Front Dress
            '*******************************************************************************************************************

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Both finished lengths are filled in together here, and after the empire darts are
            ' computed they are replaced by GetEmpireFinLength. Code placed between these two
            ' calls therefore sees the plain dress lengths, not the empire ones.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            ' The front quarter width is the chest circumference plus ease, divided by four. A 36
            ' chest with 4 ease gives 10. GetChest then receives it together with BChest.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            modDartCalculations.GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Depth is 0.44 of the Cb measurement, so Cb 16 gives 7.04. The armhole height and the
            ' label positions below are measured from it.
            Depth = udtMeas.Cb * 0.44

            ' The front arm-depth point sits one quarter-chest width from centre front at X 0.
            ' With FChest 10 it lands at X -10.
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ' The arm-depth height is Depth less 2 less the arm drop. Depth 7.04 with Armdrop 1
            ' puts it at Y 4.04.
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            ' The hem allowance follows the general seam allowance and is passed to the neckline
            ' routine, which uses it together with the finished length.
            HemAllowance = udtSetting.SeamAll

            ' The darts are computed before blousing is subtracted from FSideWaist, so the dart
            ' calculation works on the full-length side waist.
            CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist) 'replaces CalcFarmFrontDarts 
            modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Y grows toward the hem here, because the grainlines run down to FinLength + 2.
            ' Subtracting Blousing therefore raises the side-waist point: a side waist at Y 15
            ' with blousing 1 moves to Y 14.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            ' The next lines copy gdpFNeckPt and gdpFShldPt, so the neckline has to be drawn
            ' first. Otherwise NeckPt and ShoulderPt would hold values left by an earlier run.
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The front shoulder length is stored globally because all the back routines reuse it
            ' instead of measuring their own shoulders, which keeps the front and back sleeves the
            ' same length.
            gdFShLth = LineLength(NeckPt, ShoulderPt)

            ' The top wrist point lies on the neck-to-shoulder direction, SleeveLength + 6 +
            ' shoulder length out from the neck. With a sleeve of 20 and a shoulder of 5 it sits
            ' 31 from NeckPt, so the shoulder line runs straight on into the sleeve top.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' BottomWristPt is first set half the hem circumference back from TopWristPt toward
            ' the neck. LinePt then turns it by -gdRAngle at the same distance, so a hem
            ' circumference of 12 produces a wrist edge 6 long.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            ' The shoulder mark is placed again at the front shoulder length, this time along the
            ' neck-to-wrist line, so the filled rectangle notch sits exactly on the drawn shoulder
            ' line.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            ' The underarm seam joins the arm depth, the raised side waist and the wrist. It also
            ' returns MidSidePt, which the detachable-sleeve call below needs as its lower split
            ' point.
            DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 100, colUFront)
            ' Waist darts are drawn only when the style asks for at least one front torso dart.
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            ' With a detachable sleeve, ConvertibleDolmanSleeveFront splits the sleeve from the
            ' bodice using the shoulder mark and MidSidePt. Otherwise the shoulder line runs
            ' unbroken to the wrist and the wrist edge closes it.
            If udtStyle.SleeveDetachable = True Then 'Detachable dolman sleeve style
                ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderPt, MidSidePt, FArmDepth)
            Else
                DrawFrontShoulderLine(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            gdFShLth = LineLength(NeckPt, ShoulderPt)
            ' gdFinWrist stores the full wrist circumference, which is twice the drawn half-width:
            ' a 6-long wrist line gives 12.
            gdFinWrist = LineLength(TopWristPt, BottomWristPt) * 2

            ' The arm length is measured in a straight line from the shoulder mark to the
            ' arm-depth point, not along the drawn seam.
            gdFArmLength = LineLength(ShoulderPt, FArmDepth)
            EmpireFrontWaistline()

            ' The label is anchored 2 to the right of the neckline's shoulder X and 2 below Depth.
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Seam allowances are added only when SeamAll is positive, and only after every
            ' outline of layer 100 has been drawn.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            ' A belt is added for ULength 2 or whenever the front is marked as belted.
            If udtStyle.ULength = 2 Or udtStyle.BeltedFront = True Then BeltFront()
            ' A gusset is drawn only for kimono style 2, whose underarm seams meet at a corner.
            If udtStyle.KimonoStyle = 2 Then DrawGusset()

            'separate pieces
            If udtStyle.SleeveDetachable Then
                ' The detachable sleeve on layer 126 is shifted 5 to the left with no vertical
                ' move.
                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(126, dpP0) 'this is dressdolmansleevefront sub 126 layer
            End If

        Catch ex As Exception
            ' The reflected method name lets GeneralError name this routine without a hard-coded
            ' string.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the dolman back on layer 104, mirroring DressDolmanFront, with an optional detachable
    ''' sleeve on layer 127. It has no Try block, so failures surface in the caller. It sizes its
    ''' shoulder and sleeve from gdFShLth, so the front routine has to run before it.
    ''' </summary>
    Friend Sub DressDolmanBack()

        '*******************************************************************************************************************
        'Back Dress Shape
        '******************************************************************************************************************
        GetDressWaistLength(FrontFinLength, BackFinLength)
        ' The back quarter width uses the same formula as the front but skips GetChest, so a 36
        ' chest with 4 ease gives 10 here.
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        ' The back arm depth is measured from X = -gdBodyWidth, which is where the yoke routines
        ' put the centre back. With gdBodyWidth 25 and BChest 10 it sits at X -15.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        HemAllowance = udtSetting.SeamAll

        ' As on the front, the darts are computed before blousing shortens BSideWaist.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        ' The layer and colour are set again after the neckline call, so the direct drawing calls
        ' that follow land on the back layer.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The waist dart points are raised by the same Blousing as the side waist, so the darts
        ' and the side seam end on one waistline.
        WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
        WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
        WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

        ' The front shoulder length gdFShLth is used here, so the back wrist lies as far from its
        ' neck point as the front wrist does. Sleeve 20 with gdFShLth 5 gives 31.
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' The final shoulder mark is placed at the front shoulder length along the neck-to-wrist
        ' line, so the front and back notches match when sewn.
        Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)
        ' The back wrist edge is built from TopWristPt toward the shoulder mark and turned by
        ' +gdRAngle, the opposite sign to the front, which mirrors the front wrist.
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        ' MidSidePt returned here feeds ConvertibleDolmanSleeveBack as the lower split point.
        DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 104, colUBack)

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()
        ' A cuff placket is drawn only when SleeveCuff is positive. It goes on sleeve layer 127
        ' when the sleeve is detachable and on back layer 104 otherwise.
        If udtStyle.SleeveDetachable Then 'Shoulderline
            ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
            If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, 127, colSleeveShortBack)
        Else
            DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
            AddLineBP(TopWristPt, BottomWristPt)
            If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack)
        End If
        ' The back arm length is measured straight from the shoulder mark to the back arm depth.
        gdBArmLength = LineLength(ShoulderPt, BArmDepth)

        'waistline
        EmpireBackWaistline()

        'Text
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' Seam allowance is added only for a positive SeamAll. A belt follows when ULength is 2 or
        ' the back is belted.
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack = True Then BeltBack()
        If udtStyle.SleeveDetachable Then
            ' The pieces are moved left by twice the sleeve length plus an allowance. For sleeve
            ' 20, the detachable sleeve moves -60 and the back -65. Without a detachable sleeve
            ' the back moves -52.
            dpP0.X = -((udtSetting.SleeveLength + 10) * 2)
            dpP0.Y = 0
            SeparatePieces(127, dpP0) 'this is the sleeve layer
            dpP0.X = -((udtSetting.SleeveLength + 10) * 2 + 5)
            dpP0.Y = 0
            SeparatePieces(104, dpP0) 'this is the back layer
        Else
            dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
            dpP0.Y = 0
            SeparatePieces(104, dpP0) 'this is the back layer
        End If
        ' gdBackXOffset keeps the offset the back layer actually received, so later placement can
        ' follow it.
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Splits the dolman front into a centre front on layer 100 and a side front on layer 102 along
    ''' a seam from a shoulder point down to FUDartPoint. It records gdFSideseamLength, which the
    ''' princess back routines use to match their side seam length.
    ''' </summary>
    Friend Sub DressDolmanShoulderPrincessFront()

        Try
            '******************************************************************************************************************
            'Shoulder Princess Front Pieces
            '*******************************************************************************************************************
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            modDartCalculations.GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            HemAllowance = udtSetting.SeamAll

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' The empire dart ends come back through gdpEmpireFRDart and gdpEmpireFLDart. They are
            ' copied into the module's waist dart points for EmpirePrincessFrontWaistline.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y


            gdFShLth = LineLength(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            ' The seam meets the shoulder at half the shoulder length plus ShoulderDartPos,
            ' measured from the neck. A shoulder of 5 with a position of 0.5 puts it 3 from
            ' NeckPt.
            LegLength = LineLength(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' ShoulderLeft is a copy of ShoulderRight, so both panels start their seam from the
            ' same shoulder point.
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y
            ' This seam line goes on the centre-front layer. After the switch to layer 102 the
            ' same seam is drawn again, so each panel carries its own copy of the edge.
            AddLineBP(ShoulderRight, FUDartPoint)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderLeft, FUDartPoint)
            ' The side front's shoulder runs from the seam point to the notched shoulder point.
            AddLineBP(ShoulderLeft, ShoulderPt)

            FilledRectangleMarking(ShoulderPt)
            ' The underarm seam belongs to the side front, so it is drawn on layer 102.
            DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 102, colUSFront)

            ' Layer 102 is set again here so that later drawing lands on the side front, whatever
            ' layer the helper above left active.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            If udtStyle.SleeveDetachable Then 'Detachable Dolman sleeve 
                ' The detachable sleeve is split at ShoulderRight, the seam point, rather than at
                ' the shoulder mark used by the one-piece front.
                ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderRight, MidSidePt, FArmDepth)
            Else
                DrawFrontShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)

                AddLineBP(TopWristPt, BottomWristPt)
            End If

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The grainline runs 3 to the right of the arm-depth X, from arm-depth height to 2
            ' past the finished front length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)

            'Sideseam Lengths
            gdFShLth = LineLength(NeckPt, ShoulderPt)
            gdFinWrist = LineLength(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LineLength(ShoulderPt, FArmDepth)
            ' The side seam length is taken after blousing raised FSideWaist. The princess back
            ' routines move their arm depth so their side seam has this same length.
            gdFSideseamLength = LineLength(FArmDepth, FSideWaist)

            EmpirePrincessFrontWaistline()

            'Notches & Text
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' The side-front label sits 2 right of and 2 below the arm-depth point.
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If udtStyle.ULength = 2 Or udtStyle.BeltedFront = True Then BeltFront()

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            'separate pieces
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

            If udtStyle.SleeveDetachable Then
                dpP0.X = -10
                dpP0.Y = 0
                SeparatePieces(126, dpP0) 'this is the front sleeve layer

            End If
            ' The gusset is drawn here after the pieces have been separated, unlike
            ' DressDolmanFront, which draws it before separating.
            If udtStyle.KimonoStyle = 2 Then DrawGusset()

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Splits the dolman back into a back on layer 104 and a side back on layer 105 along a curved
    ''' seam from BUDartPoint to the shoulder. It reads gdFShLth and gdFSideseamLength, so a
    ''' princess front routine has to run before it.
    ''' </summary>
    Friend Sub DressDolmanShoulderPrincessBack()

        '*******************************************************************************************************************
        'Back Princess Pieces
        '******************************************************************************************************************
        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        ' Darts are computed from the unadjusted arm depth. Blousing then raises the side waist
        ' before the side seam is matched.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        ' BArmDepth is moved along the line from the raised side waist so that the back side seam
        ' is exactly gdFSideseamLength long. A front seam of 8.5 produces a back seam of 8.5.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
        WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
        WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' The seam point uses the same rule as the front, half the shoulder length plus
        ' ShoulderDartPos, so the front and back panel seams meet at matching points.
        LegLength = LineLength(NeckPt, ShoulderPt)
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        Locate(NeckPt, ShoulderPt, LegLength, ShoulderLeft)

        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        ' The panel seam is an arc from BUDartPoint through a point 0.25 below it to
        ' ShoulderRight. This first arc lands on layer 104, and the identical one further down
        ' lands on layer 105, so both panels share the curve.
        AddArcBP(BUDartPoint, dpP0, ShoulderRight)
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' The side back's shoulder mark sits half the front shoulder length beyond the seam point
        ' toward the wrist: with gdFShLth 5 it is 2.5 past ShoulderRight.
        Locate(ShoulderRight, TopWristPt, gdFShLth / 2, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)
        ' The back wrist edge starts at TopWristPt and is turned by +gdRAngle, mirroring the
        ' front.
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        AddArcBP(BUDartPoint, dpP0, ShoulderRight)

        ' The grainline runs 4 left of the global gdpBArmDepth X, from 2 below that point to 2
        ' past the finished back length.
        dpP0.X = gdpBArmDepth.X - 4
        dpP0.Y = gdpBArmDepth.Y + 2
        dpP1.X = gdpBArmDepth.X - 4
        dpP1.Y = BackFinLength + 2
        DrawGrainline(dpP0, dpP1)

        ' The underarm seam belongs to the side back, layer 105.
        DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 105, colUSBack)
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' A cuff placket is added for a positive SleeveCuff, on sleeve layer 127 when detachable
        ' and on side back layer 105 otherwise.
        If udtStyle.SleeveDetachable Then 'This is the new portion
            ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
            gActiveCAD.SetLayer(-1, 105)
            gActiveCAD.SetColor(-1, colUSBack)
            If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, 127, colSleeveShortBack)
        Else
            DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
            gActiveCAD.SetLayer(-1, 105)
            gActiveCAD.SetColor(-1, colUSBack)
            AddLineBP(TopWristPt, BottomWristPt)
            If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, 105, colUSBack)
        End If
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        EmpirePrincessBackWaistline()

        'Notches & Text
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' The side-back label sits 1 right of the back dart point.
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = Depth + 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack = True Then BeltBack()

        ' With sleeve 20, a detachable sleeve moves -62, the side back -69 and the back -78.
        ' Without one, the side back moves -64 and the back -73. Each step adds a further 7 and 9
        ' to the left.
        If udtStyle.SleeveDetachable Then 'separate pieces
            dpP0.X = -(10 + (udtSetting.SleeveLength + 6) * 2)
            dpP0.Y = 0
            SeparatePieces(127, dpP0) 'this is the back Dolman Sleeve layer
        Else
            dpP0.X = -(5 + (udtSetting.SleeveLength + 6) * 2)
        End If
        dpP0.X = dpP0.X - 7
        dpP0.Y = 0
        SeparatePieces(105, dpP0) 'this is the back side layer
        ' gdSideBackXOffset and, below, gdBackXOffset record the shifts actually given to layers
        ' 105 and 104.
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 9
        dpP0.Y = 0
        SeparatePieces(104, dpP0) 'this is the back layer

        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Draws a one-piece kimono front on layer 100. The sleeve line is swung 4 degrees away from
    ''' the shoulder direction, and the underarm is shaped by KimonoStyle. It sets gdFShLth and
    ''' gdFinWrist for use by the back.
    ''' </summary>
    Friend Sub DressKimonoFront()

        Try
            '******************************************************************************************************************
            'Front Dress
            '*******************************************************************************************************************

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            modDartCalculations.GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest

            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            HemAllowance = udtSetting.SeamAll

            modDartCalculations.CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist) 'replaces CalcFarmFrontDarts 
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Blousing is applied after both the dart calculation and GetEmpireFinLength, so
            ' neither sees the raised side waist.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LineLength(NeckPt, ShoulderPt)

            'Create new point for first part of sleeve then convert it
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' DEG2RAD turns 4 degrees into the radian value LinePt takes. The negative angle
            ' swings TopWristPt around NeckPt at the same 31 distance for sleeve 20 and shoulder
            ' 5. The back routine uses +3 degrees.
            dAngle = DEG2RAD(4)

            LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)

            'Create second point for second part of sleeve
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            'Shoulderline
            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LineLength(TopWristPt, BottomWristPt) * 2

            ' KimonoStyle 1 gives a curved underarm and 2 a cornered one with gusset markings. Any
            ' other value draws no underarm seam here.
            Select Case udtStyle.KimonoStyle
                Case 1  'Flat Curve
                    ' For the curve, both arc ends sit half the side-seam length from the
                    ' arm-depth corner. Example: corner (0,0), P0 (0,4), P1 (4,0). The midpoint is
                    ' (2,2), and moving it halfway to the corner gives P2 (1,1). The arc P0, P2,
                    ' P1 rounds off the armpit without reaching the corner.
                    LegLength = LineLength(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    ' Straight lines from the wrist to P1 and from the side waist to P0 complete
                    ' the underarm seam around the arc.
                    AddLineBP(BottomWristPt, P1)
                    If udtStyle.WaistFit = 3 Then
                        gdpFSideWaist.X = P0.X
                        gdpFSideWaist.X = FSideWaist.X
                    End If
                    AddLineBP(FSideWaist, P0)

                    ' Filled circles mark both ends of the curve so front and back can be matched
                    ' there.
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)

                Case 2
                    ' With style 2 the seam turns at the arm-depth corner. A rectangle mark one
                    ' seam allowance up the sleeve leg and a diamond mark one seam allowance down
                    ' the side leg tell the two legs apart.
                    AddLineBP(BottomWristPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        gdpFSideWaist.X = FArmDepth.X
                        gdpFSideWaist.X = FSideWaist.X
                    End If
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)

                    ' The marking point lies on the corner's bisector, 3 beyond the corner.
                    ' Example: legs at a right angle give P0 (0,3) and P1 (3,0), so P2 is
                    ' (1.5,1.5), 2.12 from the corner. Moving 2.12 + 3 toward the corner ends at
                    ' (-2.12,-2.12).
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    ' The marking runs from the corner out to that bisector point and ends in a
                    ' circle, which matches the gusset drawn at the end.
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)

            End Select

            ' The waistline is drawn after the side seam so it can meet the final side waist.
            EmpireFrontWaistline()

            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Seams, belt and gusset follow the same conditions as in DressDolmanFront. This
            ' routine separates no pieces.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtStyle.ULength = 2 Or udtStyle.BeltedFront = True Then BeltFront()
            If udtStyle.KimonoStyle = 2 Then DrawGusset()

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the one-piece kimono back on layer 104, mirroring DressKimonoFront with a +3 degree
    ''' swing, and adds the sleeve-opening markings on the wrist edge. It uses gdFShLth from the
    ''' front routine and has no Try block.
    ''' </summary>
    Friend Sub DressKimonoBack()

        ' These locals include an ArcLen that hides the module field of the same name, so reusing
        ' ArcLen below for slit lengths does not change the shared value.
        Dim OpenPt1 As Point2d
        Dim OpenPt2 As Point2d
        Dim OpenPt3 As Point2d
        Dim OpenPt4 As Point2d
        Dim ArcLen As Double


        '******************************************************************************************************************
        'Back Dress Shape
        '******************************************************************************************************************
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        HemAllowance = udtSetting.SeamAll

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y


        'Create new point for first part of sleeve then convert it
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' The back swings its wrist point 3 degrees the other way from the front's 4, about NeckPt
        ' and at the same distance.
        dAngle = DEG2RAD(3)
        LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        'Shoulderline
        AddLineBP(NeckPt, TopWristPt)
        ' The shoulder notch is placed at the front shoulder length along the swung neck-to-wrist
        ' line, replacing the earlier estimate on the plain shoulder direction.
        Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)
        ' The wrist edge runs from TopWristPt back toward the shoulder mark and is turned by
        ' +gdRAngle, the mirror of the front's -gdRAngle.
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)

        Select Case udtStyle.KimonoStyle
            Case 1 'Flat Curve
                ' This is the same curve construction as the front, using the back corner and side
                ' waist. The 4-from-corner ends and the halfway control point give the matching
                ' back curve.
                LegLength = LineLength(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                LocateMid(P0, P1, P2)
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)
                AddArcBP(P0, P2, P1)
                AddLineBP(BottomWristPt, P1)
                If udtStyle.WaistFit = 3 Then
                    gdpBSideWaist.X = P0.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                AddLineBP(BSideWaist, P0)

                FilledCircleMarking(P0)
                FilledCircleMarking(P1)

            Case 2
                ' The corner style mirrors the front, with a rectangle on the sleeve leg and a
                ' diamond on the side leg, each one seam allowance from BArmDepth.
                AddLineBP(BottomWristPt, BArmDepth)
                Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                RectangleMarking(dpP0)
                If udtStyle.WaistFit = 3 Then
                    gdpBSideWaist.X = BArmDepth.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                AddLineBP(BSideWaist, BArmDepth)
                Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                DrawDiamondMarking(dpP0)

                ' The gusset marking again ends 3 beyond BArmDepth on the bisector of the two
                ' 3-long leg points.
                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, P1)
                LocateMid(P0, P1, P2)
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength + 3, P0)
                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)

        End Select

        'minimum easing of 1/4" for kimono/dolman sleeve

        'Sleeve Opening
        ArcLen = LineLength(TopWristPt, BottomWristPt)
        ' The opening points are measured along the wrist edge from its lower end. For a wrist 6
        ' long: OpenPt1 at 1.5, OpenPt3 at 1.0, OpenPt2 at 2.5 and OpenPt4 at 3.0.
        Locate(BottomWristPt, TopWristPt, ArcLen / 4, OpenPt1)
        Locate(BottomWristPt, TopWristPt, ArcLen / 4 - 0.5, OpenPt3)

        Locate(OpenPt1, TopWristPt, 1, OpenPt2)
        Locate(OpenPt1, TopWristPt, 3 / 2, OpenPt4)
        'Tailored Opening
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                ' A tailored slit starts at OpenPt1 and is turned by gdRAngle off the wrist line.
                ' It is 6.5 long when giProgramFlag is 3 and 4.5 otherwise.
                If giProgramFlag = 3 Then
                    ArcLen = 6.5
                Else
                    ArcLen = 4.5
                End If
                Locate(OpenPt1, TopWristPt, ArcLen, OpenPt2)
                LinePt(OpenPt1, OpenPt2, ArcLen, gdRAngle, OpenPt2)
                DrawDartLeg(OpenPt1, OpenPt2)

                'Bias Bound Opening
            Case "Bias Bound"
                ' A bias-bound opening is a 3-long slit with two legs running to points 0.125
                ' either side of OpenPt1, a wedge 0.25 wide at the wrist, plus a centre line. One
                ' side gets a filled ease circle.
                Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                FilledEaseCircleMarking(OpenPt3)
                Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                DrawDartLeg(OpenPt1, OpenPt2)

            Case Else 'Adds cuffs
                ' Cuff markings appear only for a positive SleeveCuff. The listed gathered codes
                ' add nothing, code 2 repeats the bias-bound wedge, and every other code gets ease
                ' markings at OpenPt1 through OpenPt4.
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'Gathered
                            'Do Nothing
                        Case 2 'Tailored Placket
                            Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                            LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                            Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            FilledEaseCircleMarking(OpenPt3)
                            Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            DrawDartLeg(OpenPt1, OpenPt2)

                        Case Else

                            FilledEaseCircleMarking(OpenPt1)
                            EaseCircleMarking(OpenPt2)
                            EaseRectangleMarking(OpenPt3)
                            EaseRectangleMarking(OpenPt4)
                    End Select
                End If
        End Select

        ' The back waistline is drawn only after the side seam and wrist markings are in place.
        EmpireBackWaistline()

        'Text
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        If udtStyle.ULength = 2 Or udtStyle.BeltedBack = True Then BeltBack()

        ' The back layer moves twice the sleeve length plus 12 to the left, which is -52 for
        ' sleeve 20, and gdBackXOffset keeps that figure.
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        SeparatePieces(104, dpP0) 'this is the back layer
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Splits the kimono front into a centre front on layer 100 and a side front on layer 102,
    ''' combining the 4 degree sleeve swing with the shoulder-princess seam. It sets gdFShLth and
    ''' gdFSideseamLength for the kimono princess back.
    ''' </summary>
    Friend Sub DressKimonoShoulderPrincessFront()

        Try
            '******************************************************************************************************************
            'Shoulder Princess Front Pieces
            '*******************************************************************************************************************
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)


            GetDressWaistLength(FrontFinLength, BackFinLength)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            modDartCalculations.GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            HemAllowance = udtSetting.SeamAll

            ' The dart ends returned through the global empire points are copied into the module's
            ' waist dart fields before the neckline is drawn.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LineLength(NeckPt, ShoulderPt)

            'Create new point for first part of sleeve then convert it
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            dAngle = DEG2RAD(4)

            LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)

            'Create second point for second part of sleeve
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            LegLength = LineLength(NeckPt, ShoulderPt)
            ' The seam point sits half the shoulder length plus ShoulderDartPos from the neck, for
            ' example 3 for a shoulder of 5 and a position of 0.5. Left and right share it.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos

            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y

            'cut off waist by blousing amount
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            'draw to shoulder right because it's outside of panel
            AddLineBP(NeckPt, ShoulderRight)

            'Draw front shoulder and dart leg line
            AddLineBP(ShoulderRight, FUDartPoint)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            'From shoulder dart to under arm
            'Draw from dartpoint to waist
            'Add shoulder to centerline            
            AddLineBP(ShoulderLeft, FUDartPoint)

            ' On the side front the shoulder runs from the seam point to the shoulder mark and on
            ' to the wrist as two segments, with the notch at the joint.
            AddLineBP(ShoulderLeft, ShoulderPt)
            AddLineBP(ShoulderPt, TopWristPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)
            ' The full wrist circumference is twice the drawn wrist edge.
            gdFinWrist = LineLength(TopWristPt, BottomWristPt) * 2

            Select Case udtStyle.KimonoStyle
                Case 1  'Flat Curve
                    LegLength = LineLength(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    ' For WaistFit 3 the side waist takes the arm depth's X, so the side seam
                    ' drops vertically from the armpit.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, P0)

                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)

                Case 2
                    AddLineBP(BottomWristPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    ' The same vertical side seam applies to the cornered style when WaistFit is
                    ' 3.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)

                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)

            End Select

            ' The grainline sits 3 right of the arm-depth X and runs to 2 past the finished front
            ' length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)

            'Sideseam Lengths
            gdFSideseamLength = LineLength(FArmDepth, FSideWaist)

            EmpirePrincessFrontWaistline()

            'Notches & Text
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' Allowances are added to both panel layers only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            If udtStyle.ULength = 2 Or udtStyle.BeltedFront = True Then BeltFront()

            'separate pieces
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

            If udtStyle.KimonoStyle = 2 Then DrawGusset()

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Splits the kimono back into a back on layer 104 and a side back on layer 105, using a curved
    ''' seam from BUDartPoint to MidShlth on the shoulder. It relies on gdFShLth and
    ''' gdFSideseamLength from the kimono princess front.
    ''' </summary>
    Friend Sub DressKimonoShoulderPrincessBack()

        '*******************************************************************************************************************
        'Back Princess Pieces
        '******************************************************************************************************************
        Dim OpenPt1 As Point2d
        Dim OpenPt2 As Point2d
        Dim OpenPt3 As Point2d
        Dim OpenPt4 As Point2d
        Dim ArcLen As Double

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        HemAllowance = udtSetting.SeamAll

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        ' The back arm depth is moved so the side seam from the raised side waist equals the
        ' front's gdFSideseamLength.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y


        ' The back waist dart points are raised by Blousing so they end on the same waistline as
        ' the side seam.
        WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
        WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
        WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing


        'Create new point for first part of sleeve then convert it
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        dAngle = DEG2RAD(3)
        LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        LegLength = LineLength(NeckPt, ShoulderPt)
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        ' MidShlth is the seam's shoulder point, half the shoulder length plus ShoulderDartPos
        ' from the neck. The neck-to-MidShlth segment and the first arc belong to the back layer.
        Locate(NeckPt, ShoulderPt, LegLength, MidShlth)
        AddLineBP(NeckPt, MidShlth)

        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        ' The panel seam arcs from BUDartPoint through a point 0.25 below it up to MidShlth. It is
        ' drawn again on layer 105 near the end of the routine so the side back shares it.
        AddArcBP(BUDartPoint, dpP0, MidShlth)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        'Shoulderline
        AddLineBP(MidShlth, TopWristPt)
        ' The shoulder notch sits half the front shoulder length beyond MidShlth along that line,
        ' 2.5 for gdFShLth 5.
        Locate(MidShlth, TopWristPt, gdFShLth / 2, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)

        Select Case udtStyle.KimonoStyle
            Case 1 'Flat Curve
                ' The curved underarm follows the same half-side-seam construction as the other
                ' kimono routines, now on the side back layer.
                LegLength = LineLength(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                LocateMid(P0, P1, P2)
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)
                AddArcBP(P0, P2, P1)
                AddLineBP(BottomWristPt, P1)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, P0)

                FilledCircleMarking(P0)
                FilledCircleMarking(P1)

            ' The cornered underarm and its gusset markings mirror the front, measured from
            ' BArmDepth.
            Case 2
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
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength + 3, P0)
                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)

        End Select

        'Sleeve Opening
        ArcLen = LineLength(TopWristPt, BottomWristPt)
        ' The opening points are measured from the lower wrist end: a 6-long edge puts OpenPt3 at
        ' 1.0, OpenPt1 at 1.5, OpenPt2 at 2.5 and OpenPt4 at 3.0.
        Locate(BottomWristPt, TopWristPt, ArcLen / 4, OpenPt1)
        Locate(BottomWristPt, TopWristPt, ArcLen / 4 - 0.5, OpenPt3)

        Locate(OpenPt1, TopWristPt, 1, OpenPt2)
        Locate(OpenPt1, TopWristPt, 3 / 2, OpenPt4)
        'Tailored Opening
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                ' The tailored slit is 6.5 long when giProgramFlag is 3 and 4.5 otherwise, turned
                ' by gdRAngle off the wrist line at OpenPt1.
                If giProgramFlag = 3 Then
                    ArcLen = 6.5
                Else
                    ArcLen = 4.5
                End If
                Locate(OpenPt1, TopWristPt, ArcLen, OpenPt2)
                LinePt(OpenPt1, OpenPt2, ArcLen, gdRAngle, OpenPt2)
                DrawDartLeg(OpenPt1, OpenPt2)

                'Bias Bound Opening
            Case "Bias Bound"
                Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                FilledEaseCircleMarking(OpenPt3)
                Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                DrawDartLeg(OpenPt1, OpenPt2)

            Case Else 'Adds cuffs
                ' Cuff handling matches DressKimonoBack. Gathered codes add nothing, code 2 draws
                ' the 0.25-wide wedge, and the rest get four ease markings.
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'Gathered
                            'Do Nothing
                        Case 2 'Tailored Placket
                            Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                            LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                            Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            FilledEaseCircleMarking(OpenPt3)
                            Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            DrawDartLeg(OpenPt1, OpenPt2)

                        Case Else
                            FilledEaseCircleMarking(OpenPt1)
                            EaseCircleMarking(OpenPt2)
                            EaseRectangleMarking(OpenPt3)
                            EaseRectangleMarking(OpenPt4)
                    End Select
                End If
        End Select

        ' The second copy of the panel arc is drawn here, while layer 105 is active, giving the
        ' side back its seam edge.
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        AddArcBP(BUDartPoint, dpP0, MidShlth)

        ' The grainline sits 4 left of the relocated back arm depth and runs to 2 past the
        ' finished back length.
        dpP0.X = BArmDepth.X - 4
        dpP0.Y = BArmDepth.Y + 2
        dpP1.X = BArmDepth.X - 4
        dpP1.Y = BackFinLength + 2
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()

        'Notches & Text
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = Depth + 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack = True Then BeltBack()

        'separate pieces
        dpP0.X = -(3 + (udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        SeparatePieces(104, dpP0) 'this is the back layer
        gdBackXOffset = dpP0.X
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        SeparatePieces(105, dpP0) 'this is the side back layer
        gdSideBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Draws a yoked dolman front, with the yoke on layer 131 above a seam that curves into the
    ''' underarm and the body on layer 100. The yoke height follows YokeStyle and the underarm
    ''' follows KimonoStyle. It sets gdFShLth and gdFinWrist, and its FArmDepth and FSideWaist are
    ''' read later by the yoked back routines.
    ''' </summary>
    Friend Sub DressYokedDolmanFront()

        Dim UnderarmPt As Point2d
        Dim YokePt As Point2d

        Try

            '******************************************************************************************************************
            'Front Dress 
            '******************************************************************************************************************

            GetExtensions(FExtension, BExtension)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            modDartCalculations.GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            ' This routine draws no neckline before reading the global neck and shoulder points.
            ' ShoulderPt takes the neck's Y, so the neck-to-wrist line runs level.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFNeckPt.Y

            gdFShLth = LineLength(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            'Two 1 1/2" Yoke Marking
            LegLength = LineLength(FArmDepth, FSideWaist)
            Locate(FArmDepth, BottomWristPt, LegLength / 2, UnderarmPt)

            ' The yoke meets centre front at X 0. Styles 1 and 4 put it 1.5 below UnderarmPt, and
            ' styles 2 and 3 raise it by FYokeDepth. UnderarmPt at Y 6 with a yoke depth of 2
            ' gives Y 5.5.
            YokePt.X = 0
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    YokePt.Y = UnderarmPt.Y + 1.5
                Case 2, 3
                    YokePt.Y = UnderarmPt.Y + 1.5 - udtSetting.FYokeDepth
            End Select

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            ' The yoke outline goes on layer 131 first. The seam is drawn again on layer 100
            ' below, so both pieces carry it.
            DrawYokeFrontNeckline(YokePt.Y)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)
            ' The full wrist circumference is twice the drawn wrist edge.
            gdFinWrist = LineLength(TopWristPt, BottomWristPt) * 2
            AddLineBP(BottomWristPt, UnderarmPt)
            FilledCircleMarking(UnderarmPt)

            ' The yoke seam starts below the shoulder notch, 1.5 under UnderarmPt's height, and
            ' arcs up to UnderarmPt through a point 0.25 off in X.
            dpP0.X = ShoulderPt.X
            dpP0.Y = UnderarmPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, UnderarmPt)
            ' Styles 1, 3 and 4 finish the seam with a straight line to YokePt. The shelf style 2
            ' arcs there instead through a point 0.25 the other way.
            Select Case udtStyle.YokeStyle
                Case 1, 3, 4
                    AddLineBP(dpP0, YokePt)
                Case 2 'Shelf
                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y
                    AddArcBP(dpP0, dpP1, YokePt)
            End Select

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' Body layer 100 gets the alternate centre front with its extension and hem allowance.
            ' The yoke seam is then drawn again on this layer.
            DrawAlternateCenterFront(YokePt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            dpP0.X = ShoulderPt.X
            dpP0.Y = UnderarmPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, UnderarmPt)
            Select Case udtStyle.YokeStyle
                Case 1, 3, 4
                    AddLineBP(dpP0, YokePt)
                    ' Style 4 also gets a circle marking 0.5 left of the yoke's centre-front
                    ' point.
                    If udtStyle.YokeStyle = 4 Then
                        dpP0.X = YokePt.X - 0.5
                        dpP0.Y = YokePt.Y
                        CircleMarking(dpP0)
                    End If
                Case 2 'Shelf
                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y
                    AddArcBP(dpP0, dpP1, YokePt)
            End Select

            Select Case udtStyle.KimonoStyle
                Case 1  'Flat Curve
                    LegLength = LineLength(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    ' The curve runs from P0 to UnderarmPt rather than to a point on the sleeve
                    ' leg, because the part above UnderarmPt belongs to the yoke piece.
                    LocateMid(P0, UnderarmPt, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, UnderarmPt)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, P0)

                    FilledCircleMarking(P0)
                    FilledCircleMarking(UnderarmPt)

                Case 2
                    ' The cornered style runs straight from UnderarmPt to the arm depth, then down
                    ' the side. Its markings use the same offsets as the other kimono routines.
                    AddLineBP(UnderarmPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)

                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)

            End Select

            EmpireFrontWaistline()

            'Notches & Text
            dpP0.X = gdpFShldPt.X + 2
            ' The body label is placed 2 above the yoke seam height and the yoke label 4 below it,
            ' both 2 right of the neckline's shoulder X.
            dpP0.Y = YokePt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = YokePt.Y + 4
            gsPieceName = "Yoke Front"
            DrawText(dpP0, 131)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

            If udtStyle.KimonoStyle = 2 Then DrawGusset()

            ' The yoke layer is shifted 4 in Y only, so it stays level with the front.
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(131, dpP0)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the yoked dolman back, with the yoke on layer 132 and the body on layer 104, mirroring
    ''' DressYokedDolmanFront. It reads the module's FArmDepth and FSideWaist left by the yoked
    ''' front and gdFShLth, so the front has to run first. It has no Try block.
    ''' </summary>
    Friend Sub DressYokedDolmanBack()

        Dim UnderarmPt As Point2d
        Dim YokePt As Point2d
        Dim OpenPt1 As Point2d
        Dim OpenPt2 As Point2d
        Dim OpenPt3 As Point2d
        Dim OpenPt4 As Point2d
        Dim ArcLen As Double

        '******************************************************************************************************************
        'Back Dress Shape
        '******************************************************************************************************************

        GetDressWaistLength(FrontFinLength, BackFinLength)
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        HemAllowance = udtSetting.SeamAll

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ' ShoulderPt takes the back neck's Y, so the back neck-to-wrist line runs level like the
        ' front.
        ShoulderPt.Y = gdpBNeckPt.Y

        ' The back side waist's Y is set directly to -Blousing here rather than reduced from its
        ' current value. Locate then moves it along the line toward BArmDepth.
        BSideWaist.Y = -udtSetting.Blousing

        Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' The sleeve length and shoulder notch use the front shoulder length, so both halves of
        ' the yoke sleeve end at the same distance.
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        ' The back wrist edge is turned by +gdRAngle, mirroring the front.
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        'Two 1 1/2" Yoke Marking
        LegLength = LineLength(FArmDepth, FSideWaist)
        Locate(FArmDepth, BottomWristPt, LegLength / 2, UnderarmPt)

        ' The back yoke meets centre back at X -gdBodyWidth. Styles 2 and 3 raise it by
        ' BYokeDepth, and styles 1 and 4 keep it 1.5 below UnderarmPt.
        YokePt.X = -gdBodyWidth
        Select Case udtStyle.YokeStyle
            Case 1, 4
                YokePt.Y = UnderarmPt.Y + 1.5
            Case 2, 3
                YokePt.Y = UnderarmPt.Y + 1.5 - udtSetting.BYokeDepth
        End Select

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        DrawYokeBackNeckline(YokePt.Y)
        AddLineBP(NeckPt, TopWristPt)
        FilledRectangleMarking(ShoulderPt)
        AddLineBP(TopWristPt, BottomWristPt)
        AddLineBP(BottomWristPt, UnderarmPt)
        FilledCircleMarking(UnderarmPt)

        dpP0.X = ShoulderPt.X
        dpP0.Y = UnderarmPt.Y + 1.5
        ' The back arc's control point is offset +0.25 in X, the mirror of the front's -0.25.
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, UnderarmPt)

        ' The shelf style 2 arcs to YokePt. Styles 1, 3 and 4 use a straight line.
        Select Case udtStyle.YokeStyle
            Case 1, 3, 4
                AddLineBP(dpP0, YokePt)
            Case 2 'Shelf
                dpP1.X = dpP0.X - 0.25
                dpP1.Y = dpP0.Y
                AddArcBP(dpP0, dpP1, YokePt)
        End Select

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The body layer receives the alternate centre back with the back extension. The yoke seam
        ' is then drawn again on it.
        DrawAlternateCenterBack(YokePt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        dpP0.X = ShoulderPt.X
        dpP0.Y = UnderarmPt.Y + 1.5
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, UnderarmPt)
        Select Case udtStyle.YokeStyle
            Case 1, 3, 4
                AddLineBP(dpP0, YokePt)
            Case 2 'Shelf
                dpP1.X = dpP0.X - 0.25
                dpP1.Y = dpP0.Y
                AddArcBP(dpP0, dpP1, YokePt)
        End Select

        Select Case udtStyle.KimonoStyle
            Case 1  'Flat Curve
                ' The curved underarm runs from half the side seam down to UnderarmPt. Above that
                ' point the sleeve edge belongs to the yoke.
                LegLength = LineLength(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                LocateMid(P0, UnderarmPt, P2)
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)

                AddArcBP(P0, P2, UnderarmPt)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, P0)

                FilledCircleMarking(P0)
                FilledCircleMarking(UnderarmPt)

            Case 2
                AddLineBP(UnderarmPt, BArmDepth)
                Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                RectangleMarking(dpP0)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, BArmDepth)
                Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                DrawDiamondMarking(dpP0)

                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, P1)
                LocateMid(P0, P1, P2)
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength + 3, P0)
                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)

        End Select

        'Sleeve Opening
        ArcLen = LineLength(TopWristPt, BottomWristPt)
        ' The opening points sit on the wrist edge measured from its lower end, at a quarter of
        ' its length, with the other points 0.5 below and 1 and 1.5 above.
        Locate(BottomWristPt, TopWristPt, ArcLen / 4, OpenPt1)
        Locate(BottomWristPt, TopWristPt, ArcLen / 4 - 0.5, OpenPt3)

        Locate(OpenPt1, TopWristPt, 1, OpenPt2)
        Locate(OpenPt1, TopWristPt, 3 / 2, OpenPt4)
        'Tailored Opening
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                ' The tailored slit is 6.5 long when giProgramFlag is 3 and 4.5 otherwise.
                If giProgramFlag = 3 Then
                    ArcLen = 6.5
                Else
                    ArcLen = 4.5
                End If
                Locate(OpenPt1, TopWristPt, ArcLen, OpenPt2)
                LinePt(OpenPt1, OpenPt2, ArcLen, gdRAngle, OpenPt2)
                DrawDartLeg(OpenPt1, OpenPt2)
            Case "Bias Bound"
                Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                FilledEaseCircleMarking(OpenPt3)
                Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                DrawDartLeg(OpenPt1, OpenPt2)
            Case Else 'Adds cuffs
                ' The cuff branches match the other back routines: nothing for the gathered codes,
                ' a wedge for code 2 and ease markings for the rest.
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'Gathered
                            'Do Nothing
                        Case 2 'Tailored Placket
                            Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                            LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                            Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            FilledEaseCircleMarking(OpenPt3)
                            Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            DrawDartLeg(OpenPt1, OpenPt2)

                        Case Else
                            FilledEaseCircleMarking(OpenPt1)
                            EaseCircleMarking(OpenPt2)
                            EaseRectangleMarking(OpenPt3)
                            EaseRectangleMarking(OpenPt4)
                    End Select
                End If
        End Select

        EmpireBackWaistline()

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = YokePt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = YokePt.Y + 4
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        ' The back and yoke layers share the X shift, -52 for sleeve 20, and the yoke also drops
        ' 4. gdBackXOffset records that X.
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 4
        SeparatePieces(132, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a yoked front split into a centre front on layer 100 and a side front on layer 102
    ''' below a yoke on layer 131. The princess seam runs from the yoke seam through FUDartPoint to
    ''' the empire waist dart. The yoke always sits 1.5 below UnderarmPt, whatever YokeStyle is.
    ''' </summary>
    Friend Sub DressYokedDolmanPrincessFront()

        Dim UnderarmPt As Point2d
        Dim YokePt As Point2d

        Try
            '******************************************************************************************************************
            'Front Dress 
            '******************************************************************************************************************

            GetExtensions(FExtension, BExtension)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            modDartCalculations.GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFNeckPt.Y


            HemAllowance = udtSetting.SeamAll
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            ' The empire dart ends are copied from the global points into WaistRightDart and
            ' WaistLeftDart, which the princess seam lines below end on.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            gdFShLth = LineLength(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            'Two 1 1/2" Yoke Marking
            LegLength = LineLength(FArmDepth, FSideWaist)
            ' UnderarmPt lies half the side-seam length from the arm depth toward the wrist.
            Locate(FArmDepth, BottomWristPt, LegLength / 2, UnderarmPt)

            YokePt.X = 0

            YokePt.Y = UnderarmPt.Y + 1.5

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            DrawYokeFrontNeckline(YokePt.Y)
            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)
            ' gdFinWrist is twice the wrist edge drawn on the yoke layer.
            gdFinWrist = LineLength(TopWristPt, BottomWristPt) * 2
            AddLineBP(BottomWristPt, UnderarmPt)
            FilledCircleMarking(UnderarmPt)

            dpP0.X = ShoulderPt.X
            dpP0.Y = UnderarmPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, UnderarmPt)
            AddLineBP(dpP0, YokePt)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' The centre front body on layer 100 starts at YokePt, with the front extension and
            ' hem allowance.
            DrawAlternateCenterFront(YokePt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            ' Both seam points sit straight above the bust dart point on the yoke line, so the
            ' panels separate at FUDartPoint.X.
            ShoulderRight.X = FUDartPoint.X
            ShoulderRight.Y = YokePt.Y
            ShoulderLeft.X = FUDartPoint.X
            ShoulderLeft.Y = YokePt.Y

            ' The centre front's upper edge runs from the seam point to the yoke's centre-front
            ' point. Style 4 adds a circle 0.5 left of that point.
            AddLineBP(ShoulderRight, YokePt)
            If udtStyle.YokeStyle = 4 Then
                dpP0.X = YokePt.X - 0.5
                dpP0.Y = YokePt.Y
                CircleMarking(dpP0)

            End If

            ' The centre front's seam runs from the yoke line down to the dart point and on to the
            ' right waist dart end. The side front copy below uses the left dart end.
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(ShoulderLeft, FUDartPoint)
            AddLineBP(WaistLeftDart, FUDartPoint)

            dpP0.X = ShoulderPt.X
            dpP0.Y = UnderarmPt.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            ' The side front's upper edge repeats the yoke arc to UnderarmPt, then runs straight
            ' over to the seam point.
            AddArcBP(dpP0, dpP1, UnderarmPt)
            AddLineBP(dpP0, ShoulderLeft)

            Select Case udtStyle.KimonoStyle
                Case 1  'Flat Curve
                    LegLength = LineLength(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    LocateMid(P0, UnderarmPt, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, UnderarmPt)
                    ' For WaistFit 3 the side seam drops vertically from the arm depth.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, P0)

                    FilledCircleMarking(P0)
                    FilledCircleMarking(UnderarmPt)

                Case 2
                    AddLineBP(UnderarmPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)

                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LineLength(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)

            End Select

            ' The grainline is drawn 2 left of the dart point, from 2 above the yoke line to 2
            ' past the finished front length.
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = ShoulderRight.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline()

            'Notches & Text
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = YokePt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' The side-front label is placed 3 left of the seam point and the yoke label 4 below
            ' the yoke line.
            dpP0.X = ShoulderLeft.X - 3
            dpP0.Y = YokePt.Y - 2
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = YokePt.Y + 4
            gsPieceName = "Yoke Front"
            DrawText(dpP0, 131)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            If udtStyle.KimonoStyle = 2 Then DrawGusset()
            ' The side front takes the shift from GetSeparatePiecesFrontOffset. The yoke reuses
            ' that X with a Y shift of 4.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)
            dpP0.Y = 4
            SeparatePieces(131, dpP0)


        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a yoked back split into a back on layer 104 and a side back on layer 105 below a yoke
    ''' on layer 132, with straight and curved seams from BUDartPoint up to the yoke. It reads
    ''' gdFShLth, gdFSideseamLength and the front's FArmDepth and FSideWaist.
    ''' </summary>
    Friend Sub DressYokedDolmanPrincessBack()

        Dim UnderarmPt As Point2d
        Dim YokePt As Point2d
        Dim OpenPt1 As Point2d
        Dim OpenPt2 As Point2d
        Dim OpenPt3 As Point2d
        Dim OpenPt4 As Point2d
        Dim ArcLen As Double

        '******************************************************************************************************************
        'Back Dress Shape
        '******************************************************************************************************************
        GetDressWaistLength(FrontFinLength, BackFinLength)

        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        HemAllowance = udtSetting.SeamAll

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' Here the arm depth is matched to gdFSideseamLength before blousing raises BSideWaist, so
        ' the match is made from the unraised side waist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBNeckPt.Y
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        'Two 1 1/2" Yoke Marking
        LegLength = LineLength(FArmDepth, FSideWaist)
        ' UnderarmPt is built from the front's arm depth and side waist, so the back yoke seam
        ' height matches the front.
        Locate(FArmDepth, BottomWristPt, LegLength / 2, UnderarmPt)

        YokePt.X = -gdBodyWidth
        YokePt.Y = UnderarmPt.Y + 1.5
        ' Both seam points sit at the back dart point's X on the yoke line.
        ShoulderLeft.X = BUDartPoint.X
        ShoulderLeft.Y = YokePt.Y
        ShoulderRight.X = BUDartPoint.X
        ShoulderRight.Y = YokePt.Y
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        DrawYokeBackNeckline(YokePt.Y)
        AddLineBP(NeckPt, TopWristPt)
        FilledRectangleMarking(ShoulderPt)
        AddLineBP(TopWristPt, BottomWristPt)
        AddLineBP(BottomWristPt, UnderarmPt)

        dpP0.X = ShoulderPt.X
        dpP0.Y = UnderarmPt.Y + 1.5
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, UnderarmPt)
        AddLineBP(dpP0, YokePt)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(YokePt, BackFinLength, HemAllowance, BExtension, 104, colUBack)


        ' On the back layer the upper edge runs from the seam point to centre back. The seam is
        ' drawn both as a straight line and as an arc from BUDartPoint through a point 0.25 below
        ' it.
        AddLineBP(ShoulderLeft, YokePt)
        AddLineBP(BUDartPoint, ShoulderLeft)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        AddArcBP(BUDartPoint, dpP0, ShoulderLeft)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        dpP0.X = ShoulderPt.X
        dpP0.Y = UnderarmPt.Y + 1.5
        dpP1.X = ShoulderPt.X + 0.25
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, UnderarmPt)
        ' The side back's upper edge runs from the seam point to the start of the yoke arc. Its
        ' seam repeats the line and arc from BUDartPoint.
        AddLineBP(ShoulderRight, dpP0)

        AddLineBP(BUDartPoint, ShoulderRight)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        AddArcBP(BUDartPoint, dpP0, ShoulderRight)

        ' The grainline sits 2 right of the back dart point and runs from 2 above the yoke line to
        ' 2 past the finished back length.
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = ShoulderRight.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 2
        DrawGrainline(dpP0, dpP1)

        Select Case udtStyle.KimonoStyle
            Case 1  'Flat Curve
                LegLength = LineLength(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                LocateMid(P0, UnderarmPt, P2)
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)
                AddArcBP(P0, P2, UnderarmPt)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, P0)

                FilledCircleMarking(P0)
                FilledCircleMarking(UnderarmPt)

            Case 2
                AddLineBP(UnderarmPt, BArmDepth)
                Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                RectangleMarking(dpP0)

                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, BArmDepth)
                Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                DrawDiamondMarking(dpP0)

                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, P1)
                LocateMid(P0, P1, P2)
                LegLength = LineLength(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength + 3, P0)
                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)

        End Select

        'Sleeve Opening
        ArcLen = LineLength(TopWristPt, BottomWristPt)
        Locate(BottomWristPt, TopWristPt, ArcLen / 4, OpenPt1)
        Locate(BottomWristPt, TopWristPt, ArcLen / 4 - 0.5, OpenPt3)

        Locate(OpenPt1, TopWristPt, 1, OpenPt2)
        Locate(OpenPt1, TopWristPt, 3 / 2, OpenPt4)
        ' This routine has no "Tailored" branch, so that placket text falls through to the cuff
        ' handling below.
        Select Case udtStyleText.SleevePlacket
            Case "Bias Bound"
                Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                FilledEaseCircleMarking(OpenPt3)
                Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                DrawDartLeg(OpenPt2, OpenPt3)
                DrawDartLeg(OpenPt1, OpenPt2)
            Case Else 'Adds cuffs
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'Gathered

                        Case 2
                            Locate(OpenPt1, TopWristPt, 3, OpenPt2)
                            LinePt(OpenPt1, OpenPt2, 3, gdRAngle, OpenPt2)
                            Locate(OpenPt1, BottomWristPt, 0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            FilledEaseCircleMarking(OpenPt3)
                            Locate(OpenPt1, BottomWristPt, -0.125, OpenPt3)
                            DrawDartLeg(OpenPt2, OpenPt3)
                            DrawDartLeg(OpenPt1, OpenPt2)

                        Case Else 'Most styles
                            FilledEaseCircleMarking(OpenPt1)
                            EaseCircleMarking(OpenPt2)
                            EaseRectangleMarking(OpenPt3)
                            EaseRectangleMarking(OpenPt4)
                    End Select
                End If
        End Select

        EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = YokePt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' The side-back label sits 1 right of the dart point and 2 above the yoke line, and the
        ' yoke label 4 below it.
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = YokePt.Y - 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = YokePt.Y + 4
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        'separate pieces
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = -(udtSetting.SleeveLength * 2)
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 4
        SeparatePieces(132, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

End Module
